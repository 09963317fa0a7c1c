<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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
        Me.LblNama = New System.Windows.Forms.Label()
        Me.LblVersi = New System.Windows.Forms.Label()
        Me.LblCopyright = New System.Windows.Forms.Label()
        Me.LblKet = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblNama
        '
        Me.LblNama.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNama.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblNama.Location = New System.Drawing.Point(12, 12)
        Me.LblNama.Name = "LblNama"
        Me.LblNama.Size = New System.Drawing.Size(360, 24)
        Me.LblNama.TabIndex = 0
        Me.LblNama.Text = "NorneMex"
        '
        'LblVersi
        '
        Me.LblVersi.Location = New System.Drawing.Point(12, 44)
        Me.LblVersi.Name = "LblVersi"
        Me.LblVersi.Size = New System.Drawing.Size(360, 17)
        Me.LblVersi.TabIndex = 1
        Me.LblVersi.Text = "Versi"
        '
        'LblCopyright
        '
        Me.LblCopyright.Location = New System.Drawing.Point(12, 66)
        Me.LblCopyright.Name = "LblCopyright"
        Me.LblCopyright.Size = New System.Drawing.Size(360, 17)
        Me.LblCopyright.TabIndex = 2
        '
        'LblKet
        '
        Me.LblKet.Location = New System.Drawing.Point(12, 88)
        Me.LblKet.Name = "LblKet"
        Me.LblKet.Size = New System.Drawing.Size(360, 40)
        Me.LblKet.TabIndex = 3
        '
        'BtnOk
        '
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnOk.Location = New System.Drawing.Point(297, 136)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'FrmAbout
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 171)
        Me.Controls.Add(Me.LblNama)
        Me.Controls.Add(Me.LblVersi)
        Me.Controls.Add(Me.LblCopyright)
        Me.Controls.Add(Me.LblKet)
        Me.Controls.Add(Me.BtnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.Text = "Tentang NorneMex"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblNama As System.Windows.Forms.Label
    Friend WithEvents LblVersi As System.Windows.Forms.Label
    Friend WithEvents LblCopyright As System.Windows.Forms.Label
    Friend WithEvents LblKet As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
