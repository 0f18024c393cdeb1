Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Xunit

' O site servido por ./serve numa porta livre, durante os testes; no fim, os dados voltam ao que eram.
Public Class Site
    Implements IDisposable

    Public ReadOnly Raiz As String
    Private ReadOnly servidor As Process
    Private ReadOnly aulasOriginais As String
    Private ReadOnly cliente As New HttpClient()

    Public Sub New()
        Raiz = AppContext.BaseDirectory
        ' The loop walks up from the test output folder until it finds a folder that holds the
        ' serve script, and that folder becomes Raiz.
        Do Until File.Exists(Path.Combine(Raiz, "serve"))
            Raiz = Path.GetDirectoryName(Raiz)
        Loop
        ' The file is snapshotted before serve starts, so Dispose can restore it after tests that
        ' change it.
        aulasOriginais = File.ReadAllText(FicheiroAulas)
        ' Port 0 makes the operating system pick a free port; the listener is stopped right away
        ' so that serve can bind that port.
        Dim escuta As New TcpListener(IPAddress.Loopback, 0)
        escuta.Start()
        Dim porta As Integer = CType(escuta.LocalEndpoint, IPEndPoint).Port
        escuta.Stop()
        cliente.BaseAddress = New Uri($"http://127.0.0.1:{porta}/WebComponent/")
        ' Output and errors are redirected and drained asynchronously at the next two lines, so
        ' the pipes never fill and block serve; no handler is attached, so the lines are dropped.
        Dim inicio As New ProcessStartInfo(Path.Combine(Raiz, "serve"), porta.ToString()) With {.RedirectStandardOutput = True, .RedirectStandardError = True}
        servidor = Process.Start(inicio)
        servidor.BeginOutputReadLine()
        servidor.BeginErrorReadLine()
        ' Polling runs once per second for up to five minutes, and construction fails if serve
        ' exits or the deadline passes.
        Dim limite As DateTime = DateTime.Now.AddMinutes(5)
        Do
            Assert.False(servidor.HasExited OrElse DateTime.Now > limite, "./serve não respondeu")
            Threading.Thread.Sleep(1000)
        Loop Until Respondeu()
    End Sub

    Private Function Respondeu() As Boolean
        Try
            ' A connection failure surfaces from Result as an AggregateException and counts as not
            ' ready, as does a non-success status.
            Return cliente.GetAsync("Confimacao.aspx").Result.IsSuccessStatusCode
        Catch ex As AggregateException
            Return False
        End Try
    End Function

    Public ReadOnly Property FicheiroAulas As String
        Get
            Return Path.Combine(Raiz, "src", "App_Data", "Aulas.xml")
        End Get
    End Property

    ' O campo (Falta ou Sumario) da aula idSlot, como está no ficheiro.
    Public Function Aula(idSlot As Integer, campo As String) As String
        ' The file is reread on each call, so it reflects what the server wrote. Single throws
        ' unless exactly one Aula has this Id.
        Return XDocument.Load(FicheiroAulas).Root.Elements("Aula").Single(Function(a) a.Element("Id").Value = idSlot.ToString()).Element(campo).Value
    End Function

    Public Function Abrir(pagina As String) As String
        Dim resposta As HttpResponseMessage = cliente.GetAsync(pagina).Result
        Assert.Equal(HttpStatusCode.OK, resposta.StatusCode)
        Return resposta.Content.ReadAsStringAsync().Result
    End Function

    Public Sub Enviar(pagina As String, texto As String)
        ' The text is posted as it is, not form-encoded, and any non-2xx status throws.
        cliente.PostAsync(pagina, New StringContent(texto)).Result.EnsureSuccessStatusCode()
    End Sub

    ' Submete o formulário de html (os campos escondidos mais os dados), como o browser.
    Public Function Submeter(pagina As String, html As String, ParamArray dados() As String) As String
        Dim campos As New Dictionary(Of String, String)
        ' A hidden field is matched only when type comes before name and value comes after; values
        ' are HTML-decoded, so "&amp;" becomes "&".
        For Each campo As Match In Regex.Matches(html, "<input type=""hidden"" name=""([^""]*)""[^>]*? value=""([^""]*)""")
            campos(campo.Groups(1).Value) = WebUtility.HtmlDecode(campo.Groups(2).Value)
        Next
        ' dados holds name/value pairs, so ("a","1","b","2") sets a=1 and b=2 and overrides hidden
        ' fields with the same name.
        For i As Integer = 0 To dados.Length - 1 Step 2
            campos(dados(i)) = dados(i + 1)
        Next
        Dim resposta As HttpResponseMessage = cliente.PostAsync(pagina, New FormUrlEncodedContent(campos)).Result
        Assert.Equal(HttpStatusCode.OK, resposta.StatusCode)
        Return resposta.Content.ReadAsStringAsync().Result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Waiting for serve to exit before restoring Aulas.xml stops the server from writing after
        ' the restore.
        Process.Start("kill", servidor.Id.ToString()).WaitForExit()
        servidor.WaitForExit()
        File.WriteAllText(FicheiroAulas, aulasOriginais)
    End Sub
End Class

''' <summary>
''' xUnit creates one Site for this collection and disposes it after the collection's last test.
''' </summary>
<CollectionDefinition("Site")>
Public Class ColecaoSite
    Implements ICollectionFixture(Of Site)
End Class
