' Stand-in for the two outside servers that DraveTia talks to, for this machine only: the
' ArchivosService over plain HTTP and the HorizonUtilidadesService over HTTPS. It serves a folder
' named on its command line:
'   mono Servicios.exe CARPETA [PUERTO_ARCHIVOS] [PUERTO_UTILIDADES]
' Each subfolder <ID>-<TipoPaquete member name> of CARPETA is a download package, and its files
' are the package's files. The data files tipos_documentos.txt, contribuyentes.txt and
' horizonapp.txt hold one record a line, fields separated by "|". It prints its addresses and
' runs until ended. HTTPS needs the certificate that certificados.sh makes for PUERTO_UTILIDADES.
Imports System.IO
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Text
Imports DraveTia.BackupStudioService2Reference
Imports DraveTia.HorizonUtilidadesServiceReference

''' <summary>
''' The four operations DescargadorView2 calls, with the Action and ReplyAction of IArchivosService.
''' </summary>
<ServiceContract(Name:="IArchivosService")>
Public Interface IArchivosServiceStandIn
    <OperationContract(Action:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargas", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargasResponse")>
    Function ObtenerPaqueteDescargas(solicitud As ObtenerPaqueteDescargasSolicitud) As ObtenerPaqueteDescargasRespuesta

    <OperationContract(Action:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargaArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargaArchivosResponse")>
    Function ObtenerPaqueteDescargaArchivos(solicitud As ObtenerPaqueteDescargaArchivosSolicitud) As ObtenerPaqueteDescargaArchivosRespuesta

    <OperationContract(Action:="http://tempuri.org/IArchivosService/ObtenerArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerArchivosResponse")>
    Function ObtenerArchivos(solicitud As ObtenerArchivosSolicitud) As ObtenerArchivosRespuesta

    <OperationContract(Action:="http://tempuri.org/IArchivosService/ObtenerParteArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerParteArchivosResponse")>
    Function ObtenerParteArchivos(solicitud As ObtenerParteArchivosSolicitud) As ObtenerParteArchivosRespuesta
End Interface

Public Class ArchivosServiceStandIn
    Implements IArchivosServiceStandIn

    ''' <summary>
    ''' Size in bytes of each part of a compressed file.
    ''' </summary>
    Private Const TAMANO_PARTE As Integer = 64

    Private Shared Function LeerPaquetes() As List(Of PaqueteDescarga)
        Return (From carpeta In Directory.GetDirectories(Programa.Carpeta)
                Let partes = Path.GetFileName(carpeta).Split({"-"c}, 2)
                Order By CInt(partes(0))
                Select New PaqueteDescarga With {
                    .ID = CInt(partes(0)),
                    .Nombre = Path.GetFileName(carpeta),
                    .Tipo = CType([Enum].Parse(GetType(PaqueteDescarga.TipoPaquete), partes(1)), PaqueteDescarga.TipoPaquete)
                }).ToList
    End Function

    ''' <summary>
    ''' Every file of every package, numbered from 1 by package and name. The number is the ID of
    ''' both its PaqueteDescargaArchivo and its Archivo.
    ''' </summary>
    Private Shared Function LeerArchivos() As List(Of PaqueteDescargaArchivo)
        Dim archivos As New List(Of PaqueteDescargaArchivo)
        For Each paquete In LeerPaquetes()
            For Each ruta In Directory.GetFiles(Path.Combine(Programa.Carpeta, paquete.Nombre)).OrderBy(Function(r) r, StringComparer.Ordinal)
                archivos.Add(New PaqueteDescargaArchivo With {
                    .ID = archivos.Count + 1,
                    .IDPaqueteDescarga = paquete.ID,
                    .Nombre = Path.GetFileName(ruta),
                    .Checksum = DraveTia.Utilidades.CalcularMD5Checksum(ruta)
                })
            Next
        Next
        Return archivos
    End Function

    ''' <summary>
    ''' Compresses the file with Debian's 7z into a .7z that holds just its name, and returns the
    ''' archive's bytes.
    ''' </summary>
    Private Shared Function Comprimir(archivo As PaqueteDescargaArchivo) As Byte()
        Dim comprimido = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".7z")
        Dim inicio As New ProcessStartInfo("7z", $"a ""{comprimido}"" ""{archivo.Nombre}""") With {
            .WorkingDirectory = Directory.GetDirectories(Programa.Carpeta, archivo.IDPaqueteDescarga & "-*")(0),
            .UseShellExecute = False,
            .RedirectStandardOutput = True
        }
        Using proceso = Process.Start(inicio)
            proceso.StandardOutput.ReadToEnd()
            proceso.WaitForExit()
        End Using
        Dim bytes = File.ReadAllBytes(comprimido)
        File.Delete(comprimido)
        Return bytes
    End Function

    Public Function ObtenerPaqueteDescargas(solicitud As ObtenerPaqueteDescargasSolicitud) As ObtenerPaqueteDescargasRespuesta Implements IArchivosServiceStandIn.ObtenerPaqueteDescargas
        Console.WriteLine($"ObtenerPaqueteDescargas: {String.Join(",", solicitud.IDs)}")
        Return New ObtenerPaqueteDescargasRespuesta With {
            .PaqueteDescargas = LeerPaquetes().Where(Function(p) solicitud.IDs.Contains(p.ID)).ToList
        }
    End Function

    Public Function ObtenerPaqueteDescargaArchivos(solicitud As ObtenerPaqueteDescargaArchivosSolicitud) As ObtenerPaqueteDescargaArchivosRespuesta Implements IArchivosServiceStandIn.ObtenerPaqueteDescargaArchivos
        Console.WriteLine($"ObtenerPaqueteDescargaArchivos: {String.Join(",", solicitud.IDPaqueteDescargas)}")
        Return New ObtenerPaqueteDescargaArchivosRespuesta With {
            .PaqueteDescargaArchivos = LeerArchivos().Where(Function(a) solicitud.IDPaqueteDescargas.Contains(a.IDPaqueteDescarga)).ToList
        }
    End Function

    ''' <summary>
    ''' Finds each file by name and checksum; a pair that no package holds yields no Archivo.
    ''' </summary>
    Public Function ObtenerArchivos(solicitud As ObtenerArchivosSolicitud) As ObtenerArchivosRespuesta Implements IArchivosServiceStandIn.ObtenerArchivos
        Dim pares = solicitud.Nombres.Zip(solicitud.Checksums, Function(nombre, checksum) nombre & "|" & checksum).ToList
        Console.WriteLine($"ObtenerArchivos: {String.Join(",", pares)}")
        Return New ObtenerArchivosRespuesta With {
            .Archivos = (From a In LeerArchivos()
                         Where pares.Contains(a.Nombre & "|" & a.Checksum)
                         Select New Archivo With {.ID = a.ID, .Nombre = a.Nombre, .Checksum = a.Checksum}).ToList
        }
    End Function

    ''' <summary>
    ''' Each file compressed and split into parts of TAMANO_PARTE bytes, numbered from 1 by Orden.
    ''' </summary>
    Public Function ObtenerParteArchivos(solicitud As ObtenerParteArchivosSolicitud) As ObtenerParteArchivosRespuesta Implements IArchivosServiceStandIn.ObtenerParteArchivos
        Console.WriteLine($"ObtenerParteArchivos: {String.Join(",", solicitud.IDArchivos)}")
        Dim partes As New List(Of ParteArchivo)
        For Each archivo In LeerArchivos().Where(Function(a) solicitud.IDArchivos.Contains(a.ID))
            Dim bytes = Comprimir(archivo)
            For inicio = 0 To bytes.Length - 1 Step TAMANO_PARTE
                partes.Add(New ParteArchivo With {
                    .ID = partes.Count + 1,
                    .IDArchivo = archivo.ID,
                    .Orden = inicio \ TAMANO_PARTE + 1,
                    .Bytes = If(solicitud.IncluirBytes, bytes.Skip(inicio).Take(TAMANO_PARTE).ToArray, Nothing)
                })
            Next
        Next
        Return New ObtenerParteArchivosRespuesta With {.ParteArchivos = partes}
    End Function
