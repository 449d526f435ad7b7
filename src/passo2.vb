''' <summary>
''' Second step of a setup wizard: on load it shows the Windows edition and its bitness, and stores
''' that bitness in os. Its buttons then move forward to passo3, move to passo2a to choose the
''' bitness by hand, go back to passo1, or exit after the user confirms. Each step is hidden rather
''' than closed, so each form keeps its state. When this step becomes visible, it takes passo1's
''' position and size, so the steps appear in one place.
''' </summary>
Public Class passo2

    ''' <summary>
    ''' Reports the OS, not the process: a 32-bit build on 64-bit Windows returns 64 too.
    ''' </summary>
    Function GetWindowsRunningMode() As Integer
        'Determines current run mode of Windows, either 32-bit or 64-bit.

        If Environment.Is64BitOperatingSystem Then
            'Running on 64-bit Windows
            Return 64
        ElseIf IntPtr.Size = 4 Then
            'Running as 32-bit process
            Return 32
        Else
            ' Reached only when the OS is not 64-bit and pointers are not 4 bytes, so the label
            ' would read "0 bits".
            Return 0
        End If
    End Function

    Private Sub passo2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblOSName.Text = My.Computer.Info.OSFullName
        lblPlatform.Text = GetWindowsRunningMode() & " bits"

        ' Load runs only on the first Show, so os keeps a value chosen in passo2a if the user
        ' comes back here and presses Next.
        os = GetWindowsRunningMode()


    End Sub

    Private Sub passo2_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on Hide, so the geometry is copied only when the form becomes
        ' visible.
        If Me.Visible = True Then
            Me.Location = passo1.Location
            Me.Size = passo1.Size
        End If
    End Sub

    Private Sub btnoutrasopcoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnoutrasopcoes.Click

        ' passo2a's VisibleChanged handler replaces this 1x1 size with passo2's location and size
        ' as soon as Show makes it visible.
        passo2a.Height = 1
        passo2a.Width = 1
        passo2a.Show()
        Me.Hide()

    End Sub

    Private Sub btnseguinte2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnseguinte2.Click
        passo3.Height = 1
        passo3.Width = 1
        passo3.Show()
        Me.Hide()
    End Sub

    Private Sub btnanterior2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnanterior2.Click
        passo1.Show()
        Me.Hide()
    End Sub

    Private Sub btncancelar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancelar2.Click
        Dim reply = MessageBox.Show("Pretende sair do Assistente de Instalação?", "Assistente de Instalação", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        ' Only Yes closes the forms; No leaves the wizard on this step. The default button is Yes.
        If reply = Windows.Forms.DialogResult.Yes Then
            Me.Close()
            passo1.Close()
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub lblOSName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOSName.Click

    End Sub
End Class
