<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class passo1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(passo1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnseguinte1 = New System.Windows.Forms.Button
        Me.btncancelar1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(465, 47)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Bem-vindo ao Assistente de Configuração"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(44, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(461, 60)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Este assistente instala o software do seu certificado. Clique em Próximo para continuar."
        '
        'btnseguinte1
        '
        Me.btnseguinte1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnseguinte1.Location = New System.Drawing.Point(382, 302)
        Me.btnseguinte1.Name = "btnseguinte1"
        Me.btnseguinte1.Size = New System.Drawing.Size(73, 27)
        Me.btnseguinte1.TabIndex = 9
        Me.btnseguinte1.Text = "Próximo >>"
        Me.btnseguinte1.UseVisualStyleBackColor = True
        '
        'btncancelar1
        '
        Me.btncancelar1.BackColor = System.Drawing.Color.Transparent
        Me.btncancelar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancelar1.Location = New System.Drawing.Point(466, 302)
        Me.btncancelar1.Name = "btncancelar1"
        Me.btncancelar1.Size = New System.Drawing.Size(73, 27)
        Me.btncancelar1.TabIndex = 10
        Me.btncancelar1.Text = "Cancelar"
        Me.btncancelar1.UseVisualStyleBackColor = False
        '
        'passo1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ClientSize = New System.Drawing.Size(544, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnseguinte1)
        Me.Controls.Add(Me.btncancelar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "passo1"
        Me.Text = "Assistente de Configuração"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnseguinte1 As System.Windows.Forms.Button
    Friend WithEvents btncancelar1 As System.Windows.Forms.Button
End Class
