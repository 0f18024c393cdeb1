' Stand-in for Telerik's RadEditor: a toolbar (from Tools, or else from the
' ToolsFile's <tool name="..."/> elements) over an editable area whose HTML
' posts back with the form, URI-encoded, into Content.
Imports System.Collections.Specialized
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Xml

Namespace Telerik.Web.UI
    Public Class RadEditor
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property Content As String = ""
        ''' <summary>
        ''' This stub stores EditModes and the six settings after it but never reads them, so
        ''' content is never filtered or stripped on paste and is always edited in an inline div.
        ''' RadEditor, by contrast, applies these settings.
        ''' </summary>
        Public Property EditModes As EditModes = EditModes.Design
        Public Property ExternalDialogsPath As String
        Public Property StripFormattingOnPaste As EditorStripFormattingOptions
        Public Property StripFormattingOptions As EditorStripFormattingOptions
        Public Property NewLineMode As EditorNewLineModes
        Public Property ContentFilters As EditorFilters
        Public Property ContentAreaMode As EditorContentAreaMode
        Public Property ToolsFile As String
        Public Property OnClientLoad As String
        Public Property OnClientCommandExecuted As String
        Public Property OnClientDomChange As String
        Public Property OnClientPasteHtml As String
        Public ReadOnly Property Tools As New EditorToolGroupCollection()
        ''' <summary>
        ''' This stub stores TrackChangesSettings but ignores it; RadEditor uses it for change
        ''' tracking.
        ''' </summary>
        Public ReadOnly Property TrackChangesSettings As New Editor.TrackChangesSettings()

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "flex")
            writer.AddStyleAttribute("flex-direction", "column")
            MyBase.AddAttributesToRender(writer)
        End Sub

        Private Function NomesDasFerramentas() As IEnumerable(Of String)
            If Tools.Count > 0 OrElse String.IsNullOrEmpty(ToolsFile) Then Return Tools.SelectMany(Function(group) group.Tools).Select(Function(tool) tool.Name)
            Dim documento As New XmlDocument()
            documento.Load(Page.Server.MapPath(ToolsFile))
            Return documento.SelectNodes("//tool").Cast(Of XmlElement)().Select(Function(tool) tool.GetAttribute("name"))
        End Function

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.Write("<div class=""reToolbar"">")
            For Each nome As String In NomesDasFerramentas()
                writer.Write("<button type=""button"" data-command=""{0}"" title=""{0}"">{0}</button>", HttpUtility.HtmlAttributeEncode(nome))
            Next
            writer.Write("</div><div class=""reContent"" contenteditable=""true"" style=""flex:1;overflow:auto;border:1px solid #999"">{0}</div><input type=""hidden"" name=""{1}"" value=""{2}"" />", Content, UniqueID, Uri.EscapeDataString(Content))
            writer.Write("<script type=""text/javascript"">TelerikStandIn.editor('{0}', {{ load: '{1}', commandExecuted: '{2}', domChange: '{3}', pasteHtml: '{4}' }});</script>",
                         ClientID, OnClientLoad, OnClientCommandExecuted, OnClientDomChange, OnClientPasteHtml)
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Content = Uri.UnescapeDataString(postCollection(postDataKey))
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

    Public Class EditorTool
        Public Property Name As String
    End Class

    Public Class EditorToolBaseCollection
        Inherits List(Of EditorTool)
    End Class

    Public Class EditorToolGroup
        Public ReadOnly Property Tools As New EditorToolBaseCollection()
    End Class

    Public Class EditorToolGroupCollection
        Inherits List(Of EditorToolGroup)
    End Class

    Public Enum EditModes
        Design = 1
    End Enum

    <Flags>
    Public Enum EditorStripFormattingOptions
        None = 0
        AllExceptNewLines = 1
    End Enum

    Public Enum EditorNewLineModes
        Br
    End Enum

    <Flags>
    Public Enum EditorFilters
        None = 0
    End Enum

    Public Enum EditorContentAreaMode
        Iframe
    End Enum

    Namespace Editor
        Public Class TrackChangesSettings
            Public Property CanAcceptTrackChanges As Boolean
        End Class
    End Namespace
End Namespace
