Imports System.Runtime.CompilerServices

Public Class Logger
    Public Shared DireccionLog As String = System.IO.Path.Combine(Application.StartupPath, "log_descargador.txt")
    ''' <summary>
    ''' Each call opens the file, appends one timestamped line, and closes it, creating the file if
    ''' it is absent.
    ''' </summary>
    Public Shared Sub Log(pTexto As String)
        IO.File.AppendAllText(DireccionLog, $"{Date.Now.ToString("yyyy-MM-dd HH:mm:ss")} - {pTexto}{vbCrLf}")
    End Sub
    ''' <summary>
    ''' Returns an empty string instead of failing when nothing has been logged yet.
    ''' </summary>
    Public Shared Function LeerLog() As String
        If Not IO.File.Exists(DireccionLog) Then
            Return ""
        End If

        Return IO.File.ReadAllText(DireccionLog)
    End Function
End Class

Public Module LoggerExtensions
    <Extension()>
    Public Sub LogearError(pError As Exception, pMensaje As String)
        Logger.Log($"{pMensaje}:{vbCrLf}{vbCrLf}{pError.ToString}{vbCrLf}")
    End Sub
End Module
