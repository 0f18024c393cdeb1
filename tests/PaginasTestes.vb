Imports Xunit

''' <summary>
''' Every test class in the "Site" collection shares one Site fixture, so a single serve process is
''' used, and xUnit does not run these classes in parallel with each other.
''' </summary>
<Collection("Site")>
Public Class PaginasTestes
    Private ReadOnly site As Site

    Public Sub New(site As Site)
        Me.site = site
    End Sub

    ''' <summary>
    ''' Each row opens one page and requires two fragments in its HTML; where the second fragment is
    ''' "&lt;/html&gt;", the row checks that the response reached the end of the document.
    ''' </summary>
    <Theory>
    <InlineData("Confimacao.aspx?idSlot=1", "value=""Marcar falta e manter os sumários""", "value=""Marcar falta e remover os sumários""")>
    <InlineData("ConfirmacaoFaltasDocenteComSumario.aspx?idSlot=3", "value=""Marcar falta""", "</html>")>
    <InlineData("HorarioMarcacaoFaltasDocente.aspx", "<div id=""RadScheduler1""", "</html>")>
    <InlineData("Mensagem1.aspx", "<div id=""RadEditor1""", "</html>")>
    <InlineData("Mensagem2.aspx", "<div id=""RadEditor1""", "</html>")>
    <InlineData("MensagemOficios.aspx", "<div id=""RadEditor1""", "</html>")>
    Public Sub PaginaMostraOsSeusControlos(pagina As String, controlo As String, outro As String)
        ' Abrir already fails the test unless the status is 200.
        Dim html As String = site.Abrir(pagina)
        Assert.Contains(controlo, html)
        Assert.Contains(outro, html)
    End Sub
End Class
