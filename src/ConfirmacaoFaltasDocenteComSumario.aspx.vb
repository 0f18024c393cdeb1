Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace EnsinoBasico
    ' Marca a falta do docente numa aula, sem tocar no sumário.
    Public Class ConfirmacaoFaltasDocenteComSumario
        Inherits System.Web.UI.Page

        Protected WithEvents RadScriptManager1 As RadScriptManager
        Protected WithEvents RadAjaxManager1 As RadAjaxManager
        Protected WithEvents RadWindowManager1 As RadWindowManager
        Protected WithEvents btnMarcarFalta As Button
        Protected WithEvents form1 As HtmlForm

        Private Sub btnMarcarFalta_Click(sender As Object, e As EventArgs) Handles btnMarcarFalta.Click
            ' Only asks the question. Nothing is marked until the AJAX request with 'ok' arrives.
            RadWindowManager1.RadConfirm("Marcar a falta?", "confirmCallBackFn", 300, 100, Nothing, "Marcar falta")
        End Sub

        Private Sub RadAjaxManager1_AjaxRequest(sender As Object, e As AjaxRequestEventArgs) Handles RadAjaxManager1.AjaxRequest
            If e.Argument = "ok" Then
                Dim idSlot As Integer = CInt(Request.QueryString("idSlot"))
                ' False leaves the Sumario column as it is. The schedule opens this page only for
                ' lessons whose Sumario is false.
                Aulas.MarcarFalta(idSlot, False)
                RadAjaxManager1.ResponseScripts.Add("FecharJanela(" & idSlot & ");")
            End If
        End Sub
    End Class
End Namespace
