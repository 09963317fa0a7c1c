<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvBulk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInvBulk))
        Me.Label63 = New System.Windows.Forms.Label()
        Me.BtnBulk = New System.Windows.Forms.Button()
        Me.TBoxPesanBulk = New System.Windows.Forms.RichTextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TBoxHpBulk = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label63.Location = New System.Drawing.Point(10, 338)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(560, 91)
        Me.Label63.TabIndex = 111
        Me.Label63.Text = resources.GetString("Label63.Text")
        '
        'BtnBulk
        '
        Me.BtnBulk.ForeColor = System.Drawing.Color.Blue
        Me.BtnBulk.Location = New System.Drawing.Point(436, 248)
        Me.BtnBulk.Name = "BtnBulk"
        Me.BtnBulk.Size = New System.Drawing.Size(134, 59)
        Me.BtnBulk.TabIndex = 110
        Me.BtnBulk.Text = "Proses"
        Me.BtnBulk.UseVisualStyleBackColor = True
        '
        'TBoxPesanBulk
        '
        Me.TBoxPesanBulk.Location = New System.Drawing.Point(123, 32)
        Me.TBoxPesanBulk.MaxLength = 0
        Me.TBoxPesanBulk.Name = "TBoxPesanBulk"
        Me.TBoxPesanBulk.Size = New System.Drawing.Size(806, 210)
        Me.TBoxPesanBulk.TabIndex = 109
        Me.TBoxPesanBulk.Text = ""
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label62.Location = New System.Drawing.Point(53, 31)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(42, 13)
        Me.Label62.TabIndex = 108
        Me.Label62.Text = "Pesan" & Global.Microsoft.VisualBasic.ChrW(13)
        '
        'TBoxHpBulk
        '
        Me.TBoxHpBulk.Location = New System.Drawing.Point(123, 6)
        Me.TBoxHpBulk.Name = "TBoxHpBulk"
        Me.TBoxHpBulk.Size = New System.Drawing.Size(258, 20)
        Me.TBoxHpBulk.TabIndex = 107
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label61.Location = New System.Drawing.Point(8, 10)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(111, 13)
        Me.Label61.TabIndex = 106
        Me.Label61.Text = "No. HP Canvasser"
        '
        'FrmInvBulk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 443)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.BtnBulk)
        Me.Controls.Add(Me.TBoxPesanBulk)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.TBoxHpBulk)
        Me.Controls.Add(Me.Label61)
        Me.Name = "FrmInvBulk"
        Me.ShowIcon = False
        Me.Text = "Bulk Topup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents BtnBulk As System.Windows.Forms.Button
    Friend WithEvents TBoxPesanBulk As System.Windows.Forms.RichTextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TBoxHpBulk As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
End Class
