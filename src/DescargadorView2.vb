Imports DraveTia.BackupStudioService2Reference
Imports System.ServiceModel

Public Class DescargadorView2
    ''' <summary>
    ''' File names compared by exact, case-sensitive equality with each package entry's Nombre; any
    ''' match is skipped in the comparison loop, so these files are never downloaded or replaced.
    ''' </summary>
    Private Const ARCHIVOS_DESCARGADOR As String = "DraveTia.exe;DraveTia.exe.config;DraveTia.pdb;DraveTia.xml"
    ''' <summary>
    ''' Same rule as ARCHIVOS_DESCARGADOR. 7z.exe is also what Iniciar runs from the startup folder
    ''' to extract each download.
    ''' </summary>
    Private Const ARCHIVOS_7Z As String = "7z.exe;7z.dll"
    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Writes each message to the log file and to the on-screen box. It then pumps pending window
    ''' messages so the text appears while Iniciar keeps the UI thread busy with blocking service
    ''' calls and file work.
    ''' </summary>
    Private Sub Logear(pTexto As String)
        Logger.Log(pTexto)
        tbLog.AppendText(vbCrLf)
        tbLog.AppendText(pTexto)

        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Defers Iniciar to the first tick of a 1 ms timer so the form is shown before the long
    ''' synchronous work starts. The timer is stopped and disposed on that tick, so Iniciar runs
    ''' only once.
    ''' </summary>
    Private Sub DescargadorView_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim timer As New Timer
        timer.Interval = 1
        AddHandler timer.Tick, Sub(a, b)
                                   timer.Stop()
                                   timer.Dispose()
                                   Iniciar()
                               End Sub

        timer.Start()

    End Sub
    ''' <summary>
    ''' Runs the whole update on the UI thread. It reads the package id, fetches the package and its
    ''' file list, and picks the files that are missing locally or whose MD5 differs. For each
    ''' picked file it downloads the parts into a .7z, backs up the old file as .bak, extracts, and
    ''' checks the checksum. Any failure after the download starts restores the backups and exits;
    ''' success deletes leftovers and may start a program.
    ''' </summary>
    Private Sub Iniciar()
        ' Under Mono, System.Net resumes its own awaits on the UI thread's synchronization context
        ' while this thread waits for the service's reply, and the call hangs: the service calls
        ' below run without one.
        WindowsFormsSynchronizationContext.AutoInstall = False
        System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Logear("------------------------------------------")
        Logear("Iniciando Descargador")

        Dim url As String = My.Settings.DireccionServicioActualizador


        Dim idPaqueteDescarga As Integer

        ' With a debugger attached, the id comes from a prompt and the target folder is a fixed
        ' test folder instead of the application's own folder.
        If Debugger.IsAttached Then
            idPaqueteDescarga = InputBox("IDPaqueteDescarga")
        Else
            Logear("Leyendo id paquete descarga")
            ' Zero counts as not configured: the run stops after a warning, and the form is not
            ' closed.
            If My.Settings.IDPaqueteDescarga = 0 Then
                Logear("Paquete descarga no definido")
                MessageBox.Show("Paquete de descarga no definido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            idPaqueteDescarga = My.Settings.IDPaqueteDescarga
        End If

        Dim direccion As String
        If Debugger.IsAttached Then
            direccion = "C:\Test"
        Else
            ' Files are compared and written in the folder of the running assembly.
            direccion = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        End If

        Dim cliente = ClientWrapper.ObtenerCliente(url)

        Logear("Buscando paquete de descarga")
        Dim paquete As BackupStudioService2Reference.PaqueteDescarga
        Dim archivosPaquete As List(Of BackupStudioService2Reference.PaqueteDescargaArchivo)
        ' Loops until the call succeeds or the user declines. The exception type is compared with
        ' =, so only those three exact types offer a retry; subclasses such as FaultException, and
        ' any other error, show the full exception and end the run.
        While True
            Try
                ' Asks for just this id and keeps the first result, or Nothing if the service
                ' returns none.
                paquete = cliente.ObtenerPaqueteDescargas(New ObtenerPaqueteDescargasSolicitud() With {
                    .IDs = {idPaqueteDescarga}.ToList
                }).PaqueteDescargas.FirstOrDefault

                Exit While
            Catch ex As Exception
                If ex.GetType = GetType(TimeoutException) OrElse ex.GetType = GetType(CommunicationException) OrElse ex.GetType = GetType(EndpointNotFoundException) Then
                    ex.LogearError("Error obteniendo paquete de descarga")

                    If MessageBox.Show("Error de conexión obteniendo paquete de descarga, desea intentar de nuevo?", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                        Logear("Continuando")
                        Continue While
                    Else
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End Try
        End While


        Logear("Buscando archivos")
        ' Same retry pattern as above, this time for the file entries that belong to the package.
        While True
            Try
                archivosPaquete = cliente.ObtenerPaqueteDescargaArchivos(New ObtenerPaqueteDescargaArchivosSolicitud() With {
                    .IDPaqueteDescargas = {paquete.ID}.ToList
                }).PaqueteDescargaArchivos

                Exit While
            Catch ex As Exception
                If ex.GetType = GetType(TimeoutException) OrElse ex.GetType = GetType(CommunicationException) OrElse ex.GetType = GetType(EndpointNotFoundException) Then
                    ex.LogearError("Error obteniendo archivos")

                    If MessageBox.Show("Error de conexión obteniendo archivos, desea intentar de nuevo?", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                        Logear("Continuando")
                        Continue While
                    Else
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End Try
        End While


        ' Collects the entries that need a download. A listed file that is absent locally is
        ' added. A file that is present is added only if its local MD5 string differs from the
        ' service's Checksum; an equal string means it is skipped.
        Dim paqueteDescargaArchivos As New List(Of BackupStudioService2Reference.PaqueteDescargaArchivo)
        'Buscar los archivos que hay que descargar
        For Each paqueteDescargaArchivo In archivosPaquete
            If ARCHIVOS_DESCARGADOR.Split(";").Contains(paqueteDescargaArchivo.Nombre) OrElse ARCHIVOS_7Z.Split(";").Contains(paqueteDescargaArchivo.Nombre) Then
                Logear(String.Format("Archivo: {0} - No hace falta, continuando", paqueteDescargaArchivo.Nombre))
                Continue For
            End If
            ' The name comes from the service. A name that resolves outside direccion is skipped,
            ' for example "..\x.dll", or a rooted path, which Path.Combine returns unchanged.
            Dim archivoPath As String = System.IO.Path.Combine(direccion, paqueteDescargaArchivo.Nombre)
            If Not EstaDentroDeDireccion(direccion, archivoPath) Then
                Logear(String.Format("Archivo: {0} - Ruta fuera de la carpeta de destino, continuando", paqueteDescargaArchivo.Nombre))
                Continue For
            End If
            If System.IO.File.Exists(archivoPath) Then
                Dim checksum As String = Utilidades.CalcularMD5Checksum(archivoPath)

                If checksum <> paqueteDescargaArchivo.Checksum Then
                    Logear(String.Format("Archivo: {0} - Checksum no coincide, agregando a lista de descarga ({1})", paqueteDescargaArchivo.Nombre, paqueteDescargaArchivos.Count))
                    paqueteDescargaArchivos.Add(paqueteDescargaArchivo)
                Else
                    Logear(String.Format("Archivo: {0} - Checksum coincide, continuando", paqueteDescargaArchivo.Nombre))
                End If
            Else
                Logear(String.Format("Archivo: {0} - Archivo no existe, agregando a lista de descarga ({1})", paqueteDescargaArchivo.Nombre, paqueteDescargaArchivos.Count))
                paqueteDescargaArchivos.Add(paqueteDescargaArchivo)
            End If
        Next

        ' Called without a flag. Any .bak found here predates this run, so the user is asked
        ' whether to restore it; if they decline, those .bak files are deleted. Leftover .7z and
        ' .zip files are removed either way.
        LimpiarArchivos(direccion)

        ' Nothing differs from the package: pause so the log can be read, then quit without
        ' starting anything.
        If Not paqueteDescargaArchivos.Any() Then
            Logear("No existen archivos para descargar, saliendo")
            System.Threading.Thread.Sleep(2000)
            Application.Exit()
            Exit Sub
        End If

        ' Any exception in this loop, including a failed service call (there is no retry here),
        ' restores every .bak file and exits.
        Try
            Logear("Iniciando descarga")
            Dim cantidadArchivos As Integer = 0
            For Each paqueteDescargaArchivo In paqueteDescargaArchivos
                cantidadArchivos += 1
                Logear(String.Format("Archivo: {0} ({1}/{2}) - Buscando Archivo - Checksum: {3}", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count, paqueteDescargaArchivo.Checksum))
                ' Sends both the name and the expected checksum. A Nothing result counts as the
                ' file being unavailable and aborts the whole update.
                Dim archivo = cliente.ObtenerArchivos(New ObtenerArchivosSolicitud() With {
                    .Nombres = {paqueteDescargaArchivo.Nombre}.ToList,
                    .Checksums = {paqueteDescargaArchivo.Checksum}.ToList
                }).Archivos.FirstOrDefault

                If archivo Is Nothing Then
                    Logear(String.Format("Archivo: {0} ({1}/{2}) - No encontrado", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                    MessageBox.Show($"No se encontró el archivo {paqueteDescargaArchivo.Nombre}. Al cerrar el cuadro se van a recuperar los archivos backup.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Passing True forces the restore without asking, so files already replaced
                    ' earlier in this loop revert to their .bak copies.
                    LimpiarArchivos(direccion, True)
                    System.Threading.Thread.Sleep(2000)
                    Application.Exit()
                    Exit Sub
                End If

                Logear(String.Format("Archivo: {0} ({1}/{2}) - Descargando Archivo {3}", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count, archivo.ID))
                ' IncluirBytes asks for the content along with the parts, so the whole file
                ' arrives in this one reply. This is why ClientWrapper raises the message size
                ' limits to Integer.MaxValue.
                Dim partes = cliente.ObtenerParteArchivos(New ObtenerParteArchivosSolicitud() With {
                    .IncluirBytes = True,
                    .IDArchivos = {archivo.ID}.ToList
                }).ParteArchivos

                Logear(String.Format("Archivo: {0} ({1}/{2}) - Creando Archivo Comprimido", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))

                Dim archivoPath = System.IO.Path.Combine(direccion, paqueteDescargaArchivo.Nombre)
                ' The archive path is the target plus .7z; for example, app.dll becomes
                ' app.dll.7z. LimpiarArchivos later deletes it by that extension.
                Dim archivoComprimidoPath = archivoPath + ".7z"
                Using ficheroDestino = System.IO.File.Create(archivoComprimidoPath)

                    ' Keeps only the parts of this archivo and writes them by Orden, with ID
                    ' breaking ties. For example, parts with Orden 2 and 1 are written as 1 then
                    ' 2.
                    For Each parte In (From parteArchivo In partes Where parteArchivo.IDArchivo = archivo.ID
                        Order By parteArchivo.Orden, parteArchivo.ID).ToList
                        ficheroDestino.Write(parte.Bytes, 0, parte.Bytes.Length)
                    Next
                End Using

                Dim archivoBackupPath As String = archivoPath + ".bak"

                ' The copy must exist before the delete so that LimpiarArchivos(direccion, True)
                ' can bring the old version back after a later failure. The earlier cleanup has
                ' already removed or restored old .bak files; File.Copy would throw into the outer
                ' Catch if one remained.
                If System.IO.File.Exists(archivoPath) Then
                    Logear(String.Format("Archivo: {0} ({1}/{2}) - Creando Copia Seguridad", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                    System.IO.File.Copy(archivoPath, archivoBackupPath)
                    Logear(String.Format("Archivo: {0} ({1}/{2}) - Borrando Archivo Viejo", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                    System.IO.File.Delete(archivoPath)
                End If


                Logear(String.Format("Archivo: {0} ({1}/{2}) - Extrayendo Archivo Comprimido", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))


                ' The e command extracts without folder paths into direccion, and -aoa overwrites
                ' existing files without prompting. 7z.exe is taken from the startup folder, which
                ' differs from direccion under a debugger.
                Dim startInfo As New ProcessStartInfo() With {
                   .FileName = System.IO.Path.Combine(Application.StartupPath, "7z.exe"),
                   .Arguments = $"e ""{archivoComprimidoPath}"" -o""{direccion}"" -aoa",
                   .UseShellExecute = False,
                   .CreateNoWindow = True
               }

                ' Waits for extraction to finish. The exit code is not read: success is judged
                ' only by the file checks below.
                Using proceso = System.Diagnostics.Process.Start(startInfo)
                    proceso.WaitForExit()
                End Using

                Logear(String.Format("Archivo: {0} ({1}/{2}) - Verificando Existencia", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                ' The archive is expected to hold a file with the same name, so a missing file at
                ' archivoPath means the extraction failed.
                If Not System.IO.File.Exists(archivoPath) Then
                    Logear(String.Format("Archivo: {0} ({1}/{2}) - Problema Al Extraer", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                    MessageBox.Show($"Ocurrió un problema al intentar de extraer el archivo {paqueteDescargaArchivo.Nombre}. Al cerrar el cuadro se van a recuperar los archivos backup.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LimpiarArchivos(direccion, True)
                    System.Threading.Thread.Sleep(2000)
                    Application.Exit()
                    Exit Sub
                End If

                Logear(String.Format("Archivo: {0} ({1}/{2}) - Verificando Checksum", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                ' Final guard: the extracted file must hash to the package's Checksum. Only then
                ' is the .7z removed; otherwise every backup is restored and the application
                ' exits.
                If Utilidades.CalcularMD5Checksum(archivoPath) = paqueteDescargaArchivo.Checksum Then
                    Logear(String.Format("Archivo: {0} ({1}/{2}) - Checksum Coincide", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                    Logear(String.Format("Archivo: {0} ({1}/{2}) - Borrando Archivo Comprimido", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                    System.IO.File.Delete(archivoComprimidoPath)
                Else
                    Logear(String.Format("Archivo: {0} ({1}/{2}) - Checksum No Coincide", paqueteDescargaArchivo.Nombre, cantidadArchivos, paqueteDescargaArchivos.Count))
                    MessageBox.Show($"Checksum del archivo {paqueteDescargaArchivo.Nombre} no coincide. Al cerrar el cuadro se van a recuperar los archivos backup.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LimpiarArchivos(direccion, True)
                    System.Threading.Thread.Sleep(2000)
                    Application.Exit()
                    Exit Sub
                End If

            Next

        Catch ex As Exception
            MessageBox.Show($"Ocurrió un error inesperado. Al cerrar el cuadro se van a recuperar los archivos backup.{vbCrLf}Detalle del error:{vbCrLf}{ex.ToString}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            LimpiarArchivos(direccion, True)
            System.Threading.Thread.Sleep(2000)
            Application.Exit()
            Exit Sub
        End Try

        ' An explicit False deletes every .bak and archive without asking, which makes the new
        ' files permanent.
        LimpiarArchivos(direccion, False)

        System.Threading.Thread.Sleep(2000)

        ' The package type decides which program to start after the update. If the executable is
        ' missing, or the type is any other value, the application just exits.
        If paquete.Tipo = PaqueteDescarga.TipoPaquete.VersionActualizador Then
            Dim ejecutablePath = System.IO.Path.Combine(direccion, "BackupStudioFormsCliente.exe")

            If System.IO.File.Exists(ejecutablePath) Then
                System.Diagnostics.Process.Start(ejecutablePath)
            End If
        ElseIf paquete.Tipo = PaqueteDescarga.TipoPaquete.VersionBackupStudio Then
            Dim ejecutablePath = System.IO.Path.Combine(direccion, "BackupStudioForms.exe")

            If System.IO.File.Exists(ejecutablePath) Then
                System.Diagnostics.Process.Start(ejecutablePath)
            End If
        End If

        Application.Exit()
    End Sub

    ''' <summary>
    ''' Normalizes both paths with GetFullPath, which resolves ".." segments. The file path must
    ''' start with the folder plus one separator, so C:\AppOld is rejected for folder C:\App. Case
    ''' is ignored.
    ''' </summary>
    Private Shared Function EstaDentroDeDireccion(pDireccion As String, pRuta As String) As Boolean
        Dim baseCompleta As String = System.IO.Path.GetFullPath(pDireccion).TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Dim rutaCompleta As String = System.IO.Path.GetFullPath(pRuta)
        Return rutaCompleta.StartsWith(baseCompleta, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Works in three modes. Nothing asks the user if any .bak exists, True restores each .bak over
    ''' its original, and False deletes each .bak. In every mode, other files whose names contain
    ''' .7z or .zip are deleted.
    ''' </summary>
    Private Sub LimpiarArchivos(pDireccion As String, Optional pRecuperarBackups As Boolean? = Nothing)

        If pRecuperarBackups Is Nothing Then
            For Each archivo In IO.Directory.GetFiles(pDireccion)
                If archivo.Contains(".bak") Then
                    ' A single Yes restores all backups. A No only moves on, so the question
                    ' repeats for each remaining .bak until the user answers Yes.
                    If MessageBox.Show("Archivo/s backup encontrado/s. Desea recuperar?", "Recuperar Archivos Anteriores?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        pRecuperarBackups = True
                        Exit For
                    End If
                End If
            Next
        End If

        ' The user declined or no backup was found, so this counts as False and the .bak files get
        ' deleted below.
        If pRecuperarBackups Is Nothing Then
            pRecuperarBackups = False
        End If

        If pRecuperarBackups Then

            Logear("Recuperando archivos backup")
        Else
            Logear("Limpiando archivos")
        End If

        System.Threading.Thread.Sleep(1000)
        For Each file In IO.Directory.GetFiles(pDireccion)
            If pRecuperarBackups AndAlso file.Contains(".bak") Then

                Try

                    Logear(String.Format("Recuperando archivo {0}", file.Split("\").Last))
                    ' The original name is the path with ".bak" removed; for example, app.dll.bak
                    ' becomes app.dll. Any existing file there is deleted first, because File.Copy
                    ' does not overwrite by default.
                    Dim fileOriginal As String = file.Replace(".bak", "")
                    If IO.File.Exists(fileOriginal) Then
                        IO.File.Delete(fileOriginal)
                    End If

                    IO.File.Copy(file, fileOriginal)
                    IO.File.Delete(file)
                Catch ex As Exception
                    MessageBox.Show($"Error al recuperar archivo {file.Split("\").Last}, presiona OK para continuar con los otros archivos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End Try
                Logear(String.Format("Borrando archivo {0}", file.Split("\").Last))
                IO.File.Delete(file)
            ElseIf file.Contains(".7z") OrElse file.Contains(".zip") OrElse (pRecuperarBackups = False AndAlso file.Contains(".bak")) Then
                Logear(String.Format("Borrando archivo {0}", file.Split("\").Last))
                IO.File.Delete(file)
            End If
        Next

        Logear("Listo")
    End Sub

    ''' <summary>
    ''' Closing the form ends the whole application.
    ''' </summary>
    Private Sub DescargadorView_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
        Application.Exit()
    End Sub
End Class
