Imports System.IO
Imports Xunit

<Collection("Servicios")>
Public Class UtilidadesServiceClientProxyTests
    ''' <summary>
    ''' Each line is one record with fields split by "|"; the asserts below read the fields in the
    ''' order they are written here.
    ''' </summary>
    Public Sub New(servicios As ServiciosStandIn)
        File.WriteAllLines(Path.Combine(servicios.Carpeta, "tipos_documentos.txt"), {"CI|Cedula|Persona fisica", "RUC|Registro|Contribuyente"})
        File.WriteAllLines(Path.Combine(servicios.Carpeta, "contribuyentes.txt"), {"80012345|6|Comercial S.A.", "4567890|1|Juan Perez"})
        File.WriteAllLines(Path.Combine(servicios.Carpeta, "horizonapp.txt"), {"2.0|http://localhost/pagina/2.0|http://localhost/descarga/2.0.zip"})
    End Sub

    <Fact>
    Public Sub DescargarTiposDocumentosTraeTodos()
        Dim tipos = UtilidadesServiceClientProxy.DescargarTiposDocumentos()

        Assert.Equal({"CI", "RUC"}, tipos.Select(Function(t) t.Titulo))
        Assert.Equal("Registro", tipos(1).Descripcion)
        Assert.Equal("Contribuyente", tipos(1).Contenido)
    End Sub

    <Fact>
    Public Sub DescargarContribuyenteRUCsTraeTodos()
        Dim contribuyentes = UtilidadesServiceClientProxy.DescargarContribuyenteRUCs()

        Assert.Equal({80012345, 4567890}, contribuyentes.Select(Function(c) c.Ruc))
        Assert.Equal("Juan Perez", contribuyentes(1).Nombrecompleto)
    End Sub

    <Fact>
    Public Sub ObtenerContribuyenteRUCBuscaPorRucYDevuelveNothingSiNoEsta()
        Dim contribuyente = UtilidadesServiceClientProxy.ObtenerContribuyenteRUC(80012345)

        Assert.Equal("Comercial S.A.", contribuyente.Nombrecompleto)
        Assert.Equal(6, contribuyente.Digitoverificador)
        ' 11111 matches no row of contribuyentes.txt, so the lookup must give Nothing instead of
        ' failing.
        Assert.Null(UtilidadesServiceClientProxy.ObtenerContribuyenteRUC(11111))
    End Sub

    <Fact>
    Public Sub LosLinksDeHorizonAppSonLosDeLaVersion()
        Assert.Equal("http://localhost/descarga/2.0.zip", UtilidadesServiceClientProxy.ObtenerLinkDescargaHorizonApp("2.0"))
        Assert.Equal("http://localhost/pagina/2.0", UtilidadesServiceClientProxy.ObtenerLinkPaginaHorizonApp("2.0"))
        ' Only version 2.0 has a row in horizonapp.txt, so 9.9 yields Nothing.
        Assert.Null(UtilidadesServiceClientProxy.ObtenerLinkPaginaHorizonApp("9.9"))
    End Sub

    <Fact>
    Public Sub TestResponde()
        ' Passes as long as the call returns without throwing.
        UtilidadesServiceClientProxy.Test()
    End Sub

    <Fact>
    Public Sub ObtenerDireccionServicioActualizadorDaLaDelServicioDeArchivos()
        Assert.Equal(ServiciosStandIn.DIRECCION_ARCHIVOS, UtilidadesServiceClientProxy.ObtenerDireccionServicioActualizador())
    End Sub
End Class
