' Wraps the utilities service client in shared methods that each build a fresh client, open an
' OperationContextScope on its channel, attach fixed HTTP headers and make one call.
' ObtenerCliente supplies the HTTPS binding and endpoint, and AgregarRequestHeaders adds the
' headers to the current operation context. The public methods call them in that order, so the
' headers ride on the single call made inside the scope.
Imports DraveTia.HorizonUtilidadesServiceReference
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Net
Imports System.Text
Public Class UtilidadesServiceClientProxy
    Private Shared Function ObtenerCliente() As HorizonUtilidadesServiceClient
        ' 655360 bytes is ten times the 65536-byte default, so replies up to 640 KB are accepted
        ' and larger ones fail with a quota error.
        Dim lBinding As New BasicHttpsBinding() With {.MaxReceivedMessageSize = 655360}
        Dim lEndPoint As New EndpointAddress(My.Settings.DireccionServicioUtilidades)
        Return New HorizonUtilidadesServiceClient(lBinding, lEndPoint)
    End Function
    Private Shared Sub AgregarRequestHeaders()
        Dim lMessageProperty As New HttpRequestMessageProperty
        lMessageProperty.Headers.Add("Version", "1.0.0.0")
        ' Each header value is the Base64 of a UTF-8 text. A 12-character ASCII text like these
        ' gives 12 bytes and 16 Base64 characters with no padding.
        Dim lEmpresaBase64 = Convert.ToBase64String(Encoding.UTF8.GetBytes("Actualizador"))
        Dim lLoginBase64 = Convert.ToBase64String(Encoding.UTF8.GetBytes("actualizador"))
        lMessageProperty.Headers.Add("Empresa", lEmpresaBase64)
        lMessageProperty.Headers.Add("Login", lLoginBase64)
        ' OperationContext.Current is set only inside an OperationContextScope, so this must run
        ' after a scope is opened or it dereferences Nothing.
        OperationContext.Current.OutgoingMessageProperties.Add(HttpRequestMessageProperty.Name, lMessageProperty)
        ' This sets the protocol for the whole process, not just this client, and runs on every
        ' call before the request is sent.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
    End Sub
    Public Shared Function DescargarTiposDocumentos() As RRHHTipoDocumento()
        Dim lCliente = ObtenerCliente()
        Using lContext = New OperationContextScope(lCliente.InnerChannel)
            AgregarRequestHeaders()
            Return lCliente.DescargarTiposDocumentos()
        End Using
    End Function
    Public Shared Function DescargarContribuyenteRUCs() As ContribuyenteRUC()
        Dim lCliente = ObtenerCliente()
        Using lContext = New OperationContextScope(lCliente.InnerChannel)
            AgregarRequestHeaders()
            Return lCliente.DescargarContribuyenteRUCs()
        End Using
    End Function
    Public Shared Function ObtenerContribuyenteRUC(pRUC As Integer) As ContribuyenteRUC
        Dim lCliente = ObtenerCliente()
        ' The two-second SendTimeout is set on this call's own binding before the channel is used,
        ' so only this lookup gives up early, failing with a timeout.
        lCliente.Endpoint.Binding.SendTimeout = New TimeSpan(0, 0, 2)
        Using lContext = New OperationContextScope(lCliente.InnerChannel)
            AgregarRequestHeaders()
            Return lCliente.ObtenerContribuyenteRUC(pRUC)
        End Using
    End Function

    Public Shared Function ObtenerLinkDescargaHorizonApp(pVersion As String) As String
        Dim lCliente = ObtenerCliente()
        Using lContext = New OperationContextScope(lCliente.InnerChannel)
            AgregarRequestHeaders()
            Return lCliente.ObtenerLinkDescargaHorizonApp(pVersion)
        End Using
    End Function

    Public Shared Function ObtenerLinkPaginaHorizonApp(pVersion As String) As String
        Dim lCliente = ObtenerCliente()
        Using lContext = New OperationContextScope(lCliente.InnerChannel)
            AgregarRequestHeaders()
            Return lCliente.ObtenerLinkPaginaHorizonApp(pVersion)
        End Using
    End Function

    Public Shared Sub Test()
        Dim lCliente = ObtenerCliente()
        Using lContext = New OperationContextScope(lCliente.InnerChannel)
            AgregarRequestHeaders()
            lCliente.Test()
        End Using
    End Sub
    Public Shared Function ObtenerDireccionServicioActualizador() As String
        Dim lCliente = ObtenerCliente()
        Using lContext = New OperationContextScope(lCliente.InnerChannel)
            AgregarRequestHeaders()
            Return lCliente.ObtenerDireccionServicioActualizador()
        End Using
    End Function
End Class
