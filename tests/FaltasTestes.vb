Imports System.Net
Imports Xunit

''' <summary>
''' Classes in the xUnit collection 'Site' share its fixture and run one at a time. Each test that
''' marks a falta uses its own lesson: 1 and 2 on Confimacao, 3 on the other page.
''' </summary>
<Collection("Site")>
Public Class FaltasTestes
    Private Const Horario As String = "HorarioMarcacaoFaltasDocente.aspx"
    Private ReadOnly site As Site

    Public Sub New(site As Site)
        Me.site = site
    End Sub

    <Fact>
    Public Sub HorarioMostraAsAulas()
        Dim html As String = WebUtility.HtmlDecode(site.Abrir(Horario))
        ' Each lesson id N appears as the element id RadScheduler1_N, which the scheduler builds
        ' from its ClientID, an underscore and the appointment ID.
        For idSlot As Integer = 1 To 4
            Assert.Contains($"id=""RadScheduler1_{idSlot}""", html)
        Next
        ' The expected text follows the scheduler's format of date, start-end and subject. The
        ' date order and the 8:30 form depend on the culture the site runs in.
        Assert.Contains("14/12/2026 8:30-9:20 Matemática - 5.º A", html)
    End Sub

    ''' <summary>
    ''' Lesson 2 must have Sumario true in the data and lesson 3 Sumario false. Each window is the
    ''' first one, index 0, of its manager.
    ''' </summary>
    <Theory>
    <InlineData(2, "RadWindowManager1_0", "Confimacao.aspx?idSlot=2", "OnClientClose")>
    <InlineData(3, "RadWindowManager2_0", "ConfirmacaoFaltasDocenteComSumario.aspx?idSlot=3", "OnClientClose2")>
    Public Sub AulaAbreAJanelaQueOSumarioPede(idSlot As Integer, janela As String, endereco As String, aoFechar As String)
        ' Simulates the click by posting the page back with RadScheduler1 as the target and the
        ' lesson id as the argument, as each appointment's onclick does.
        Dim html As String = site.Submeter(Horario, site.Abrir(Horario), "__EVENTTARGET", "RadScheduler1", "__EVENTARGUMENT", idSlot.ToString())
        Assert.Contains($"<iframe src=""{endereco}""", html)
        Assert.Contains($"TelerikStandIn.window('{janela}', '{aoFechar}');", html)
    End Sub

    <Fact>
    Public Sub ClearWindowsFechaAsJanelas()
        Dim html As String = site.Submeter(Horario, site.Abrir(Horario), "__EVENTTARGET", "RadScheduler1", "__EVENTARGUMENT", "2")
        Assert.Contains("<iframe", html)
        ' Posts from the page that holds the window, so the managers first restore their saved
        ' windows and the argument then clears them.
        html = site.Submeter(Horario, html, "__EVENTTARGET", "RadAjaxManager1", "__EVENTARGUMENT", "clearWindows")
        Assert.DoesNotContain("<iframe", html)
    End Sub

    ''' <summary>
    ''' Removing gives false for lesson 1, and keeping gives true for lesson 2, which starts with
    ''' Sumario true as the earlier theory requires.
    ''' </summary>
    <Theory>
    <InlineData(1, "btnRemoverSumarios", "Marcar falta e remover os sumários", "false")>
    <InlineData(2, "btnManterSumarios", "Marcar falta e manter os sumários", "true")>
    Public Sub ConfimacaoMarcaAFaltaERemoveOuMantemOSumario(idSlot As Integer, botao As String, texto As String, sumario As String)
        MarcarFalta($"Confimacao.aspx?idSlot={idSlot}", idSlot, botao, texto)
        Assert.Equal(sumario, site.Aula(idSlot, "Sumario"))
    End Sub

    <Fact>
    Public Sub ConfirmacaoMarcaAFaltaSemTocarNoSumario()
        MarcarFalta("ConfirmacaoFaltasDocenteComSumario.aspx?idSlot=3", 3, "btnMarcarFalta", "Marcar falta")
        ' Lesson 3 keeps the false it started with, because this page never changes Sumario.
        Assert.Equal("false", site.Aula(3, "Sumario"))
    End Sub

    ' O botão pede a confirmação sem marcar nada; o 'ok' marca a falta e fecha a janela com a aula.
    Private Sub MarcarFalta(pagina As String, idSlot As Integer, botao As String, texto As String)
        Dim html As String = site.Submeter(pagina, site.Abrir(pagina), botao, texto)
        Assert.Contains("confirmCallBackFn(confirm(", html)
        Assert.Equal("false", site.Aula(idSlot, "Falta"))
        ' Posts from the page returned by the button, so its ViewState still carries the choice
        ' made there.
        html = site.Submeter(pagina, html, "__EVENTTARGET", "RadAjaxManager1", "__EVENTARGUMENT", "ok")
        Assert.Contains($"FecharJanela({idSlot});", html)
        Assert.Equal("true", site.Aula(idSlot, "Falta"))
    End Sub
End Class
