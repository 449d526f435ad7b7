''' <summary>
''' Downloads a file and reports its progress to passo3: the size first, then the running
''' total after each chunk, then the end. Its errors reach the caller.
''' </summary>
Public Class WebFileDownloader

    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
    Public Event FileDownloadComplete()

    Public Function DownloadFileWithProgress(ByVal URL As String, ByVal Location As String) As Boolean
        Using resposta As Net.WebResponse = Net.WebRequest.Create(URL).GetResponse(), _
              origem As IO.Stream = resposta.GetResponseStream(), _
              destino As New IO.FileStream(Location, IO.FileMode.Create)
            RaiseEvent FileDownloadSizeObtained(resposta.ContentLength)
            Dim bloco(8191) As Byte
            Dim total As Long = 0
            Dim lidos As Integer = origem.Read(bloco, 0, bloco.Length)
            Do While lidos > 0
                destino.Write(bloco, 0, lidos)
                total += lidos
                RaiseEvent AmountDownloadedChanged(total)
                lidos = origem.Read(bloco, 0, bloco.Length)
            Loop
        End Using
        RaiseEvent FileDownloadComplete()
        Return True
    End Function

    ''' <summary>
    ''' A size for a person to read: bytes, KB, MB or GB.
    ''' </summary>
    Public Shared Function FormatFileSize(ByVal Size As Long) As String
        If Size < 1024 Then
            Return Size & " bytes"
        ElseIf Size < 1024 ^ 2 Then
            Return (Size / 1024).ToString("0.00") & " KB"
        ElseIf Size < 1024 ^ 3 Then
            Return (Size / 1024 ^ 2).ToString("0.00") & " MB"
        Else
            Return (Size / 1024 ^ 3).ToString("0.00") & " GB"
        End If
    End Function

End Class
