<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGLSA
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim New_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Save_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Delete_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Print_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Exit_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim New_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Save_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Print_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Exit_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SA", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Periode")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NoRek")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debet")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kredit")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nama")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.FrmGLSA_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TBoxKredit = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBoxDebet = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpTgl = New System.Windows.Forms.DateTimePicker()
        Me.CBoRKode = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnTNew = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrdTblRek = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSSA = New System.Data.DataSet()
        Me.DTSA = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CEDebet = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEKredit = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmGLSA_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TBoxKredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxDebet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBoRKode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTblRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEDebet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEKredit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance1.BackColor = System.Drawing.Color.Olive
        Appearance1.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance1
        Me.TBarM.DesignerFlags = 1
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_Tool, Save_Tool, Delete_Tool, Print_Tool, Exit_Tool})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance63.Image = My.Resources.Resources.gbrnew
        New_Tool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance63
        New_Tool1.SharedPropsInternal.Caption = "Baru"
        New_Tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        New_Tool1.SharedPropsInternal.ToolTipText = "Baru"
        Appearance62.Image = My.Resources.Resources.gbrsave
        Save_Tool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance62
        Save_Tool1.SharedPropsInternal.Caption = "Simpan"
        Save_Tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Save_Tool1.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance66.Image = My.Resources.Resources.gbrdelete
        Delete_Tool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance66
        Delete_Tool1.SharedPropsInternal.Caption = "Hapus"
        Delete_Tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Delete_Tool1.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance69.Image = My.Resources.Resources.gbrPrint
        Print_Tool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance69
        Print_Tool1.SharedPropsInternal.Caption = "Cetak"
        Print_Tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Print_Tool1.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance70.Image = My.Resources.Resources.gbrexit
        Exit_Tool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance70
        Exit_Tool1.SharedPropsInternal.Caption = "Keluar"
        Exit_Tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Exit_Tool1.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_Tool1, Save_Tool1, Delete_Tool1, Print_Tool1, Exit_Tool1})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Top
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Top"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(884, 61)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Bottom"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(884, 0)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Left
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Left"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Right
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(884, 61)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Right"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        'FrmGLSA_Fill_Panel
        '
        Me.FrmGLSA_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.FrmGLSA_Fill_Panel.Controls.Add(Me.GrdTblRek)
        Me.FrmGLSA_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGLSA_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGLSA_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmGLSA_Fill_Panel.Name = "FrmGLSA_Fill_Panel"
        Me.FrmGLSA_Fill_Panel.Size = New System.Drawing.Size(884, 399)
        Me.FrmGLSA_Fill_Panel.TabIndex = 8
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Olive
        Appearance17.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance17.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance17
        Me.UltraGroupBox1.Controls.Add(Me.GroupBox1)
        Me.UltraGroupBox1.Controls.Add(Me.DtpTgl)
        Me.UltraGroupBox1.Controls.Add(Me.CBoRKode)
        Me.UltraGroupBox1.Controls.Add(Me.RBtn2)
        Me.UltraGroupBox1.Controls.Add(Me.RBtn1)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.BtnTNew)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 253)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(878, 143)
        Me.UltraGroupBox1.TabIndex = 66
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TBoxKredit)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TBoxDebet)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox1.Location = New System.Drawing.Point(547, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 97)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Saldo"
        '
        'TBoxKredit
        '
        Appearance18.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxKredit.Appearance = Appearance18
        Me.TBoxKredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxKredit.Location = New System.Drawing.Point(56, 59)
        Me.TBoxKredit.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxKredit.Name = "TBoxKredit"
        Me.TBoxKredit.Size = New System.Drawing.Size(183, 20)
        Me.TBoxKredit.TabIndex = 84
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(6, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Kredit"
        '
        'TBoxDebet
        '
        Appearance19.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxDebet.Appearance = Appearance19
        Me.TBoxDebet.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxDebet.Location = New System.Drawing.Point(55, 27)
        Me.TBoxDebet.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxDebet.Name = "TBoxDebet"
        Me.TBoxDebet.Size = New System.Drawing.Size(183, 20)
        Me.TBoxDebet.TabIndex = 83
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(6, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Debet"
        '
        'DtpTgl
        '
        Me.DtpTgl.CustomFormat = "MMM yyyy"
        Me.DtpTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTgl.Location = New System.Drawing.Point(152, 37)
        Me.DtpTgl.Name = "DtpTgl"
        Me.DtpTgl.Size = New System.Drawing.Size(89, 20)
        Me.DtpTgl.TabIndex = 72
        '
        'CBoRKode
        '
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoRKode.DisplayLayout.Appearance = Appearance35
        Me.CBoRKode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoRKode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoRKode.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoRKode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance48
        Me.CBoRKode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoRKode.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.CBoRKode.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoRKode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoRKode.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Highlight
        Appearance51.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoRKode.DisplayLayout.Override.ActiveRowAppearance = Appearance51
        Me.CBoRKode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoRKode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Me.CBoRKode.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoRKode.DisplayLayout.Override.CellAppearance = Appearance53
        Me.CBoRKode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoRKode.DisplayLayout.Override.CellPadding = 0
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoRKode.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance55.TextHAlignAsString = "Left"
        Me.CBoRKode.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.CBoRKode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoRKode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.CBoRKode.DisplayLayout.Override.RowAppearance = Appearance56
        Me.CBoRKode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoRKode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance57
        Me.CBoRKode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoRKode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoRKode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoRKode.Location = New System.Drawing.Point(152, 62)
        Me.CBoRKode.Name = "CBoRKode"
        Me.CBoRKode.Size = New System.Drawing.Size(340, 22)
        Me.CBoRKode.TabIndex = 69
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.ForeColor = System.Drawing.Color.Yellow
        Me.RBtn2.Location = New System.Drawing.Point(240, 9)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(143, 17)
        Me.RBtn2.TabIndex = 68
        Me.RBtn2.Text = "Saldo Anggaran Bulanan"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.ForeColor = System.Drawing.Color.Yellow
        Me.RBtn1.Location = New System.Drawing.Point(156, 9)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(78, 17)
        Me.RBtn1.TabIndex = 67
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "Saldo Awal"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(97, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Jenis :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(88, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "Periode"
        '
        'BtnTNew
        '
        Me.BtnTNew.Enabled = False
        Me.BtnTNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnTNew.Location = New System.Drawing.Point(391, 4)
        Me.BtnTNew.Name = "BtnTNew"
        Me.BtnTNew.Size = New System.Drawing.Size(167, 23)
        Me.BtnTNew.TabIndex = 61
        Me.BtnTNew.Text = "Tambah Saldo Awal Baru"
        Me.BtnTNew.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(43, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Nama Rekening"
        '
        'GrdTblRek
        '
        Me.GrdTblRek.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdTblRek.DataMember = "SA"
        Me.GrdTblRek.DataSource = Me.DSSA
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdTblRek.DisplayLayout.Appearance = Appearance68
        Band.ColHeaderLines = 2
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.[NoEdit]
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance4.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance4
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 38
        UltraGridColumn2.Format = "MMyyyy"
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance5
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 56
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance6
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn3.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn3.MaskInput = "###-###-##-####"
        UltraGridColumn3.Width = 123
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance7
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn4.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn4.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn4.Width = 158
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance8
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn5.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn5.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn5.Width = 166
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance9
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridColumn6.Width = 132
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance10
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.Width = 193
        Band.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Band.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdTblRek.DisplayLayout.BandsSerializer.Add(Band)
        Me.GrdTblRek.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdTblRek.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdTblRek.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdTblRek.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance12
        Me.GrdTblRek.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdTblRek.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.GrdTblRek.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdTblRek.DisplayLayout.MaxRowScrollRegions = 1
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdTblRek.DisplayLayout.Override.ActiveCellAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance15.BorderColor = System.Drawing.Color.Blue
        Appearance15.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdTblRek.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.GrdTblRek.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdTblRek.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.GrdTblRek.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdTblRek.DisplayLayout.Override.CellAppearance = Appearance28
        Me.GrdTblRek.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdTblRek.DisplayLayout.Override.CellPadding = 0
        Appearance29.FontData.BoldAsString = "True"
        Me.GrdTblRek.DisplayLayout.Override.EditCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdTblRek.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.Olive
        Appearance31.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.BlueViolet
        Appearance31.TextHAlignAsString = "Left"
        Me.GrdTblRek.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.GrdTblRek.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdTblRek.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.GrdTblRek.DisplayLayout.Override.RowAppearance = Appearance32
        Me.GrdTblRek.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdTblRek.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.GrdTblRek.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdTblRek.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdTblRek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdTblRek.Location = New System.Drawing.Point(6, 5)
        Me.GrdTblRek.Name = "GrdTblRek"
        Me.GrdTblRek.Size = New System.Drawing.Size(875, 242)
        Me.GrdTblRek.TabIndex = 12
        '
        'DSSA
        '
        Me.DSSA.DataSetName = "DSSA"
        Me.DSSA.Tables.AddRange(New System.Data.DataTable() {Me.DTSA})
        '
        'DTSA
        '
        Me.DTSA.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn4, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn3})
        Me.DTSA.TableName = "SA"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Periode"
        Me.DataColumn2.ColumnName = "Periode"
        Me.DataColumn2.DataType = GetType(Date)
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "No. Rekening"
        Me.DataColumn4.ColumnName = "NoRek"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Debet"
        Me.DataColumn6.DataType = GetType(Decimal)
        Me.DataColumn6.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Kredit"
        Me.DataColumn7.DataType = GetType(Decimal)
        Me.DataColumn7.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Jenis"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Nama Rekening"
        Me.DataColumn3.ColumnName = "nama"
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
        'CEDebet
        '
        Appearance41.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEDebet.Appearance = Appearance41
        Me.CEDebet.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEDebet.Location = New System.Drawing.Point(501, 23)
        Me.CEDebet.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEDebet.Name = "CEDebet"
        Me.CEDebet.Size = New System.Drawing.Size(183, 20)
        Me.CEDebet.TabIndex = 85
        '
        'CEKredit
        '
        Appearance36.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEKredit.Appearance = Appearance36
        Me.CEKredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEKredit.Location = New System.Drawing.Point(695, 23)
        Me.CEKredit.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEKredit.Name = "CEKredit"
        Me.CEKredit.Size = New System.Drawing.Size(183, 20)
        Me.CEKredit.TabIndex = 86
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(453, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Total"
        '
        'FrmGLSA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(884, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CEKredit)
        Me.Controls.Add(Me.CEDebet)
        Me.Controls.Add(Me.FrmGLSA_Fill_Panel)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top)
        Me.Name = "FrmGLSA"
        Me.Text = "Pengisian Saldo Awal"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmGLSA_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TBoxKredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxDebet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBoRKode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTblRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEDebet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEKredit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmGLSA_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents DSSA As System.Data.DataSet
    Friend WithEvents DTSA As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents GrdTblRek As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnTNew As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBoRKode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents TBoxKredit As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxDebet As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CEKredit As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEDebet As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
End Class
