Imports System.IO
Imports Xunit

<Collection("Servicios")>
Public Class DescargadorTests
    Private ReadOnly servicios As ServiciosStandIn

    Public Sub New(pServicios As ServiciosStandIn)
        servicios = pServicios
    End Sub

    <Fact>
    Public Sub SinPaqueteDescargaLoAvisaYNoBuscaNada()
        Dim carpeta = Instalar(0, ServiciosStandIn.DIRECCION_ARCHIVOS)
        Dim proceso = Ejecutar(carpeta)

        Dim log = EsperarLog(carpeta, "Paquete descarga no definido")
        proceso.Kill()

        Assert.Contains("Paquete descarga no definido", log)
        Assert.DoesNotContain("Buscando paquete de descarga", log)
    End Sub
End Class
