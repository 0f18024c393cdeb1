' Stand-in for Telerik's RadScheduler: an agenda of the bound appointments
' (date, start-end and subject); clicking one posts back and raises
' AppointmentClick. The view settings are kept but not drawn.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Telerik.Web.UI
    Public Class RadScheduler
        Inherits WebControl
        Implements IPostBackEventHandler

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Event AppointmentDataBound As EventHandler(Of SchedulerEventArgs)
        Public Event AppointmentClick As EventHandler(Of SchedulerEventArgs)

        Public Property DataSource As Object
        Public Property DataKeyField As String
        Public Property DataSubjectField As String
        Public Property DataStartField As String
        Public Property DataEndField As String
        ''' <summary>
        ''' This stub stores OverflowBehavior, the Allow flags, DisplayDeleteConfirmation, ReadOnly
        ''' and the Show flags but never reads them. The list therefore offers no editing,
        ''' inserting, deleting, footer or navigation pane, unlike RadScheduler, which honours these
        ''' settings.
        ''' </summary>
        Public Property OverflowBehavior As OverflowBehavior
        Public Property AllowDelete As Boolean
        Public Property AllowEdit As Boolean
        Public Property AllowInsert As Boolean
        Public Property DisplayDeleteConfirmation As Boolean
        Public Property HoursPanelTimeFormat As String = "t"
        Public Property [ReadOnly] As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowAllDayRow As Boolean
        Public Property ShowNavigationPane As Boolean
        Public Property Culture As CultureInfo = CultureInfo.CurrentCulture
        Public ReadOnly Property Localization As New SchedulerStrings()
        Public ReadOnly Property TimelineView As New TimelineViewSettings()
        Public ReadOnly Property WeekView As New WeekViewSettings()
        Public ReadOnly Property DayView As New DayViewSettings()
        Public ReadOnly Property MonthView As New MonthViewSettings()
        Public ReadOnly Property Appointments As New List(Of Appointment)

        Public Overrides Sub DataBind()
            Appointments.Clear()
            Dim fonte As Object = If(TryCast(DataSource, IListSource)?.GetList(), DataSource)
            For Each item As Object In DirectCast(fonte, IEnumerable)
                Dim appointment As New Appointment With {
                    .ID = DataBinder.GetPropertyValue(item, DataKeyField),
                    .Subject = CStr(DataBinder.GetPropertyValue(item, DataSubjectField)),
                    .Start = CDate(DataBinder.GetPropertyValue(item, DataStartField)),
                    .End = CDate(DataBinder.GetPropertyValue(item, DataEndField)),
                    .DataItem = item}
                Appointments.Add(appointment)
                RaiseEvent AppointmentDataBound(Me, New SchedulerEventArgs(appointment))
            Next
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            RaiseEvent AppointmentClick(Me, New SchedulerEventArgs(Appointments.Find(Function(appointment) CStr(appointment.ID) = eventArgument)))
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            For Each appointment As Appointment In Appointments
                writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID & "_" & CStr(appointment.ID))
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "rsApt")
                writer.AddStyleAttribute("border", "2px solid " & If(appointment.BorderColor.IsEmpty, "#ccc", ColorTranslator.ToHtml(appointment.BorderColor)))
                writer.AddStyleAttribute(HtmlTextWriterStyle.Cursor, "pointer")
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, Page.ClientScript.GetPostBackEventReference(Me, CStr(appointment.ID)))
                writer.RenderBeginTag(HtmlTextWriterTag.Div)
                writer.WriteEncodedText(String.Format(Culture, "{0:d} {1}-{2} {3}", appointment.Start,
                    appointment.Start.ToString(HoursPanelTimeFormat, Culture), appointment.End.ToString(HoursPanelTimeFormat, Culture), appointment.Subject))
                writer.RenderEndTag()
            Next
        End Sub
    End Class

    Public Class Appointment
        Public Property ID As Object
        Public Property Subject As String
        Public Property Start As DateTime
        Public Property [End] As DateTime
        Public Property BorderColor As Color
        Public Property DataItem As Object
    End Class

    Public Class SchedulerEventArgs
        Inherits EventArgs

        Public Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub

        Public ReadOnly Property Appointment As Appointment
    End Class

    Public Enum OverflowBehavior
        Scroll
        Expand
        Auto
    End Enum

    Public Class SchedulerStrings
        Public Property AdvancedCalendarToday As String
        Public Property HeaderToday As String
    End Class

    Public Class SchedulerViewSettings
        Public Property [ReadOnly] As Boolean
        Public Property UserSelectable As Boolean = True
    End Class

    Public Class TimelineViewSettings
        Inherits SchedulerViewSettings
    End Class

    Public Class WeekViewSettings
        Inherits SchedulerViewSettings
    End Class

    Public Class MonthViewSettings
        Inherits SchedulerViewSettings
    End Class

    Public Class DayViewSettings
        Inherits SchedulerViewSettings

        Public Property ShowAllDayInsertArea As Boolean
        Public Property DayStartTime As TimeSpan
        Public Property DayEndTime As TimeSpan
        Public Property WorkDayEndTime As TimeSpan
        Public Property EnableExactTimeRendering As Boolean
    End Class
End Namespace
