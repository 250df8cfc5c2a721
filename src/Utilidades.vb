Imports System.IO
Imports System.Security.Cryptography

Public Class Utilidades
    ''' <summary>
    ''' Streams the file through MD5 and returns 32 lowercase hex characters without dashes, the
    ''' form compared with the service checksums.
    ''' </summary>
    Public Shared Function CalcularMD5Checksum(fileName As String) As String
        Using md5 As MD5 = MD5.Create()
            Using stream As FileStream = File.OpenRead(fileName)
                Dim hash = md5.ComputeHash(stream)
                Return BitConverter.ToString(hash).Replace("-", "").ToLowerInvariant
            End Using
        End Using
    End Function
End Class
