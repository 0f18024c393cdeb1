' Stand-in for Telerik's RadAjaxManager: ajaxRequest(argument) posts the whole
' form back to the manager, which raises AjaxRequest; ResponseScripts run once
' that response has loaded.
Imports System.Web.UI

Namespace Telerik.Web.UI
    Public Class RadAjaxManager
        Inherits Control
        Implements IPostBackEventHandler

        Public Event AjaxRequest As EventHandler(Of AjaxRequestEventArgs)

        ''' <summary>
        ''' Here ResponseScripts is a List(Of String), while Telerik's
        ''' RadAjaxManager.ResponseScripts is a StringCollection; Add and Count behave alike on
        ''' both.
        ''' </summary>
        Public ReadOnly Property ResponseScripts As New List(Of String)

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Page.ClientScript.GetPostBackEventReference(Me, "")
            Dim script As String = String.Format("TelerikStandIn.register('{0}', {{ ajaxRequest: function (argument) {{ __doPostBack('{1}', argument); }} }});", ClientID, UniqueID)
            If ResponseScripts.Count > 0 Then script &= vbLf & "TelerikStandIn.onLoad(function () { " & String.Join(vbLf, ResponseScripts) & " });"
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), ClientID, script, True)
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            RaiseEvent AjaxRequest(Me, New AjaxRequestEventArgs(eventArgument))
        End Sub
    End Class

    Public Class AjaxRequestEventArgs
        Inherits EventArgs

        Public Sub New(argument As String)
            Me.Argument = argument
        End Sub

        Public ReadOnly Property Argument As String
    End Class
End Namespace
