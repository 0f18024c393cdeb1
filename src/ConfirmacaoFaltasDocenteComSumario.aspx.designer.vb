Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Public Class webcomponent_confirmacaofaltasdocentecomsumario_aspx
    Inherits EnsinoBasico.ConfirmacaoFaltasDocenteComSumario
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared initialized As Boolean
    Private Shared stringResource As Object
    Private Shared wrappedFileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/ConfirmacaoFaltasDocenteComSumario.aspx"
        If Not initialized Then
            stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/ConfirmacaoFaltasDocenteComSumario.aspx"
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
        Dim title As HtmlTitle = New HtmlTitle()
        Return title
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeadControl() As HtmlHead
        Dim head As HtmlHead = New HtmlHead("head")
        Dim titleControl As HtmlTitle = Me.BuildTitleControl()
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(titleControl)
        Return head
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRadScriptManager1() As RadScriptManager
        Dim manager As RadScriptManager = New RadScriptManager()
        Me.RadScriptManager1 = manager
        manager.ID = "RadScriptManager1"
        manager.EnablePageMethods = True
        manager.EnableScriptLocalization = True
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRadAjaxManager1() As RadAjaxManager
        Dim manager As RadAjaxManager = New RadAjaxManager()
        Me.RadAjaxManager1 = manager
        manager.ApplyStyleSheetSkin(Me)
        manager.ID = "RadAjaxManager1"
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWindowLocalization1() As RadWindowLocalization
        Dim localization As RadWindowLocalization = New RadWindowLocalization()
        localization.Cancel = "Não"
        localization.Close = "Fechar"
        localization.Maximize = "Maximizar"
        localization.Minimize = "Minimizar"
        localization.No = "Não"
        localization.Reload = "Recarregar"
        localization.Restore = "Restaurar"
        localization.Yes = "Sim"
        localization.OK = "Sim"
        Return localization
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRadWindowManager1() As RadWindowManager
        Dim manager As RadWindowManager = New RadWindowManager()
        Me.RadWindowManager1 = manager
        manager.ApplyStyleSheetSkin(Me)
        manager.ID = "RadWindowManager1"
        Dim windowLocalization As RadWindowLocalization = Me.BuildWindowLocalization1()
        manager.Localization = windowLocalization
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildBtnMarcarFalta() As Button
        Dim button As Button = New Button()
        Me.btnMarcarFalta = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "btnMarcarFalta"
        button.Text = "Marcar falta"
        button.Width = New Unit(220.0R, UnitType.Pixel)
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildForm1() As HtmlForm
        Dim form As HtmlForm = New HtmlForm()
        Me.form1 = form
        form.ID = "form1"
        Dim scriptManager As RadScriptManager
        Dim ajaxManager As RadAjaxManager
        Dim windowManager As RadWindowManager
        Dim markButton As Button
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        scriptManager = Me.BuildRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "            "))
        ajaxManager = Me.BuildRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "            "))
        windowManager = Me.BuildRadWindowManager1()
        parser.AddParsedSubObject(windowManager)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8823, 394, False))
        markButton = Me.BuildBtnMarcarFalta()
        parser.AddParsedSubObject(markButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </center>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub BuildControlTree(ByVal page As webcomponent_confirmacaofaltasdocentecomsumario_aspx)
        Me.InitializeCulture()
        Dim headControl As HtmlHead = Me.BuildHeadControl()
        Dim formControl As HtmlForm
        Dim parser As IParserAccessor = page
        parser.AddParsedSubObject(headControl)
        formControl = Me.BuildForm1()
        parser.AddParsedSubObject(formControl)
        page.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.RenderPage))
    End Sub

    Private Sub RenderPage(ByVal writer As HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        writer.Write(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & "    ")
        parameterContainer.Controls(0).RenderControl(writer)
        Me.WriteUTF8ResourceString(writer, 9217, 532, True)
        parameterContainer.Controls(1).RenderControl(writer)
        writer.Write(vbCrLf & "    </body>" & vbCrLf & vbCrLf & "    <script type =""text/javascript"">" & vbCrLf & "        function confirmCallBackFn(arg) {" & vbCrLf & "            var ajaxManager = $find(""")
        writer.Write(Me.RadAjaxManager1.ClientID)
        writer.Write(""");" & vbCrLf & "            if (arg) {" & vbCrLf & "                ajaxManager.ajaxRequest('ok');" & vbCrLf & "            }" & vbCrLf & "        }" & vbCrLf & "    </script>" & vbCrLf & "</html>")
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(stringResource, 0)
        Me.BuildControlTree(Me)
        Me.AddWrappedFileDependencies(wrappedFileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1958023137
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
