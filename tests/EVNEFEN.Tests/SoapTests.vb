Imports System.Net
Imports System.Threading.Tasks
Imports System.Xml.Linq
Imports EVNEFEN

Public Class SoapTests
    Private Shared ReadOnly Wsse As XNamespace = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"

    ' Answers one SOAP request on a local port with the text given and hands back the request body.
    Private Shared Function AnswerOnce(listener As HttpListener, answer As String) As Task(Of String)
        Return Task.Run(Function()
                            Dim context = listener.GetContext()
                            Dim body As String
                            Using reader As New StreamReader(context.Request.InputStream)
                                body = reader.ReadToEnd()
                            End Using
                            Dim bytes = Text.Encoding.UTF8.GetBytes(answer)
                            context.Response.ContentType = "text/xml; charset=utf-8"
                            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                            context.Response.Close()
                            Return body
                        End Function)
    End Function

    <Fact>
    Public Sub CcmsPingCarriesTheCentreLoginAsAUsernameTokenAndReadsTheAnswer()
        Dim port = New Random().Next(20000, 40000)
        Using listener As New HttpListener()
            listener.Prefixes.Add($"http://127.0.0.1:{port}/")
            listener.Start()
            Dim request = AnswerOnce(listener,
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                "<Ping_Output xmlns=""http://facsia.gov.au/interfaces""><ReturnCode>0</ReturnCode><ReturnMessage>pong</ReturnMessage></Ping_Output>" &
                "</soap:Body></soap:Envelope>")

            ' As the CCMS routines set up every proxy: the centre's CCMS login as a plain-text
            ' username token, sent under the username-over-transport policy.
            Dim proxy As New CCMSDiagnosticInterface.FaCSIADiagnosticInterface()
            Dim policy As New Microsoft.Web.Services3.Design.Policy()
            policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
            proxy.SetClientCredential(New Microsoft.Web.Services3.Security.Tokens.UsernameToken("centre-login", "s3cret", Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText))
            proxy.SetPolicy(policy)
            proxy.Url = $"http://127.0.0.1:{port}/SPInterface/provider.interface"

            Dim output = proxy.Ping(New CCMSDiagnosticInterface.Ping_Input With {.PingRequest = "ping", .SourceSystemCode = "KM"})

            Assert.Equal("pong", output.ReturnMessage)
            Dim envelope = XDocument.Parse(request.Result)
            Dim token = envelope.Descendants(Wsse + "Security").Single().Element(Wsse + "UsernameToken")
            Assert.Equal("centre-login", token.Element(Wsse + "Username").Value)
            Assert.Equal("s3cret", token.Element(Wsse + "Password").Value)
            Assert.Equal("ping", envelope.Descendants(XNamespace.Get("http://facsia.gov.au/interfaces") + "PingRequest").Single().Value)
        End Using
    End Sub
End Class
