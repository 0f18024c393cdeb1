' Stand-in for Telerik's RadWindowManager: each visible window is a popup that
' holds an iframe of its NavigateUrl; the windows are kept across postbacks.
' RadConfirm asks with the browser's confirm.
Imports System.Web
Imports System.Web.UI

Namespace Telerik.Web.UI
    Public Class RadWindowManager
        Inherits Control

        Public Property Localization As New RadWindowLocalization()

        Public ReadOnly Property Windows As New List(Of RadWindow)

        ''' <summary>
        ''' In this stub, width, height, callerObj and title are ignored. RadWindowManager's
        ''' RadConfirm uses them to size and caption its dialog.
        ''' </summary>
        Public Sub RadConfirm(text As String, callBackFn As String, width As Integer, height As Integer, callerObj As Control, title As String)
            Dim script As String = String.Format("TelerikStandIn.onLoad(function () {{ {0}(confirm({1})); }});", callBackFn, HttpUtility.JavaScriptStringEncode(text, True))
            Page.ClientScript.RegisterStartupScript(GetType(RadWindowManager), ClientID & "_confirm", script, True)
        End Sub

        Protected Overrides Function SaveViewState() As Object
            Return Windows.Select(Function(window) New Triplet(window.NavigateUrl, window.VisibleOnPageLoad, window.OnClientClose)).ToArray()
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            For Each state As Triplet In DirectCast(savedState, Triplet())
                Windows.Add(New RadWindow With {.NavigateUrl = CStr(state.First), .VisibleOnPageLoad = CBool(state.Second), .OnClientClose = CStr(state.Third)})
            Next
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            Dim scripts As New List(Of String)
            For i As Integer = 0 To Windows.Count - 1
                If Windows(i).VisibleOnPageLoad Then
                    Dim id As String = ClientID & "_" & i
                    writer.Write("<div id=""{0}"" style=""position:fixed;top:20px;left:20px;padding:4px;background:#fff;border:1px solid #888""><button type=""button"" title=""{1}"" onclick=""$find('{0}').close(null)"" style=""float:right"">X</button><iframe src=""{2}"" style=""display:block;width:420px;height:240px;border:0""></iframe></div>",
                                 id, HttpUtility.HtmlAttributeEncode(Localization.Close), HttpUtility.HtmlAttributeEncode(ResolveClientUrl(Windows(i).NavigateUrl)))
                    scripts.Add(String.Format("TelerikStandIn.window('{0}', '{1}');", id, Windows(i).OnClientClose))
                End If
            Next
            If scripts.Count > 0 Then writer.Write("<script type=""text/javascript"">{0}</script>", String.Join(vbLf, scripts))
        End Sub
    End Class

    Public Class RadWindow
        Public Property NavigateUrl As String
        Public Property VisibleOnPageLoad As Boolean
        Public Property OnClientClose As String
    End Class

    ''' <summary>
    ''' This stub reads only Close, for the close button's tooltip. RadWindowManager uses the other
    ''' strings on its window and dialog buttons.
    ''' </summary>
    Public Class RadWindowLocalization
        Public Property Cancel As String
        Public Property Close As String
        Public Property Maximize As String
        Public Property Minimize As String
        Public Property No As String
        Public Property Reload As String
        Public Property Restore As String
        Public Property Yes As String
        Public Property OK As String
    End Class
End Namespace
