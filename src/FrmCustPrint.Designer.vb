<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCustPrint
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CBoxAktif = New System.Windows.Forms.CheckBox()
        Me.RbtnT6 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RbtnT5 = New System.Windows.Forms.RadioButton()
        Me.CBoxTampil = New System.Windows.Forms.ComboBox()
        Me.DtpMG2 = New System.Windows.Forms.DateTimePicker()
        Me.DtpMG1 = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RbtnT3 = New System.Windows.Forms.RadioButton()
        Me.RbtnT4 = New System.Windows.Forms.RadioButton()
        Me.LblLKNo = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CBoxIOC = New System.Windows.Forms.CheckBox()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance4.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance4
        Me.UltraGroupBox1.Controls.Add(Me.CBoxIOC)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxAktif)
        Me.UltraGroupBox1.Controls.Add(Me.RbtnT6)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.RbtnT5)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxTampil)
        Me.UltraGroupBox1.Controls.Add(Me.DtpMG2)
        Me.UltraGroupBox1.Controls.Add(Me.DtpMG1)
        Me.UltraGroupBox1.Controls.Add(Me.Label34)
        Me.UltraGroupBox1.Controls.Add(Me.Label33)
        Me.UltraGroupBox1.Controls.Add(Me.RbtnT3)
        Me.UltraGroupBox1.Controls.Add(Me.RbtnT4)
        Me.UltraGroupBox1.Controls.Add(Me.LblLKNo)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 11.0!
        Appearance2.ForeColor = System.Drawing.SystemColors.InactiveBorder
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance2
        Me.UltraGroupBox1.HeaderBorderStyle = CType(6, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(787, 122)
        Me.UltraGroupBox1.TabIndex = 83
        Me.UltraGroupBox1.Text = "PRINT DATA PELANGGAN SEV"
        '
        'CBoxAktif
        '
        Me.CBoxAktif.AutoSize = True
        Me.CBoxAktif.BackColor = System.Drawing.Color.Transparent
        Me.CBoxAktif.ForeColor = System.Drawing.Color.Ivory
        Me.CBoxAktif.Location = New System.Drawing.Point(207, 99)
        Me.CBoxAktif.Name = "CBoxAktif"
        Me.CBoxAktif.Size = New System.Drawing.Size(200, 17)
        Me.CBoxAktif.TabIndex = 115
        Me.CBoxAktif.Text = "Tampilkan Pelanggan yang aktif saja"
        Me.CBoxAktif.UseVisualStyleBackColor = False
        '
        'RbtnT6
        '
        Me.RbtnT6.AutoSize = True
        Me.RbtnT6.BackColor = System.Drawing.Color.Transparent
        Me.RbtnT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT6.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT6.Location = New System.Drawing.Point(487, 26)
        Me.RbtnT6.Name = "RbtnT6"
        Me.RbtnT6.Size = New System.Drawing.Size(64, 17)
        Me.RbtnT6.TabIndex = 114
        Me.RbtnT6.Text = "Cluster"
        Me.RbtnT6.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(197, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Tgl Mulai Gabung"
        '
        'RbtnT5
        '
        Me.RbtnT5.AutoSize = True
        Me.RbtnT5.BackColor = System.Drawing.Color.Transparent
        Me.RbtnT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT5.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT5.Location = New System.Drawing.Point(413, 26)
        Me.RbtnT5.Name = "RbtnT5"
        Me.RbtnT5.Size = New System.Drawing.Size(68, 17)
        Me.RbtnT5.TabIndex = 112
        Me.RbtnT5.Text = "Cabang"
        Me.RbtnT5.UseVisualStyleBackColor = False
        '
        'CBoxTampil
        '
        Me.CBoxTampil.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxTampil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxTampil.FormattingEnabled = True
        Me.CBoxTampil.Items.AddRange(New Object() {"Laki-Laki", "Perempuan"})
        Me.CBoxTampil.Location = New System.Drawing.Point(292, 78)
        Me.CBoxTampil.Name = "CBoxTampil"
        Me.CBoxTampil.Size = New System.Drawing.Size(250, 21)
        Me.CBoxTampil.TabIndex = 108
        '
        'DtpMG2
        '
        Me.DtpMG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpMG2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpMG2.Location = New System.Drawing.Point(431, 52)
        Me.DtpMG2.Name = "DtpMG2"
        Me.DtpMG2.Size = New System.Drawing.Size(95, 20)
        Me.DtpMG2.TabIndex = 111
        '
        'DtpMG1
        '
        Me.DtpMG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpMG1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpMG1.Location = New System.Drawing.Point(294, 52)
        Me.DtpMG1.Name = "DtpMG1"
        Me.DtpMG1.Size = New System.Drawing.Size(95, 20)
        Me.DtpMG1.TabIndex = 109
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label34.Location = New System.Drawing.Point(400, 55)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 13)
        Me.Label34.TabIndex = 110
        Me.Label34.Text = "s/d"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label33.Location = New System.Drawing.Point(216, 81)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 13)
        Me.Label33.TabIndex = 107
        Me.Label33.Text = "Nama SD"
        '
        'RbtnT3
        '
        Me.RbtnT3.AutoSize = True
        Me.RbtnT3.BackColor = System.Drawing.Color.Transparent
        Me.RbtnT3.Checked = True
        Me.RbtnT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT3.Location = New System.Drawing.Point(290, 27)
        Me.RbtnT3.Name = "RbtnT3"
        Me.RbtnT3.Size = New System.Drawing.Size(49, 17)
        Me.RbtnT3.TabIndex = 105
        Me.RbtnT3.TabStop = True
        Me.RbtnT3.Text = "SDe"
        Me.RbtnT3.UseVisualStyleBackColor = False
        '
        'RbtnT4
        '
        Me.RbtnT4.AutoSize = True
        Me.RbtnT4.BackColor = System.Drawing.Color.Transparent
        Me.RbtnT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT4.Location = New System.Drawing.Point(351, 27)
        Me.RbtnT4.Name = "RbtnT4"
        Me.RbtnT4.Size = New System.Drawing.Size(56, 17)
        Me.RbtnT4.TabIndex = 106
        Me.RbtnT4.Text = "Sales"
        Me.RbtnT4.UseVisualStyleBackColor = False
        '
        'LblLKNo
        '
        Me.LblLKNo.AutoSize = True
        Me.LblLKNo.BackColor = System.Drawing.Color.Transparent
        Me.LblLKNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLKNo.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblLKNo.Location = New System.Drawing.Point(212, 30)
        Me.LblLKNo.Name = "LblLKNo"
        Me.LblLKNo.Size = New System.Drawing.Size(60, 13)
        Me.LblLKNo.TabIndex = 103
        Me.LblLKNo.Text = "Filter by :"
        '
        'Btnexit
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance3
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(646, 73)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(98, 36)
        Me.Btnexit.TabIndex = 6
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = appearance7
        Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(646, 31)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(96, 36)
        Me.BtnPreview.TabIndex = 5
        Me.BtnPreview.Text = "Preview"
        '
        'Lblmin
        '
        Me.Lblmin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblmin.BackColor = System.Drawing.Color.Transparent
        Me.Lblmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmin.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lblmin.Location = New System.Drawing.Point(762, 0)
        Me.Lblmin.Name = "Lblmin"
        Me.Lblmin.Size = New System.Drawing.Size(16, 16)
        Me.Lblmin.TabIndex = 65
        Me.Lblmin.Text = "-"
        Me.Lblmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CRptV
        '
        Me.CRptV.ActiveViewIndex = -1
        Me.CRptV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRptV.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRptV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRptV.Location = New System.Drawing.Point(0, 0)
        Me.CRptV.Name = "CRptV"
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 130, 0, 0)
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(802, 401)
        Me.CRptV.TabIndex = 84
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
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
        'CBoxIOC
        '
        Me.CBoxIOC.AutoSize = True
        Me.CBoxIOC.BackColor = System.Drawing.Color.Transparent
        Me.CBoxIOC.ForeColor = System.Drawing.Color.Ivory
        Me.CBoxIOC.Location = New System.Drawing.Point(422, 101)
        Me.CBoxIOC.Name = "CBoxIOC"
        Me.CBoxIOC.Size = New System.Drawing.Size(198, 17)
        Me.CBoxIOC.TabIndex = 116
        Me.CBoxIOC.Text = "Tampilkan Pelanggan yang IOC saja"
        Me.CBoxIOC.UseVisualStyleBackColor = False
        Me.CBoxIOC.Visible = False
        '
        'FrmCustPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(802, 401)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmCustPrint"
        Me.Text = "Print Customer"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LblLKNo As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents RbtnT3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnT4 As System.Windows.Forms.RadioButton
    Friend WithEvents CBoxTampil As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents DtpMG2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpMG1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents RbtnT5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RbtnT6 As System.Windows.Forms.RadioButton
    Friend WithEvents CBoxAktif As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxIOC As System.Windows.Forms.CheckBox
End Class
