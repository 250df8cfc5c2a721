Imports System.IO
Imports Xunit

''' <summary>
''' xUnit runs the test classes of one named collection one after another, not in parallel, and
''' fills the constructor's ServiciosStandIn from that collection's fixture, so every test here
''' shares one set of served packages.
''' </summary>
<Collection("Servicios")>
Public Class DescargadorTests
    Private ReadOnly servicios As ServiciosStandIn

    Public Sub New(pServicios As ServiciosStandIn)
        servicios = pServicios
    End Sub

    <Fact>
    Public Sub SinPaqueteDescargaLoAvisaYNoBuscaNada()
        ' Package 0 must count as undefined: the log has to report that and show no search for a
        ' package.
        Dim carpeta = Instalar(0, ServiciosStandIn.DIRECCION_ARCHIVOS)
        Dim proceso = Ejecutar(carpeta)

        Dim log = EsperarLog(carpeta, "Paquete descarga no definido")
        ' The process is killed once the message appears instead of being left to end on its own.
        proceso.Kill()

        Assert.Contains("Paquete descarga no definido", log)
        Assert.DoesNotContain("Buscando paquete de descarga", log)
    End Sub

    <Fact>
    Public Sub ActualizaLosArchivosDistintosYEntregaAlProgramaDelTipoDePaquete()
        ' The served DraveTia.exe.config differs from the local one, and the check below requires
        ' the local one to keep its settings section. So a file by that name is never replaced,
        ' even when its checksum differs.
        Dim paquete = servicios.Paquete(1, "VersionActualizador", New Dictionary(Of String, String) From {
            {"nuevo.txt", "nuevo"}, {"cambiado.txt", "version 2"}, {"igual.txt", "igual"}, {"DraveTia.exe.config", "no se descarga"}})
        Dim carpeta = Instalar(1, ServiciosStandIn.DIRECCION_ARCHIVOS)
        File.WriteAllText(Path.Combine(carpeta, "cambiado.txt"), "version 1")
        ' igual.txt gets the served contents, so its checksum matches and it needs no download.
        File.WriteAllText(Path.Combine(carpeta, "igual.txt"), "igual")
        ' The two scripts stand in for the programs the updater may start. Each leaves a marker
        ' file, so the checks can tell which one ran.
        Script(Path.Combine(carpeta, "BackupStudioFormsCliente.exe"), "echo si > ""$(dirname ""$0"")/cliente.txt""")
        Script(Path.Combine(carpeta, "BackupStudioForms.exe"), "echo si > ""$(dirname ""$0"")/forms.txt""")

        Terminar(Ejecutar(carpeta))
        ' Gives the started script time to write its marker before the checks.
        Threading.Thread.Sleep(1000)

        For Each nombre In {"nuevo.txt", "cambiado.txt", "igual.txt"}
            Assert.Equal(File.ReadAllText(Path.Combine(paquete, nombre)), File.ReadAllText(Path.Combine(carpeta, nombre)))
        Next
        Assert.Contains("DraveTia.My.MySettings", File.ReadAllText(Path.Combine(carpeta, "DraveTia.exe.config")))
        ' A finished update leaves no downloaded archive or backup behind.
        Assert.Empty(Directory.GetFiles(carpeta, "*.7z"))
        Assert.Empty(Directory.GetFiles(carpeta, "*.bak"))
        Assert.True(File.Exists(Path.Combine(carpeta, "cliente.txt")))
        ' For a VersionActualizador package only BackupStudioFormsCliente.exe is started.
        Assert.False(File.Exists(Path.Combine(carpeta, "forms.txt")))
    End Sub

    <Fact>
    Public Sub BorraLosComprimidosDejadosYSaleSiNoHayNadaQueDescargar()
        ' The only served file already matches locally, so there is nothing to download.
        servicios.Paquete(2, "VersionBackupStudio", New Dictionary(Of String, String) From {{"igual.txt", "igual"}})
        Dim carpeta = Instalar(2, ServiciosStandIn.DIRECCION_ARCHIVOS)
        File.WriteAllText(Path.Combine(carpeta, "igual.txt"), "igual")
        ' The leftover .7z and .zip files must still be removed, although the run exits early.
        File.WriteAllText(Path.Combine(carpeta, "viejo.txt.7z"), "")
        File.WriteAllText(Path.Combine(carpeta, "viejo.zip"), "")

        Terminar(Ejecutar(carpeta))

        Assert.Contains("No existen archivos para descargar, saliendo", LeerLog(carpeta))
        Assert.Empty(Directory.GetFiles(carpeta, "*.7z"))
        Assert.Empty(Directory.GetFiles(carpeta, "*.zip"))
    End Sub

    <Fact>
    Public Sub RecuperaUnBackupDejadoSiSeContestaQueSi()
        servicios.Paquete(3, "PaqueteDescarga", New Dictionary(Of String, String) From {{"igual.txt", "version 2"}})
        Dim carpeta = Instalar(3, ServiciosStandIn.DIRECCION_ARCHIVOS)
        File.WriteAllText(Path.Combine(carpeta, "igual.txt"), "version 2")
        File.WriteAllText(Path.Combine(carpeta, "igual.txt.bak"), "version 1")
        ' An immutable ocupado.txt, which not even root may replace, makes its recovery fail.
        Dim ocupado = Path.Combine(carpeta, "ocupado.txt")
        File.WriteAllText(ocupado, "ocupado version 2")
        File.WriteAllText(ocupado & ".bak", "ocupado version 1")
        ' chattr setting the immutable flag needs root or the matching capability. The exit code
        ' check stops the test when it cannot be set.
        Dim chattr = Process.Start("chattr", $"+i ""{ocupado}""")
        chattr.WaitForExit()
        Assert.Equal(0, chattr.ExitCode)
        Dim proceso = Ejecutar(carpeta)

        ' Yes accepts recovering the backups, and OK then closes the next message box.
        Pulsar("Yes")
        Pulsar("OK")
        Terminar(proceso)
        ' Clears the flag so the file can be changed or deleted again.
        Process.Start("chattr", $"-i ""{ocupado}""").WaitForExit()

        Assert.Equal("version 1", File.ReadAllText(Path.Combine(carpeta, "igual.txt")))
        ' igual.txt is restored and its .bak removed. ocupado.txt.bak stays unchanged because its
        ' restore failed.
        Assert.Equal({ocupado & ".bak"}, Directory.GetFiles(carpeta, "*.bak"))
        Assert.Equal("ocupado version 1", File.ReadAllText(ocupado & ".bak"))
    End Sub

    <Fact>
    Public Sub UnArchivoQueElServicioNoTieneRecuperaLosBackups()
        Dim paquete = servicios.Paquete(4, "VersionHorizon", New Dictionary(Of String, String) From {
            {"a.txt", "a version 2"}, {"b.txt", "b version 2"}})
        Dim carpeta = Instalar(4, ServiciosStandIn.DIRECCION_ARCHIVOS)
        File.WriteAllText(Path.Combine(carpeta, "a.txt"), "a version 1")
        ' Once a.txt is extracted, the service no longer holds the b.txt that the package lists.
        Script(Path.Combine(carpeta, "7z.exe"), $"7z ""$@"" > /dev/null{vbLf}echo b version 3 > ""{paquete}/b.txt""")
        Dim proceso = Ejecutar(carpeta)

        Pulsar("OK")
        Terminar(proceso)

        Assert.Contains("Archivo: b.txt (2/2) - No encontrado", LeerLog(carpeta))
        ' a.txt is back to its backed-up contents, and b.txt, which never arrived, is not created.
        Assert.Equal("a version 1", File.ReadAllText(Path.Combine(carpeta, "a.txt")))
        Assert.False(File.Exists(Path.Combine(carpeta, "b.txt")))
        Assert.Empty(Directory.GetFiles(carpeta, "*.bak"))
        Assert.Empty(Directory.GetFiles(carpeta, "*.7z"))
    End Sub

    <Fact>
    Public Sub UnErrorDeConexionPreguntaSiReintentar()
        ' Nothing is expected to answer on port 8739, so every request for the package fails to
        ' connect.
        Dim carpeta = Instalar(1, "http://localhost:8739/Archivos/V1/ArchivosService.svc")
        Dim proceso = Ejecutar(carpeta)

        ' Yes retries once, giving a second error. After "Continuando" is logged, No declines the
        ' next retry.
        Pulsar("Yes")
        EsperarLog(carpeta, "Continuando")
        Pulsar("No")
        ' No ends the update and leaves the window open: a retry would have logged a third error.
        Threading.Thread.Sleep(2000)
        proceso.Kill()

        Dim log = LeerLog(carpeta)
        ' Splitting on the message gives one more piece than it has occurrences. For example, "x E
        ' y E z" gives 3 pieces, so 2 errors.
        Assert.Equal(2, log.Split({"Error obteniendo paquete de descarga"}, StringSplitOptions.None).Length - 1)
        ' Neither failed attempt ever reaches the search for files.
        Assert.DoesNotContain("Buscando archivos", log)
    End Sub
End Class
