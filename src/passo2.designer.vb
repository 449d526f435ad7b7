<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class passo2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(passo2))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btncancelar2 = New System.Windows.Forms.Button
        Me.btnanterior2 = New System.Windows.Forms.Button
        Me.btnseguinte2 = New System.Windows.Forms.Button
        Me.btnoutrasopcoes = New System.Windows.Forms.Button
        Me.lblPlatform = New System.Windows.Forms.Label
        Me.lblOSName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(533, 60)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Verifique se as informações apresentadas abaixo correspondem ao Sistema e Plataform" & _
            "a do seu computador. Caso não estejam de acordo, por favor, clique em Outras Opçõ" & _
            "es."
        '
        'btncancelar2
        '
        Me.btncancelar2.BackColor = System.Drawing.Color.Transparent
        Me.btncancelar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancelar2.Location = New System.Drawing.Point(466, 302)
        Me.btncancelar2.Name = "btncancelar2"
        Me.btncancelar2.Size = New System.Drawing.Size(73, 27)
        Me.btncancelar2.TabIndex = 12
        Me.btncancelar2.Text = "Cancelar"
        Me.btncancelar2.UseVisualStyleBackColor = False
        '
        'btnanterior2
        '
        Me.btnanterior2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnanterior2.Location = New System.Drawing.Point(308, 302)
        Me.btnanterior2.Name = "btnanterior2"
        Me.btnanterior2.Size = New System.Drawing.Size(73, 27)
        Me.btnanterior2.TabIndex = 10
        Me.btnanterior2.Text = "<< Anterior"
        Me.btnanterior2.UseVisualStyleBackColor = True
        '
        'btnseguinte2
        '
        Me.btnseguinte2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnseguinte2.Location = New System.Drawing.Point(382, 302)
        Me.btnseguinte2.Name = "btnseguinte2"
        Me.btnseguinte2.Size = New System.Drawing.Size(73, 27)
        Me.btnseguinte2.TabIndex = 9
        Me.btnseguinte2.Text = "Próximo >>"
        Me.btnseguinte2.UseVisualStyleBackColor = True
        '
        'btnoutrasopcoes
        '
        Me.btnoutrasopcoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnoutrasopcoes.Location = New System.Drawing.Point(6, 302)
        Me.btnoutrasopcoes.Name = "btnoutrasopcoes"
        Me.btnoutrasopcoes.Size = New System.Drawing.Size(90, 27)
        Me.btnoutrasopcoes.TabIndex = 11
        Me.btnoutrasopcoes.Text = "Outras Opções"
        Me.btnoutrasopcoes.UseVisualStyleBackColor = True
        '
        'lblPlatform
        '
        Me.lblPlatform.BackColor = System.Drawing.Color.Transparent
        Me.lblPlatform.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlatform.Location = New System.Drawing.Point(167, 169)
        Me.lblPlatform.Name = "lblPlatform"
        Me.lblPlatform.Size = New System.Drawing.Size(367, 31)
        Me.lblPlatform.TabIndex = 14
        Me.lblPlatform.Text = "OS Version"
        '
        'lblOSName
        '
        Me.lblOSName.BackColor = System.Drawing.Color.Transparent
        Me.lblOSName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOSName.Location = New System.Drawing.Point(167, 123)
        Me.lblOSName.Name = "lblOSName"
        Me.lblOSName.Size = New System.Drawing.Size(367, 32)
        Me.lblOSName.TabIndex = 16
        Me.lblOSName.Text = "Platform"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(34, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 31)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Plataforma:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 32)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Sistema Operativo:"
        '
        'passo2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ClientSize = New System.Drawing.Size(544, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btncancelar2)
        Me.Controls.Add(Me.btnanterior2)
        Me.Controls.Add(Me.btnseguinte2)
        Me.Controls.Add(Me.btnoutrasopcoes)
        Me.Controls.Add(Me.lblPlatform)
        Me.Controls.Add(Me.lblOSName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "passo2"
        Me.Text = "Assistente de Configuração"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btncancelar2 As System.Windows.Forms.Button
    Friend WithEvents btnanterior2 As System.Windows.Forms.Button
    Friend WithEvents btnseguinte2 As System.Windows.Forms.Button
    Friend WithEvents btnoutrasopcoes As System.Windows.Forms.Button
    Friend WithEvents lblPlatform As System.Windows.Forms.Label
    Friend WithEvents lblOSName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
