Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class webcomponent_mensagem1_aspx
        Inherits GalmelioDestaques.Mensagem1
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared initialized As Boolean
        Private Shared stringResource As Object
        Private Shared wrappedFileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/WebComponent/Mensagem1.aspx"
            If Not initialized Then
                stringResource = Me.ReadStringResource()
                Dim dependencies(0) As String
                dependencies(0) = "~/WebComponent/Mensagem1.aspx"
                wrappedFileDependencies = Me.GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
        End Sub

        Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
            Get
                Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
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

        <DebuggerNonUserCode()>
        Private Function BuildTitleControl() As HtmlTitle
            Dim title As New HtmlTitle()
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHeadControl() As HtmlHead
            Dim head As New HtmlHead("head")
            Dim title As HtmlTitle
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "   <script src=""Resources.Gizmox.WebGUI.Forms.Skins.CommonSkin.Interfaces.js.wgx"" type=""text/javascript""></script>" & vbCrLf & "        "))
            title = BuildTitleControl()
            parser.AddParsedSubObject(title)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2210, 680, True))
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildCoreScriptReference() As System.Web.UI.ScriptReference
            Dim reference As New System.Web.UI.ScriptReference()
            reference.Assembly = "Telerik.Web.UI"
            reference.Name = "Telerik.Web.UI.Common.Core.js"
            Return reference
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildJQueryScriptReference() As System.Web.UI.ScriptReference
            Dim reference As New System.Web.UI.ScriptReference()
            reference.Assembly = "Telerik.Web.UI"
            reference.Name = "Telerik.Web.UI.Common.jQuery.js"
            Return reference
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildJQueryIncludeScriptReference() As System.Web.UI.ScriptReference
            Dim reference As New System.Web.UI.ScriptReference()
            reference.Assembly = "Telerik.Web.UI"
            reference.Name = "Telerik.Web.UI.Common.jQueryInclude.js"
            Return reference
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildScripts(scripts As System.Web.UI.ScriptReferenceCollection)
            Dim coreScript As System.Web.UI.ScriptReference = BuildCoreScriptReference()
            scripts.Add(coreScript)
            Dim jQueryScript As System.Web.UI.ScriptReference = BuildJQueryScriptReference()
            scripts.Add(jQueryScript)
            Dim jQueryIncludeScript As System.Web.UI.ScriptReference = BuildJQueryIncludeScriptReference()
            scripts.Add(jQueryIncludeScript)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim scriptManager As New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            BuildScripts(scriptManager.Scripts)
            Return scriptManager
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBoldTool() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "bold"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildItalicTool() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "italic"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildUnderlineTool() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "underline"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildInsertLinkTool() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "InsertLink"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildTools(tools As Telerik.Web.UI.EditorToolBaseCollection)
            Dim boldTool As Telerik.Web.UI.EditorTool = BuildBoldTool()
            tools.Add(boldTool)
            Dim italicTool As Telerik.Web.UI.EditorTool = BuildItalicTool()
            tools.Add(italicTool)
            Dim underlineTool As Telerik.Web.UI.EditorTool = BuildUnderlineTool()
            tools.Add(underlineTool)
            Dim linkTool As Telerik.Web.UI.EditorTool = BuildInsertLinkTool()
            tools.Add(linkTool)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildToolGroup() As Telerik.Web.UI.EditorToolGroup
            Dim toolGroup As New Telerik.Web.UI.EditorToolGroup()
            BuildTools(toolGroup.Tools)
            Return toolGroup
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildToolGroups(toolGroups As Telerik.Web.UI.EditorToolGroupCollection)
            Dim toolGroup As Telerik.Web.UI.EditorToolGroup = BuildToolGroup()
            toolGroups.Add(toolGroup)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub BuildTrackChangesSettings(settings As Telerik.Web.UI.Editor.TrackChangesSettings)
            settings.CanAcceptTrackChanges = False
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRadEditor1() As Telerik.Web.UI.RadEditor
            Dim editor As New Telerik.Web.UI.RadEditor()
            Me.RadEditor1 = editor
            editor.ApplyStyleSheetSkin(Me)
            editor.ID = "RadEditor1"
            editor.EditModes = Telerik.Web.UI.EditModes.Design
            editor.ExternalDialogsPath = "~/WebComponent/EditorDialogs/"
            editor.Width = New Unit(365.0R, UnitType.Pixel)
            editor.Height = New Unit(155.0R, UnitType.Pixel)
            editor.StripFormattingOnPaste = Telerik.Web.UI.EditorStripFormattingOptions.None
            editor.StripFormattingOptions = Telerik.Web.UI.EditorStripFormattingOptions.AllExceptNewLines
            editor.OnClientLoad = "OnClientLoad"
            editor.OnClientCommandExecuted = "ValidaAlteracaoMensagem"
            editor.OnClientDomChange = "ValidaAlteracaoMensagem"
            editor.OnClientPasteHtml = "ValidaAlteracaoMensagem"
            BuildToolGroups(editor.Tools)
            BuildTrackChangesSettings(editor.TrackChangesSettings)
            Return editor
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildForm1() As HtmlForm
            Dim htmlForm As New HtmlForm()
            Me.form1 = htmlForm
            htmlForm.ID = "form1"
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim editor As Telerik.Web.UI.RadEditor
            Dim parser As IParserAccessor = htmlForm
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            scriptManager = BuildRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""Esq"" >" & vbCrLf & "            "))
            editor = BuildRadEditor1()
            parser.AddParsedSubObject(editor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2890, 504, True))
            Return htmlForm
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildControlTree(page As webcomponent_mensagem1_aspx)
            Me.InitializeCulture()
            Dim head As HtmlHead = BuildHeadControl()
            Dim htmlForm As HtmlForm
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(head)
            htmlForm = BuildForm1()
            parser.AddParsedSubObject(htmlForm)
            page.SetRenderMethodDelegate(New RenderMethod(AddressOf RenderPage))
        End Sub

        Private Sub RenderPage(writer As HtmlTextWriter, parameterContainer As Control)
            writer.Write(vbCrLf & vbCrLf & "    <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "    <html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & "    ")
            parameterContainer.Controls(0).RenderControl(writer)
            writer.Write(vbCrLf & "    <body style=""width: 315px; height: 64px;"">" & vbCrLf & "        ")
            parameterContainer.Controls(1).RenderControl(writer)
            Me.WriteUTF8ResourceString(writer, 3394, 746, True)
            writer.Write(Me.PageContext.ID)
            Me.WriteUTF8ResourceString(writer, 4140, 341, True)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(stringResource, 0)
            BuildControlTree(Me)
            Me.AddWrappedFileDependencies(wrappedFileDependencies)
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 516166705
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
