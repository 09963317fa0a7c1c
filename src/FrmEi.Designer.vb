<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEi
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmEi_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TBox12 = New System.Windows.Forms.TextBox()
        Me.TBox11 = New System.Windows.Forms.TextBox()
        Me.TBox10 = New System.Windows.Forms.TextBox()
        Me.TBox9 = New System.Windows.Forms.TextBox()
        Me.TBox8 = New System.Windows.Forms.TextBox()
        Me.TBox7 = New System.Windows.Forms.TextBox()
        Me.TBox6 = New System.Windows.Forms.TextBox()
        Me.TBox5 = New System.Windows.Forms.TextBox()
        Me.TBox4 = New System.Windows.Forms.TextBox()
        Me.TBox3 = New System.Windows.Forms.TextBox()
        Me.TBox2 = New System.Windows.Forms.TextBox()
        Me.TBox1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxAtasan = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TBoxKet = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._FrmEi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmEi_Fill_Panel.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.SuspendLayout()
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
        'TBarM
        '
        Appearance1.BackColor = System.Drawing.Color.Plum
        Appearance1.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance1.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance1
        Me.TBarM.DesignerFlags = 0
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool10, ButtonTool11, ButtonTool12})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance5.Image = My.Resources.Resources.gbrnew
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        ButtonTool3.SharedPropsInternal.Caption = "Baru"
        ButtonTool3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool3.SharedPropsInternal.ToolTipText = "Baru"
        Appearance2.Image = My.Resources.Resources.gbrsave
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        ButtonTool4.SharedPropsInternal.Caption = "Simpan"
        ButtonTool4.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool4.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance3.Image = My.Resources.Resources.gbrdelete
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance3
        ButtonTool5.SharedPropsInternal.Caption = "Hapus"
        ButtonTool5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool5.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance4.Image = My.Resources.Resources.gbrPrint
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
        ButtonTool6.SharedPropsInternal.Caption = "Cetak"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool6.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance6.Image = My.Resources.Resources.gbrexit
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        ButtonTool7.SharedPropsInternal.Caption = "Keluar"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool7.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmEi_Fill_Panel
        '
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox12)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox11)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox10)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox9)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox8)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox7)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox6)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox5)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox4)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox3)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox2)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.TBox1)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label17)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label16)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label15)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label14)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label13)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label12)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label11)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label10)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label9)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label8)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label7)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Label6)
        Me.FrmEi_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmEi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmEi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmEi_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmEi_Fill_Panel.Name = "FrmEi_Fill_Panel"
        Me.FrmEi_Fill_Panel.Size = New System.Drawing.Size(764, 401)
        Me.FrmEi_Fill_Panel.TabIndex = 0
        '
        'TBox12
        '
        Me.TBox12.BackColor = System.Drawing.Color.Honeydew
        Me.TBox12.Location = New System.Drawing.Point(375, 373)
        Me.TBox12.Name = "TBox12"
        Me.TBox12.Size = New System.Drawing.Size(383, 20)
        Me.TBox12.TabIndex = 52
        '
        'TBox11
        '
        Me.TBox11.BackColor = System.Drawing.Color.Honeydew
        Me.TBox11.Location = New System.Drawing.Point(14, 362)
        Me.TBox11.Name = "TBox11"
        Me.TBox11.Size = New System.Drawing.Size(346, 20)
        Me.TBox11.TabIndex = 51
        '
        'TBox10
        '
        Me.TBox10.BackColor = System.Drawing.Color.Honeydew
        Me.TBox10.Location = New System.Drawing.Point(375, 322)
        Me.TBox10.Name = "TBox10"
        Me.TBox10.Size = New System.Drawing.Size(383, 20)
        Me.TBox10.TabIndex = 50
        '
        'TBox9
        '
        Me.TBox9.BackColor = System.Drawing.Color.Honeydew
        Me.TBox9.Location = New System.Drawing.Point(13, 321)
        Me.TBox9.Name = "TBox9"
        Me.TBox9.Size = New System.Drawing.Size(346, 20)
        Me.TBox9.TabIndex = 49
        '
        'TBox8
        '
        Me.TBox8.BackColor = System.Drawing.Color.Honeydew
        Me.TBox8.Location = New System.Drawing.Point(375, 283)
        Me.TBox8.Name = "TBox8"
        Me.TBox8.Size = New System.Drawing.Size(384, 20)
        Me.TBox8.TabIndex = 48
        '
        'TBox7
        '
        Me.TBox7.BackColor = System.Drawing.Color.Honeydew
        Me.TBox7.Location = New System.Drawing.Point(13, 283)
        Me.TBox7.Name = "TBox7"
        Me.TBox7.Size = New System.Drawing.Size(347, 20)
        Me.TBox7.TabIndex = 47
        '
        'TBox6
        '
        Me.TBox6.BackColor = System.Drawing.Color.Honeydew
        Me.TBox6.Location = New System.Drawing.Point(375, 244)
        Me.TBox6.Name = "TBox6"
        Me.TBox6.Size = New System.Drawing.Size(383, 20)
        Me.TBox6.TabIndex = 46
        '
        'TBox5
        '
        Me.TBox5.BackColor = System.Drawing.Color.Honeydew
        Me.TBox5.Location = New System.Drawing.Point(13, 232)
        Me.TBox5.Multiline = True
        Me.TBox5.Name = "TBox5"
        Me.TBox5.Size = New System.Drawing.Size(346, 32)
        Me.TBox5.TabIndex = 45
        '
        'TBox4
        '
        Me.TBox4.BackColor = System.Drawing.Color.Honeydew
        Me.TBox4.Location = New System.Drawing.Point(375, 194)
        Me.TBox4.Multiline = True
        Me.TBox4.Name = "TBox4"
        Me.TBox4.Size = New System.Drawing.Size(385, 33)
        Me.TBox4.TabIndex = 44
        '
        'TBox3
        '
        Me.TBox3.BackColor = System.Drawing.Color.Honeydew
        Me.TBox3.Location = New System.Drawing.Point(13, 180)
        Me.TBox3.Name = "TBox3"
        Me.TBox3.Size = New System.Drawing.Size(347, 20)
        Me.TBox3.TabIndex = 43
        '
        'TBox2
        '
        Me.TBox2.BackColor = System.Drawing.Color.Honeydew
        Me.TBox2.Location = New System.Drawing.Point(375, 142)
        Me.TBox2.Name = "TBox2"
        Me.TBox2.Size = New System.Drawing.Size(386, 20)
        Me.TBox2.TabIndex = 42
        '
        'TBox1
        '
        Me.TBox1.BackColor = System.Drawing.Color.Honeydew
        Me.TBox1.Location = New System.Drawing.Point(12, 142)
        Me.TBox1.Name = "TBox1"
        Me.TBox1.Size = New System.Drawing.Size(348, 20)
        Me.TBox1.TabIndex = 41
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label17.Location = New System.Drawing.Point(365, 344)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(387, 35)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "12. Bila ada kesempatan di waktu mendatang, apakah Anda masih ingin bekerja" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      di perusahaan ini ?"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Indigo
        Me.Label16.Location = New System.Drawing.Point(2, 347)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(281, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "11. Apakah ada area lain yang hendak Anda diskusikan ?"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Indigo
        Me.Label15.Location = New System.Drawing.Point(365, 306)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(292, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "10. Apa perubahan yang Anda harapkan di perusahaan ini ?"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label14.Location = New System.Drawing.Point(1, 306)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(165, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "9. Apa Kelemahan perusahaan ? "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label13.Location = New System.Drawing.Point(367, 267)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(157, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "8. Apa kekuatan perusahaan ? "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Indigo
        Me.Label12.Location = New System.Drawing.Point(2, 266)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(215, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "7. Apakah kondisi kerja Anda memuaskan ?"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Indigo
        Me.Label11.Location = New System.Drawing.Point(366, 229)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(233, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "6. Apakah gaji Anda cukup rasional dan layak ?"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(5, 202)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(354, 25)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "5. Apakah Anda diperlakukan dengan adil ? Apakah keberhasilan Anda " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    dip" & _
    "erhatikan ?"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(366, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(386, 32)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "4. Apakah Anda pernah mendapatkan pelatihan cukup ? Apakah Anda " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    m" & _
    "endapatkan supervisi yang cukup ?"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Indigo
        Me.Label8.Location = New System.Drawing.Point(5, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(311, 19)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "3. Apakah Anda merasa pihak manajemen mendukung Anda ?"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Indigo
        Me.Label7.Location = New System.Drawing.Point(370, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(251, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "2. Apa yang Anda temukan paling menjengkelkan ?"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(6, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(270, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "1. Apa yang paling Anda nikmati  ketika bekerja di sini ?"
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.GhostWhite
        Appearance7.BackColor2 = System.Drawing.Color.Thistle
        Appearance7.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance7
        Me.Gbox1.Controls.Add(Me.TBoxAtasan)
        Me.Gbox1.Controls.Add(Me.Label18)
        Me.Gbox1.Controls.Add(Me.TBoxKet)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.RBtn2)
        Me.Gbox1.Controls.Add(Me.RBtn1)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.TBoxNik)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance8.BackColor = System.Drawing.Color.Plum
        Appearance8.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance8.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance8
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(8, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 117)
        Me.Gbox1.TabIndex = 6
        Me.Gbox1.Text = " "
        '
        'TBoxAtasan
        '
        Me.TBoxAtasan.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxAtasan.Location = New System.Drawing.Point(366, 51)
        Me.TBoxAtasan.Name = "TBoxAtasan"
        Me.TBoxAtasan.Size = New System.Drawing.Size(324, 20)
        Me.TBoxAtasan.TabIndex = 42
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label18.Location = New System.Drawing.Point(319, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Atasan"
        '
        'TBoxKet
        '
        Me.TBoxKet.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet.Location = New System.Drawing.Point(214, 76)
        Me.TBoxKet.Multiline = True
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(476, 33)
        Me.TBoxKet.TabIndex = 40
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(159, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Alasan "
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(214, 53)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 38
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(112, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Tanggal Keluar"
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(395, 3)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(158, 17)
        Me.RBtn2.TabIndex = 36
        Me.RBtn2.Text = "Pemutusan Hubungan Kerja"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(276, 3)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(107, 17)
        Me.RBtn1.TabIndex = 35
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "Pengunduran Diri"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(226, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Jenis :"
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxNama.Location = New System.Drawing.Point(365, 27)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.ReadOnly = True
        Me.TBoxNama.Size = New System.Drawing.Size(324, 20)
        Me.TBoxNama.TabIndex = 17
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(213, 28)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(323, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Nama"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(166, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "N I K "
        '
        '_FrmEi_Toolbars_Dock_Area_Left
        '
        Me._FrmEi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmEi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmEi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmEi_Toolbars_Dock_Area_Left.Name = "_FrmEi_Toolbars_Dock_Area_Left"
        Me._FrmEi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._FrmEi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmEi_Toolbars_Dock_Area_Right
        '
        Me._FrmEi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmEi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmEi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmEi_Toolbars_Dock_Area_Right.Name = "_FrmEi_Toolbars_Dock_Area_Right"
        Me._FrmEi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._FrmEi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmEi_Toolbars_Dock_Area_Top
        '
        Me._FrmEi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmEi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmEi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmEi_Toolbars_Dock_Area_Top.Name = "_FrmEi_Toolbars_Dock_Area_Top"
        Me._FrmEi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmEi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmEi_Toolbars_Dock_Area_Bottom
        '
        Me._FrmEi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmEi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmEi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 458)
        Me._FrmEi_Toolbars_Dock_Area_Bottom.Name = "_FrmEi_Toolbars_Dock_Area_Bottom"
        Me._FrmEi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmEi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmEi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 458)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmEi_Fill_Panel)
        Me.Controls.Add(Me._FrmEi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmEi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmEi_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmEi_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmEi"
        Me.Text = "Surat Exit Interview"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmEi_Fill_Panel.ResumeLayout(False)
        Me.FrmEi_Fill_Panel.PerformLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents FrmEi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmEi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmEi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents TBoxNik As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBoxKet As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxAtasan As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
