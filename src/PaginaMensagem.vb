Imports System.Web
Imports Gizmox.WebGUI.Forms

Namespace GalmelioDestaques
    ' Base das páginas de mensagem que uma aplicação Visual WebGui aloja.
    Public Class PaginaMensagem
        Inherits System.Web.UI.Page

        Private componente As RegisteredComponent

        ' O componente que aloja a página: o do id da query string, ou um novo.
        Protected ReadOnly Property PageContext As RegisteredComponent
            Get
                If componente Is Nothing Then componente = RegisteredComponent.GetComponent(Request.QueryString("id"))
                Return componente
            End Get
        End Property

        ' A raiz da aplicação, com a barra final.
        Protected ReadOnly Property RootPath As String
            Get
                Return VirtualPathUtility.AppendTrailingSlash(Request.ApplicationPath)
            End Get
        End Property
    End Class
End Namespace
