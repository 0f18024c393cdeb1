Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class webcomponent_mensagem2_aspx
        Inherits GalmelioDestaques.Mensagem2
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/WebComponent/Mensagem2.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(0) As String
                dependencies(0) = "~/WebComponent/Mensagem2.aspx"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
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
        Private Function __BuildControl__control3() As HtmlTitle
            Dim title As New HtmlTitle()
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim head As New HtmlHead("head")
            Dim title As HtmlTitle
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "   <script src=""Resources.Gizmox.WebGUI.Forms.Skins.CommonSkin.Interfaces.js.wgx"" type=""text/javascript""></script>" & vbCrLf & "        "))
            title = __BuildControl__control3()
            parser.AddParsedSubObject(title)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 670, True))
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As System.Web.UI.ScriptReference
            Dim reference As New System.Web.UI.ScriptReference()
            reference.Assembly = "Telerik.Web.UI"
            reference.Name = "Telerik.Web.UI.Common.Core.js"
            Return reference
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As System.Web.UI.ScriptReference
            Dim reference As New System.Web.UI.ScriptReference()
            reference.Assembly = "Telerik.Web.UI"
            reference.Name = "Telerik.Web.UI.Common.jQuery.js"
            Return reference
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As System.Web.UI.ScriptReference
            Dim reference As New System.Web.UI.ScriptReference()
            reference.Assembly = "Telerik.Web.UI"
            reference.Name = "Telerik.Web.UI.Common.jQueryInclude.js"
            Return reference
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(__ctrl As System.Web.UI.ScriptReferenceCollection)
            Dim coreScript As System.Web.UI.ScriptReference = __BuildControl__control5()
            __ctrl.Add(coreScript)
            Dim jQueryScript As System.Web.UI.ScriptReference = __BuildControl__control6()
            __ctrl.Add(jQueryScript)
            Dim jQueryIncludeScript As System.Web.UI.ScriptReference = __BuildControl__control7()
            __ctrl.Add(jQueryIncludeScript)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim scriptManager As New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            __BuildControl__control4(scriptManager.Scripts)
            Return scriptManager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "bold"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "italic"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "underline"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As Telerik.Web.UI.EditorTool
            Dim tool As New Telerik.Web.UI.EditorTool()
            tool.Name = "InsertLink"
            Return tool
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(__ctrl As Telerik.Web.UI.EditorToolBaseCollection)
            Dim boldTool As Telerik.Web.UI.EditorTool = __BuildControl__control11()
            __ctrl.Add(boldTool)
            Dim italicTool As Telerik.Web.UI.EditorTool = __BuildControl__control12()
            __ctrl.Add(italicTool)
            Dim underlineTool As Telerik.Web.UI.EditorTool = __BuildControl__control13()
            __ctrl.Add(underlineTool)
            Dim linkTool As Telerik.Web.UI.EditorTool = __BuildControl__control14()
            __ctrl.Add(linkTool)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As Telerik.Web.UI.EditorToolGroup
            Dim toolGroup As New Telerik.Web.UI.EditorToolGroup()
            __BuildControl__control10(toolGroup.Tools)
            Return toolGroup
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(__ctrl As Telerik.Web.UI.EditorToolGroupCollection)
            Dim toolGroup As Telerik.Web.UI.EditorToolGroup = __BuildControl__control9()
            __ctrl.Add(toolGroup)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(__ctrl As Telerik.Web.UI.Editor.TrackChangesSettings)
            __ctrl.CanAcceptTrackChanges = False
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadEditor1() As Telerik.Web.UI.RadEditor
            Dim editor As New Telerik.Web.UI.RadEditor()
            Me.RadEditor1 = editor
            editor.ApplyStyleSheetSkin(Me)
            editor.ID = "RadEditor1"
            editor.EditModes = Telerik.Web.UI.EditModes.Design
            editor.ExternalDialogsPath = "~/WebComponent/EditorDialogs/"
            Dim size As New Unit(363.0R, UnitType.Pixel)
            editor.Width = size
            size = New Unit(155.0R, UnitType.Pixel)
            editor.Height = size
            editor.StripFormattingOnPaste = Telerik.Web.UI.EditorStripFormattingOptions.None
            editor.StripFormattingOptions = Telerik.Web.UI.EditorStripFormattingOptions.AllExceptNewLines
            editor.OnClientLoad = "OnClientLoad"
            editor.OnClientCommandExecuted = "ValidaAlteracaoMensagem"
            editor.OnClientDomChange = "ValidaAlteracaoMensagem"
            editor.OnClientPasteHtml = "ValidaAlteracaoMensagem"
            __BuildControl__control8(editor.Tools)
            __BuildControl__control15(editor.TrackChangesSettings)
            Return editor
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim htmlForm As New HtmlForm()
            Me.form1 = htmlForm
            htmlForm.ID = "form1"
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim editor As Telerik.Web.UI.RadEditor
            Dim parser As IParserAccessor = htmlForm
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            scriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""Esq"" >" & vbCrLf & "            "))
            editor = __BuildControlRadEditor1()
            parser.AddParsedSubObject(editor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(670, 504, True))
            Return htmlForm
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As webcomponent_mensagem2_aspx)
            Me.InitializeCulture()
            Dim head As HtmlHead = __BuildControl__control2()
            Dim htmlForm As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(head)
            htmlForm = __BuildControlform1()
            parser.AddParsedSubObject(htmlForm)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control1))
        End Sub

        Private Sub __Render__control1(__w As HtmlTextWriter, parameterContainer As Control)
            __w.Write(vbCrLf & vbCrLf & "    <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "    <html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & "    ")
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "    <body style=""width: 313px; height: 95px;"">" & vbCrLf & "        ")
            parameterContainer.Controls(1).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 1174, 744, True)
            __w.Write(CType(Me.PageContext, Gizmox.WebGUI.Forms.RegisteredComponent).ID)
            Me.WriteUTF8ResourceString(__w, 1918, 292, True)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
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
