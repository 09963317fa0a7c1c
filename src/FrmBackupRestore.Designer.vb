<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBackupRestore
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBackupRestore))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab0 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.Btnbrowse = New System.Windows.Forms.Button()
        Me.TBoxLokasi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBoxServer = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBoxPass = New System.Windows.Forms.TextBox()
        Me.TboxUserid = New System.Windows.Forms.TextBox()
        Me.LblPass = New System.Windows.Forms.Label()
        Me.LblUserid = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.Btnbrowse1 = New System.Windows.Forms.Button()
        Me.TBoxLokasi1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RBtnUD2 = New System.Windows.Forms.RadioButton()
        Me.RBtnUD1 = New System.Windows.Forms.RadioButton()
        Me.RBtnB4 = New System.Windows.Forms.RadioButton()
        Me.RBtnB3 = New System.Windows.Forms.RadioButton()
        Me.RBtnB1 = New System.Windows.Forms.RadioButton()
        Me.RBtnB2 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnBackup = New System.Windows.Forms.Button()
        Me.Btnbrowse2 = New System.Windows.Forms.Button()
        Me.TBoxLokasi2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.RTBoxChk = New System.Windows.Forms.RichTextBox()
        Me.BtnChktbl = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.FBrwD = New System.Windows.Forms.FolderBrowserDialog()
        Me.CMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.FBrwF = New System.Windows.Forms.OpenFileDialog()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(488, 228)
        '
        'Gbox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopReflection
        Me.Gbox1.Appearance = Appearance1
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.BtnOk)
        Me.Gbox1.Controls.Add(Me.Btnbrowse)
        Me.Gbox1.Controls.Add(Me.TBoxLokasi)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance2
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.SolidWithRaisedEdge
        Me.Gbox1.Location = New System.Drawing.Point(0, 0)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(488, 228)
        Me.Gbox1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(51, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(348, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "BACKUP DATABASE SERVER"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(15, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(426, 39)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "PROSES BACKUP INI TIDAK DILAKUKAN SETAHUN SEKALI ATAU DIBAWAH 6 BULAN , KARENA AK" & _
            "AN MENIMBULKAN BEBAN SERVER !!!!!!"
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
        Me.BtnOk.Location = New System.Drawing.Point(74, 115)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(304, 56)
        Me.BtnOk.TabIndex = 18
        Me.BtnOk.Text = "Backup"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'Btnbrowse
        '
        Me.Btnbrowse.Location = New System.Drawing.Point(379, 71)
        Me.Btnbrowse.Name = "Btnbrowse"
        Me.Btnbrowse.Size = New System.Drawing.Size(63, 23)
        Me.Btnbrowse.TabIndex = 28
        Me.Btnbrowse.Text = "Browse"
        Me.Btnbrowse.UseVisualStyleBackColor = True
        '
        'TBoxLokasi
        '
        Me.TBoxLokasi.Location = New System.Drawing.Point(53, 73)
        Me.TBoxLokasi.Name = "TBoxLokasi"
        Me.TBoxLokasi.Size = New System.Drawing.Size(325, 20)
        Me.TBoxLokasi.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(8, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Folder"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(488, 228)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopReflection
        Me.UltraGroupBox2.Appearance = Appearance6
        Me.UltraGroupBox2.Controls.Add(Me.Label8)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxServer)
        Me.UltraGroupBox2.Controls.Add(Me.Label3)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxPass)
        Me.UltraGroupBox2.Controls.Add(Me.TboxUserid)
        Me.UltraGroupBox2.Controls.Add(Me.LblPass)
        Me.UltraGroupBox2.Controls.Add(Me.LblUserid)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.BtnUpdate)
        Me.UltraGroupBox2.Controls.Add(Me.Btnbrowse1)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxLokasi1)
        Me.UltraGroupBox2.Controls.Add(Me.Label6)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Appearance8.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance8
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.SolidWithRaisedEdge
        Me.UltraGroupBox2.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(482, 222)
        Me.UltraGroupBox2.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(254, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(184, 26)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Nama atau IP Address Server , Contoh : localhost atau 192.168.1.1"
        '
        'TBoxServer
        '
        Me.TBoxServer.BackColor = System.Drawing.Color.MintCream
        Me.TBoxServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxServer.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxServer.Location = New System.Drawing.Point(76, 98)
        Me.TBoxServer.MaxLength = 20
        Me.TBoxServer.Name = "TBoxServer"
        Me.TBoxServer.Size = New System.Drawing.Size(176, 20)
        Me.TBoxServer.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(7, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 23)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Server"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBoxPass
        '
        Me.TBoxPass.BackColor = System.Drawing.Color.MintCream
        Me.TBoxPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxPass.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxPass.Location = New System.Drawing.Point(76, 153)
        Me.TBoxPass.MaxLength = 20
        Me.TBoxPass.Name = "TBoxPass"
        Me.TBoxPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxPass.Size = New System.Drawing.Size(176, 20)
        Me.TBoxPass.TabIndex = 38
        '
        'TboxUserid
        '
        Me.TboxUserid.BackColor = System.Drawing.Color.MintCream
        Me.TboxUserid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxUserid.ForeColor = System.Drawing.Color.DarkGreen
        Me.TboxUserid.Location = New System.Drawing.Point(76, 126)
        Me.TboxUserid.MaxLength = 20
        Me.TboxUserid.Name = "TboxUserid"
        Me.TboxUserid.Size = New System.Drawing.Size(176, 20)
        Me.TboxUserid.TabIndex = 37
        '
        'LblPass
        '
        Me.LblPass.BackColor = System.Drawing.Color.Transparent
        Me.LblPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPass.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblPass.Location = New System.Drawing.Point(6, 150)
        Me.LblPass.Name = "LblPass"
        Me.LblPass.Size = New System.Drawing.Size(72, 23)
        Me.LblPass.TabIndex = 36
        Me.LblPass.Text = "Kata Sandi"
        Me.LblPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUserid
        '
        Me.LblUserid.BackColor = System.Drawing.Color.Transparent
        Me.LblUserid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUserid.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblUserid.Location = New System.Drawing.Point(6, 123)
        Me.LblUserid.Name = "LblUserid"
        Me.LblUserid.Size = New System.Drawing.Size(61, 23)
        Me.LblUserid.TabIndex = 35
        Me.LblUserid.Text = "Pemakai "
        Me.LblUserid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(46, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(149, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "File dengan extention .encrypt"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.BtnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUpdate.FlatAppearance.BorderSize = 0
        Me.BtnUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnUpdate.Location = New System.Drawing.Point(27, 179)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(387, 38)
        Me.BtnUpdate.TabIndex = 29
        Me.BtnUpdate.Text = "Update"
        Me.BtnUpdate.UseVisualStyleBackColor = False
        '
        'Btnbrowse1
        '
        Me.Btnbrowse1.Location = New System.Drawing.Point(374, 62)
        Me.Btnbrowse1.Name = "Btnbrowse1"
        Me.Btnbrowse1.Size = New System.Drawing.Size(63, 23)
        Me.Btnbrowse1.TabIndex = 33
        Me.Btnbrowse1.Text = "Browse"
        Me.Btnbrowse1.UseVisualStyleBackColor = True
        '
        'TBoxLokasi1
        '
        Me.TBoxLokasi1.Location = New System.Drawing.Point(43, 63)
        Me.TBoxLokasi1.Name = "TBoxLokasi1"
        Me.TBoxLokasi1.Size = New System.Drawing.Size(325, 20)
        Me.TBoxLokasi1.TabIndex = 32
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(10, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "File"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(38, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(384, 26)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "UPDATE DATABASE KE SERVER"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(488, 228)
        '
        'UltraGroupBox3
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopReflection
        Me.UltraGroupBox3.Appearance = Appearance3
        Me.UltraGroupBox3.Controls.Add(Me.Label18)
        Me.UltraGroupBox3.Controls.Add(Me.Panel1)
        Me.UltraGroupBox3.Controls.Add(Me.RBtnB4)
        Me.UltraGroupBox3.Controls.Add(Me.RBtnB3)
        Me.UltraGroupBox3.Controls.Add(Me.RBtnB1)
        Me.UltraGroupBox3.Controls.Add(Me.RBtnB2)
        Me.UltraGroupBox3.Controls.Add(Me.Label9)
        Me.UltraGroupBox3.Controls.Add(Me.BtnBackup)
        Me.UltraGroupBox3.Controls.Add(Me.Btnbrowse2)
        Me.UltraGroupBox3.Controls.Add(Me.TBoxLokasi2)
        Me.UltraGroupBox3.Controls.Add(Me.Label12)
        Me.UltraGroupBox3.Controls.Add(Me.Label13)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance4
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.SolidWithRaisedEdge
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(488, 228)
        Me.UltraGroupBox3.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label18.Location = New System.Drawing.Point(19, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Jenis Data  :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.RBtnUD2)
        Me.Panel1.Controls.Add(Me.RBtnUD1)
        Me.Panel1.Location = New System.Drawing.Point(101, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 26)
        Me.Panel1.TabIndex = 41
        '
        'RBtnUD2
        '
        Me.RBtnUD2.AutoSize = True
        Me.RBtnUD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnUD2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnUD2.Location = New System.Drawing.Point(71, 3)
        Me.RBtnUD2.Name = "RBtnUD2"
        Me.RBtnUD2.Size = New System.Drawing.Size(84, 17)
        Me.RBtnUD2.TabIndex = 86
        Me.RBtnUD2.Text = "Personalia"
        Me.RBtnUD2.UseVisualStyleBackColor = True
        '
        'RBtnUD1
        '
        Me.RBtnUD1.AutoSize = True
        Me.RBtnUD1.Checked = True
        Me.RBtnUD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnUD1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnUD1.Location = New System.Drawing.Point(3, 3)
        Me.RBtnUD1.Name = "RBtnUD1"
        Me.RBtnUD1.Size = New System.Drawing.Size(50, 17)
        Me.RBtnUD1.TabIndex = 85
        Me.RBtnUD1.TabStop = True
        Me.RBtnUD1.Text = "POS"
        Me.RBtnUD1.UseVisualStyleBackColor = True
        '
        'RBtnB4
        '
        Me.RBtnB4.AutoSize = True
        Me.RBtnB4.BackColor = System.Drawing.Color.Transparent
        Me.RBtnB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnB4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnB4.Location = New System.Drawing.Point(330, 46)
        Me.RBtnB4.Name = "RBtnB4"
        Me.RBtnB4.Size = New System.Drawing.Size(111, 17)
        Me.RBtnB4.TabIndex = 39
        Me.RBtnB4.Text = "Hapus Triggers"
        Me.RBtnB4.UseVisualStyleBackColor = False
        '
        'RBtnB3
        '
        Me.RBtnB3.AutoSize = True
        Me.RBtnB3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnB3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnB3.Location = New System.Drawing.Point(259, 46)
        Me.RBtnB3.Name = "RBtnB3"
        Me.RBtnB3.Size = New System.Drawing.Size(52, 17)
        Me.RBtnB3.TabIndex = 38
        Me.RBtnB3.Text = "Data"
        Me.RBtnB3.UseVisualStyleBackColor = False
        '
        'RBtnB1
        '
        Me.RBtnB1.AutoSize = True
        Me.RBtnB1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnB1.Checked = True
        Me.RBtnB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnB1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnB1.Location = New System.Drawing.Point(105, 46)
        Me.RBtnB1.Name = "RBtnB1"
        Me.RBtnB1.Size = New System.Drawing.Size(57, 17)
        Me.RBtnB1.TabIndex = 35
        Me.RBtnB1.TabStop = True
        Me.RBtnB1.Text = "Table"
        Me.RBtnB1.UseVisualStyleBackColor = False
        '
        'RBtnB2
        '
        Me.RBtnB2.AutoSize = True
        Me.RBtnB2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnB2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnB2.Location = New System.Drawing.Point(172, 46)
        Me.RBtnB2.Name = "RBtnB2"
        Me.RBtnB2.Size = New System.Drawing.Size(71, 17)
        Me.RBtnB2.TabIndex = 37
        Me.RBtnB2.Text = "Triggers"
        Me.RBtnB2.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(9, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Jenis Backup :"
        '
        'BtnBackup
        '
        Me.BtnBackup.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackup.FlatAppearance.BorderSize = 0
        Me.BtnBackup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnBackup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnBackup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackup.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnBackup.Location = New System.Drawing.Point(93, 139)
        Me.BtnBackup.Name = "BtnBackup"
        Me.BtnBackup.Size = New System.Drawing.Size(232, 70)
        Me.BtnBackup.TabIndex = 29
        Me.BtnBackup.Text = "Backup"
        Me.BtnBackup.UseVisualStyleBackColor = False
        '
        'Btnbrowse2
        '
        Me.Btnbrowse2.Location = New System.Drawing.Point(379, 110)
        Me.Btnbrowse2.Name = "Btnbrowse2"
        Me.Btnbrowse2.Size = New System.Drawing.Size(63, 23)
        Me.Btnbrowse2.TabIndex = 33
        Me.Btnbrowse2.Text = "Browse"
        Me.Btnbrowse2.UseVisualStyleBackColor = True
        '
        'TBoxLokasi2
        '
        Me.TBoxLokasi2.Location = New System.Drawing.Point(74, 110)
        Me.TBoxLokasi2.Name = "TBoxLokasi2"
        Me.TBoxLokasi2.Size = New System.Drawing.Size(299, 20)
        Me.TBoxLokasi2.TabIndex = 32
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(15, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Folder"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label13.Location = New System.Drawing.Point(65, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(295, 26)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Backup Database Untuk IT"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.RTBoxChk)
        Me.UltraTabPageControl4.Controls.Add(Me.BtnChktbl)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(488, 228)
        '
        'RTBoxChk
        '
        Me.RTBoxChk.Location = New System.Drawing.Point(3, 42)
        Me.RTBoxChk.Name = "RTBoxChk"
        Me.RTBoxChk.Size = New System.Drawing.Size(478, 183)
        Me.RTBoxChk.TabIndex = 34
        Me.RTBoxChk.Text = ""
        '
        'BtnChktbl
        '
        Me.BtnChktbl.BackColor = System.Drawing.Color.Transparent
        Me.BtnChktbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnChktbl.FlatAppearance.BorderSize = 0
        Me.BtnChktbl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnChktbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChktbl.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnChktbl.Location = New System.Drawing.Point(3, 3)
        Me.BtnChktbl.Name = "BtnChktbl"
        Me.BtnChktbl.Size = New System.Drawing.Size(175, 33)
        Me.BtnChktbl.TabIndex = 33
        Me.BtnChktbl.Text = "Check"
        Me.BtnChktbl.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.Transparent
        Me.BtnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnCancel.Location = New System.Drawing.Point(132, 264)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(175, 33)
        Me.BtnCancel.TabIndex = 31
        Me.BtnCancel.Text = "Keluar"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'TabCtrl
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance9
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance10
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Location = New System.Drawing.Point(2, 7)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(492, 254)
        Me.TabCtrl.TabIndex = 32
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Tab0.Key = "0"
        Tab0.TabPage = Me.UltraTabPageControl1
        Tab0.Text = "Backup Database"
        Tab1.Key = "1"
        Tab1.TabPage = Me.UltraTabPageControl2
        Tab1.Text = "Restore Database ke Server"
        Tab2.Key = "2"
        Tab2.TabPage = Me.UltraTabPageControl3
        Tab2.Text = "Backup Manual"
        Tab3.Key = "3"
        Tab3.TabPage = Me.UltraTabPageControl4
        Tab3.Text = "Check Table Record"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab0, Tab1, Tab2, Tab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(488, 228)
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'TTips
        '
        Me.TTips.AutoPopDelay = 5000
        Me.TTips.BackColor = System.Drawing.Color.PapayaWhip
        Me.TTips.ForeColor = System.Drawing.Color.DarkOrchid
        Me.TTips.InitialDelay = 500
        Me.TTips.IsBalloon = True
        Me.TTips.ReshowDelay = 50
        Me.TTips.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTips.ToolTipTitle = "Informasi"
        '
        'CMenu
        '
        Me.CMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMBackup})
        Me.CMenu.Name = "CMenu"
        Me.CMenu.Size = New System.Drawing.Size(193, 26)
        '
        'CMBackup
        '
        Me.CMBackup.Enabled = False
        Me.CMBackup.Name = "CMBackup"
        Me.CMBackup.Size = New System.Drawing.Size(192, 22)
        Me.CMBackup.Text = "Simpan Backup Folder"
        '
        'FBrwF
        '
        Me.FBrwF.FileName = "OpenFileDialog1"
        '
        'FrmBackupRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(496, 300)
        Me.ContextMenuStrip = Me.CMenu
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCtrl)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmBackupRestore"
        Me.Text = "Backup And Restore All"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TabCtrl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Btnbrowse As System.Windows.Forms.Button
    Friend WithEvents TBoxLokasi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents Btnbrowse1 As System.Windows.Forms.Button
    Friend WithEvents TBoxLokasi1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents FBrwD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBoxPass As System.Windows.Forms.TextBox
    Friend WithEvents TboxUserid As System.Windows.Forms.TextBox
    Friend WithEvents LblPass As System.Windows.Forms.Label
    Friend WithEvents LblUserid As System.Windows.Forms.Label
    Friend WithEvents FBrwF As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TBoxServer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RBtnB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnB2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnBackup As System.Windows.Forms.Button
    Friend WithEvents Btnbrowse2 As System.Windows.Forms.Button
    Friend WithEvents TBoxLokasi2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RBtnB4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RBtnUD2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnUD1 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents RTBoxChk As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnChktbl As System.Windows.Forms.Button
End Class