End Class

''' <summary>
''' The seven operations of IHorizonUtilidadesService, with its Action and ReplyAction.
''' </summary>
<ServiceContract(Name:="IHorizonUtilidadesService")>
Public Interface IHorizonUtilidadesServiceStandIn
    <OperationContract(Action:="http://tempuri.org/IHorizonUtilidadesService/DescargarTiposDocumentos", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/DescargarTiposDocumentosResponse")>
    Function DescargarTiposDocumentos() As RRHHTipoDocumento()

    <OperationContract(Action:="http://tempuri.org/IHorizonUtilidadesService/DescargarContribuyenteRUCs", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/DescargarContribuyenteRUCsResponse")>
    Function DescargarContribuyenteRUCs() As ContribuyenteRUC()

    <OperationContract(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerContribuyenteRUC", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerContribuyenteRUCResponse")>
    Function ObtenerContribuyenteRUC(pRUC As Integer) As ContribuyenteRUC

    <OperationContract(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkPaginaHorizonApp", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkPaginaHorizonAppResponse")>
    Function ObtenerLinkPaginaHorizonApp(pVersion As String) As String

    <OperationContract(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkDescargaHorizonApp", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkDescargaHorizonAppResponse")>
    Function ObtenerLinkDescargaHorizonApp(pVersion As String) As String

    <OperationContract(Action:="http://tempuri.org/IHorizonUtilidadesService/Test", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/TestResponse")>
    Sub Test()

    <OperationContract(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerDireccionServicioActualizador", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerDireccionServicioActualizadorResponse")>
    Function ObtenerDireccionServicioActualizador() As String
End Interface

Public Class HorizonUtilidadesServiceStandIn
    Implements IHorizonUtilidadesServiceStandIn

    Private Shared Function Leer(archivo As String) As IEnumerable(Of String())
        Return From linea In File.ReadAllLines(Path.Combine(Programa.Carpeta, archivo))
               Where linea <> ""
               Select linea.Split("|"c)
    End Function

    ''' <summary>
    ''' Prints the call with its headers decoded from Base64. A call without Empresa or Login gets
    ''' a fault.
    ''' </summary>
    Private Shared Sub Recibir(operacion As String)
        Dim encabezados = CType(OperationContext.Current.IncomingMessageProperties(HttpRequestMessageProperty.Name), HttpRequestMessageProperty).Headers
        Dim decodificar = Function(nombre As String) If(encabezados(nombre) Is Nothing, Nothing, Encoding.UTF8.GetString(Convert.FromBase64String(encabezados(nombre))))
        Dim empresa = decodificar("Empresa")
        Dim login = decodificar("Login")
        Console.WriteLine($"{operacion}: Version={encabezados("Version")} Empresa={empresa} Login={login}")
        If empresa Is Nothing OrElse login Is Nothing Then
            Throw New FaultException("Faltan los encabezados Empresa y Login")
        End If
    End Sub

    Private Shared Function Contribuyentes() As IEnumerable(Of ContribuyenteRUC)
        Return From campos In Leer("contribuyentes.txt")
               Select New ContribuyenteRUC With {.Ruc = CInt(campos(0)), .Digitoverificador = CInt(campos(1)), .Nombrecompleto = campos(2)}
    End Function

    ''' <summary>
    ''' The field of horizonapp.txt (Version|Pagina|Descarga) for the version, or Nothing.
    ''' </summary>
    Private Shared Function LinkHorizonApp(pVersion As String, campo As Integer) As String
        Return (From campos In Leer("horizonapp.txt") Where campos(0) = pVersion Select campos(campo)).FirstOrDefault
    End Function

    Public Function DescargarTiposDocumentos() As RRHHTipoDocumento() Implements IHorizonUtilidadesServiceStandIn.DescargarTiposDocumentos
        Recibir("DescargarTiposDocumentos")
        Return (From campos In Leer("tipos_documentos.txt")
                Select New RRHHTipoDocumento With {.Titulo = campos(0), .Descripcion = campos(1), .Contenido = campos(2)}).ToArray
    End Function

    Public Function DescargarContribuyenteRUCs() As ContribuyenteRUC() Implements IHorizonUtilidadesServiceStandIn.DescargarContribuyenteRUCs
        Recibir("DescargarContribuyenteRUCs")
        Return Contribuyentes().ToArray
    End Function

    Public Function ObtenerContribuyenteRUC(pRUC As Integer) As ContribuyenteRUC Implements IHorizonUtilidadesServiceStandIn.ObtenerContribuyenteRUC
        Recibir($"ObtenerContribuyenteRUC {pRUC}")
        Return Contribuyentes().FirstOrDefault(Function(c) c.Ruc = pRUC)
    End Function

    Public Function ObtenerLinkPaginaHorizonApp(pVersion As String) As String Implements IHorizonUtilidadesServiceStandIn.ObtenerLinkPaginaHorizonApp
        Recibir($"ObtenerLinkPaginaHorizonApp {pVersion}")
        Return LinkHorizonApp(pVersion, 1)
    End Function

    Public Function ObtenerLinkDescargaHorizonApp(pVersion As String) As String Implements IHorizonUtilidadesServiceStandIn.ObtenerLinkDescargaHorizonApp
        Recibir($"ObtenerLinkDescargaHorizonApp {pVersion}")
        Return LinkHorizonApp(pVersion, 2)
    End Function

    Public Sub Test() Implements IHorizonUtilidadesServiceStandIn.Test
        Recibir("Test")
    End Sub

    Public Function ObtenerDireccionServicioActualizador() As String Implements IHorizonUtilidadesServiceStandIn.ObtenerDireccionServicioActualizador
        Recibir("ObtenerDireccionServicioActualizador")
        Return Programa.DireccionArchivos
    End Function
End Class

Module Programa
    Public Carpeta As String
    Public DireccionArchivos As String

    Sub Main(args As String())
        Carpeta = Path.GetFullPath(args(0))
        DireccionArchivos = $"http://localhost:{If(args.Length > 1, args(1), "8733")}/Archivos/V1/ArchivosService.svc"
        Dim direccionUtilidades = $"https://localhost:{If(args.Length > 2, args(2), "8734")}/HorizonUtilidadesService.svc"

        Dim archivos As New ServiceHost(GetType(ArchivosServiceStandIn))
        archivos.AddServiceEndpoint(GetType(IArchivosServiceStandIn), New BasicHttpBinding() With {.MaxReceivedMessageSize = Integer.MaxValue}, DireccionArchivos)
        archivos.Open()
        Console.WriteLine(DireccionArchivos)

        Dim utilidades As New ServiceHost(GetType(HorizonUtilidadesServiceStandIn))
        utilidades.AddServiceEndpoint(GetType(IHorizonUtilidadesServiceStandIn), New BasicHttpsBinding(), direccionUtilidades)
        utilidades.Open()
        Console.WriteLine(direccionUtilidades)

        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
