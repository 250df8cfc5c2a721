Imports System.ServiceModel
Public Class ClientWrapper
    ''' <summary>
    ''' Builds a service client for pUrl. An address starting with "https" gets transport security;
    ''' any other address gets the default binding.
    ''' </summary>
    Public Shared Function ObtenerCliente(pUrl As String) As BackupStudioService2Reference.ArchivosServiceClient
        Dim binding As BasicHttpBinding

        If pUrl.StartsWith("https") Then
            binding = New BasicHttpBinding(BasicHttpSecurityMode.Transport) With {.Security = New BasicHttpSecurity() With {.Mode = BasicHttpSecurityMode.Transport}}
        Else
            binding = New BasicHttpBinding()
        End If

        ' Five-minute timeouts and Integer.MaxValue size limits let a whole file's parts arrive in
        ' one reply.
        binding.SendTimeout = New TimeSpan(0, 5, 0)
        binding.OpenTimeout = New TimeSpan(0, 5, 0)
        binding.ReceiveTimeout = New TimeSpan(0, 5, 0)
        binding.MaxBufferSize = Integer.MaxValue
        binding.MaxBufferPoolSize = Integer.MaxValue
        binding.MaxReceivedMessageSize = Integer.MaxValue

        Dim endpoint As New EndpointAddress(pUrl)
        Return New BackupStudioService2Reference.ArchivosServiceClient(binding, endpoint)
    End Function
End Class
