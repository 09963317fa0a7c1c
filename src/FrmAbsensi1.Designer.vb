<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbsensi1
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.LblPesan = New System.Windows.Forms.Label
        Me.LblKlr = New System.Windows.Forms.Label
        Me.RBtn2 = New System.Windows.Forms.RadioButton
        Me.RBtn1 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.LblMsk = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TBoxPass = New System.Windows.Forms.TextBox
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TBoxPass1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tmr1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.GBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBox
        '
        Me.GBox.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.Plum
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalLeft
        Me.GBox.Appearance = Appearance7
        Me.GBox.Controls.Add(Me.LblPesan)
        Me.GBox.Controls.Add(Me.LblKlr)
        Me.GBox.Controls.Add(Me.RBtn2)
        Me.GBox.Controls.Add(Me.RBtn1)
        Me.GBox.Controls.Add(Me.Label7)
        Me.GBox.Controls.Add(Me.LblMsk)
        Me.GBox.Controls.Add(Me.Label3)
        Me.GBox.Controls.Add(Me.TBoxPass)
        Me.GBox.Controls.Add(Me.TBoxNik)
        Me.GBox.Controls.Add(Me.Label5)
        Me.GBox.Controls.Add(Me.Label6)
        Me.GBox.Controls.Add(Me.Label1)
        Appearance8.FontData.SizeInPoints = 10.0!
        Me.GBox.HeaderAppearance = Appearance8
        Me.GBox.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.GBox.Location = New System.Drawing.Point(3, 2)
        Me.GBox.Name = "GBox"
        Me.GBox.Size = New System.Drawing.Size(425, 225)
        Me.GBox.TabIndex = 9
        '
        'LblPesan
        '
        Me.LblPesan.BackColor = System.Drawing.Color.Transparent
        Me.LblPesan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPesan.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblPesan.Location = New System.Drawing.Point(18, 127)
        Me.LblPesan.Name = "LblPesan"
        Me.LblPesan.Size = New System.Drawing.Size(396, 13)
        Me.LblPesan.TabIndex = 30
        Me.LblPesan.Text = "Pesan"
        Me.LblPesan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKlr
        '
        Me.LblKlr.AutoSize = True
        Me.LblKlr.BackColor = System.Drawing.Color.Transparent
        Me.LblKlr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKlr.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblKlr.Location = New System.Drawing.Point(379, 31)
        Me.LblKlr.Name = "LblKlr"
        Me.LblKlr.Size = New System.Drawing.Size(39, 13)
        Me.LblKlr.TabIndex = 29
        Me.LblKlr.Text = "17:15"
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtn2.Location = New System.Drawing.Point(321, 29)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(58, 17)
        Me.RBtn2.TabIndex = 28
        Me.RBtn2.Text = "Pulang"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtn1.Location = New System.Drawing.Point(321, 5)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(57, 17)
        Me.RBtn1.TabIndex = 27
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "Masuk"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(8, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "hari"
        '
        'LblMsk
        '
        Me.LblMsk.AutoSize = True
        Me.LblMsk.BackColor = System.Drawing.Color.Transparent
        Me.LblMsk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMsk.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblMsk.Location = New System.Drawing.Point(379, 7)
        Me.LblMsk.Name = "LblMsk"
        Me.LblMsk.Size = New System.Drawing.Size(39, 13)
        Me.LblMsk.TabIndex = 25
        Me.LblMsk.Text = "08:15"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(53, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(301, 76)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "08:00:00"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBoxPass
        '
        Me.TBoxPass.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPass.Location = New System.Drawing.Point(152, 168)
        Me.TBoxPass.Name = "TBoxPass"
        Me.TBoxPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxPass.Size = New System.Drawing.Size(227, 20)
        Me.TBoxPass.TabIndex = 21
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(153, 146)
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxNik.Size = New System.Drawing.Size(227, 20)
        Me.TBoxNik.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(87, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(110, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "N I K "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(111, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(204, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ABSENSI ONLINE"
        '
        'TBoxPass1
        '
        Me.TBoxPass1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPass1.Location = New System.Drawing.Point(156, 109)
        Me.TBoxPass1.Name = "TBoxPass1"
        Me.TBoxPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxPass1.Size = New System.Drawing.Size(227, 20)
        Me.TBoxPass1.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(10, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Otorisasi Kacab / Wakil"
        '
        'Tmr1
        '
        Me.Tmr1.Enabled = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(34, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(369, 41)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Masukan Otorisai Kacab/Wakil sebelum bisa melakukan Absensi (setelah input passwo" & _
            "rd harus tekan ENTER)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmAbsensi1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 228)
        Me.Controls.Add(Me.GBox)
        Me.Controls.Add(Me.TBoxPass1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Name = "FrmAbsensi1"
        Me.ShowIcon = False
        Me.Text = "Absensi Online"
        CType(Me.GBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox.ResumeLayout(False)
        Me.GBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBoxPass1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBoxPass As System.Windows.Forms.TextBox
    Friend WithEvents TBoxNik As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tmr1 As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblMsk As System.Windows.Forms.Label
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents LblKlr As System.Windows.Forms.Label
    Friend WithEvents LblPesan As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
