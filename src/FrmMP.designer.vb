Partial Class FrmMP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TBoxGaji = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Dtp3 = New System.Windows.Forms.DateTimePicker()
        Me.TBoxFasilitas = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxL1 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxI1 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxT3 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxT2 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxT1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBoxL3 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxL2 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxI3 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxI2 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxS3 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxS2 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxS1 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxA3 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxA2 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxA1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBox74 = New System.Windows.Forms.TextBox()
        Me.TBox64 = New System.Windows.Forms.TextBox()
        Me.TBox54 = New System.Windows.Forms.TextBox()
        Me.TBox44 = New System.Windows.Forms.TextBox()
        Me.TBox34 = New System.Windows.Forms.TextBox()
        Me.TBox24 = New System.Windows.Forms.TextBox()
        Me.TBox14 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TBox73 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox72 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox71 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox63 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox53 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox43 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox62 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox52 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox42 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox61 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox51 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox41 = New System.Windows.Forms.MaskedTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TBox33 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox23 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox13 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox32 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox22 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox12 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox31 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox21 = New System.Windows.Forms.MaskedTextBox()
        Me.TBox11 = New System.Windows.Forms.MaskedTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox15 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.MTboxT7 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.MTBoxT15 = New System.Windows.Forms.TextBox()
        Me.MTBoxT14 = New System.Windows.Forms.TextBox()
        Me.MTboxT5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.MTboxT4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.mTBoxT13 = New System.Windows.Forms.TextBox()
        Me.mTBoxT12 = New System.Windows.Forms.TextBox()
        Me.MTBoxT11 = New System.Windows.Forms.TextBox()
        Me.MTboxT6 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MTboxT3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.MTboxT2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.MTboxT1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox16 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Mtbox6 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Mtbox14 = New System.Windows.Forms.TextBox()
        Me.Mtbox4 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Mtbox13 = New System.Windows.Forms.TextBox()
        Me.Mtbox12 = New System.Windows.Forms.TextBox()
        Me.Mtbox11 = New System.Windows.Forms.TextBox()
        Me.Mtbox5 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Mtbox3 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Mtbox2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Mtbox1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmMP_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.TBoxJab = New System.Windows.Forms.TextBox()
        Me.TBoxDep = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._FrmMP_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMP_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMP_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMP_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TBoxGaji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox15.SuspendLayout()
        CType(Me.MTboxT7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MTboxT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MTboxT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MTboxT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MTboxT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MTboxT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MTboxT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox16.SuspendLayout()
        CType(Me.Mtbox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mtbox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mtbox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mtbox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mtbox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mtbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmMP_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TBoxGaji)
        Me.UltraTabPageControl1.Controls.Add(Me.Dtp3)
        Me.UltraTabPageControl1.Controls.Add(Me.TBoxFasilitas)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(757, 200)
        '
        'TBoxGaji
        '
        Appearance1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGaji.Appearance = Appearance1
        Me.TBoxGaji.Location = New System.Drawing.Point(421, 45)
        Me.TBoxGaji.MaskInput = "{LOC}RP. n,nnn,nnn,nnn"
        Me.TBoxGaji.Name = "TBoxGaji"
        Me.TBoxGaji.Size = New System.Drawing.Size(187, 21)
        Me.TBoxGaji.TabIndex = 131
        '
        'Dtp3
        '
        Me.Dtp3.CustomFormat = "MM/dd/yyyy"
        Me.Dtp3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp3.Location = New System.Drawing.Point(640, 94)
        Me.Dtp3.Name = "Dtp3"
        Me.Dtp3.Size = New System.Drawing.Size(103, 20)
        Me.Dtp3.TabIndex = 125
        '
        'TBoxFasilitas
        '
        Me.TBoxFasilitas.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxFasilitas.Location = New System.Drawing.Point(421, 68)
        Me.TBoxFasilitas.Name = "TBoxFasilitas"
        Me.TBoxFasilitas.Size = New System.Drawing.Size(256, 20)
        Me.TBoxFasilitas.TabIndex = 126
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label28.Location = New System.Drawing.Point(359, 67)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 13)
        Me.Label28.TabIndex = 130
        Me.Label28.Text = "Fasilitas"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label27.Location = New System.Drawing.Point(361, 43)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 124
        Me.Label27.Text = "Gaji"
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(346, 91)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(286, 17)
        Me.RBtn2.TabIndex = 129
        Me.RBtn2.Text = "Diberhentikan dalam masa percobaan terhitung tanggal"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(346, 21)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(224, 17)
        Me.RBtn1.TabIndex = 128
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "Diterima sebagai karyawan tetap dengan :"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label26.Location = New System.Drawing.Point(343, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 13)
        Me.Label26.TabIndex = 127
        Me.Label26.Text = "Rekomedasi :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.GhostWhite
        Appearance2.BackColor2 = System.Drawing.Color.Thistle
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = Appearance2
        Me.UltraGroupBox2.Controls.Add(Me.TBoxL1)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxI1)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxT3)
        Me.UltraGroupBox2.Controls.Add(Me.Label28)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxT2)
        Me.UltraGroupBox2.Controls.Add(Me.Label27)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxT1)
        Me.UltraGroupBox2.Controls.Add(Me.RBtn1)
        Me.UltraGroupBox2.Controls.Add(Me.RBtn2)
        Me.UltraGroupBox2.Controls.Add(Me.Label26)
        Me.UltraGroupBox2.Controls.Add(Me.Label13)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxL3)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxL2)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxI3)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxI2)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxS3)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxS2)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxS1)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxA3)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxA2)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxA1)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Controls.Add(Me.Label12)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.Label8)
        Me.UltraGroupBox2.Controls.Add(Me.Label10)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Controls.Add(Me.Label6)
        Appearance3.BackColor = System.Drawing.Color.Plum
        Appearance3.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Times New Roman"
        Appearance3.FontData.SizeInPoints = 12.0!
        Appearance3.ForeColor = System.Drawing.Color.MediumPurple
        Me.UltraGroupBox2.HeaderAppearance = Appearance3
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedCompleteControl
        Me.UltraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopCenter
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 4)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(751, 194)
        Me.UltraGroupBox2.TabIndex = 89
        Me.UltraGroupBox2.Text = "Absensi"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.XPCommandArea
        '
        'TBoxL1
        '
        Me.TBoxL1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxL1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxL1.Location = New System.Drawing.Point(243, 28)
        Me.TBoxL1.Mask = "00"
        Me.TBoxL1.Name = "TBoxL1"
        Me.TBoxL1.Size = New System.Drawing.Size(34, 20)
        Me.TBoxL1.TabIndex = 120
        '
        'TBoxI1
        '
        Me.TBoxI1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxI1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxI1.Location = New System.Drawing.Point(198, 28)
        Me.TBoxI1.Mask = "00"
        Me.TBoxI1.Name = "TBoxI1"
        Me.TBoxI1.Size = New System.Drawing.Size(34, 20)
        Me.TBoxI1.TabIndex = 119
        '
        'TBoxT3
        '
        Me.TBoxT3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxT3.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxT3.Location = New System.Drawing.Point(288, 72)
        Me.TBoxT3.Mask = "00"
        Me.TBoxT3.Name = "TBoxT3"
        Me.TBoxT3.ReadOnly = True
        Me.TBoxT3.Size = New System.Drawing.Size(34, 20)
        Me.TBoxT3.TabIndex = 117
        '
        'TBoxT2
        '
        Me.TBoxT2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxT2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxT2.Location = New System.Drawing.Point(288, 50)
        Me.TBoxT2.Mask = "00"
        Me.TBoxT2.Name = "TBoxT2"
        Me.TBoxT2.ReadOnly = True
        Me.TBoxT2.Size = New System.Drawing.Size(34, 20)
        Me.TBoxT2.TabIndex = 116
        '
        'TBoxT1
        '
        Me.TBoxT1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxT1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxT1.Location = New System.Drawing.Point(288, 28)
        Me.TBoxT1.Mask = "00"
        Me.TBoxT1.Name = "TBoxT1"
        Me.TBoxT1.ReadOnly = True
        Me.TBoxT1.Size = New System.Drawing.Size(34, 20)
        Me.TBoxT1.TabIndex = 115
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label13.Location = New System.Drawing.Point(286, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 114
        Me.Label13.Text = "Total"
        '
        'TBoxL3
        '
        Me.TBoxL3.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxL3.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxL3.Location = New System.Drawing.Point(243, 72)
        Me.TBoxL3.Mask = "00"
        Me.TBoxL3.Name = "TBoxL3"
        Me.TBoxL3.Size = New System.Drawing.Size(34, 20)
        Me.TBoxL3.TabIndex = 113
        '
        'TBoxL2
        '
        Me.TBoxL2.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxL2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxL2.Location = New System.Drawing.Point(243, 50)
        Me.TBoxL2.Mask = "00"
        Me.TBoxL2.Name = "TBoxL2"
        Me.TBoxL2.Size = New System.Drawing.Size(34, 20)
        Me.TBoxL2.TabIndex = 112
        '
        'TBoxI3
        '
        Me.TBoxI3.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxI3.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxI3.Location = New System.Drawing.Point(199, 72)
        Me.TBoxI3.Mask = "00"
        Me.TBoxI3.Name = "TBoxI3"
        Me.TBoxI3.Size = New System.Drawing.Size(34, 20)
        Me.TBoxI3.TabIndex = 110
        '
        'TBoxI2
        '
        Me.TBoxI2.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxI2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxI2.Location = New System.Drawing.Point(199, 50)
        Me.TBoxI2.Mask = "00"
        Me.TBoxI2.Name = "TBoxI2"
        Me.TBoxI2.Size = New System.Drawing.Size(34, 20)
        Me.TBoxI2.TabIndex = 109
        '
        'TBoxS3
        '
        Me.TBoxS3.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxS3.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxS3.Location = New System.Drawing.Point(157, 72)
        Me.TBoxS3.Mask = "00"
        Me.TBoxS3.Name = "TBoxS3"
        Me.TBoxS3.Size = New System.Drawing.Size(34, 20)
        Me.TBoxS3.TabIndex = 107
        '
        'TBoxS2
        '
        Me.TBoxS2.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxS2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxS2.Location = New System.Drawing.Point(157, 50)
        Me.TBoxS2.Mask = "00"
        Me.TBoxS2.Name = "TBoxS2"
        Me.TBoxS2.Size = New System.Drawing.Size(34, 20)
        Me.TBoxS2.TabIndex = 106
        '
        'TBoxS1
        '
        Me.TBoxS1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxS1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxS1.Location = New System.Drawing.Point(157, 28)
        Me.TBoxS1.Mask = "00"
        Me.TBoxS1.Name = "TBoxS1"
        Me.TBoxS1.Size = New System.Drawing.Size(34, 20)
        Me.TBoxS1.TabIndex = 105
        '
        'TBoxA3
        '
        Me.TBoxA3.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxA3.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxA3.Location = New System.Drawing.Point(112, 72)
        Me.TBoxA3.Mask = "00"
        Me.TBoxA3.Name = "TBoxA3"
        Me.TBoxA3.Size = New System.Drawing.Size(34, 20)
        Me.TBoxA3.TabIndex = 104
        '
        'TBoxA2
        '
        Me.TBoxA2.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxA2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxA2.Location = New System.Drawing.Point(112, 50)
        Me.TBoxA2.Mask = "00"
        Me.TBoxA2.Name = "TBoxA2"
        Me.TBoxA2.Size = New System.Drawing.Size(34, 20)
        Me.TBoxA2.TabIndex = 103
        '
        'TBoxA1
        '
        Me.TBoxA1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxA1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxA1.Location = New System.Drawing.Point(112, 28)
        Me.TBoxA1.Mask = "00"
        Me.TBoxA1.Name = "TBoxA1"
        Me.TBoxA1.Size = New System.Drawing.Size(34, 20)
        Me.TBoxA1.TabIndex = 99
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(234, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "Lambat"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label12.Location = New System.Drawing.Point(35, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "Bulan ke III"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label11.Location = New System.Drawing.Point(35, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 101
        Me.Label11.Text = "Bulan ke II"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(204, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Ijin"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(35, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 100
        Me.Label10.Text = "Bulan ke I"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(112, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Absen"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(157, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "Sakit"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(757, 200)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.GhostWhite
        Appearance4.BackColor2 = System.Drawing.Color.Thistle
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox1.Appearance = Appearance4
        Me.UltraGroupBox1.Controls.Add(Me.TBox74)
        Me.UltraGroupBox1.Controls.Add(Me.TBox64)
        Me.UltraGroupBox1.Controls.Add(Me.TBox54)
        Me.UltraGroupBox1.Controls.Add(Me.TBox44)
        Me.UltraGroupBox1.Controls.Add(Me.TBox34)
        Me.UltraGroupBox1.Controls.Add(Me.TBox24)
        Me.UltraGroupBox1.Controls.Add(Me.TBox14)
        Me.UltraGroupBox1.Controls.Add(Me.Label15)
        Me.UltraGroupBox1.Controls.Add(Me.Label14)
        Me.UltraGroupBox1.Controls.Add(Me.TBox73)
        Me.UltraGroupBox1.Controls.Add(Me.TBox72)
        Me.UltraGroupBox1.Controls.Add(Me.TBox71)
        Me.UltraGroupBox1.Controls.Add(Me.TBox63)
        Me.UltraGroupBox1.Controls.Add(Me.TBox53)
        Me.UltraGroupBox1.Controls.Add(Me.TBox43)
        Me.UltraGroupBox1.Controls.Add(Me.TBox62)
        Me.UltraGroupBox1.Controls.Add(Me.TBox52)
        Me.UltraGroupBox1.Controls.Add(Me.TBox42)
        Me.UltraGroupBox1.Controls.Add(Me.TBox61)
        Me.UltraGroupBox1.Controls.Add(Me.TBox51)
        Me.UltraGroupBox1.Controls.Add(Me.TBox41)
        Me.UltraGroupBox1.Controls.Add(Me.Label25)
        Me.UltraGroupBox1.Controls.Add(Me.Label24)
        Me.UltraGroupBox1.Controls.Add(Me.Label23)
        Me.UltraGroupBox1.Controls.Add(Me.Label22)
        Me.UltraGroupBox1.Controls.Add(Me.TBox33)
        Me.UltraGroupBox1.Controls.Add(Me.TBox23)
        Me.UltraGroupBox1.Controls.Add(Me.TBox13)
        Me.UltraGroupBox1.Controls.Add(Me.TBox32)
        Me.UltraGroupBox1.Controls.Add(Me.TBox22)
        Me.UltraGroupBox1.Controls.Add(Me.TBox12)
        Me.UltraGroupBox1.Controls.Add(Me.TBox31)
        Me.UltraGroupBox1.Controls.Add(Me.TBox21)
        Me.UltraGroupBox1.Controls.Add(Me.TBox11)
        Me.UltraGroupBox1.Controls.Add(Me.Label16)
        Me.UltraGroupBox1.Controls.Add(Me.Label17)
        Me.UltraGroupBox1.Controls.Add(Me.Label18)
        Me.UltraGroupBox1.Controls.Add(Me.Label19)
        Me.UltraGroupBox1.Controls.Add(Me.Label20)
        Me.UltraGroupBox1.Controls.Add(Me.Label21)
        Appearance5.BackColor = System.Drawing.Color.Plum
        Appearance5.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Times New Roman"
        Appearance5.FontData.SizeInPoints = 12.0!
        Appearance5.ForeColor = System.Drawing.Color.MediumPurple
        Me.UltraGroupBox1.HeaderAppearance = Appearance5
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedCompleteControl
        Me.UltraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopCenter
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(750, 200)
        Me.UltraGroupBox1.TabIndex = 119
        Me.UltraGroupBox1.Text = "Aspek"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.XPCommandArea
        '
        'TBox74
        '
        Me.TBox74.BackColor = System.Drawing.Color.Honeydew
        Me.TBox74.Location = New System.Drawing.Point(374, 137)
        Me.TBox74.Name = "TBox74"
        Me.TBox74.Size = New System.Drawing.Size(370, 20)
        Me.TBox74.TabIndex = 141
        '
        'TBox64
        '
        Me.TBox64.BackColor = System.Drawing.Color.Honeydew
        Me.TBox64.Location = New System.Drawing.Point(374, 117)
        Me.TBox64.Name = "TBox64"
        Me.TBox64.Size = New System.Drawing.Size(370, 20)
        Me.TBox64.TabIndex = 140
        '
        'TBox54
        '
        Me.TBox54.BackColor = System.Drawing.Color.Honeydew
        Me.TBox54.Location = New System.Drawing.Point(374, 97)
        Me.TBox54.Name = "TBox54"
        Me.TBox54.Size = New System.Drawing.Size(370, 20)
        Me.TBox54.TabIndex = 139
        '
        'TBox44
        '
        Me.TBox44.BackColor = System.Drawing.Color.Honeydew
        Me.TBox44.Location = New System.Drawing.Point(374, 77)
        Me.TBox44.Name = "TBox44"
        Me.TBox44.Size = New System.Drawing.Size(370, 20)
        Me.TBox44.TabIndex = 138
        '
        'TBox34
        '
        Me.TBox34.BackColor = System.Drawing.Color.Honeydew
        Me.TBox34.Location = New System.Drawing.Point(374, 57)
        Me.TBox34.Name = "TBox34"
        Me.TBox34.Size = New System.Drawing.Size(370, 20)
        Me.TBox34.TabIndex = 137
        '
        'TBox24
        '
        Me.TBox24.BackColor = System.Drawing.Color.Honeydew
        Me.TBox24.Location = New System.Drawing.Point(374, 37)
        Me.TBox24.Name = "TBox24"
        Me.TBox24.Size = New System.Drawing.Size(370, 20)
        Me.TBox24.TabIndex = 136
        '
        'TBox14
        '
        Me.TBox14.BackColor = System.Drawing.Color.Honeydew
        Me.TBox14.Location = New System.Drawing.Point(374, 17)
        Me.TBox14.Name = "TBox14"
        Me.TBox14.Size = New System.Drawing.Size(370, 20)
        Me.TBox14.TabIndex = 99
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label15.Location = New System.Drawing.Point(499, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 13)
        Me.Label15.TabIndex = 135
        Me.Label15.Text = "Penjelasan"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Indigo
        Me.Label14.Location = New System.Drawing.Point(169, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 134
        Me.Label14.Text = "Bulan ke"
        '
        'TBox73
        '
        Me.TBox73.BackColor = System.Drawing.Color.Honeydew
        Me.TBox73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox73.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox73.Location = New System.Drawing.Point(334, 137)
        Me.TBox73.Mask = "00"
        Me.TBox73.Name = "TBox73"
        Me.TBox73.Size = New System.Drawing.Size(34, 20)
        Me.TBox73.TabIndex = 133
        '
        'TBox72
        '
        Me.TBox72.BackColor = System.Drawing.Color.Honeydew
        Me.TBox72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox72.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox72.Location = New System.Drawing.Point(286, 137)
        Me.TBox72.Mask = "00"
        Me.TBox72.Name = "TBox72"
        Me.TBox72.Size = New System.Drawing.Size(34, 20)
        Me.TBox72.TabIndex = 132
        '
        'TBox71
        '
        Me.TBox71.BackColor = System.Drawing.Color.Honeydew
        Me.TBox71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox71.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox71.Location = New System.Drawing.Point(237, 137)
        Me.TBox71.Mask = "00"
        Me.TBox71.Name = "TBox71"
        Me.TBox71.Size = New System.Drawing.Size(34, 20)
        Me.TBox71.TabIndex = 131
        '
        'TBox63
        '
        Me.TBox63.BackColor = System.Drawing.Color.Honeydew
        Me.TBox63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox63.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox63.Location = New System.Drawing.Point(334, 117)
        Me.TBox63.Mask = "00"
        Me.TBox63.Name = "TBox63"
        Me.TBox63.Size = New System.Drawing.Size(34, 20)
        Me.TBox63.TabIndex = 130
        '
        'TBox53
        '
        Me.TBox53.BackColor = System.Drawing.Color.Honeydew
        Me.TBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox53.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox53.Location = New System.Drawing.Point(334, 97)
        Me.TBox53.Mask = "00"
        Me.TBox53.Name = "TBox53"
        Me.TBox53.Size = New System.Drawing.Size(34, 20)
        Me.TBox53.TabIndex = 129
        '
        'TBox43
        '
        Me.TBox43.BackColor = System.Drawing.Color.Honeydew
        Me.TBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox43.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox43.Location = New System.Drawing.Point(334, 77)
        Me.TBox43.Mask = "00"
        Me.TBox43.Name = "TBox43"
        Me.TBox43.Size = New System.Drawing.Size(34, 20)
        Me.TBox43.TabIndex = 128
        '
        'TBox62
        '
        Me.TBox62.BackColor = System.Drawing.Color.Honeydew
        Me.TBox62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox62.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox62.Location = New System.Drawing.Point(286, 117)
        Me.TBox62.Mask = "00"
        Me.TBox62.Name = "TBox62"
        Me.TBox62.Size = New System.Drawing.Size(34, 20)
        Me.TBox62.TabIndex = 127
        '
        'TBox52
        '
        Me.TBox52.BackColor = System.Drawing.Color.Honeydew
        Me.TBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox52.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox52.Location = New System.Drawing.Point(286, 97)
        Me.TBox52.Mask = "00"
        Me.TBox52.Name = "TBox52"
        Me.TBox52.Size = New System.Drawing.Size(34, 20)
        Me.TBox52.TabIndex = 126
        '
        'TBox42
        '
        Me.TBox42.BackColor = System.Drawing.Color.Honeydew
        Me.TBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox42.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox42.Location = New System.Drawing.Point(286, 77)
        Me.TBox42.Mask = "00"
        Me.TBox42.Name = "TBox42"
        Me.TBox42.Size = New System.Drawing.Size(34, 20)
        Me.TBox42.TabIndex = 125
        '
        'TBox61
        '
        Me.TBox61.BackColor = System.Drawing.Color.Honeydew
        Me.TBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox61.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox61.Location = New System.Drawing.Point(237, 117)
        Me.TBox61.Mask = "00"
        Me.TBox61.Name = "TBox61"
        Me.TBox61.Size = New System.Drawing.Size(34, 20)
        Me.TBox61.TabIndex = 124
        '
        'TBox51
        '
        Me.TBox51.BackColor = System.Drawing.Color.Honeydew
        Me.TBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox51.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox51.Location = New System.Drawing.Point(237, 97)
        Me.TBox51.Mask = "00"
        Me.TBox51.Name = "TBox51"
        Me.TBox51.Size = New System.Drawing.Size(34, 20)
        Me.TBox51.TabIndex = 123
        '
        'TBox41
        '
        Me.TBox41.BackColor = System.Drawing.Color.Honeydew
        Me.TBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox41.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox41.Location = New System.Drawing.Point(237, 77)
        Me.TBox41.Mask = "00"
        Me.TBox41.Name = "TBox41"
        Me.TBox41.Size = New System.Drawing.Size(34, 20)
        Me.TBox41.TabIndex = 122
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label25.Location = New System.Drawing.Point(69, 141)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 13)
        Me.Label25.TabIndex = 121
        Me.Label25.Text = "Kerjasama"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Indigo
        Me.Label24.Location = New System.Drawing.Point(69, 122)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(147, 13)
        Me.Label24.TabIndex = 120
        Me.Label24.Text = "Komunikasi antar departemen"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label23.Location = New System.Drawing.Point(63, 101)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 13)
        Me.Label23.TabIndex = 119
        Me.Label23.Text = "  Kreatifitas"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Indigo
        Me.Label22.Location = New System.Drawing.Point(68, 81)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 13)
        Me.Label22.TabIndex = 118
        Me.Label22.Text = "Tanggung-jawab"
        '
        'TBox33
        '
        Me.TBox33.BackColor = System.Drawing.Color.Honeydew
        Me.TBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox33.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox33.Location = New System.Drawing.Point(334, 57)
        Me.TBox33.Mask = "00"
        Me.TBox33.Name = "TBox33"
        Me.TBox33.Size = New System.Drawing.Size(34, 20)
        Me.TBox33.TabIndex = 110
        '
        'TBox23
        '
        Me.TBox23.BackColor = System.Drawing.Color.Honeydew
        Me.TBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox23.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox23.Location = New System.Drawing.Point(334, 37)
        Me.TBox23.Mask = "00"
        Me.TBox23.Name = "TBox23"
        Me.TBox23.Size = New System.Drawing.Size(34, 20)
        Me.TBox23.TabIndex = 109
        '
        'TBox13
        '
        Me.TBox13.BackColor = System.Drawing.Color.Honeydew
        Me.TBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox13.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox13.Location = New System.Drawing.Point(334, 17)
        Me.TBox13.Mask = "00"
        Me.TBox13.Name = "TBox13"
        Me.TBox13.Size = New System.Drawing.Size(34, 20)
        Me.TBox13.TabIndex = 108
        '
        'TBox32
        '
        Me.TBox32.BackColor = System.Drawing.Color.Honeydew
        Me.TBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox32.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox32.Location = New System.Drawing.Point(286, 57)
        Me.TBox32.Mask = "00"
        Me.TBox32.Name = "TBox32"
        Me.TBox32.Size = New System.Drawing.Size(34, 20)
        Me.TBox32.TabIndex = 107
        '
        'TBox22
        '
        Me.TBox22.BackColor = System.Drawing.Color.Honeydew
        Me.TBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox22.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox22.Location = New System.Drawing.Point(286, 37)
        Me.TBox22.Mask = "00"
        Me.TBox22.Name = "TBox22"
        Me.TBox22.Size = New System.Drawing.Size(34, 20)
        Me.TBox22.TabIndex = 106
        '
        'TBox12
        '
        Me.TBox12.BackColor = System.Drawing.Color.Honeydew
        Me.TBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox12.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox12.Location = New System.Drawing.Point(286, 17)
        Me.TBox12.Mask = "00"
        Me.TBox12.Name = "TBox12"
        Me.TBox12.Size = New System.Drawing.Size(34, 20)
        Me.TBox12.TabIndex = 105
        '
        'TBox31
        '
        Me.TBox31.BackColor = System.Drawing.Color.Honeydew
        Me.TBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox31.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox31.Location = New System.Drawing.Point(237, 57)
        Me.TBox31.Mask = "00"
        Me.TBox31.Name = "TBox31"
        Me.TBox31.Size = New System.Drawing.Size(34, 20)
        Me.TBox31.TabIndex = 104
        '
        'TBox21
        '
        Me.TBox21.BackColor = System.Drawing.Color.Honeydew
        Me.TBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox21.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox21.Location = New System.Drawing.Point(237, 37)
        Me.TBox21.Mask = "00"
        Me.TBox21.Name = "TBox21"
        Me.TBox21.Size = New System.Drawing.Size(34, 20)
        Me.TBox21.TabIndex = 103
        '
        'TBox11
        '
        Me.TBox11.BackColor = System.Drawing.Color.Honeydew
        Me.TBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox11.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBox11.Location = New System.Drawing.Point(237, 17)
        Me.TBox11.Mask = "00"
        Me.TBox11.Name = "TBox11"
        Me.TBox11.Size = New System.Drawing.Size(34, 20)
        Me.TBox11.TabIndex = 99
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label16.Location = New System.Drawing.Point(68, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(132, 13)
        Me.Label16.TabIndex = 102
        Me.Label16.Text = "Membangun Kepercayaan"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Indigo
        Me.Label17.Location = New System.Drawing.Point(69, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 101
        Me.Label17.Text = "Hasil Kerja"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label18.Location = New System.Drawing.Point(339, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 13)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "III"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label19.Location = New System.Drawing.Point(67, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 13)
        Me.Label19.TabIndex = 100
        Me.Label19.Text = " Kualitas Kerja"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label20.Location = New System.Drawing.Point(246, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 13)
        Me.Label20.TabIndex = 99
        Me.Label20.Text = "I"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label21.Location = New System.Drawing.Point(294, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 100
        Me.Label21.Text = "II"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox15)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(757, 200)
        '
        'UltraGroupBox15
        '
        Me.UltraGroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.Plum
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox15.Appearance = Appearance6
        Me.UltraGroupBox15.Controls.Add(Me.MTboxT7)
        Me.UltraGroupBox15.Controls.Add(Me.Label48)
        Me.UltraGroupBox15.Controls.Add(Me.MTBoxT15)
        Me.UltraGroupBox15.Controls.Add(Me.MTBoxT14)
        Me.UltraGroupBox15.Controls.Add(Me.MTboxT5)
        Me.UltraGroupBox15.Controls.Add(Me.MTboxT4)
        Me.UltraGroupBox15.Controls.Add(Me.Label32)
        Me.UltraGroupBox15.Controls.Add(Me.Label33)
        Me.UltraGroupBox15.Controls.Add(Me.mTBoxT13)
        Me.UltraGroupBox15.Controls.Add(Me.mTBoxT12)
        Me.UltraGroupBox15.Controls.Add(Me.MTBoxT11)
        Me.UltraGroupBox15.Controls.Add(Me.MTboxT6)
        Me.UltraGroupBox15.Controls.Add(Me.Label29)
        Me.UltraGroupBox15.Controls.Add(Me.MTboxT3)
        Me.UltraGroupBox15.Controls.Add(Me.MTboxT2)
        Me.UltraGroupBox15.Controls.Add(Me.MTboxT1)
        Me.UltraGroupBox15.Controls.Add(Me.Label30)
        Me.UltraGroupBox15.Controls.Add(Me.Label31)
        Me.UltraGroupBox15.Controls.Add(Me.Label34)
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox15.HeaderAppearance = Appearance7
        Me.UltraGroupBox15.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedCompleteControl
        Me.UltraGroupBox15.Location = New System.Drawing.Point(6, -3)
        Me.UltraGroupBox15.Name = "UltraGroupBox15"
        Me.UltraGroupBox15.Size = New System.Drawing.Size(745, 206)
        Me.UltraGroupBox15.TabIndex = 8
        '
        'MTboxT7
        '
        Appearance8.BackColor = System.Drawing.Color.Honeydew
        Me.MTboxT7.Appearance = Appearance8
        Me.MTboxT7.Location = New System.Drawing.Point(312, 140)
        Me.MTboxT7.MaskInput = "{LOC} nnn.nn"
        Me.MTboxT7.Name = "MTboxT7"
        Me.MTboxT7.Size = New System.Drawing.Size(56, 21)
        Me.MTboxT7.TabIndex = 158
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label48.Location = New System.Drawing.Point(148, 141)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(160, 13)
        Me.Label48.TabIndex = 157
        Me.Label48.Text = "Nilai sasaran yang dicapai "
        '
        'MTBoxT15
        '
        Me.MTBoxT15.BackColor = System.Drawing.Color.Honeydew
        Me.MTBoxT15.Location = New System.Drawing.Point(140, 107)
        Me.MTBoxT15.Name = "MTBoxT15"
        Me.MTBoxT15.Size = New System.Drawing.Size(599, 20)
        Me.MTBoxT15.TabIndex = 156
        '
        'MTBoxT14
        '
        Me.MTBoxT14.BackColor = System.Drawing.Color.Honeydew
        Me.MTBoxT14.Location = New System.Drawing.Point(140, 85)
        Me.MTBoxT14.Name = "MTBoxT14"
        Me.MTBoxT14.Size = New System.Drawing.Size(599, 20)
        Me.MTBoxT14.TabIndex = 155
        '
        'MTboxT5
        '
        Appearance9.BackColor = System.Drawing.Color.Honeydew
        Me.MTboxT5.Appearance = Appearance9
        Me.MTboxT5.Location = New System.Drawing.Point(99, 106)
        Me.MTboxT5.MaskInput = "{LOC} n"
        Me.MTboxT5.Name = "MTboxT5"
        Me.MTboxT5.Size = New System.Drawing.Size(35, 21)
        Me.MTboxT5.TabIndex = 154
        '
        'MTboxT4
        '
        Appearance10.BackColor = System.Drawing.Color.Honeydew
        Me.MTboxT4.Appearance = Appearance10
        Me.MTboxT4.Location = New System.Drawing.Point(99, 84)
        Me.MTboxT4.MaskInput = "{LOC} n"
        Me.MTboxT4.Name = "MTboxT4"
        Me.MTboxT4.Size = New System.Drawing.Size(35, 21)
        Me.MTboxT4.TabIndex = 153
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label32.Location = New System.Drawing.Point(23, 110)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 13)
        Me.Label32.TabIndex = 152
        Me.Label32.Text = "Organisasi"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label33.Location = New System.Drawing.Point(23, 87)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 13)
        Me.Label33.TabIndex = 151
        Me.Label33.Text = "Daya Paham"
        '
        'mTBoxT13
        '
        Me.mTBoxT13.BackColor = System.Drawing.Color.Honeydew
        Me.mTBoxT13.Location = New System.Drawing.Point(140, 62)
        Me.mTBoxT13.Name = "mTBoxT13"
        Me.mTBoxT13.Size = New System.Drawing.Size(599, 20)
        Me.mTBoxT13.TabIndex = 150
        '
        'mTBoxT12
        '
        Me.mTBoxT12.BackColor = System.Drawing.Color.Honeydew
        Me.mTBoxT12.Location = New System.Drawing.Point(140, 40)
        Me.mTBoxT12.Name = "mTBoxT12"
        Me.mTBoxT12.Size = New System.Drawing.Size(599, 20)
        Me.mTBoxT12.TabIndex = 149
        '
        'MTBoxT11
        '
        Me.MTBoxT11.BackColor = System.Drawing.Color.Honeydew
        Me.MTBoxT11.Location = New System.Drawing.Point(140, 18)
        Me.MTBoxT11.Name = "MTBoxT11"
        Me.MTBoxT11.Size = New System.Drawing.Size(599, 20)
        Me.MTBoxT11.TabIndex = 141
        '
        'MTboxT6
        '
        Appearance11.BackColor = System.Drawing.Color.Honeydew
        Me.MTboxT6.Appearance = Appearance11
        Me.MTboxT6.Location = New System.Drawing.Point(97, 136)
        Me.MTboxT6.MaskInput = "{LOC} nn"
        Me.MTboxT6.Name = "MTboxT6"
        Me.MTboxT6.Size = New System.Drawing.Size(35, 21)
        Me.MTboxT6.TabIndex = 148
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label29.Location = New System.Drawing.Point(43, 140)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 13)
        Me.Label29.TabIndex = 147
        Me.Label29.Text = "Total"
        '
        'MTboxT3
        '
        Appearance12.BackColor = System.Drawing.Color.Honeydew
        Me.MTboxT3.Appearance = Appearance12
        Me.MTboxT3.Location = New System.Drawing.Point(99, 61)
        Me.MTboxT3.MaskInput = "{LOC} n"
        Me.MTboxT3.Name = "MTboxT3"
        Me.MTboxT3.Size = New System.Drawing.Size(35, 21)
        Me.MTboxT3.TabIndex = 146
        '
        'MTboxT2
        '
        Appearance13.BackColor = System.Drawing.Color.Honeydew
        Me.MTboxT2.Appearance = Appearance13
        Me.MTboxT2.Location = New System.Drawing.Point(99, 39)
        Me.MTboxT2.MaskInput = "{LOC} n"
        Me.MTboxT2.Name = "MTboxT2"
        Me.MTboxT2.Size = New System.Drawing.Size(35, 21)
        Me.MTboxT2.TabIndex = 145
        '
        'MTboxT1
        '
        Appearance14.BackColor = System.Drawing.Color.Honeydew
        Me.MTboxT1.Appearance = Appearance14
        Me.MTboxT1.Location = New System.Drawing.Point(99, 17)
        Me.MTboxT1.MaskInput = "{LOC} n"
        Me.MTboxT1.Name = "MTboxT1"
        Me.MTboxT1.Size = New System.Drawing.Size(35, 21)
        Me.MTboxT1.TabIndex = 144
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label30.Location = New System.Drawing.Point(23, 65)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(68, 13)
        Me.Label30.TabIndex = 143
        Me.Label30.Text = "Produktivitas"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label31.Location = New System.Drawing.Point(23, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 142
        Me.Label31.Text = "Kualitas kerja"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label34.Location = New System.Drawing.Point(24, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 140
        Me.Label34.Text = "Wawasan"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox16)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(757, 200)
        '
        'UltraGroupBox16
        '
        Me.UltraGroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.Plum
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox16.Appearance = Appearance15
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox6)
        Me.UltraGroupBox16.Controls.Add(Me.Label52)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox14)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox4)
        Me.UltraGroupBox16.Controls.Add(Me.Label35)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox13)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox12)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox11)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox5)
        Me.UltraGroupBox16.Controls.Add(Me.Label36)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox3)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox2)
        Me.UltraGroupBox16.Controls.Add(Me.Mtbox1)
        Me.UltraGroupBox16.Controls.Add(Me.Label37)
        Me.UltraGroupBox16.Controls.Add(Me.Label38)
        Me.UltraGroupBox16.Controls.Add(Me.Label39)
        Appearance16.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox16.HeaderAppearance = Appearance16
        Me.UltraGroupBox16.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedCompleteControl
        Me.UltraGroupBox16.Location = New System.Drawing.Point(5, -4)
        Me.UltraGroupBox16.Name = "UltraGroupBox16"
        Me.UltraGroupBox16.Size = New System.Drawing.Size(746, 208)
        Me.UltraGroupBox16.TabIndex = 9
        '
        'Mtbox6
        '
        Appearance17.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox6.Appearance = Appearance17
        Me.Mtbox6.Location = New System.Drawing.Point(374, 119)
        Me.Mtbox6.MaskInput = "{LOC} nnn.nn"
        Me.Mtbox6.Name = "Mtbox6"
        Me.Mtbox6.Size = New System.Drawing.Size(56, 21)
        Me.Mtbox6.TabIndex = 174
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label52.Location = New System.Drawing.Point(210, 120)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(160, 13)
        Me.Label52.TabIndex = 173
        Me.Label52.Text = "Nilai sasaran yang dicapai "
        '
        'Mtbox14
        '
        Me.Mtbox14.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox14.Location = New System.Drawing.Point(209, 89)
        Me.Mtbox14.Name = "Mtbox14"
        Me.Mtbox14.Size = New System.Drawing.Size(516, 20)
        Me.Mtbox14.TabIndex = 172
        '
        'Mtbox4
        '
        Appearance18.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox4.Appearance = Appearance18
        Me.Mtbox4.Location = New System.Drawing.Point(168, 88)
        Me.Mtbox4.MaskInput = "{LOC} n"
        Me.Mtbox4.Name = "Mtbox4"
        Me.Mtbox4.Size = New System.Drawing.Size(35, 21)
        Me.Mtbox4.TabIndex = 170
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label35.Location = New System.Drawing.Point(13, 90)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 13)
        Me.Label35.TabIndex = 168
        Me.Label35.Text = "Perilaku"
        '
        'Mtbox13
        '
        Me.Mtbox13.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox13.Location = New System.Drawing.Point(209, 66)
        Me.Mtbox13.Name = "Mtbox13"
        Me.Mtbox13.Size = New System.Drawing.Size(516, 20)
        Me.Mtbox13.TabIndex = 167
        '
        'Mtbox12
        '
        Me.Mtbox12.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox12.Location = New System.Drawing.Point(209, 44)
        Me.Mtbox12.Name = "Mtbox12"
        Me.Mtbox12.Size = New System.Drawing.Size(516, 20)
        Me.Mtbox12.TabIndex = 166
        '
        'Mtbox11
        '
        Me.Mtbox11.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox11.Location = New System.Drawing.Point(209, 22)
        Me.Mtbox11.Name = "Mtbox11"
        Me.Mtbox11.Size = New System.Drawing.Size(516, 20)
        Me.Mtbox11.TabIndex = 158
        '
        'Mtbox5
        '
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Mtbox5.Appearance = Appearance19
        Me.Mtbox5.Location = New System.Drawing.Point(167, 115)
        Me.Mtbox5.MaskInput = "{LOC} nn"
        Me.Mtbox5.Name = "Mtbox5"
        Me.Mtbox5.ReadOnly = True
        Me.Mtbox5.Size = New System.Drawing.Size(35, 21)
        Me.Mtbox5.TabIndex = 165
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label36.Location = New System.Drawing.Point(113, 119)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(36, 13)
        Me.Label36.TabIndex = 164
        Me.Label36.Text = "Total"
        '
        'Mtbox3
        '
        Appearance20.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox3.Appearance = Appearance20
        Me.Mtbox3.Location = New System.Drawing.Point(168, 65)
        Me.Mtbox3.MaskInput = "{LOC} n"
        Me.Mtbox3.Name = "Mtbox3"
        Me.Mtbox3.Size = New System.Drawing.Size(35, 21)
        Me.Mtbox3.TabIndex = 163
        '
        'Mtbox2
        '
        Appearance21.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox2.Appearance = Appearance21
        Me.Mtbox2.Location = New System.Drawing.Point(168, 43)
        Me.Mtbox2.MaskInput = "{LOC} n"
        Me.Mtbox2.Name = "Mtbox2"
        Me.Mtbox2.Size = New System.Drawing.Size(35, 21)
        Me.Mtbox2.TabIndex = 162
        '
        'Mtbox1
        '
        Appearance22.BackColor = System.Drawing.Color.Honeydew
        Me.Mtbox1.Appearance = Appearance22
        Me.Mtbox1.Location = New System.Drawing.Point(168, 21)
        Me.Mtbox1.MaskInput = "{LOC} n"
        Me.Mtbox1.Name = "Mtbox1"
        Me.Mtbox1.Size = New System.Drawing.Size(35, 21)
        Me.Mtbox1.TabIndex = 161
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label37.Location = New System.Drawing.Point(13, 68)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 13)
        Me.Label37.TabIndex = 160
        Me.Label37.Text = "Hubungan dengan Pelanggan"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label38.Location = New System.Drawing.Point(13, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(76, 13)
        Me.Label38.TabIndex = 159
        Me.Label38.Text = "Kerjasama Tim"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label39.Location = New System.Drawing.Point(14, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(127, 13)
        Me.Label39.TabIndex = 157
        Me.Label39.Text = "Independensi dan Inisiatif"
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
        Appearance23.BackColor = System.Drawing.Color.Plum
        Appearance23.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Me.TBarM.Appearance = Appearance23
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance24.Image = My.Resources.Resources.gbrnew
        ButtonTool1.SharedProps.AppearancesLarge.Appearance = Appearance24
        ButtonTool1.SharedProps.Caption = "Baru"
        ButtonTool1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool1.SharedProps.ToolTipText = "Baru"
        Appearance25.Image = My.Resources.Resources.gbrsave
        ButtonTool2.SharedProps.AppearancesLarge.Appearance = Appearance25
        ButtonTool2.SharedProps.Caption = "Simpan"
        ButtonTool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool2.SharedProps.ToolTipText = "Simpan"
        Appearance26.Image = My.Resources.Resources.gbrdelete
        ButtonTool3.SharedProps.AppearancesLarge.Appearance = Appearance26
        ButtonTool3.SharedProps.Caption = "Hapus"
        ButtonTool3.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool3.SharedProps.ToolTipText = "Hapus"
        Appearance27.Image = My.Resources.Resources.gbrPrint
        ButtonTool4.SharedProps.AppearancesLarge.Appearance = Appearance27
        ButtonTool4.SharedProps.Caption = "Cetak"
        ButtonTool4.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool4.SharedProps.ToolTipText = "Cetak"
        Appearance28.Image = My.Resources.Resources.gbrexit
        ButtonTool5.SharedProps.AppearancesLarge.Appearance = Appearance28
        ButtonTool5.SharedProps.Caption = "Keluar"
        ButtonTool5.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool5.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmMP_Fill_Panel
        '
        Me.FrmMP_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmMP_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmMP_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmMP_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmMP_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmMP_Fill_Panel.Name = "FrmMP_Fill_Panel"
        Me.FrmMP_Fill_Panel.Size = New System.Drawing.Size(764, 354)
        Me.FrmMP_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance29.BackColor = System.Drawing.Color.Lavender
        Me.UltraTabControl1.Appearance = Appearance29
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(3, 130)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(761, 226)
        Me.UltraTabControl1.TabIndex = 124
        UltraTab9.TabPage = Me.UltraTabPageControl1
        UltraTab9.Text = "Absensi"
        UltraTab10.TabPage = Me.UltraTabPageControl2
        UltraTab10.Text = "Aspek"
        UltraTab11.TabPage = Me.UltraTabPageControl3
        UltraTab11.Text = "Keahlian Teknis"
        UltraTab12.TabPage = Me.UltraTabPageControl4
        UltraTab12.Text = "Kualitas Pribadi"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9, UltraTab10, UltraTab11, UltraTab12})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(757, 200)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.BackColor = System.Drawing.Color.GhostWhite
        Appearance30.BackColor2 = System.Drawing.Color.Thistle
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Gbox1.Appearance = Appearance30
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.DTP2)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.DTP1)
        Me.Gbox1.Controls.Add(Me.TBoxJab)
        Me.Gbox1.Controls.Add(Me.TBoxDep)
        Me.Gbox1.Controls.Add(Me.Label82)
        Me.Gbox1.Controls.Add(Me.Label86)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.TBoxNik)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance31.BackColor = System.Drawing.Color.Plum
        Appearance31.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Times New Roman"
        Appearance31.FontData.SizeInPoints = 16.0!
        Appearance31.ForeColor = System.Drawing.Color.MediumPurple
        Me.Gbox1.HeaderAppearance = Appearance31
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedCompleteControl
        Me.Gbox1.Location = New System.Drawing.Point(3, 2)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 126)
        Me.Gbox1.TabIndex = 10
        Me.Gbox1.Text = "Hasil Penilaian Karyawan Masa Percobaan"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(4, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Tgl Penilaian"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(521, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 13)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "Akhir Masa Percobaan"
        '
        'DTP2
        '
        Me.DTP2.CustomFormat = "MM/dd/yyyy"
        Me.DTP2.Enabled = False
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP2.Location = New System.Drawing.Point(641, 100)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(103, 20)
        Me.DTP2.TabIndex = 97
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(320, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Mulai Bekerja"
        '
        'DTP1
        '
        Me.DTP1.CustomFormat = "MM/dd/yyyy"
        Me.DTP1.Enabled = False
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1.Location = New System.Drawing.Point(396, 100)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(103, 20)
        Me.DTP1.TabIndex = 93
        '
        'TBoxJab
        '
        Me.TBoxJab.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxJab.Location = New System.Drawing.Point(474, 57)
        Me.TBoxJab.Name = "TBoxJab"
        Me.TBoxJab.ReadOnly = True
        Me.TBoxJab.Size = New System.Drawing.Size(273, 20)
        Me.TBoxJab.TabIndex = 90
        '
        'TBoxDep
        '
        Me.TBoxDep.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxDep.Location = New System.Drawing.Point(474, 36)
        Me.TBoxDep.Name = "TBoxDep"
        Me.TBoxDep.ReadOnly = True
        Me.TBoxDep.Size = New System.Drawing.Size(273, 20)
        Me.TBoxDep.TabIndex = 89
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label82.Location = New System.Drawing.Point(370, 62)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(89, 13)
        Me.Label82.TabIndex = 85
        Me.Label82.Text = "Bagian / Jabatan"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label86.Location = New System.Drawing.Point(394, 40)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(65, 13)
        Me.Label86.TabIndex = 86
        Me.Label86.Text = "Departemen"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(34, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 79
        Me.Label3.Text = "Nama"
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxNama.Location = New System.Drawing.Point(74, 58)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.Size = New System.Drawing.Size(248, 20)
        Me.TBoxNama.TabIndex = 78
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(74, 80)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 38
        Me.DTPTgl.Tag = "0"
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(75, 36)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(38, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "N I K "
        '
        '_FrmMP_Toolbars_Dock_Area_Left
        '
        Me._FrmMP_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMP_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmMP_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMP_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMP_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmMP_Toolbars_Dock_Area_Left.Name = "_FrmMP_Toolbars_Dock_Area_Left"
        Me._FrmMP_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 354)
        Me._FrmMP_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmMP_Toolbars_Dock_Area_Right
        '
        Me._FrmMP_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMP_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmMP_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMP_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMP_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmMP_Toolbars_Dock_Area_Right.Name = "_FrmMP_Toolbars_Dock_Area_Right"
        Me._FrmMP_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 354)
        Me._FrmMP_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmMP_Toolbars_Dock_Area_Top
        '
        Me._FrmMP_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMP_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmMP_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMP_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMP_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMP_Toolbars_Dock_Area_Top.Name = "_FrmMP_Toolbars_Dock_Area_Top"
        Me._FrmMP_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmMP_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmMP_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMP_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMP_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmMP_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMP_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMP_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 411)
        Me._FrmMP_Toolbars_Dock_Area_Bottom.Name = "_FrmMP_Toolbars_Dock_Area_Bottom"
        Me._FrmMP_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmMP_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmMP_Fill_Panel)
        Me.Controls.Add(Me._FrmMP_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMP_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMP_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmMP_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmMP"
        Me.Text = "Hasil Penilaian Masa Percobaan"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TBoxGaji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox15.ResumeLayout(False)
        Me.UltraGroupBox15.PerformLayout()
        CType(Me.MTboxT7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MTboxT5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MTboxT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MTboxT6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MTboxT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MTboxT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MTboxT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox16.ResumeLayout(False)
        Me.UltraGroupBox16.PerformLayout()
        CType(Me.Mtbox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mtbox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mtbox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mtbox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mtbox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mtbox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmMP_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
