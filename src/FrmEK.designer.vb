Partial Class FrmEK
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1000 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1001 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1002 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1003 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxKT6 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TBoxKN6 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKN5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKN4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKN3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKN2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKN1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TBoxKS5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKS4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKS3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKS2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKS1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TBoxKR5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKR4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKR3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKR2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKR1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKT5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKT4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKT3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKT2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKT1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxKSN5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TBoxKSN31 = New System.Windows.Forms.TextBox()
        Me.TBoxKSN21 = New System.Windows.Forms.TextBox()
        Me.TBoxKSN11 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TBoxKSN4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TBoxKSN3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKSN2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxKSN1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxPS5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TBoxPS31 = New System.Windows.Forms.TextBox()
        Me.TBoxPS21 = New System.Windows.Forms.TextBox()
        Me.TBoxPS11 = New System.Windows.Forms.TextBox()
        Me.TBoxPS4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TBoxPS3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxPS2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxPS1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxPN4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TBoxPN21 = New System.Windows.Forms.TextBox()
        Me.TBoxPN11 = New System.Windows.Forms.TextBox()
        Me.TBoxPN3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TBoxPN2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxPN1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl22 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox13 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TabKinerja = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox15 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxT7 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TBoxT51 = New System.Windows.Forms.TextBox()
        Me.TBoxT41 = New System.Windows.Forms.TextBox()
        Me.TBoxT5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxT4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TBoxT31 = New System.Windows.Forms.TextBox()
        Me.TBoxT21 = New System.Windows.Forms.TextBox()
        Me.TBoxT11 = New System.Windows.Forms.TextBox()
        Me.TBoxT6 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TBoxT3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxT2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxT1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox16 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxI6 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TBoxI41 = New System.Windows.Forms.TextBox()
        Me.TBoxI4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TBoxI31 = New System.Windows.Forms.TextBox()
        Me.TBoxI21 = New System.Windows.Forms.TextBox()
        Me.TBoxI11 = New System.Windows.Forms.TextBox()
        Me.TBoxI5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TBoxI3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxI2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxI1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPribadi = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxR0 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DTPR5 = New System.Windows.Forms.DateTimePicker()
        Me.TBoxR4 = New System.Windows.Forms.TextBox()
        Me.TBoxR3 = New System.Windows.Forms.TextBox()
        Me.TBoxR2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxR12 = New System.Windows.Forms.TextBox()
        Me.TBoxR11 = New System.Windows.Forms.TextBox()
        Me.RBtnR13 = New System.Windows.Forms.RadioButton()
        Me.RBtnR12 = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.RBtnR11 = New System.Windows.Forms.RadioButton()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmEK_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxGTerakhir = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.DTPTgl2 = New System.Windows.Forms.DateTimePicker()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.DTPTgl1 = New System.Windows.Forms.DateTimePicker()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.BtnList = New System.Windows.Forms.Button()
        Me.RbtnJ2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBtnE1 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RBtnE2 = New System.Windows.Forms.RadioButton()
        Me.RBtnE3 = New System.Windows.Forms.RadioButton()
        Me.RbtnJ1 = New System.Windows.Forms.RadioButton()
        Me.TBoxPenyelia = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBoxJab = New System.Windows.Forms.TextBox()
        Me.TBoxDep = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._FrmEK_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEK_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEK_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEK_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TBoxKT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKN6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKS5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKS4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKR5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.TBoxKSN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKSN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKSN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKSN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxKSN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.TBoxPS5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxPS4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxPS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxPS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxPS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.TBoxPN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxPN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxPN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxPN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl22.SuspendLayout()
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox13.SuspendLayout()
        CType(Me.TabKinerja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabKinerja.SuspendLayout()
        Me.UltraTabPageControl23.SuspendLayout()
        CType(Me.UltraGroupBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox15.SuspendLayout()
        CType(Me.TBoxT7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl24.SuspendLayout()
        CType(Me.UltraGroupBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox16.SuspendLayout()
        CType(Me.TBoxI6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxI4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxI5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxI3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxI1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TabPribadi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPribadi.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.TBoxR0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmEK_Fill_Panel.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.TBoxGTerakhir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(728, 170)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BackColor2 = System.Drawing.Color.Plum
        Appearance46.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance46
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKT6)
        Me.UltraGroupBox1.Controls.Add(Me.Label18)
        Me.UltraGroupBox1.Controls.Add(Me.Label17)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKN6)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKN5)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKN4)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKN3)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKN2)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKN1)
        Me.UltraGroupBox1.Controls.Add(Me.Label16)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKS5)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKS4)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKS3)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKS2)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKS1)
        Me.UltraGroupBox1.Controls.Add(Me.Label15)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKR5)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKR4)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKR3)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKR2)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKR1)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKT5)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKT4)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKT3)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKT2)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKT1)
        Me.UltraGroupBox1.Controls.Add(Me.Label14)
        Me.UltraGroupBox1.Controls.Add(Me.Label13)
        Me.UltraGroupBox1.Controls.Add(Me.Label12)
        Me.UltraGroupBox1.Controls.Add(Me.Label11)
        Me.UltraGroupBox1.Controls.Add(Me.Label10)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Controls.Add(Me.Label7)
        Appearance44.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance44
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(723, 164)
        Me.UltraGroupBox1.TabIndex = 6
        '
        'TBoxKT6
        '
        Appearance37.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKT6.Appearance = Appearance37
        Me.TBoxKT6.Location = New System.Drawing.Point(177, 137)
        Me.TBoxKT6.MaskInput = "{LOC} nnn.nn"
        Me.TBoxKT6.Name = "TBoxKT6"
        Me.TBoxKT6.Size = New System.Drawing.Size(56, 21)
        Me.TBoxKT6.TabIndex = 149
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label18.Location = New System.Drawing.Point(11, 138)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 13)
        Me.Label18.TabIndex = 136
        Me.Label18.Text = "Nilai sasaran yang dicapai "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label17.Location = New System.Drawing.Point(533, 141)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 13)
        Me.Label17.TabIndex = 135
        Me.Label17.Text = "Total"
        '
        'TBoxKN6
        '
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKN6.Appearance = Appearance11
        Me.TBoxKN6.Location = New System.Drawing.Point(578, 136)
        Me.TBoxKN6.MaskInput = "{LOC} nnn,nnn.nn "
        Me.TBoxKN6.Name = "TBoxKN6"
        Me.TBoxKN6.ReadOnly = True
        Me.TBoxKN6.Size = New System.Drawing.Size(100, 21)
        Me.TBoxKN6.TabIndex = 134
        '
        'TBoxKN5
        '
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKN5.Appearance = Appearance5
        Me.TBoxKN5.Location = New System.Drawing.Point(578, 109)
        Me.TBoxKN5.MaskInput = "{LOC} nnn,nnn.nn "
        Me.TBoxKN5.Name = "TBoxKN5"
        Me.TBoxKN5.ReadOnly = True
        Me.TBoxKN5.Size = New System.Drawing.Size(100, 21)
        Me.TBoxKN5.TabIndex = 133
        '
        'TBoxKN4
        '
        Appearance47.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKN4.Appearance = Appearance47
        Me.TBoxKN4.Location = New System.Drawing.Point(578, 87)
        Me.TBoxKN4.MaskInput = "{LOC} nnn,nnn.nn "
        Me.TBoxKN4.Name = "TBoxKN4"
        Me.TBoxKN4.ReadOnly = True
        Me.TBoxKN4.Size = New System.Drawing.Size(100, 21)
        Me.TBoxKN4.TabIndex = 132
        '
        'TBoxKN3
        '
        Appearance29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKN3.Appearance = Appearance29
        Me.TBoxKN3.Location = New System.Drawing.Point(578, 65)
        Me.TBoxKN3.MaskInput = "{LOC} nnn,nnn.nn "
        Me.TBoxKN3.Name = "TBoxKN3"
        Me.TBoxKN3.ReadOnly = True
        Me.TBoxKN3.Size = New System.Drawing.Size(100, 21)
        Me.TBoxKN3.TabIndex = 131
        '
        'TBoxKN2
        '
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKN2.Appearance = Appearance22
        Me.TBoxKN2.Location = New System.Drawing.Point(578, 42)
        Me.TBoxKN2.MaskInput = "{LOC} nnn,nnn.nn "
        Me.TBoxKN2.Name = "TBoxKN2"
        Me.TBoxKN2.ReadOnly = True
        Me.TBoxKN2.Size = New System.Drawing.Size(100, 21)
        Me.TBoxKN2.TabIndex = 130
        '
        'TBoxKN1
        '
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKN1.Appearance = Appearance18
        Me.TBoxKN1.Location = New System.Drawing.Point(578, 20)
        Me.TBoxKN1.MaskInput = "{LOC} nnn,nnn.nn "
        Me.TBoxKN1.Name = "TBoxKN1"
        Me.TBoxKN1.ReadOnly = True
        Me.TBoxKN1.Size = New System.Drawing.Size(100, 21)
        Me.TBoxKN1.TabIndex = 129
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label16.Location = New System.Drawing.Point(602, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 128
        Me.Label16.Text = "Nilai"
        '
        'TBoxKS5
        '
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKS5.Appearance = Appearance13
        Me.TBoxKS5.Location = New System.Drawing.Point(461, 113)
        Me.TBoxKS5.MaskInput = "{LOC}4 x %  nnn.nn "
        Me.TBoxKS5.Name = "TBoxKS5"
        Me.TBoxKS5.ReadOnly = True
        Me.TBoxKS5.Size = New System.Drawing.Size(89, 21)
        Me.TBoxKS5.TabIndex = 127
        '
        'TBoxKS4
        '
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKS4.Appearance = Appearance6
        Me.TBoxKS4.Location = New System.Drawing.Point(461, 91)
        Me.TBoxKS4.MaskInput = "{LOC}4 x %  nnn.nn "
        Me.TBoxKS4.Name = "TBoxKS4"
        Me.TBoxKS4.ReadOnly = True
        Me.TBoxKS4.Size = New System.Drawing.Size(89, 21)
        Me.TBoxKS4.TabIndex = 126
        '
        'TBoxKS3
        '
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKS3.Appearance = Appearance2
        Me.TBoxKS3.Location = New System.Drawing.Point(461, 69)
        Me.TBoxKS3.MaskInput = "{LOC}5 x %  nnn.nn "
        Me.TBoxKS3.Name = "TBoxKS3"
        Me.TBoxKS3.ReadOnly = True
        Me.TBoxKS3.Size = New System.Drawing.Size(89, 21)
        Me.TBoxKS3.TabIndex = 125
        '
        'TBoxKS2
        '
        Appearance1000.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKS2.Appearance = Appearance1000
        Me.TBoxKS2.Location = New System.Drawing.Point(461, 46)
        Me.TBoxKS2.MaskInput = "{LOC}4 x %  nnn.nn "
        Me.TBoxKS2.Name = "TBoxKS2"
        Me.TBoxKS2.ReadOnly = True
        Me.TBoxKS2.Size = New System.Drawing.Size(89, 21)
        Me.TBoxKS2.TabIndex = 124
        '
        'TBoxKS1
        '
        Appearance1001.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxKS1.Appearance = Appearance1001
        Me.TBoxKS1.Location = New System.Drawing.Point(461, 24)
        Me.TBoxKS1.MaskInput = "{LOC}8 x % nnn.nn "
        Me.TBoxKS1.Name = "TBoxKS1"
        Me.TBoxKS1.ReadOnly = True
        Me.TBoxKS1.Size = New System.Drawing.Size(89, 21)
        Me.TBoxKS1.TabIndex = 123
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label15.Location = New System.Drawing.Point(440, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(124, 13)
        Me.Label15.TabIndex = 122
        Me.Label15.Text = "Pencapaian Sasaran"
        '
        'TBoxKR5
        '
        Appearance1002.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKR5.Appearance = Appearance1002
        Me.TBoxKR5.Location = New System.Drawing.Point(294, 112)
        Me.TBoxKR5.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKR5.Name = "TBoxKR5"
        Me.TBoxKR5.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKR5.TabIndex = 121
        '
        'TBoxKR4
        '
        Appearance1003.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKR4.Appearance = Appearance1003
        Me.TBoxKR4.Location = New System.Drawing.Point(294, 90)
        Me.TBoxKR4.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKR4.Name = "TBoxKR4"
        Me.TBoxKR4.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKR4.TabIndex = 120
        '
        'TBoxKR3
        '
        Appearance53.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKR3.Appearance = Appearance53
        Me.TBoxKR3.Location = New System.Drawing.Point(294, 68)
        Me.TBoxKR3.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKR3.Name = "TBoxKR3"
        Me.TBoxKR3.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKR3.TabIndex = 119
        '
        'TBoxKR2
        '
        Appearance57.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKR2.Appearance = Appearance57
        Me.TBoxKR2.Location = New System.Drawing.Point(294, 46)
        Me.TBoxKR2.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKR2.Name = "TBoxKR2"
        Me.TBoxKR2.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKR2.TabIndex = 118
        '
        'TBoxKR1
        '
        Appearance1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKR1.Appearance = Appearance1
        Me.TBoxKR1.Location = New System.Drawing.Point(294, 24)
        Me.TBoxKR1.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKR1.Name = "TBoxKR1"
        Me.TBoxKR1.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKR1.TabIndex = 117
        '
        'TBoxKT5
        '
        Appearance3.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKT5.Appearance = Appearance3
        Me.TBoxKT5.Location = New System.Drawing.Point(178, 111)
        Me.TBoxKT5.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKT5.Name = "TBoxKT5"
        Me.TBoxKT5.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKT5.TabIndex = 116
        '
        'TBoxKT4
        '
        Appearance4.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKT4.Appearance = Appearance4
        Me.TBoxKT4.Location = New System.Drawing.Point(178, 89)
        Me.TBoxKT4.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKT4.Name = "TBoxKT4"
        Me.TBoxKT4.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKT4.TabIndex = 115
        '
        'TBoxKT3
        '
        Appearance7.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKT3.Appearance = Appearance7
        Me.TBoxKT3.Location = New System.Drawing.Point(178, 67)
        Me.TBoxKT3.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKT3.Name = "TBoxKT3"
        Me.TBoxKT3.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKT3.TabIndex = 114
        '
        'TBoxKT2
        '
        Appearance8.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKT2.Appearance = Appearance8
        Me.TBoxKT2.Location = New System.Drawing.Point(178, 45)
        Me.TBoxKT2.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKT2.Name = "TBoxKT2"
        Me.TBoxKT2.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKT2.TabIndex = 113
        '
        'TBoxKT1
        '
        Appearance9.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKT1.Appearance = Appearance9
        Me.TBoxKT1.Location = New System.Drawing.Point(178, 23)
        Me.TBoxKT1.MaskInput = "{LOC} nnn,nnn,nnn,nnn"
        Me.TBoxKT1.Name = "TBoxKT1"
        Me.TBoxKT1.Size = New System.Drawing.Size(110, 21)
        Me.TBoxKT1.TabIndex = 112
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label14.Location = New System.Drawing.Point(326, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 110
        Me.Label14.Text = "Realisasi"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label13.Location = New System.Drawing.Point(214, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 109
        Me.Label13.Text = "Target"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label12.Location = New System.Drawing.Point(30, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 13)
        Me.Label12.TabIndex = 108
        Me.Label12.Text = "Pencapaian Sasaran"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label11.Location = New System.Drawing.Point(11, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 13)
        Me.Label11.TabIndex = 107
        Me.Label11.Text = "5. Target Starter Pack"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(11, 93)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 13)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "4. Target Voucher Phisik"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(11, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "3. RS.e Aktif"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(11, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(163, 13)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "2. SP - SEV ( Aktivasi + Deposit )"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(12, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 13)
        Me.Label7.TabIndex = 103
        Me.Label7.Text = "1. Penjualan / Deposit SEV"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(728, 170)
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.Plum
        Appearance10.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox4.Appearance = Appearance10
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN5)
        Me.UltraGroupBox4.Controls.Add(Me.Label22)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN31)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN21)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN11)
        Me.UltraGroupBox4.Controls.Add(Me.Label21)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN4)
        Me.UltraGroupBox4.Controls.Add(Me.Label19)
        Me.UltraGroupBox4.Controls.Add(Me.Label20)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN3)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN2)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxKSN1)
        Me.UltraGroupBox4.Controls.Add(Me.Label23)
        Me.UltraGroupBox4.Controls.Add(Me.Label25)
        Me.UltraGroupBox4.Controls.Add(Me.Label28)
        Me.UltraGroupBox4.Controls.Add(Me.Label29)
        Me.UltraGroupBox4.Controls.Add(Me.Label30)
        Appearance12.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox4.HeaderAppearance = Appearance12
        Me.UltraGroupBox4.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox4.Location = New System.Drawing.Point(3, 6)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(722, 161)
        Me.UltraGroupBox4.TabIndex = 7
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
