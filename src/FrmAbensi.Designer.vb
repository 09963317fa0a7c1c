<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbensi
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
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim NewButton1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim SaveButton1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim DelButton1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PrnButton1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ExitButton1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim New1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Save1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Print1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Exit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Absen", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nik")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("in1")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("out1")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("isi")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("edit")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("in2")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("out2")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("branch")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dep")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("libur")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmAbensi_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBoxOut1 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxIn1 = New System.Windows.Forms.MaskedTextBox()
        Me.GrdAbsen = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSAbsen = New System.Data.DataSet()
        Me.DtAbsen = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnGen = New System.Windows.Forms.Button()
        Me.CboDep = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._FrmAbensi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmAbensi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmAbensi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.DataColumn14 = New System.Data.DataColumn()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmAbensi_Fill_Panel.SuspendLayout()
        CType(Me.GrdAbsen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSAbsen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtAbsen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CboDep, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Appearance192.BackColor = System.Drawing.Color.Plum
        Appearance192.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance192.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.TBarM.Appearance = Appearance192
        Me.TBarM.DesignerFlags = 0
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        TBar.DockedColumn = 0
        TBar.DockedRow = 0
        TBar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewButton1, SaveButton1, DelButton1, PrnButton1, ExitButton1})
        TBar.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {TBar})
        Appearance1.Image = My.Resources.Resources.gbrnew
        New1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance1
        New1.SharedPropsInternal.Caption = "Baru"
        New1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        New1.SharedPropsInternal.ToolTipText = "Baru"
        Appearance2.Image = My.Resources.Resources.gbrsave
        Save1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        Save1.SharedPropsInternal.Caption = "Simpan"
        Save1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Save1.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance3.Image = My.Resources.Resources.gbrdelete
        Delete1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance3
        Delete1.SharedPropsInternal.Caption = "Hapus"
        Delete1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Delete1.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance4.Image = My.Resources.Resources.gbrPrint
        Print1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
        Print1.SharedPropsInternal.Caption = "Cetak"
        Print1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Print1.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance5.Image = My.Resources.Resources.gbrexit
        Exit1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        Exit1.SharedPropsInternal.Caption = "Keluar"
        Exit1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Exit1.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New1, Save1, Delete1, Print1, Exit1})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmAbensi_Fill_Panel
        '
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.TBoxOut1)
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.TBoxIn1)
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.GrdAbsen)
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmAbensi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmAbensi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmAbensi_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmAbensi_Fill_Panel.Name = "FrmAbensi_Fill_Panel"
        Me.FrmAbensi_Fill_Panel.Size = New System.Drawing.Size(764, 401)
        Me.FrmAbensi_Fill_Panel.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(540, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 13)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "sesudah isi harus tekan ENTER"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(34, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(405, 13)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Jam ini tolong diganti sesuai dengan Jam Shift yang berlaku untuk karyawan Shift " & _
    " ->"
        '
        'TBoxOut1
        '
        Me.TBoxOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxOut1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TBoxOut1.Location = New System.Drawing.Point(490, 134)
        Me.TBoxOut1.Mask = "00:00"
        Me.TBoxOut1.Name = "TBoxOut1"
        Me.TBoxOut1.Size = New System.Drawing.Size(47, 20)
        Me.TBoxOut1.TabIndex = 37
        Me.TBoxOut1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.TBoxOut1.ValidatingType = GetType(Date)
        '
        'TBoxIn1
        '
        Me.TBoxIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxIn1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TBoxIn1.Location = New System.Drawing.Point(442, 134)
        Me.TBoxIn1.Mask = "00:00"
        Me.TBoxIn1.Name = "TBoxIn1"
        Me.TBoxIn1.Size = New System.Drawing.Size(48, 20)
        Me.TBoxIn1.TabIndex = 36
        Me.TBoxIn1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.TBoxIn1.ValidatingType = GetType(Date)
        '
        'GrdAbsen
        '
        Me.GrdAbsen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdAbsen.DataSource = Me.DSAbsen
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Appearance111.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdAbsen.DisplayLayout.Appearance = Appearance111
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance13
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.MaskInput = ""
        UltraGridColumn1.Width = 45
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance14.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance14
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn8.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn8.MaskInput = "CCCCCC-CCCC"
        UltraGridColumn8.Width = 88
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance15
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridColumn9.Width = 156
        Appearance97.FontData.BoldAsString = "True"
        Appearance97.ForeColor = System.Drawing.Color.Crimson
        UltraGridColumn41.CellAppearance = Appearance97
        Appearance98.BackColor = System.Drawing.Color.Crimson
        Appearance98.BackColor2 = System.Drawing.Color.Azure
        Appearance98.TextHAlignAsString = "Center"
        UltraGridColumn41.Header.Appearance = Appearance98
        UltraGridColumn41.Header.VisiblePosition = 3
        UltraGridColumn41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn41.MaskInput = "99:99"
        UltraGridColumn41.Width = 46
        Appearance99.FontData.BoldAsString = "True"
        Appearance99.ForeColor = System.Drawing.Color.Crimson
        UltraGridColumn43.CellAppearance = Appearance99
        Appearance100.BackColor = System.Drawing.Color.Crimson
        Appearance100.BackColor2 = System.Drawing.Color.Azure
        Appearance100.TextHAlignAsString = "Center"
        UltraGridColumn43.Header.Appearance = Appearance100
        UltraGridColumn43.Header.VisiblePosition = 4
        UltraGridColumn43.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn43.MaskInput = "99:99"
        UltraGridColumn43.Width = 47
        UltraGridColumn44.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance101.TextHAlignAsString = "Center"
        UltraGridColumn44.Header.Appearance = Appearance101
        UltraGridColumn44.Header.VisiblePosition = 5
        UltraGridColumn44.Width = 59
        UltraGridColumn45.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance104.TextHAlignAsString = "Center"
        UltraGridColumn45.Header.Appearance = Appearance104
        UltraGridColumn45.Header.VisiblePosition = 7
        UltraGridColumn45.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn45.Width = 68
        UltraGridColumn47.Header.VisiblePosition = 8
        UltraGridColumn47.Hidden = True
        UltraGridColumn48.Header.VisiblePosition = 9
        UltraGridColumn48.Hidden = True
        UltraGridColumn49.Header.VisiblePosition = 10
        UltraGridColumn49.Hidden = True
        UltraGridColumn50.Header.VisiblePosition = 11
        UltraGridColumn50.Hidden = True
        UltraGridColumn51.Header.VisiblePosition = 12
        UltraGridColumn51.Hidden = True
        Appearance109.TextHAlignAsString = "Center"
        UltraGridColumn52.Header.Appearance = Appearance109
        UltraGridColumn52.Header.VisiblePosition = 13
        UltraGridColumn52.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn52.Width = 68
        UltraGridColumn53.Header.VisiblePosition = 6
        UltraGridColumn53.Width = 143
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn8, UltraGridColumn9, UltraGridColumn41, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53})
        Me.GrdAbsen.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdAbsen.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdAbsen.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdAbsen.DisplayLayout.GroupByBox.Appearance = Appearance105
        Appearance131.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdAbsen.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance131
        Me.GrdAbsen.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance132.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance132.BackColor2 = System.Drawing.SystemColors.Control
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance132.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdAbsen.DisplayLayout.GroupByBox.PromptAppearance = Appearance132
        Me.GrdAbsen.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdAbsen.DisplayLayout.MaxRowScrollRegions = 1
        Appearance133.BackColor = System.Drawing.SystemColors.Window
        Appearance133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdAbsen.DisplayLayout.Override.ActiveCellAppearance = Appearance133
        Appearance134.BackColor = System.Drawing.Color.White
        Appearance134.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithMirror
        Appearance134.BorderColor = System.Drawing.Color.Blue
        Appearance134.FontData.BoldAsString = "True"
        Appearance134.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdAbsen.DisplayLayout.Override.ActiveRowAppearance = Appearance134
        Me.GrdAbsen.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdAbsen.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdAbsen.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Me.GrdAbsen.DisplayLayout.Override.CardAreaAppearance = Appearance135
        Appearance106.BackColor = System.Drawing.Color.Thistle
        Appearance106.BackColor2 = System.Drawing.Color.White
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithMirror
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Appearance106.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdAbsen.DisplayLayout.Override.CellAppearance = Appearance106
        Me.GrdAbsen.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdAbsen.DisplayLayout.Override.CellPadding = 0
        Appearance107.FontData.BoldAsString = "True"
        Me.GrdAbsen.DisplayLayout.Override.EditCellAppearance = Appearance107
        Appearance108.BackColor = System.Drawing.SystemColors.Control
        Appearance108.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance108.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance108.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdAbsen.DisplayLayout.Override.GroupByRowAppearance = Appearance108
        Appearance136.BackColor = System.Drawing.Color.BlueViolet
        Appearance136.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithMirror
        Appearance136.FontData.BoldAsString = "True"
        Appearance136.ForeColor = System.Drawing.Color.BlueViolet
        Appearance136.TextHAlignAsString = "Center"
        Me.GrdAbsen.DisplayLayout.Override.HeaderAppearance = Appearance136
        Me.GrdAbsen.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdAbsen.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance137.BackColor = System.Drawing.SystemColors.Window
        Appearance137.BorderColor = System.Drawing.Color.Silver
        Me.GrdAbsen.DisplayLayout.Override.RowAppearance = Appearance137
        Me.GrdAbsen.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance138.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdAbsen.DisplayLayout.Override.TemplateAddRowAppearance = Appearance138
        Me.GrdAbsen.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdAbsen.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdAbsen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdAbsen.Location = New System.Drawing.Point(6, 154)
        Me.GrdAbsen.Name = "GrdAbsen"
        Me.GrdAbsen.Size = New System.Drawing.Size(755, 248)
        Me.GrdAbsen.TabIndex = 25
        Me.GrdAbsen.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange
        '
        'DSAbsen
        '
        Me.DSAbsen.DataSetName = "DSAbsen"
        Me.DSAbsen.Tables.AddRange(New System.Data.DataTable() {Me.DtAbsen})
        '
        'DtAbsen
        '
        Me.DtAbsen.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn8, Me.DataColumn9, Me.DataColumn6, Me.DataColumn7, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14})
        Me.DtAbsen.TableName = "Absen"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.DataType = GetType(Short)
        Me.DataColumn1.DefaultValue = CType(0, Short)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "NIK"
        Me.DataColumn2.ColumnName = "nik"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Nama"
        Me.DataColumn3.DefaultValue = ""
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Masuk"
        Me.DataColumn4.ColumnName = "in1"
        Me.DataColumn4.DefaultValue = ""
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Keluar"
        Me.DataColumn5.ColumnName = "out1"
        Me.DataColumn5.DefaultValue = ""
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Status"
        Me.DataColumn8.DefaultValue = ""
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Isi Cepat"
        Me.DataColumn9.ColumnName = "isi"
        Me.DataColumn9.DefaultValue = "Tekan"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "edit"
        Me.DataColumn6.ColumnName = "edit"
        Me.DataColumn6.DataType = GetType(Short)
        Me.DataColumn6.DefaultValue = CType(0, Short)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "in2"
        Me.DataColumn7.DefaultValue = ""
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "out2"
        Me.DataColumn10.DefaultValue = ""
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "branch"
        Me.DataColumn11.DefaultValue = ""
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "dep"
        Me.DataColumn12.DefaultValue = ""
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Hari Libur"
        Me.DataColumn13.ColumnName = "libur"
        Me.DataColumn13.DataType = GetType(Short)
        Me.DataColumn13.DefaultValue = CType(0, Short)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance102.BackColor = System.Drawing.Color.GhostWhite
        Appearance102.BackColor2 = System.Drawing.Color.Thistle
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.Gbox1.Appearance = Appearance102
        Me.Gbox1.Controls.Add(Me.BtnGen)
        Me.Gbox1.Controls.Add(Me.CboDep)
        Me.Gbox1.Controls.Add(Me.Label86)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.TBoxNik)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance103.BackColor = System.Drawing.Color.Plum
        Appearance103.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance103.FontData.BoldAsString = "True"
        Appearance103.FontData.Name = "Times New Roman"
        Appearance103.FontData.SizeInPoints = 16.0!
        Appearance103.ForeColor = System.Drawing.Color.MediumPurple
        Me.Gbox1.HeaderAppearance = Appearance103
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.Gbox1.Location = New System.Drawing.Point(4, 4)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 127)
        Me.Gbox1.TabIndex = 7
        Me.Gbox1.Text = "Entri Absensi"
        '
        'BtnGen
        '
        Me.BtnGen.Location = New System.Drawing.Point(255, 43)
        Me.BtnGen.Name = "BtnGen"
        Me.BtnGen.Size = New System.Drawing.Size(110, 23)
        Me.BtnGen.TabIndex = 79
        Me.BtnGen.Text = "Generate Absensi"
        Me.BtnGen.UseVisualStyleBackColor = True
        '
        'CboDep
        '
        Me.CboDep.AlwaysInEditMode = True
        Appearance55.BackColor = System.Drawing.Color.Honeydew
        Me.CboDep.Appearance = Appearance55
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboDep.DisplayLayout.Appearance = Appearance57
        Me.CboDep.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDep.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance58.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDep.DisplayLayout.GroupByBox.Appearance = Appearance58
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDep.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
        Me.CboDep.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance60.BackColor2 = System.Drawing.SystemColors.Control
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDep.DisplayLayout.GroupByBox.PromptAppearance = Appearance60
        Me.CboDep.DisplayLayout.MaxColScrollRegions = 1
        Me.CboDep.DisplayLayout.MaxRowScrollRegions = 1
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboDep.DisplayLayout.Override.ActiveCellAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.Highlight
        Appearance62.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboDep.DisplayLayout.Override.ActiveRowAppearance = Appearance62
        Me.CboDep.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboDep.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Me.CboDep.DisplayLayout.Override.CardAreaAppearance = Appearance63
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Appearance64.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboDep.DisplayLayout.Override.CellAppearance = Appearance64
        Me.CboDep.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboDep.DisplayLayout.Override.CellPadding = 0
        Appearance65.BackColor = System.Drawing.SystemColors.Control
        Appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance65.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDep.DisplayLayout.Override.GroupByRowAppearance = Appearance65
        Appearance66.TextHAlignAsString = "Left"
        Me.CboDep.DisplayLayout.Override.HeaderAppearance = Appearance66
        Me.CboDep.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboDep.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Me.CboDep.DisplayLayout.Override.RowAppearance = Appearance67
        Me.CboDep.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboDep.DisplayLayout.Override.TemplateAddRowAppearance = Appearance68
        Me.CboDep.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboDep.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboDep.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboDep.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CboDep.Location = New System.Drawing.Point(148, 68)
        Me.CboDep.Name = "CboDep"
        Me.CboDep.Size = New System.Drawing.Size(302, 22)
        Me.CboDep.TabIndex = 78
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label86.Location = New System.Drawing.Point(43, 70)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 13)
        Me.Label86.TabIndex = 73
        Me.Label86.Text = "Departemen"
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(148, 45)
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
        Me.Label4.Location = New System.Drawing.Point(43, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Tanggal"
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(614, 45)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(567, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "N I K "
        '
        '_FrmAbensi_Toolbars_Dock_Area_Left
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmAbensi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmAbensi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmAbensi_Toolbars_Dock_Area_Left.Name = "_FrmAbensi_Toolbars_Dock_Area_Left"
        Me._FrmAbensi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._FrmAbensi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmAbensi_Toolbars_Dock_Area_Right
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmAbensi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmAbensi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmAbensi_Toolbars_Dock_Area_Right.Name = "_FrmAbensi_Toolbars_Dock_Area_Right"
        Me._FrmAbensi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._FrmAbensi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmAbensi_Toolbars_Dock_Area_Top
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmAbensi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmAbensi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmAbensi_Toolbars_Dock_Area_Top.Name = "_FrmAbensi_Toolbars_Dock_Area_Top"
        Me._FrmAbensi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmAbensi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmAbensi_Toolbars_Dock_Area_Bottom
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 462)
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.Name = "_FrmAbensi_Toolbars_Dock_Area_Bottom"
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Keterangan"
        '
        'FrmAbensi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmAbensi_Fill_Panel)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmAbensi"
        Me.Text = "Absensi"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmAbensi_Fill_Panel.ResumeLayout(False)
        Me.FrmAbensi_Fill_Panel.PerformLayout()
        CType(Me.GrdAbsen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSAbsen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtAbsen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CboDep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents FrmAbensi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBoxNik As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents DSAbsen As System.Data.DataSet
    Friend WithEvents DtAbsen As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents GrdAbsen As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TBoxOut1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxIn1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CboDep As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents BtnGen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
End Class
