Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace ASP
Public Class webcomponent_mensagemoficios_aspx
    Inherits EnsinoBasico.MensagemOficios
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared initialized As Boolean
    Private Shared stringResource As Object
    Private Shared wrappedFileDependencies As Object

    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/MensagemOficios.aspx"
        If Not initialized Then
            stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/MensagemOficios.aspx"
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
        Dim title As HtmlTitle
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <script src=""Resources.Gizmox.WebGUI.Forms.Skins.CommonSkin.Interfaces.js.wgx"" type=""text/javascript""></script>" & vbCrLf & "        "))
        title = BuildTitleControl()
        parser.AddParsedSubObject(title)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5341, 521, True))
        Return head
    End Function

    Private Function BuildCoreScriptReference() As System.Web.UI.ScriptReference
        Dim reference As New System.Web.UI.ScriptReference()
        reference.Assembly = "Telerik.Web.UI"
        reference.Name = "Telerik.Web.UI.Common.Core.js"
        Return reference
    End Function

    Private Function BuildJQueryScriptReference() As System.Web.UI.ScriptReference
        Dim reference As New System.Web.UI.ScriptReference()
        reference.Assembly = "Telerik.Web.UI"
        reference.Name = "Telerik.Web.UI.Common.jQuery.js"
        Return reference
    End Function

    Private Function BuildJQueryIncludeScriptReference() As System.Web.UI.ScriptReference
        Dim reference As New System.Web.UI.ScriptReference()
        reference.Assembly = "Telerik.Web.UI"
        reference.Name = "Telerik.Web.UI.Common.jQueryInclude.js"
        Return reference
    End Function

    Private Sub BuildScripts(scripts As System.Web.UI.ScriptReferenceCollection)
        Dim coreReference As System.Web.UI.ScriptReference = BuildCoreScriptReference()
        scripts.Add(coreReference)
        Dim jQueryReference As System.Web.UI.ScriptReference = BuildJQueryScriptReference()
        scripts.Add(jQueryReference)
        Dim jQueryIncludeReference As System.Web.UI.ScriptReference = BuildJQueryIncludeScriptReference()
        scripts.Add(jQueryIncludeReference)
    End Sub

    Private Function BuildRadScriptManager1() As RadScriptManager
        Dim manager As New RadScriptManager()
        RadScriptManager1 = manager
        manager.ID = "RadScriptManager1"
        BuildScripts(manager.Scripts)
        Return manager
    End Function

    Private Sub BuildTrackChangesSettings(settings As Telerik.Web.UI.Editor.TrackChangesSettings)
        settings.CanAcceptTrackChanges = False
    End Sub

    Private Function BuildRadEditor1() As RadEditor
        Dim editor As New RadEditor()
        RadEditor1 = editor
        editor.ApplyStyleSheetSkin(Me)
        editor.ID = "RadEditor1"
        editor.EditModes = Telerik.Web.UI.EditModes.Design
        editor.Width = New System.Web.UI.WebControls.Unit(485.0R, System.Web.UI.WebControls.UnitType.Pixel)
        editor.Height = New System.Web.UI.WebControls.Unit(460.0R, System.Web.UI.WebControls.UnitType.Pixel)
        editor.OnClientLoad = "OnClientLoad"
        editor.OnClientCommandExecuted = "ValidaAlteracaoMensagem"
        editor.OnClientPasteHtml = "OnClientPasteHtml"
        editor.StripFormattingOnPaste = Telerik.Web.UI.EditorStripFormattingOptions.None
        editor.NewLineMode = CType(2, Telerik.Web.UI.EditorNewLineModes)
        editor.StripFormattingOptions = CType(1300, Telerik.Web.UI.EditorStripFormattingOptions)
        editor.ContentFilters = CType(57341, Telerik.Web.UI.EditorFilters)
        editor.ContentAreaMode = CType(2, Telerik.Web.UI.EditorContentAreaMode)
        editor.ToolsFile = "~/WebComponent/RadEditor_Settings/TelerikReportToolSet.xml"
        BuildTrackChangesSettings(editor.TrackChangesSettings)
        Return editor
    End Function

    Private Function BuildForm1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        CType(form, IAttributeAccessor).SetAttribute("class", "Esq")
        Dim scriptManager As RadScriptManager
        Dim editor As RadEditor
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        scriptManager = BuildRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        editor = BuildRadEditor1()
        parser.AddParsedSubObject(editor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return form
    End Function

    Private Sub BuildControlTree(page As webcomponent_mensagemoficios_aspx)
        Me.InitializeCulture()
        Dim head As HtmlHead = BuildHeadControl()
        Dim form As HtmlForm
        Dim parser As IParserAccessor = page
        parser.AddParsedSubObject(head)
        form = BuildForm1()
        parser.AddParsedSubObject(form)
        page.SetRenderMethodDelegate(AddressOf RenderPage)
    End Sub

    Private Sub RenderPage(writer As HtmlTextWriter, parameterContainer As Control)
        writer.Write(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & "    ")
        parameterContainer.Controls(0).RenderControl(writer)
        writer.Write(vbCrLf & "    <body>" & vbCrLf & "        ")
        parameterContainer.Controls(1).RenderControl(writer)
        writer.Write(vbCrLf & "        <script type=""text/javascript"" src=""")
        writer.Write(RootPath)
        Me.WriteUTF8ResourceString(writer, 5862, 1608, True)
        writer.Write(Me.PageContext.ID)
        Me.WriteUTF8ResourceString(writer, 7470, 818, True)
    End Sub

    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(stringResource, 0)
        BuildControlTree(Me)
        Me.AddWrappedFileDependencies(wrappedFileDependencies)
        Me.Request.ValidateInput()
    End Sub

    Public Overrides Function GetTypeHashCode() As Integer
        Return -1085928418
    End Function

    Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
