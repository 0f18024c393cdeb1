Imports System.IO
Imports System.Xml.Linq
Imports Xunit

<Collection("Site")>
Public Class MensagensTestes
    Private ReadOnly site As Site

    Public Sub New(site As Site)
        Me.site = site
    End Sub

    ' A página mostra a mensagem que o seu script enviou ao componente id, e escreve esse id.
    <Theory>
    <InlineData("Mensagem1.aspx", 11)>
    <InlineData("Mensagem2.aspx", 12)>
    <InlineData("MensagemOficios.aspx", 13)>
    Public Sub PaginaMostraAMensagemDoComponente(pagina As String, id As Integer)
        ' The message is posted first and stored on component id. The page then reads it through
        ' PageContext using the same id.
        site.Enviar($"Component.wgx?id={id}", $"<b>Mensagem {id}</b>")
        Dim html As String = site.Abrir($"{pagina}?id={id}")
        Assert.Contains($"contenteditable=""true"" style=""flex:1;overflow:auto;border:1px solid #999""><b>Mensagem {id}</b></div>", html)
        Assert.Contains($"var idComponente = ""{id}"";", html)
    End Sub

    <Fact>
    Public Sub ComponenteNovoMostraOEditorVazio()
        ' No message was posted for 999, so GetComponent registers it with empty Text and the
        ' editable area renders empty.
        Assert.Contains("border:1px solid #999""></div>", site.Abrir("Mensagem1.aspx?id=999"))
    End Sub

    <Fact>
    Public Sub OficiosTemAsFerramentasDoFicheiro()
        Dim html As String = site.Abrir("MensagemOficios.aspx")
        ' Every tool named in this file must appear as a toolbar button. The editor builds its
        ' toolbar from the file only when its Tools collection is empty and ToolsFile is set.
        Dim ficheiro As String = Path.Combine(site.Raiz, "src", "WebComponent", "RadEditor_Settings", "TelerikReportToolSet.xml")
        For Each ferramenta As XElement In XDocument.Load(ficheiro).Descendants("tool")
            Assert.Contains($"data-command=""{ferramenta.Attribute("name").Value}""", html)
        Next
    End Sub
End Class
