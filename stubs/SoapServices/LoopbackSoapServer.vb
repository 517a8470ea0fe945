' The loopback HTTP server under the SOAP stand-ins of this folder (outside vendor services that
' can't be had here): it listens on a free port of 127.0.0.1, hands each posted SOAP envelope to
' the stand-in and writes back its answer, with status 500 for a SOAP fault or any error.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Public MustInherit Class LoopbackSoapServer
    Implements IDisposable

    Protected Shared ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ReadOnly m_Listener As HttpListener

    Public ReadOnly Property Url As String

    Protected Sub New(path As String)
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Url = String.Format("http://127.0.0.1:{0}/{1}", port, path)
        m_Listener = New HttpListener()
        m_Listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        m_Listener.Start()
        m_Listener.BeginGetContext(AddressOf OnContext, Nothing)
    End Sub

    ''' <summary>Whether the call is answered; one refused gets 401 with its body unread.</summary>
    Protected Overridable Function Accepts(request As HttpListenerRequest) As Boolean
        Return True
    End Function

    Protected MustOverride Function AnswerTo(request As XDocument) As XDocument

    Private Sub OnContext(ar As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = m_Listener.EndGetContext(ar)
        Catch ex As Exception
            Return
        End Try
        m_Listener.BeginGetContext(AddressOf OnContext, Nothing)
        Try
            If Not Accepts(context.Request) Then
                context.Response.StatusCode = HttpStatusCode.Unauthorized
                context.Response.Close()
                Return
            End If
            Dim request As XDocument
            Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                request = XDocument.Load(reader)
            End Using
            Dim answer = AnswerTo(request)
            Dim bytes = Encoding.UTF8.GetBytes(answer.ToString(SaveOptions.DisableFormatting))
            context.Response.StatusCode = If(answer.Descendants(SoapNs + "Fault").Any(), HttpStatusCode.InternalServerError, HttpStatusCode.OK)
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Catch ex As Exception
            context.Response.StatusCode = HttpStatusCode.InternalServerError
            context.Response.Close()
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Listener.Close()
    End Sub
End Class
