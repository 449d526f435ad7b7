<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class passo2a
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(passo2a))
        Me.btncancelar2a = New System.Windows.Forms.Button
        Me.btn64bits = New System.Windows.Forms.Button
        Me.btn32bits = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnanterior2a = New System.Windows.Forms.Button
        Me.btnseguinte2a = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btncancelar2a
        '
        Me.btncancelar2a.BackColor = System.Drawing.Color.Transparent
        Me.btncancelar2a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancelar2a.Location = New System.Drawing.Point(461, 306)
        Me.btncancelar2a.Name = "btncancelar2a"
        Me.btncancelar2a.Size = New System.Drawing.Size(73, 27)
        Me.btncancelar2a.TabIndex = 8
        Me.btncancelar2a.Text = "Cancelar"
        Me.btncancelar2a.UseVisualStyleBackColor = False
        '
        'btn64bits
        '
        Me.btn64bits.BackColor = System.Drawing.Color.Transparent
        Me.btn64bits.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn64bits.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn64bits.Location = New System.Drawing.Point(270, 140)
        Me.btn64bits.Name = "btn64bits"
        Me.btn64bits.Size = New System.Drawing.Size(79, 40)
        Me.btn64bits.TabIndex = 9
        Me.btn64bits.Text = "64 bits"
        Me.btn64bits.UseVisualStyleBackColor = False
        '
        'btn32bits
        '
        Me.btn32bits.BackColor = System.Drawing.Color.Transparent
        Me.btn32bits.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn32bits.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn32bits.Location = New System.Drawing.Point(135, 140)
        Me.btn32bits.Name = "btn32bits"
        Me.btn32bits.Size = New System.Drawing.Size(79, 40)
        Me.btn32bits.TabIndex = 10
        Me.btn32bits.Text = "32 bits"
        Me.btn32bits.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(425, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Selecione a Plataforma do seu Sistema Operacional"
        '
        'btnanterior2a
        '
        Me.btnanterior2a.BackColor = System.Drawing.Color.Transparent
        Me.btnanterior2a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnanterior2a.Location = New System.Drawing.Point(303, 306)
        Me.btnanterior2a.Name = "btnanterior2a"
        Me.btnanterior2a.Size = New System.Drawing.Size(73, 27)
        Me.btnanterior2a.TabIndex = 7
        Me.btnanterior2a.Text = "<< Anterior"
        Me.btnanterior2a.UseVisualStyleBackColor = False
        '
        'btnseguinte2a
        '
        Me.btnseguinte2a.BackColor = System.Drawing.Color.Transparent
        Me.btnseguinte2a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnseguinte2a.Location = New System.Drawing.Point(377, 306)
        Me.btnseguinte2a.Name = "btnseguinte2a"
        Me.btnseguinte2a.Size = New System.Drawing.Size(73, 27)
        Me.btnseguinte2a.TabIndex = 6
        Me.btnseguinte2a.Text = "Próximo >>"
        Me.btnseguinte2a.UseVisualStyleBackColor = False
        '
        'passo2a
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ClientSize = New System.Drawing.Size(544, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.btncancelar2a)
        Me.Controls.Add(Me.btn64bits)
        Me.Controls.Add(Me.btn32bits)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnanterior2a)
        Me.Controls.Add(Me.btnseguinte2a)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "passo2a"
        Me.Text = "Assistente de Configuração"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btncancelar2a As System.Windows.Forms.Button
    Friend WithEvents btn64bits As System.Windows.Forms.Button
    Friend WithEvents btn32bits As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnanterior2a As System.Windows.Forms.Button
    Friend WithEvents btnseguinte2a As System.Windows.Forms.Button
End Class
