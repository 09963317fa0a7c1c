<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGLJurnalBank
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
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBoxNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RBtnJns1 = New System.Windows.Forms.RadioButton()
        Me.RBtnJns2 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBoxBukti = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBoBank = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBoxCek = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBoxCekNama = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBoxKet = New System.Windows.Forms.TextBox()
        Me.GrdDetail = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSJurnal = New System.Data.DataSet()
        Me.DTDetail = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CETotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CBoBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSJurnal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CETotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TBarM.ShowQuickCustomizeButton = False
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
        '_FrmGLJurnalBank_Toolbars_Dock_Area_Top
        '
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Olive
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.Name = "_FrmGLJurnalBank_Toolbars_Dock_Area_Top"
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(884, 61)
        Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Olive
        Appearance17.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance17.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance17
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxNo)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.DtpTgl)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnJns1)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnJns2)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxBukti)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.CBoBank)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxCek)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxCekNama)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKet)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 64)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(878, 122)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "JURNAL BANK"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.Text = "No. Jurnal"
        '
        'TBoxNo
        '
        Me.TBoxNo.Location = New System.Drawing.Point(110, 21)
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(230, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.Text = "Tanggal"
        '
        'DtpTgl
        '
        Me.DtpTgl.CustomFormat = "dd/MM/yyyy"
        Me.DtpTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTgl.Location = New System.Drawing.Point(300, 21)
        Me.DtpTgl.Name = "DtpTgl"
        Me.DtpTgl.Size = New System.Drawing.Size(100, 20)
        Me.DtpTgl.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(420, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.Text = "Jenis :"
        '
        'RBtnJns1
        '
        Me.RBtnJns1.AutoSize = True
        Me.RBtnJns1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnJns1.Checked = True
        Me.RBtnJns1.ForeColor = System.Drawing.Color.Yellow
        Me.RBtnJns1.Location = New System.Drawing.Point(470, 22)
        Me.RBtnJns1.Name = "RBtnJns1"
        Me.RBtnJns1.Size = New System.Drawing.Size(80, 17)
        Me.RBtnJns1.TabIndex = 3
        Me.RBtnJns1.TabStop = True
        Me.RBtnJns1.Text = "Masuk"
        Me.RBtnJns1.UseVisualStyleBackColor = False
        '
        'RBtnJns2
        '
        Me.RBtnJns2.AutoSize = True
        Me.RBtnJns2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnJns2.ForeColor = System.Drawing.Color.Yellow
        Me.RBtnJns2.Location = New System.Drawing.Point(560, 22)
        Me.RBtnJns2.Name = "RBtnJns2"
        Me.RBtnJns2.Size = New System.Drawing.Size(90, 17)
        Me.RBtnJns2.TabIndex = 4
        Me.RBtnJns2.Text = "Keluar"
        Me.RBtnJns2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(20, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.Text = "No. Bukti"
        '
        'TBoxBukti
        '
        Me.TBoxBukti.Location = New System.Drawing.Point(110, 51)
        Me.TBoxBukti.Name = "TBoxBukti"
        Me.TBoxBukti.Size = New System.Drawing.Size(150, 20)
        Me.TBoxBukti.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(280, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.Text = "Rek. Bank"
        '
        'CBoBank
        '
        Me.CBoBank.Location = New System.Drawing.Point(370, 51)
        Me.CBoBank.Name = "CBoBank"
        Me.CBoBank.Size = New System.Drawing.Size(200, 22)
        Me.CBoBank.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(590, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.Text = "No. Cek"
        '
        'TBoxCek
        '
        Me.TBoxCek.Location = New System.Drawing.Point(660, 51)
        Me.TBoxCek.Name = "TBoxCek"
        Me.TBoxCek.Size = New System.Drawing.Size(200, 20)
        Me.TBoxCek.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(590, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.Text = "Atas Nama"
        '
        'TBoxCekNama
        '
        Me.TBoxCekNama.Location = New System.Drawing.Point(660, 81)
        Me.TBoxCekNama.Name = "TBoxCekNama"
        Me.TBoxCekNama.Size = New System.Drawing.Size(200, 20)
        Me.TBoxCekNama.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(20, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.Text = "Keterangan"
        '
        'TBoxKet
        '
        Me.TBoxKet.Location = New System.Drawing.Point(110, 81)
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(460, 20)
        Me.TBoxKet.TabIndex = 10
        '
        'DSJurnal
        '
        Me.DSJurnal.DataSetName = "DSJurnal"
        Me.DSJurnal.Tables.AddRange(New System.Data.DataTable() {Me.DTDetail})
        '
        'DTDetail
        '
        Me.DTDetail.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DTDetail.TableName = "Detail"
        Me.DataColumn1.Caption = "No. Rekening"
        Me.DataColumn1.ColumnName = "norek"
        Me.DataColumn2.Caption = "Dept"
        Me.DataColumn2.ColumnName = "kd_dep"
        Me.DataColumn3.Caption = "Jumlah"
        Me.DataColumn3.ColumnName = "jumlah"
        Me.DataColumn3.DataType = GetType(Decimal)
        Me.DataColumn3.DefaultValue = 0D
        Me.DataColumn4.Caption = "No. Ref"
        Me.DataColumn4.ColumnName = "noref"
        Me.DataColumn5.Caption = "Keterangan"
        Me.DataColumn5.ColumnName = "remarks"
        '
        'GrdDetail
        '
        Me.GrdDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdDetail.DataMember = "Detail"
        Me.GrdDetail.DataSource = Me.DSJurnal
        Me.GrdDetail.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GrdDetail.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdDetail.Location = New System.Drawing.Point(3, 190)
        Me.GrdDetail.Name = "GrdDetail"
        Me.GrdDetail.Size = New System.Drawing.Size(878, 236)
        Me.GrdDetail.TabIndex = 11
        Me.GrdDetail.Text = "Detail Jurnal"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(640, 435)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.Text = "Total"
        '
        'CETotal
        '
        Me.CETotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CETotal.Location = New System.Drawing.Point(695, 432)
        Me.CETotal.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CETotal.Name = "CETotal"
        Me.CETotal.ReadOnly = True
        Me.CETotal.Size = New System.Drawing.Size(183, 20)
        Me.CETotal.TabIndex = 10
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmGLJurnalBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(884, 460)
        Me.Controls.Add(Me.CETotal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GrdDetail)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._FrmGLJurnalBank_Toolbars_Dock_Area_Top)
        Me.Name = "FrmGLJurnalBank"
        Me.ShowIcon = False
        Me.Text = "Jurnal Bank"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBoBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.GrdDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSJurnal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CETotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmGLJurnalBank_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBoxNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RBtnJns1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnJns2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBoxBukti As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CBoBank As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBoxCek As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBoxCekNama As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBoxKet As System.Windows.Forms.TextBox
    Friend WithEvents GrdDetail As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DSJurnal As System.Data.DataSet
    Friend WithEvents DTDetail As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CETotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
End Class
