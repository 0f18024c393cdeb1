Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace ASP
Public Class webcomponent_horariomarcacaofaltasdocente_aspx
    Inherits EnsinoBasico.HorarioMarcacaoFaltasDocente
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared initialized As Boolean
    Private Shared stringResource As Object
    Private Shared wrappedFileDependencies As Object

    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/HorarioMarcacaoFaltasDocente.aspx"
        If Not initialized Then
            stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/HorarioMarcacaoFaltasDocente.aspx"
            wrappedFileDependencies = Me.GetWrappedFileDependencies(dependencies)
            initialized = True
        End If
    End Sub

    '''<summary>
    '''Profile property.
    '''</summary>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile,Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As _global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, _global_asax)
        End Get
    End Property

    Private Function BuildTitleControl() As HtmlTitle
        Dim title As New HtmlTitle()
        Return title
    End Function

    Private Function BuildHeadControl() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim title As HtmlTitle = BuildTitleControl()
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(title)
        Return head
    End Function

    Private Function BuildRadScriptManager1() As RadScriptManager
        Dim manager As New RadScriptManager()
        RadScriptManager1 = manager
        manager.ID = "RadScriptManager1"
        manager.EnablePageMethods = True
        manager.EnableScriptLocalization = True
        Return manager
    End Function

    Private Function BuildWindowLocalization1() As RadWindowLocalization
        Dim localization As New RadWindowLocalization()
        localization.Cancel = "Cancelar"
        localization.Close = "Fechar"
        localization.Maximize = "Maximizar"
        localization.Minimize = "Minimizar"
        localization.No = "Não"
        localization.Reload = "Recarregar"
        localization.Restore = "Restaurar"
        localization.Yes = "Sim"
        Return localization
    End Function

    Private Function BuildRadWindowManager1() As RadWindowManager
        Dim manager As New RadWindowManager()
        RadWindowManager1 = manager
        manager.ApplyStyleSheetSkin(Me)
        manager.ID = "RadWindowManager1"
        Dim localization As RadWindowLocalization = BuildWindowLocalization1()
        manager.Localization = localization
        Return manager
    End Function

    Private Function BuildWindowLocalization2() As RadWindowLocalization
        Dim localization As New RadWindowLocalization()
        localization.Cancel = "Cancelar"
        localization.Close = "Fechar"
        localization.Maximize = "Maximizar"
        localization.Minimize = "Minimizar"
        localization.No = "Não"
        localization.Reload = "Recarregar"
        localization.Restore = "Restaurar"
        localization.Yes = "Sim"
        Return localization
    End Function

    Private Function BuildRadWindowManager2() As RadWindowManager
        Dim manager As New RadWindowManager()
        RadWindowManager2 = manager
        manager.ApplyStyleSheetSkin(Me)
        manager.ID = "RadWindowManager2"
        Dim localization As RadWindowLocalization = BuildWindowLocalization2()
        manager.Localization = localization
        Return manager
    End Function

    Private Function BuildRadAjaxManager1() As RadAjaxManager
        Dim manager As New RadAjaxManager()
        RadAjaxManager1 = manager
        manager.ApplyStyleSheetSkin(Me)
        manager.ID = "RadAjaxManager1"
        Return manager
    End Function

    Private Sub BuildTimelineViewSettings(settings As TimelineViewSettings)
        settings.ReadOnly = True
        settings.UserSelectable = False
    End Sub

    Private Sub BuildWeekViewSettings(settings As WeekViewSettings)
        settings.UserSelectable = False
    End Sub

    Private Sub BuildDayViewSettings(settings As DayViewSettings)
        settings.ReadOnly = True
        settings.UserSelectable = False
        settings.ShowAllDayInsertArea = False
        settings.DayEndTime = System.TimeSpan.Parse("00:00:00")
        settings.DayStartTime = System.TimeSpan.Parse("08:00:00")
        settings.WorkDayEndTime = System.TimeSpan.Parse("00:00:00")
        settings.EnableExactTimeRendering = True
    End Sub

    Private Sub BuildMonthViewSettings(settings As MonthViewSettings)
        settings.UserSelectable = False
    End Sub

    Private Sub BuildSchedulerStrings(strings As SchedulerStrings)
        strings.AdvancedCalendarToday = "Hoje"
    End Sub

    Private Function BuildRadScheduler1() As RadScheduler
        Dim scheduler As New RadScheduler()
        RadScheduler1 = scheduler
        scheduler.ApplyStyleSheetSkin(Me)
        scheduler.ID = "RadScheduler1"
        scheduler.DataKeyField = "Id"
        scheduler.DataSubjectField = "Subject"
        scheduler.OverflowBehavior = Telerik.Web.UI.OverflowBehavior.Auto
        scheduler.Height = New System.Web.UI.WebControls.Unit(100.0R, System.Web.UI.WebControls.UnitType.Percentage)
        scheduler.DataStartField = "Begining"
        scheduler.DataEndField = "Ending"
        scheduler.AllowDelete = False
        scheduler.AllowEdit = False
        scheduler.AllowInsert = False
        scheduler.DisplayDeleteConfirmation = False
        scheduler.HoursPanelTimeFormat = "H:mm"
        scheduler.ReadOnly = True
        scheduler.ShowFooter = False
        scheduler.BorderColor = System.Drawing.Color.Red
        scheduler.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        scheduler.ShowAllDayRow = False
        scheduler.ShowNavigationPane = True
        scheduler.Culture = New System.Globalization.CultureInfo("pt-PT")
        scheduler.Localization.HeaderToday = "Hoje"
        BuildTimelineViewSettings(scheduler.TimelineView)
        BuildWeekViewSettings(scheduler.WeekView)
        BuildDayViewSettings(scheduler.DayView)
        BuildMonthViewSettings(scheduler.MonthView)
        BuildSchedulerStrings(scheduler.Localization)
        Return scheduler
    End Function

    Private Function BuildForm1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim scriptManager As RadScriptManager = BuildRadScriptManager1()
        Dim windowManager1 As RadWindowManager
        Dim windowManager2 As RadWindowManager
        Dim ajaxManager As RadAjaxManager
        Dim scheduler As RadScheduler
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(scriptManager)
        windowManager1 = BuildRadWindowManager1()
        parser.AddParsedSubObject(windowManager1)
        windowManager2 = BuildRadWindowManager2()
        parser.AddParsedSubObject(windowManager2)
        ajaxManager = BuildRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        scheduler = BuildRadScheduler1()
        parser.AddParsedSubObject(scheduler)
        form.SetRenderMethodDelegate(AddressOf RenderForm1)
        Return form
    End Function

    Private Sub RenderForm1(writer As HtmlTextWriter, parameterContainer As Control)
        writer.Write(vbCrLf & "    " & vbCrLf & "        <script type=""text/javascript"">" & vbCrLf & "            function OnClientClose(oWnd, args) {" & vbCrLf & vbCrLf & "                var idSlot = args.get_argument();" & vbCrLf & vbCrLf & "                if (idSlot == null)" & vbCrLf & "                    $find(""")
        writer.Write(RadAjaxManager1.ClientID)
        writer.Write(""").ajaxRequest(""clearWindows"");" & vbCrLf & "                else if (idSlot != 0) {" & vbCrLf & "                    SetBorderColor(idSlot, ""red"");" & vbCrLf & vbCrLf & "                    $find(""")
        writer.Write(RadAjaxManager1.ClientID)
        Me.WriteUTF8ResourceString(writer, 4481, 289, True)
        writer.Write(RadAjaxManager1.ClientID)
        writer.Write(""").ajaxRequest(""clearWindows"");" & vbCrLf & "                else  if (idSlot != 0) {" & vbCrLf & "                    SetBorderColor(idSlot, ""red"");" & vbCrLf & vbCrLf & "                    $find(""")
        writer.Write(RadAjaxManager1.ClientID)
        Me.WriteUTF8ResourceString(writer, 4770, 282, True)
        writer.Write(RadScheduler1.ClientID)
        Me.WriteUTF8ResourceString(writer, 5052, 289, True)
        parameterContainer.Controls(0).RenderControl(writer)
        writer.Write(vbCrLf & "    " & vbCrLf & "        ")
        parameterContainer.Controls(1).RenderControl(writer)
        writer.Write(vbCrLf & "   " & vbCrLf & "        ")
        parameterContainer.Controls(2).RenderControl(writer)
        writer.Write(vbCrLf & "    " & vbCrLf & "        ")
        parameterContainer.Controls(3).RenderControl(writer)
        writer.Write(vbCrLf & "     " & vbCrLf & "        ")
        parameterContainer.Controls(4).RenderControl(writer)
        writer.Write(vbCrLf & "    ")
    End Sub

    Private Sub BuildControlTree(page As webcomponent_horariomarcacaofaltasdocente_aspx)
        Me.InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = page
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<!DOCTYPE html>" & vbCrLf & "<html>" & vbCrLf))
        head = BuildHeadControl()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        form = BuildForm1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(stringResource, 0)
        BuildControlTree(Me)
        Me.AddWrappedFileDependencies(wrappedFileDependencies)
        Me.Request.ValidateInput()
    End Sub

    Public Overrides Function GetTypeHashCode() As Integer
        Return 343151845
    End Function

    Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
