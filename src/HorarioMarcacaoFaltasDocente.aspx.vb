Imports System.Drawing
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace EnsinoBasico
    ' O horário do docente: uma aula escolhida abre a janela que marca a falta.
    Public Class HorarioMarcacaoFaltasDocente
        Inherits System.Web.UI.Page

        Protected WithEvents RadScriptManager1 As RadScriptManager
        Protected WithEvents RadWindowManager1 As RadWindowManager
        Protected WithEvents RadWindowManager2 As RadWindowManager
        Protected WithEvents RadAjaxManager1 As RadAjaxManager
        Protected WithEvents RadScheduler1 As RadScheduler
        Protected WithEvents form1 As HtmlForm

        ''' <summary>
        ''' Binds on every request, postbacks included. Postback events run after Load, so they see
        ''' the appointments just read from the file.
        ''' </summary>
        Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
            RadScheduler1.DataSource = Aulas.Ler()
            RadScheduler1.DataBind()
        End Sub

        Private Sub RadScheduler1_AppointmentDataBound(sender As Object, e As SchedulerEventArgs) Handles RadScheduler1.AppointmentDataBound
            ' Lessons whose Falta is true get a red border. The DataItem is a DataRowView because
            ' Ler returns a DataTable.
            If CBool(DirectCast(e.Appointment.DataItem, DataRowView)("Falta")) Then e.Appointment.BorderColor = Color.Red
        End Sub

        ' Uma aula com sumário pergunta se o mantém; uma sem sumário só confirma a falta.
        Private Sub RadScheduler1_AppointmentClick(sender As Object, e As SchedulerEventArgs) Handles RadScheduler1.AppointmentClick
            ' A new window is built on each click, and VisibleOnPageLoad opens it as soon as the
            ' response loads.
            Dim janela As New RadWindow()
            janela.VisibleOnPageLoad = True
            ' Example: lesson 2 with Sumario true opens Confimacao.aspx?idSlot=2 through
            ' RadWindowManager1. Lesson 3 with Sumario false opens
            ' ConfirmacaoFaltasDocenteComSumario.aspx?idSlot=3 through RadWindowManager2.
            If CBool(DirectCast(e.Appointment.DataItem, DataRowView)("Sumario")) Then
                janela.NavigateUrl = "Confimacao.aspx?idSlot=" & CStr(e.Appointment.ID)
                ' Each manager has its own client close handler, OnClientClose or OnClientClose2.
                janela.OnClientClose = "OnClientClose"
                RadWindowManager1.Windows.Add(janela)
            Else
                janela.NavigateUrl = "ConfirmacaoFaltasDocenteComSumario.aspx?idSlot=" & CStr(e.Appointment.ID)
                janela.OnClientClose = "OnClientClose2"
                RadWindowManager2.Windows.Add(janela)
            End If
        End Sub

        ''' <summary>
        ''' Windows added to the managers stay in them across postbacks with VisibleOnPageLoad set,
        ''' so they would open again on every postback. 'clearWindows' empties both managers.
        ''' </summary>
        Private Sub RadAjaxManager1_AjaxRequest(sender As Object, e As AjaxRequestEventArgs) Handles RadAjaxManager1.AjaxRequest
            If e.Argument = "clearWindows" Then
                RadWindowManager1.Windows.Clear()
                RadWindowManager2.Windows.Clear()
            End If
        End Sub
    End Class
End Namespace
