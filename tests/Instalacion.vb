Imports System.IO
Imports Xunit

''' <summary>
''' The stand-in services, started once for every test on a scratch folder that each test fills
''' with the packages and data files it needs.
''' </summary>
Public Class ServiciosStandIn
    Implements IDisposable

    Public Const DIRECCION_ARCHIVOS As String = "http://localhost:8733/Archivos/V1/ArchivosService.svc"
    Public Const DIRECCION_UTILIDADES As String = "https://localhost:8734/HorizonUtilidadesService.svc"
    Public ReadOnly Carpeta As String = Instalacion.CarpetaTemporal()
    Private ReadOnly proceso As Process

    Public Sub New()
        proceso = Process.Start(New ProcessStartInfo("mono", $"Servicios.exe ""{Carpeta}""") With {
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory,
            .UseShellExecute = False,
            .RedirectStandardOutput = True
        })
        ' Each address is printed once its service is open.
        proceso.StandardOutput.ReadLine()
        proceso.StandardOutput.ReadLine()
        Task.Run(Function() proceso.StandardOutput.ReadToEnd())

        ' Mono reads application settings from the config of the entry assembly, which a test run
        ' does not have: UtilidadesServiceClientProxy's address is set on My.Settings itself.
        Dim settings = GetType(UtilidadesServiceClientProxy).Assembly.GetType("DraveTia.My.MySettings").GetProperty("Default").GetValue(Nothing)
        CType(settings, Configuration.SettingsBase)("DireccionServicioUtilidades") = DIRECCION_UTILIDADES
    End Sub

    ''' <summary>
    ''' Writes the package folder ID-Tipo with the given files, and returns its path.
    ''' </summary>
    Public Function Paquete(id As Integer, tipo As String, archivos As Dictionary(Of String, String)) As String
        Dim ruta = Path.Combine(Carpeta, $"{id}-{tipo}")
        Directory.CreateDirectory(ruta)
        For Each archivo In archivos
            File.WriteAllText(Path.Combine(ruta, archivo.Key), archivo.Value)
        Next
        Return ruta
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        proceso.Kill()
        proceso.WaitForExit()
    End Sub
End Class

<CollectionDefinition("Servicios")>
Public Class ServiciosCollection
    Implements ICollectionFixture(Of ServiciosStandIn)
End Class

''' <summary>
''' DraveTia.exe as it is installed and run: a folder of its own, its config, 7z.exe beside it.
''' </summary>
Public Module Instalacion
    Public Function CarpetaTemporal() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "DraveTia-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    Public Function Instalar(idPaqueteDescarga As Integer, direccion As String) As String
        Dim salida = AppDomain.CurrentDomain.BaseDirectory
        Dim carpeta = CarpetaTemporal()
        File.Copy(Path.Combine(salida, "DraveTia.exe"), Path.Combine(carpeta, "DraveTia.exe"))
        File.Copy(Path.Combine(salida, "7z.exe"), Path.Combine(carpeta, "7z.exe"))
        Dim config = XDocument.Load(Path.Combine(salida, "DraveTia.exe.config"))
        For Each setting In config...<setting>
            If setting.@name = "IDPaqueteDescarga" Then setting.<value>.Value = idPaqueteDescarga.ToString()
            If setting.@name = "DireccionServicioActualizador" Then setting.<value>.Value = direccion
        Next
        config.Save(Path.Combine(carpeta, "DraveTia.exe.config"))
        Return carpeta
    End Function

    ''' <summary>
    ''' Writes an executable shell script, such as a program started at hand-over or a 7z.exe.
    ''' </summary>
    Public Sub Script(ruta As String, cuerpo As String)
        File.WriteAllText(ruta, "#!/bin/sh" & vbLf & cuerpo & vbLf)
        Process.Start("chmod", $"+x ""{ruta}""").WaitForExit()
    End Sub

    Public Function Ejecutar(carpeta As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", "DraveTia.exe") With {
            .WorkingDirectory = carpeta,
            .UseShellExecute = False
        })
    End Function

    Public Function LeerLog(carpeta As String) As String
        Dim ruta = Path.Combine(carpeta, "log_descargador.txt")
        If Not File.Exists(ruta) Then Return ""
        Using lector As New StreamReader(New FileStream(ruta, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return lector.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Waits until the log holds the text, for a minute at most, and returns the log.
    ''' </summary>
    Public Function EsperarLog(carpeta As String, texto As String) As String
        Dim limite = Date.Now.AddMinutes(1)
        While Not LeerLog(carpeta).Contains(texto) AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        End While
        Return LeerLog(carpeta)
    End Function

    ''' <summary>
    ''' Clicks a button of the message box that the program shows, once it is there.
    ''' </summary>
    Public Sub Pulsar(boton As String)
        Process.Start("xdotool", $"search --sync --onlyvisible --name ""^{boton}$"" mousemove --window %1 10 10 click 1").WaitForExit()
    End Sub

    Public Sub Terminar(proceso As Process)
        If Not proceso.WaitForExit(60000) Then proceso.Kill()
    End Sub
End Module
