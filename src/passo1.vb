''' <summary>
''' Opens the wizard: btnseguinte1 shows passo2 at a one-pixel size and hides this form, and
''' btncancelar1 closes this form only after the user answers Yes to the exit question.
''' </summary>
Public Class passo1

    Private Sub btnseguinte1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnseguinte1.Click
        passo2.Height = 1
        passo2.Width = 1
        passo2.Show()
        Me.Hide()
    End Sub

    Private Sub btncancelar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancelar1.Click
        Dim reply = MessageBox.Show("Pretende sair do Assistente de Instalação?", "Assistente de Instalação", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If reply = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

End Class
