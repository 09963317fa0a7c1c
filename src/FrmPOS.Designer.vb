<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPOS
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TbarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmPOS_Fill_Panel = New System.Windows.Forms.Panel
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TBoxCons = New System.Windows.Forms.TextBox
        Me.MTBoxNo = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.TBoxPO = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CboSup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.CboAlm = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.DTPTopup = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.DTPDue = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBoxKet = New System.Windows.Forms.TextBox
        Me.RBtn1 = New System.Windows.Forms.RadioButton
        Me.RBtn2 = New System.Windows.Forms.RadioButton
        Me.RBtn3 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.CEdtQty = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.CEdtPrice = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.CEdtTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label12 = New System.Windows.Forms.Label
        Me.CEdtDisc = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label16 = New System.Windows.Forms.Label
        Me.CEdtDiscA = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label13 = New System.Windows.Forms.Label
        Me.CEdtGTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label14 = New System.Windows.Forms.Label
        Me.CEdtPPN = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label15 = New System.Windows.Forms.Label
        Me.CEdtBayar = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me._FrmPOS_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPOS_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPOS_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPOS_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TbarM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboAlm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtDisc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtDiscA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtGTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtPPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtBayar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPOS_Fill_Panel.SuspendLayout()
        Me.Gbox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TbarM
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TbarM.Appearance = Appearance1
        Me.TbarM.DesignerFlags = 0
        Me.TbarM.DockWithinContainer = Me
        Me.TbarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TbarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TbarM.LockToolbars = True
        Me.TbarM.MdiMergeable = False
        Me.TbarM.ShowFullMenusDelay = 500
        Me.TbarM.ShowQuickCustomizeButton = False
        Me.TbarM.ShowShortcutsInToolTips = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Text = "TBar"
        Me.TbarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance2.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance3.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance3
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance4.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance5.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance6.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TbarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TbarM.UseLargeImagesOnToolbar = True
        '
        'FrmPOS_Fill_Panel
        '
        Me.FrmPOS_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmPOS_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPOS_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPOS_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmPOS_Fill_Panel.Name = "FrmPOS_Fill_Panel"
        Me.FrmPOS_Fill_Panel.Size = New System.Drawing.Size(700, 330)
        Me.FrmPOS_Fill_Panel.TabIndex = 0
        '
        'Gbox1
        '
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Me.Gbox1.Controls.Add(Me.MTBoxNo)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.TBoxPO)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.CboSup)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.CboAlm)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.DTPTopup)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.DTPDue)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.TBoxKet)
        Me.Gbox1.Controls.Add(Me.RBtn1)
        Me.Gbox1.Controls.Add(Me.RBtn2)
        Me.Gbox1.Controls.Add(Me.RBtn3)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.CEdtQty)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.CEdtPrice)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.CEdtTotal)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.CEdtDisc)
        Me.Gbox1.Controls.Add(Me.Label16)
        Me.Gbox1.Controls.Add(Me.CEdtDiscA)
        Me.Gbox1.Controls.Add(Me.Label13)
        Me.Gbox1.Controls.Add(Me.CEdtGTotal)
        Me.Gbox1.Controls.Add(Me.Label14)
        Me.Gbox1.Controls.Add(Me.CEdtPPN)
        Me.Gbox1.Controls.Add(Me.Label15)
        Me.Gbox1.Controls.Add(Me.CEdtBayar)
        Me.Gbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbox1.Location = New System.Drawing.Point(0, 0)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(700, 330)
        Me.Gbox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.Text = "No. POS"
        '
        'TBoxCons
        '
        Me.TBoxCons.ReadOnly = True
        Me.TBoxCons.TabStop = False
        Me.TBoxCons.Location = New System.Drawing.Point(120, 16)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(50, 20)
        '
        'MTBoxNo
        '
        Me.MTBoxNo.Mask = "9999999999"
        Me.MTBoxNo.Location = New System.Drawing.Point(174, 16)
        Me.MTBoxNo.Name = "MTBoxNo"
        Me.MTBoxNo.Size = New System.Drawing.Size(120, 20)
        Me.MTBoxNo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.Text = "Tanggal"
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "dd/MM/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(120, 44)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(120, 20)
        Me.DTPTgl.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.Text = "No. PO Supplier"
        '
        'TBoxPO
        '
        Me.TBoxPO.MaxLength = 30
        Me.TBoxPO.Location = New System.Drawing.Point(120, 72)
        Me.TBoxPO.Name = "TBoxPO"
        Me.TBoxPO.Size = New System.Drawing.Size(250, 20)
        Me.TBoxPO.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.Text = "Supplier"
        '
        'CboSup
        '
        Me.CboSup.DisplayMember = "Nama"
        Me.CboSup.Location = New System.Drawing.Point(120, 100)
        Me.CboSup.Name = "CboSup"
        Me.CboSup.Size = New System.Drawing.Size(250, 22)
        Me.CboSup.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.Text = "Alamat Kirim"
        '
        'CboAlm
        '
        Me.CboAlm.DisplayMember = "Nama"
        Me.CboAlm.Location = New System.Drawing.Point(120, 128)
        Me.CboAlm.Name = "CboAlm"
        Me.CboAlm.Size = New System.Drawing.Size(250, 22)
        Me.CboAlm.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.Text = "Tgl. Topup"
        '
        'DTPTopup
        '
        Me.DTPTopup.CustomFormat = "dd/MM/yyyy"
        Me.DTPTopup.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTopup.Location = New System.Drawing.Point(120, 156)
        Me.DTPTopup.Name = "DTPTopup"
        Me.DTPTopup.Size = New System.Drawing.Size(120, 20)
        Me.DTPTopup.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.Text = "Jatuh Tempo"
        '
        'DTPDue
        '
        Me.DTPDue.CustomFormat = "dd/MM/yyyy"
        Me.DTPDue.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPDue.Location = New System.Drawing.Point(120, 184)
        Me.DTPDue.Name = "DTPDue"
        Me.DTPDue.Size = New System.Drawing.Size(120, 20)
        Me.DTPDue.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.Text = "Keterangan"
        '
        'TBoxKet
        '
        Me.TBoxKet.MaxLength = 100
        Me.TBoxKet.Location = New System.Drawing.Point(120, 212)
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(250, 20)
        Me.TBoxKet.TabIndex = 7
        '
        'RBtn1
        '
        Me.RBtn1.Location = New System.Drawing.Point(120, 240)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(90, 20)
        Me.RBtn1.TabIndex = 8
        Me.RBtn1.Text = "Non PPN"
        '
        'RBtn2
        '
        Me.RBtn2.Location = New System.Drawing.Point(215, 240)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(100, 20)
        Me.RBtn2.TabIndex = 9
        Me.RBtn2.Text = "Include PPN"
        '
        'RBtn3
        '
        Me.RBtn3.Location = New System.Drawing.Point(320, 240)
        Me.RBtn3.Name = "RBtn3"
        Me.RBtn3.Size = New System.Drawing.Size(100, 20)
        Me.RBtn3.TabIndex = 10
        Me.RBtn3.Text = "Exclude PPN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(400, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.Text = "Jumlah"
        '
        'CEdtQty
        '
        Me.CEdtQty.MaskInput = "{LOC}nnn,nnn,nnn,nnn.nn"
        Me.CEdtQty.Location = New System.Drawing.Point(490, 16)
        Me.CEdtQty.Name = "CEdtQty"
        Me.CEdtQty.Size = New System.Drawing.Size(180, 21)
        Me.CEdtQty.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(400, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.Text = "Harga"
        '
        'CEdtPrice
        '
        Me.CEdtPrice.MaskInput = "{LOC}nnn,nnn,nnn,nnn.nn"
        Me.CEdtPrice.Location = New System.Drawing.Point(490, 44)
        Me.CEdtPrice.Name = "CEdtPrice"
        Me.CEdtPrice.Size = New System.Drawing.Size(180, 21)
        Me.CEdtPrice.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(400, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.Text = "Total"
        '
        'CEdtTotal
        '
        Me.CEdtTotal.MaskInput = "{LOC}nnn,nnn,nnn,nnn.nn"
        Me.CEdtTotal.ReadOnly = True
        Me.CEdtTotal.Location = New System.Drawing.Point(490, 72)
        Me.CEdtTotal.Name = "CEdtTotal"
        Me.CEdtTotal.Size = New System.Drawing.Size(180, 21)
        Me.CEdtTotal.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(400, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.Text = "Disc %"
        '
        'CEdtDisc
        '
        Me.CEdtDisc.MaskInput = "nnn.nn"
        Me.CEdtDisc.Location = New System.Drawing.Point(490, 100)
        Me.CEdtDisc.Name = "CEdtDisc"
        Me.CEdtDisc.Size = New System.Drawing.Size(180, 21)
        Me.CEdtDisc.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(400, 131)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 16)
        Me.Label16.Text = "Disc Rp"
        '
        'CEdtDiscA
        '
        Me.CEdtDiscA.MaskInput = "{LOC}nnn,nnn,nnn,nnn.nn"
        Me.CEdtDiscA.Location = New System.Drawing.Point(490, 128)
        Me.CEdtDiscA.Name = "CEdtDiscA"
        Me.CEdtDiscA.Size = New System.Drawing.Size(180, 21)
        Me.CEdtDiscA.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(400, 159)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.Text = "Sub Total"
        '
        'CEdtGTotal
        '
        Me.CEdtGTotal.MaskInput = "{LOC}nnn,nnn,nnn,nnn.nn"
        Me.CEdtGTotal.ReadOnly = True
        Me.CEdtGTotal.Location = New System.Drawing.Point(490, 156)
        Me.CEdtGTotal.Name = "CEdtGTotal"
        Me.CEdtGTotal.Size = New System.Drawing.Size(180, 21)
        Me.CEdtGTotal.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(400, 187)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.Text = "PPN"
        '
        'CEdtPPN
        '
        Me.CEdtPPN.MaskInput = "{LOC}nnn,nnn,nnn,nnn.nn"
        Me.CEdtPPN.ReadOnly = True
        Me.CEdtPPN.Location = New System.Drawing.Point(490, 184)
        Me.CEdtPPN.Name = "CEdtPPN"
        Me.CEdtPPN.Size = New System.Drawing.Size(180, 21)
        Me.CEdtPPN.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(400, 215)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 16)
        Me.Label15.Text = "Tagihan"
        '
        'CEdtBayar
        '
        Me.CEdtBayar.MaskInput = "{LOC}nnn,nnn,nnn,nnn.nn"
        Me.CEdtBayar.ReadOnly = True
        Me.CEdtBayar.Location = New System.Drawing.Point(490, 212)
        Me.CEdtBayar.Name = "CEdtBayar"
        Me.CEdtBayar.Size = New System.Drawing.Size(180, 21)
        Me.CEdtBayar.TabIndex = 18
        '
        '_FrmPOS_Toolbars_Dock_Area_Left
        '
        Me._FrmPOS_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPOS_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPOS_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPOS_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPOS_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmPOS_Toolbars_Dock_Area_Left.Name = "_FrmPOS_Toolbars_Dock_Area_Left"
        Me._FrmPOS_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 330)
        Me._FrmPOS_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TbarM
        '
        '_FrmPOS_Toolbars_Dock_Area_Right
        '
        Me._FrmPOS_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPOS_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPOS_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPOS_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPOS_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(700, 61)
        Me._FrmPOS_Toolbars_Dock_Area_Right.Name = "_FrmPOS_Toolbars_Dock_Area_Right"
        Me._FrmPOS_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 330)
        Me._FrmPOS_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TbarM
        '
        '_FrmPOS_Toolbars_Dock_Area_Top
        '
        Me._FrmPOS_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPOS_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPOS_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPOS_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPOS_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPOS_Toolbars_Dock_Area_Top.Name = "_FrmPOS_Toolbars_Dock_Area_Top"
        Me._FrmPOS_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(700, 61)
        Me._FrmPOS_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TbarM
        '
        '_FrmPOS_Toolbars_Dock_Area_Bottom
        '
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 391)
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.Name = "_FrmPOS_Toolbars_Dock_Area_Bottom"
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(700, 0)
        Me._FrmPOS_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TbarM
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
        'FrmPOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(700, 391)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmPOS_Fill_Panel)
        Me.Controls.Add(Me._FrmPOS_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPOS_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPOS_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmPOS_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmPOS"
        Me.Text = "Purchase Order Electric"
        CType(Me.TbarM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboAlm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtDisc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtDiscA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtGTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtPPN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtBayar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPOS_Fill_Panel.ResumeLayout(False)
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TbarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmPOS_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents MTBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBoxPO As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboSup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CboAlm As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DTPTopup As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DTPDue As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBoxKet As System.Windows.Forms.TextBox
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CEdtQty As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CEdtPrice As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CEdtTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CEdtDisc As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CEdtDiscA As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CEdtGTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CEdtPPN As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CEdtBayar As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents _FrmPOS_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPOS_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPOS_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPOS_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
End Class
