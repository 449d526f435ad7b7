Imports System.Net
Imports System
Imports System.IO

Public Class passo3

    Private botao32 As Object

    ''' <summary>
    ''' Each time this step is shown, it takes passo2's position and size so the wizard appears to
    ''' stay in one window while the steps change.
    ''' </summary>
    Private Sub passo3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            Me.Location = passo2.Location
            Me.Size = passo2.Size
        End If
    End Sub

    Private Sub btninstalar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        passo1.Close()
        passo2a.Close()
        passo2.Close()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Picks the installer by the value of os (32 or 64) and downloads it to the temp folder while
    ''' the UI keeps running. It then runs the installer and waits for it to exit, launches the
    ''' token control program, and closes every wizard form. Any other os value shows "Erro" and
    ''' still closes the forms.
    ''' </summary>
    Private Sub btninstalar3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btninstalar3.Click

        '==========================================code adicionado para download 32 bits

        If os = 32 Then

            ' The base URL comes from the "repositorio" environment variable, or the built-in
            ' address when that variable is unset. The file name is appended directly, so the base
            ' must end with "/".
            Dim siteUrlsf As String = If(Environment.GetEnvironmentVariable("repositorio"), "https://downloads.example/repositorio/downloads/") & "SafeSign32.exe"
            Dim tmpFolder As String = Environment.GetEnvironmentVariable("tmp")
            Dim programFilesFolder As String = Environment.GetEnvironmentVariable("programfiles")
            ' The local file name is the text after the last "/". For example,
            ' ".../downloads/X.exe" gives "X.exe".
            Dim partesUrl As String() = siteUrlsf.Split("/"c)
            Dim fileNamesf As String = partesUrl(partesUrl.Length - 1)
            Dim client As New WebClient()

            ' WebClient progress events report a percentage to ShowDownloadProgress.
            AddHandler client.DownloadProgressChanged, AddressOf ShowDownloadProgress
            ' Disabling the button stops a second click from starting another download while the
            ' DoEvents loop below lets UI events through.
            btninstalar3.Enabled = False


            ' Directory.Exists also returns False when the "tmp" variable is unset. In that case
            ' the handler leaves with the button still disabled and the wizard forms still open.
            If Directory.Exists(tmpFolder) = False Then
                MessageBox.Show("Erro no URL, por favor, contacte a PrideLix", "Erro", MessageBoxButtons.OK,   _
        MessageBoxIcon.Error)
                client.Dispose()
                Exit Sub
            Else

                Try
                    ' Assigning the WithEvents field attaches the handlers in the Download region,
                    ' which update the progress bar and label.
                    _Downloader = New WebFileDownloader
                    client.DownloadFileAsync(New Uri(siteUrlsf), tmpFolder & "\" & fileNamesf)
                    _Downloader.DownloadFileWithProgress(siteUrlsf, fileNamesf)

                    ' The download is asynchronous, so this loop pumps messages until the client
                    ' is idle. Without it, the installer would be started before the file was
                    ' complete.
                    Do While client.IsBusy                                                   'wait for the whole file
                        Application.DoEvents()
                    Loop

                    ' WaitForExit blocks until the installer process ends, so the token control
                    ' program below starts only after installation.
                    Process.Start(tmpFolder & "\" & fileNamesf).WaitForExit()                'after download run file
                    ' Shell raises an exception if the program is not at that path under Program
                    ' Files. The Catch below shows that exception, and the forms are then closed
                    ' as usual.
                    Shell(programFilesFolder & "\A.E.T. Europe B.V\SafeSign\tokencontrol.exe", AppWinStyle.MaximizedFocus)

                Catch ex As Exception
                    ' Any exception from starting the download, running the installer or calling
                    ' Shell is shown here. Execution then continues to Dispose and the form
                    ' closing.
                    MessageBox.Show("Erro: " & ex.Message)

                End Try
                client.Dispose()
            End If

        ElseIf os = 64 Then
            '======================================================================64 bits==========================================================================



            Dim siteUrlsf2 As String = If(Environment.GetEnvironmentVariable("repositorio"), "https://downloads.example/repositorio/downloads/") & "SafeSign64.exe"
            ' Same sequence as the 32-bit branch, using the 64-bit installer name and separate
            ' local variables.
            Dim tmpFolder2 As String = Environment.GetEnvironmentVariable("tmp")
            Dim programFilesFolder2 As String = Environment.GetEnvironmentVariable("programfiles")
            Dim partesUrl2 As String() = siteUrlsf2.Split("/"c)
            Dim fileNamesf2 As String = partesUrl2(partesUrl2.Length - 1)
            Dim client2 As New WebClient()

            AddHandler client2.DownloadProgressChanged, AddressOf ShowDownloadProgress
            btninstalar3.Enabled = False


            If Directory.Exists(tmpFolder2) = False Then
                MessageBox.Show("Erro no URL, por favor, contacte a PrideLix", "Erro", MessageBoxButtons.OK,   _
        MessageBoxIcon.Error)
                client2.Dispose()
                Exit Sub
            Else


                Try
                    _Downloader = New WebFileDownloader
                    client2.DownloadFileAsync(New Uri(siteUrlsf2), tmpFolder2 & "\" & fileNamesf2)
                    _Downloader.DownloadFileWithProgress(siteUrlsf2, fileNamesf2)

                    Do While client2.IsBusy                                                  'wait for the whole file
                        Application.DoEvents()
                    Loop

                    Process.Start(tmpFolder2 & "\" & fileNamesf2).WaitForExit()              'after download run file
                    Shell(programFilesFolder2 & "\A.E.T. Europe B.V\SafeSign\tokencontrol.exe", AppWinStyle.MaximizedFocus)

                Catch ex As Exception
                    MessageBox.Show("Erro: " & ex.Message)

                End Try
                client2.Dispose()

            End If

            '================================================================================================================================
        Else
            MsgBox("Erro")
        End If

        ' Closing the earlier step forms and this one ends the wizard after the install attempt,
        ' whatever its outcome.
        passo1.Close()
        passo2a.Close()
        passo2.Close()
        Me.Close()
    End Sub


    Private Function DownloadFile(ByVal URL As String, ByVal LocalFilename As String) As Boolean
        'Download base
        Dim tamanho As Long
        If tamanho = 0 Then

            Return True

        End If

    End Function

    Private Sub btncancelar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancelar3.Click
        ' The default button is Button1 (Yes), so pressing Enter confirms the exit.
        Dim result As DialogResult = MessageBox.Show("Pretende sair do Assistente de Instalação?", "Assistente de Instalação", _
                                                     MessageBoxButtons.YesNo, _
                                                     MessageBoxIcon.Question, _
                                                     MessageBoxDefaultButton.Button1)
        If result = DialogResult.Yes Then
            Me.Close()
            passo1.Close()
            passo2.Close()
            passo2a.Close()

        End If
    End Sub

    ''' <summary>
    ''' Puts the bit count from os into the ready message. For any value other than 32 or 64, an
    ''' error is shown and the label is left unchanged.
    ''' </summary>
    Private Sub passo3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CHANGE VARIABLE STRING ON LABEL


        If os = 32 Then

            Label4.Text = "O Assistente de Configuração da sua Plataforma de  " & os & " bits está pronto para" & _
                 " dar início ao Assistente de Instalação. Dentro de momentos, será inicializada a instalação" & _
                 " do software do seu certificado."


        ElseIf os = 64 Then

            Label4.Text = "O Assistente de Configuração da sua Plataforma de  " & os & " bits está pronto para" & _
              " dar início ao Assistente de Instalação. Dentro de momentos, será inicializada a instalação" & _
              " do software do seu certificado."


        Else
            MsgBox("Erro")
        End If




    End Sub

#Region "Download"


    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to whichever WebFileDownloader instance is
    ''' currently assigned here.
    ''' </summary>
    Private WithEvents _Downloader As WebFileDownloader

    ''' <summary>
    ''' iNewProgress is a byte count, so this relies on FileDownloadSizeObtained having already set
    ''' Maximum to the file size in bytes.
    ''' </summary>
    Private Sub _Downloader_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles _Downloader.AmountDownloadedChanged

        ' Display the current progress on the form
        ProgressBar1.Value = Convert.ToInt32(iNewProgress)
        ' Shows the downloaded bytes against Maximum, which is the total file size. DoEvents
        ' repaints the form while the download is in progress.
        lblProgress.Text = WebFileDownloader.FormatFileSize(iNewProgress) & " de " & WebFileDownloader.FormatFileSize(ProgressBar1.Maximum) & " baixado"
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Resets the bar and sizes it in bytes. For example, a 5,000,000-byte file gives Maximum =
    ''' 5000000.
    ''' </summary>
    Private Sub _Downloader_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles _Downloader.FileDownloadSizeObtained

        ' Configure the progress meter for the file about to be downloaded
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Convert.ToInt32(iFileSize)

    End Sub
    Private Sub _Downloader_FileDownloadComplete() Handles _Downloader.FileDownloadComplete

        ' Finish off the progress meter
        ProgressBar1.Value = ProgressBar1.Maximum

    End Sub

    ''' <summary>
    ''' Writes the WebClient percentage (0–100) to the same ProgressBar1 that the WebFileDownloader
    ''' handlers fill with byte counts against a byte-sized Maximum.
    ''' </summary>
    Private Sub ShowDownloadProgress(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

#End Region

End Class
