''' <summary>
''' Alternative second step, reached from passo2, where the user sets the bitness by hand. The 64
''' and 32 buttons set os before showing passo3, while Next leaves os as passo2's Load stored it.
''' When shown, the form takes passo2's position and size, and Back returns to passo2.
''' </summary>
Public Class passo2a

    Private Sub passo2a_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Me.Location = passo2.Location
            Me.Size = passo2.Size
        End If
    End Sub

    Private Sub btnseguinte2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnseguinte2a.Click
        passo3.Height = 1
        passo3.Width = 1
        passo3.Show()
        Me.Hide()
    End Sub

    Private Sub btnanterior2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnanterior2a.Click
        passo2.Show()
        Me.Hide()
    End Sub

    Private Sub btncancelar2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancelar2a.Click

        Dim reply = MessageBox.Show("Pretende sair do Assistente de Instalação?", "Assistente de Instalação", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If reply = Windows.Forms.DialogResult.Yes Then
            ' This step also closes passo2, which passo2's own cancel does not need to do, because
            ' passo2 is only hidden while this form is shown.
            Me.Close()
            passo1.Close()
            passo2.Close()
        End If
    End Sub

    Private Sub btn64bits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn64bits.Click
        ' Overwrites the detected value even when it differs, for example os = 64 chosen on a
        ' 32-bit OS.
        os = 64
        passo3.Height = 1
        passo3.Width = 1
        passo3.Show()
        Me.Hide()
    End Sub

    Private Sub btn32bits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn32bits.Click
        os = 32
        passo3.Height = 1
        passo3.Width = 1
        passo3.Show()
        Me.Hide()
    End Sub

    Private Sub passo2a_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
