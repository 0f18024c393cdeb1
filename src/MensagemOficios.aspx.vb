Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace EnsinoBasico
    ' Edita a mensagem do componente Visual WebGui que aloja a página.
    Public Class MensagemOficios
        Inherits GalmelioDestaques.PaginaMensagem

        Protected WithEvents RadScriptManager1 As RadScriptManager
        Protected WithEvents RadEditor1 As RadEditor
        Protected WithEvents form1 As HtmlForm

        Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
            If Not IsPostBack Then RadEditor1.Content = PageContext.Text
        End Sub
    End Class
End Namespace
