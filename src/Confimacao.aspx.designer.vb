Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Public Class webcomponent_confimacao_aspx
    Inherits EnsinoBasico.Confimacao
    Implements System.Web.SessionState.IRequiresSessionState

    '''<summary>
    '''RadScriptManager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Confimacao.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Confimacao.aspx"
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
        Dim __ctrl As HtmlTitle = New HtmlTitle()
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        Dim __ctrl As HtmlHead = New HtmlHead("head")
        Dim titleControl As HtmlTitle = Me.__BuildControl__control3()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(titleControl)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As RadScriptManager
        Dim __ctrl As RadScriptManager = New RadScriptManager()
        Me.RadScriptManager1 = __ctrl
        __ctrl.ID = "RadScriptManager1"
        __ctrl.EnablePageMethods = True
        __ctrl.EnableScriptLocalization = True
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
        Dim __ctrl As RadAjaxManager = New RadAjaxManager()
        Me.RadAjaxManager1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadAjaxManager1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As RadWindowLocalization
        Dim __ctrl As RadWindowLocalization = New RadWindowLocalization()
        __ctrl.Cancel = "Não"
        __ctrl.Close = "Fechar"
        __ctrl.Maximize = "Maximizar"
        __ctrl.Minimize = "Minimizar"
        __ctrl.No = "Não"
        __ctrl.Reload = "Recarregar"
        __ctrl.Restore = "Restaurar"
        __ctrl.Yes = "Sim"
        __ctrl.OK = "Sim"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadWindowManager1() As RadWindowManager
        Dim __ctrl As RadWindowManager = New RadWindowManager()
        Me.RadWindowManager1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadWindowManager1"
        Dim windowLocalization As RadWindowLocalization = Me.__BuildControl__control4()
        __ctrl.Localization = windowLocalization
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnManterSumarios() As Button
        Dim __ctrl As Button = New Button()
        Me.btnManterSumarios = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnManterSumarios"
        __ctrl.Text = "Marcar falta e manter os sumários"
        __ctrl.Width = New Unit(220.0R, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnRemoverSumarios() As Button
        Dim __ctrl As Button = New Button()
        Me.btnRemoverSumarios = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnRemoverSumarios"
        __ctrl.Text = "Marcar falta e remover os sumários"
        __ctrl.Width = New Unit(220.0R, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim __ctrl As HtmlForm = New HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim scriptManager As RadScriptManager
        Dim ajaxManager As RadAjaxManager
        Dim windowManager As RadWindowManager
        Dim keepButton As Button
        Dim removeButton As Button
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        scriptManager = Me.__BuildControlRadScriptManager1()
        __parser.AddParsedSubObject(scriptManager)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "            "))
        ajaxManager = Me.__BuildControlRadAjaxManager1()
        __parser.AddParsedSubObject(ajaxManager)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "            "))
        windowManager = Me.__BuildControlRadWindowManager1()
        __parser.AddParsedSubObject(windowManager)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "            <div style=""width: inherit"">" & vbCrLf & "                <center>" & vbCrLf & "                    "))
        keepButton = Me.__BuildControlbtnManterSumarios()
        __parser.AddParsedSubObject(keepButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </center>" & vbCrLf & "                <br />" & vbCrLf & "                <br />" & vbCrLf & "                <center>" & vbCrLf & "                    "))
        removeButton = Me.__BuildControlbtnRemoverSumarios()
        __parser.AddParsedSubObject(removeButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </center>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_confimacao_aspx)
        Me.InitializeCulture()
        Dim headControl As HtmlHead = Me.__BuildControl__control2()
        Dim formControl As HtmlForm
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(headControl)
        formControl = Me.__BuildControlform1()
        __parser.AddParsedSubObject(formControl)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        __w.Write(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & "    ")
        parameterContainer.Controls(0).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 8288, 535, True)
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "    </body>" & vbCrLf & vbCrLf & "    <script type =""text/javascript"">" & vbCrLf & "        function confirmCallBackFn(arg) {" & vbCrLf & "            var ajaxManager = $find(""")
        __w.Write(Me.RadAjaxManager1.ClientID)
        __w.Write(""");" & vbCrLf & "            if (arg) {" & vbCrLf & "                ajaxManager.ajaxRequest('ok');" & vbCrLf & "            }" & vbCrLf & "        }" & vbCrLf & "    </script>" & vbCrLf & "</html>" & vbCrLf)
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 932892086
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
