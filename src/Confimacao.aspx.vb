Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace EnsinoBasico
    ' Marca a falta do docente numa aula com sumário, mantendo ou removendo o sumário.
    Public Class Confimacao
        Inherits System.Web.UI.Page

        Protected WithEvents RadAjaxManager1 As RadAjaxManager
        Protected WithEvents RadWindowManager1 As RadWindowManager
        Protected WithEvents btnManterSumarios As Button
        Protected WithEvents btnRemoverSumarios As Button
        Protected WithEvents form1 As HtmlForm

        Private Sub btnManterSumarios_Click(sender As Object, e As EventArgs) Handles btnManterSumarios.Click
            PedirConfirmacao(False)
        End Sub

        Private Sub btnRemoverSumarios_Click(sender As Object, e As EventArgs) Handles btnRemoverSumarios.Click
            PedirConfirmacao(True)
        End Sub

        ''' <summary>
        ''' The falta is marked only in a later postback whose argument is 'ok' (see
        ''' RadAjaxManager1_AjaxRequest). The chosen option survives until then in ViewState.
        ''' </summary>
        Private Sub PedirConfirmacao(removerSumarios As Boolean)
            ViewState("RemoverSumarios") = removerSumarios
            Dim texto As String = If(removerSumarios, "Marcar a falta e remover os sumários?", "Marcar a falta e manter os sumários?")
            ' Registers the question for the browser, with 300 and 100 as the dialog's width and
            ' height. The answer goes to the client function confirmCallBackFn.
            RadWindowManager1.RadConfirm(texto, "confirmCallBackFn", 300, 100, Nothing, "Marcar falta")
        End Sub

        Private Sub RadAjaxManager1_AjaxRequest(sender As Object, e As AjaxRequestEventArgs) Handles RadAjaxManager1.AjaxRequest
            ' Only the argument 'ok' marks the falta; any other argument is ignored.
            If e.Argument = "ok" Then
                ' idSlot comes from the window URL that HorarioMarcacaoFaltasDocente builds from
                ' the clicked lesson.
                Dim idSlot As Integer = CInt(Request.QueryString("idSlot"))
                ' CBool of a missing ViewState entry gives False, so the sumário is kept when no
                ' button choice is stored.
                Aulas.MarcarFalta(idSlot, CBool(ViewState("RemoverSumarios")))
                ' Queues a call to the page's client function FecharJanela with the lesson id. It
                ' runs once the response has loaded.
                RadAjaxManager1.ResponseScripts.Add("FecharJanela(" & idSlot & ");")
            End If
        End Sub
    End Class
End Namespace
