''' <summary>
''' Job 5, passo3's "Instalar", with the installers of the stand-in server that run.sh starts (its
''' address in repositorio), and the WebFileDownloader rules that it rests on.
''' </summary>
Public Class Instalar
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder, and tmp and programfiles are pointed beneath
    ''' it, so downloads and installs land there.
    ''' </summary>
    Private ReadOnly pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Read before any test redirects repositorio to the local listener or to a missing path, so
    ''' that Dispose can write the real address back.
    ''' </summary>
    Private ReadOnly repositorio As String = Environment.GetEnvironmentVariable("repositorio")
    Private ReadOnly servidor As New Net.HttpListener

    Public Sub New()
        ' Only tmp is created here, because the installer creates its own folder under
        ' programfiles.
        IO.Directory.CreateDirectory(IO.Path.Combine(pasta, "tmp"))
        Environment.SetEnvironmentVariable("tmp", IO.Path.Combine(pasta, "tmp"))
        Environment.SetEnvironmentVariable("programfiles", IO.Path.Combine(pasta, "programfiles"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("repositorio", repositorio)
        servidor.Close()
        ' Passos.Dispose resets the default forms and os, so each test here also starts on new
        ' wizard forms.
        Call New Passos().Dispose()
    End Sub

    <Theory>
    <InlineData(32)>
    <InlineData(64)>
    Public Sub Install_DownloadsRunsTheInstallerForOsAndStartsTokencontrol(bits As Integer)
        ' passo3 reads os, so this choice decides which installer is expected below.
        os = bits
        ' A slow connection for passo3's WebClient download into tmp: its rest comes 12 s after
        ' WebFileDownloader's copy (in the working folder, opened once its answer starts) is whole.
        Dim instalador = New Net.WebClient().DownloadData(repositorio & "SafeSign" & bits & ".exe")
        ' The copy is deleted first, so that finding it later shows the downloader's request was
        ' the first one counted.
        Dim copia = "SafeSign" & bits & ".exe", pedidos As Integer, copiaPrimeiro As Boolean
        IO.File.Delete(copia)
        servidor.Prefixes.Add("http://127.0.0.1:8766/")
        servidor.Start()
        Dim servir = Sub()
                         Dim resposta = servidor.GetContext().Response
                         resposta.ContentLength64 = instalador.Length
                         resposta.KeepAlive = False
                         ' The first request counted sends 4096 bytes, waits 1 s and checks for
                         ' the copy. If the copy exists, that request is the downloader's and
                         ' finishes at once, while the other waits 1.5 + 12 s. If not, it is the
                         ' WebClient's and stalls 12 s, while the other finishes after 1.5 s.
                         ' Either way, the WebClient download ends about 12 s after the copy is
                         ' whole.
                         If Threading.Interlocked.Increment(pedidos) = 1 Then
                             resposta.OutputStream.Write(instalador, 0, 4096)
                             Threading.Thread.Sleep(1000)
                             copiaPrimeiro = IO.File.Exists(copia)
                             If Not copiaPrimeiro Then Threading.Thread.Sleep(12000)
                         Else
                             Threading.Thread.Sleep(1500)
                             If copiaPrimeiro Then Threading.Thread.Sleep(12000)
                             resposta.OutputStream.Write(instalador, 0, 4096)
                         End If
                         resposta.OutputStream.Write(instalador, 4096, instalador.Length - 4096)
                         resposta.Close()
                     End Sub
        ' Two tasks, one for each expected request, and each GetContext call takes the next
        ' request that arrives.
        Dim lentos = {Threading.Tasks.Task.Run(servir), Threading.Tasks.Task.Run(servir)}
        Environment.SetEnvironmentVariable("repositorio", "http://127.0.0.1:8766/")
        Dim passo3 = Forms.passo3
        passo3.Show()
        ' An empty list means that no message box opened during the install.
        Assert.Empty(Passos.Responder(DialogResult.OK, Sub() passo3.btninstalar3.PerformClick()))
        Threading.Tasks.Task.WaitAll(lentos)
        Assert.Equal(instalador, IO.File.ReadAllBytes(IO.Path.Combine(pasta, "tmp", "SafeSign" & bits & ".exe")))
        ' Expects two formatted sizes, such as "5.00 MB de 5.00 MB baixado".
        Assert.Matches("^\S+ \S+ de \S+ \S+ baixado$", passo3.lblProgress.Text)
        Dim registo = IO.Path.Combine(pasta, "programfiles", "A.E.T. Europe B.V", "SafeSign", "registo.txt")
        ' Polls for up to 10 s (100 × 100 ms) while the started installer writes its line and then
        ' the line of the tokencontrol.exe run.
        For espera = 1 To 100
            If IO.File.ReadAllLines(registo).Length = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({"SafeSign" & bits & ".exe", "tokencontrol.exe"}, IO.File.ReadAllLines(registo))
        Assert.True(passo3.IsDisposed)
    End Sub

    <Fact>
    Public Sub Install_MissingTmpOrFailedDownloadIsShown()
        os = 32
        ' This folder is never created, so the download into tmp can't be written.
        Environment.SetEnvironmentVariable("tmp", IO.Path.Combine(pasta, "nenhuma"))
        Dim passo3 = Forms.passo3
        passo3.Show()
        Assert.Equal({"Erro no URL, por favor, contacte a PrideLix"}, Passos.Responder(DialogResult.OK, Sub() passo3.btninstalar3.PerformClick()))
        Assert.False(passo3.IsDisposed)
        ' My.Forms disposes the instance that is set to Nothing, so the next access builds a fresh
        ' passo3.
        Forms.passo3 = Nothing
        Environment.SetEnvironmentVariable("tmp", IO.Path.Combine(pasta, "tmp"))
        ' This path isn't on the server, so the download fails and its box text begins with "Erro:
        ' ".
        Environment.SetEnvironmentVariable("repositorio", repositorio & "nenhum/")
        Forms.passo3.Show()
        Dim textos = Passos.Responder(DialogResult.OK, Sub() Forms.passo3.btninstalar3.PerformClick())
        Assert.StartsWith("Erro: ", Assert.Single(textos))
    End Sub

    <Fact>
    Public Sub FormatFileSize_UsesTheUnitThatFits()
        ' With the invariant culture, "0.00" uses a dot, so 1536 / 1024 = 1.5 gives "1.50 KB".
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Assert.Equal("1023 bytes", WebFileDownloader.FormatFileSize(1023))
        Assert.Equal("1.50 KB", WebFileDownloader.FormatFileSize(1536))
        Assert.Equal("5.00 MB", WebFileDownloader.FormatFileSize(5 * 1024 ^ 2))
        Assert.Equal("2.25 GB", WebFileDownloader.FormatFileSize(CLng(2.25 * 1024 ^ 3)))
    End Sub

    <Fact>
    Public Sub DownloadFileWithProgress_RaisesSizeThenTotalsThenComplete()
        Dim origem = IO.Path.Combine(pasta, "origem.bin")
        IO.File.WriteAllBytes(origem, Enumerable.Range(0, 20000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Dim eventos As New List(Of String)
        Dim baixador As New WebFileDownloader
        AddHandler baixador.FileDownloadSizeObtained, Sub(tamanho) eventos.Add("tamanho " & tamanho)
        AddHandler baixador.AmountDownloadedChanged, Sub(total) eventos.Add(CStr(total))
        AddHandler baixador.FileDownloadComplete, Sub() eventos.Add("fim")
        ' A file URI needs no server, and each read fills the 8192-byte block until the last 3616
        ' of the 20000 bytes.
        Assert.True(baixador.DownloadFileWithProgress(New Uri(origem).AbsoluteUri, IO.Path.Combine(pasta, "destino.bin")))
        Assert.Equal({"tamanho 20000", "8192", "16384", "20000", "fim"}, eventos)
        Assert.Equal(IO.File.ReadAllBytes(origem), IO.File.ReadAllBytes(IO.Path.Combine(pasta, "destino.bin")))
    End Sub

End Class
