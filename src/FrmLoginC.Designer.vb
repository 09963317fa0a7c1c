<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLoginC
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.TBoxCPass = New System.Windows.Forms.TextBox()
        Me.TBoxNPass = New System.Windows.Forms.TextBox()
        Me.TBoxOPass = New System.Windows.Forms.TextBox()
        Me.LblCPass = New System.Windows.Forms.Label()
        Me.LblNPass = New System.Windows.Forms.Label()
        Me.LblOPass = New System.Windows.Forms.Label()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTip = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance3
        Me.UltraGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.BtnOk)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxCPass)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxNPass)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxOPass)
        Me.UltraGroupBox1.Controls.Add(Me.LblCPass)
        Me.UltraGroupBox1.Controls.Add(Me.LblNPass)
        Me.UltraGroupBox1.Controls.Add(Me.LblOPass)
        Me.UltraGroupBox1.Controls.Add(Me.LblUser)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(361, 186)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.Transparent
        Me.BtnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnCancel.Location = New System.Drawing.Point(207, 145)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(139, 35)
        Me.BtnCancel.TabIndex = 17
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.Transparent
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnOk.Location = New System.Drawing.Point(48, 145)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(137, 35)
        Me.BtnOk.TabIndex = 16
        Me.BtnOk.Text = "Ganti "
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'TBoxCPass
        '
        Me.TBoxCPass.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxCPass.Location = New System.Drawing.Point(171, 116)
        Me.TBoxCPass.MaxLength = 20
        Me.TBoxCPass.Name = "TBoxCPass"
        Me.TBoxCPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxCPass.Size = New System.Drawing.Size(176, 20)
        Me.TBoxCPass.TabIndex = 15
        Me.TBoxCPass.UseSystemPasswordChar = True
        '
        'TBoxNPass
        '
        Me.TBoxNPass.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNPass.Location = New System.Drawing.Point(171, 89)
        Me.TBoxNPass.MaxLength = 20
        Me.TBoxNPass.Name = "TBoxNPass"
        Me.TBoxNPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxNPass.Size = New System.Drawing.Size(176, 20)
        Me.TBoxNPass.TabIndex = 14
        Me.TBoxNPass.UseSystemPasswordChar = True
        '
        'TBoxOPass
        '
        Me.TBoxOPass.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxOPass.Location = New System.Drawing.Point(171, 61)
        Me.TBoxOPass.MaxLength = 20
        Me.TBoxOPass.Name = "TBoxOPass"
        Me.TBoxOPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxOPass.Size = New System.Drawing.Size(176, 20)
        Me.TBoxOPass.TabIndex = 13
        Me.TBoxOPass.UseSystemPasswordChar = True
        '
        'LblCPass
        '
        Me.LblCPass.AutoSize = True
        Me.LblCPass.BackColor = System.Drawing.Color.Transparent
        Me.LblCPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCPass.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblCPass.Location = New System.Drawing.Point(6, 120)
        Me.LblCPass.Name = "LblCPass"
        Me.LblCPass.Size = New System.Drawing.Size(161, 13)
        Me.LblCPass.TabIndex = 12
        Me.LblCPass.Text = "Konfirmasi Kata Sandi Baru"
        '
        'LblNPass
        '
        Me.LblNPass.AutoSize = True
        Me.LblNPass.BackColor = System.Drawing.Color.Transparent
        Me.LblNPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNPass.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblNPass.Location = New System.Drawing.Point(65, 93)
        Me.LblNPass.Name = "LblNPass"
        Me.LblNPass.Size = New System.Drawing.Size(99, 13)
        Me.LblNPass.TabIndex = 11
        Me.LblNPass.Text = "Kata Sandi Baru"
        '
        'LblOPass
        '
        Me.LblOPass.AutoSize = True
        Me.LblOPass.BackColor = System.Drawing.Color.Transparent
        Me.LblOPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOPass.ForeColor = System.Drawing.Color.White
        Me.LblOPass.Location = New System.Drawing.Point(62, 65)
        Me.LblOPass.Name = "LblOPass"
        Me.LblOPass.Size = New System.Drawing.Size(103, 13)
        Me.LblOPass.TabIndex = 10
        Me.LblOPass.Text = "Kata Sandi Lama"
        '
        'LblUser
        '
        Me.LblUser.BackColor = System.Drawing.Color.Transparent
        Me.LblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUser.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblUser.Location = New System.Drawing.Point(3, 5)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(358, 39)
        Me.LblUser.TabIndex = 9
        Me.LblUser.Text = "Ganti Kata Sandi"
        Me.LblUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'TTip
        '
        Me.TTip.ContainingControl = Me
        Me.TTip.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        '
        'FrmLoginC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 186)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmLoginC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents TBoxCPass As System.Windows.Forms.TextBox
    Friend WithEvents TBoxNPass As System.Windows.Forms.TextBox
    Friend WithEvents TBoxOPass As System.Windows.Forms.TextBox
    Friend WithEvents LblCPass As System.Windows.Forms.Label
    Friend WithEvents LblNPass As System.Windows.Forms.Label
    Friend WithEvents LblOPass As System.Windows.Forms.Label
    Friend WithEvents LblUser As System.Windows.Forms.Label
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTip As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
End Class
