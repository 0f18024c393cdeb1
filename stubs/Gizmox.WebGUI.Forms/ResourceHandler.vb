' Stand-in for Visual WebGui's *.wgx handler: GET Resources.<name>.wgx answers
' the script resource <name>; POST ...wgx?id=N keeps the body's text on the
' RegisteredComponent N.
Imports System.IO
Imports System.Text
Imports System.Web

Namespace Gizmox.WebGUI.Forms
    Public Class ResourceHandler
        Implements IHttpHandler

        Public ReadOnly Property IsReusable As Boolean = True Implements IHttpHandler.IsReusable

        Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
            If context.Request.HttpMethod = "POST" Then
                Using leitor As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                    RegisteredComponent.GetComponent(context.Request.QueryString("id")).Text = leitor.ReadToEnd()
                End Using
                Return
            End If
            Dim nome As String = Path.GetFileNameWithoutExtension(context.Request.FilePath).Substring("Resources.".Length)
            Dim recurso As Stream = GetType(ResourceHandler).Assembly.GetManifestResourceStream(nome)
            If recurso Is Nothing Then Throw New HttpException(404, nome)
            context.Response.ContentType = "text/javascript"
            recurso.CopyTo(context.Response.OutputStream)
        End Sub
    End Class
End Namespace
