<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSPPrint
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txts4 = New System.Windows.Forms.TextBox()
        Me.txts3 = New System.Windows.Forms.TextBox()
        Me.txts2 = New System.Windows.Forms.TextBox()
        Me.rbtnsp5 = New System.Windows.Forms.RadioButton()
        Me.rbtnsp4 = New System.Windows.Forms.RadioButton()
        Me.rbtnsp3 = New System.Windows.Forms.RadioButton()
        Me.rbtnsp2 = New System.Windows.Forms.RadioButton()
        Me.rbtnsp1 = New System.Windows.Forms.RadioButton()
        Me.txts = New System.Windows.Forms.TextBox()
        Me.TBoxSPNo1 = New System.Windows.Forms.MaskedTextBox()
        Me.LblLKNo = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CRptV
        '
        Me.CRptV.ActiveViewIndex = -1
        Me.CRptV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRptV.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRptV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRptV.Location = New System.Drawing.Point(9, 9)
        Me.CRptV.Name = "CRptV"
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 130, 0, 0)
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(850, 523)
        Me.CRptV.TabIndex = 82
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Thistle
        Appearance4.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance4.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance4
        Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance1.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.txts4)
        Me.UltraGroupBox1.Controls.Add(Me.txts3)
        Me.UltraGroupBox1.Controls.Add(Me.txts2)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnsp5)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnsp4)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnsp3)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnsp2)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnsp1)
        Me.UltraGroupBox1.Controls.Add(Me.txts)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSPNo1)
        Me.UltraGroupBox1.Controls.Add(Me.LblLKNo)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.Thistle
        Appearance2.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 11.0!
        Appearance2.ForeColor = System.Drawing.Color.SlateBlue
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance2
        Me.UltraGroupBox1.HeaderBorderStyle = CType(6, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(844, 122)
        Me.UltraGroupBox1.TabIndex = 83
        Me.UltraGroupBox1.Text = "PRINT SURAT PERINGATAN"
        '
        'txts4
        '
        Me.txts4.Location = New System.Drawing.Point(824, 96)
        Me.txts4.Name = "txts4"
        Me.txts4.Size = New System.Drawing.Size(10, 20)
        Me.txts4.TabIndex = 115
        Me.txts4.Visible = False
        '
        'txts3
        '
        Me.txts3.Location = New System.Drawing.Point(825, 78)
        Me.txts3.Name = "txts3"
        Me.txts3.Size = New System.Drawing.Size(10, 20)
        Me.txts3.TabIndex = 114
        Me.txts3.Visible = False
        '
        'txts2
        '
        Me.txts2.Location = New System.Drawing.Point(824, 54)
        Me.txts2.Name = "txts2"
        Me.txts2.Size = New System.Drawing.Size(10, 20)
        Me.txts2.TabIndex = 113
        Me.txts2.Visible = False
        '
        'rbtnsp5
        '
        Me.rbtnsp5.AutoSize = True
        Me.rbtnsp5.Location = New System.Drawing.Point(107, 69)
        Me.rbtnsp5.Name = "rbtnsp5"
        Me.rbtnsp5.Size = New System.Drawing.Size(109, 17)
        Me.rbtnsp5.TabIndex = 112
        Me.rbtnsp5.TabStop = True
        Me.rbtnsp5.Text = "Peringatan Ketiga"
        Me.rbtnsp5.UseVisualStyleBackColor = True
        '
        'rbtnsp4
        '
        Me.rbtnsp4.AutoSize = True
        Me.rbtnsp4.Location = New System.Drawing.Point(107, 46)
        Me.rbtnsp4.Name = "rbtnsp4"
        Me.rbtnsp4.Size = New System.Drawing.Size(110, 17)
        Me.rbtnsp4.TabIndex = 111
        Me.rbtnsp4.TabStop = True
        Me.rbtnsp4.Text = "Peringatan Kedua"
        Me.rbtnsp4.UseVisualStyleBackColor = True
        '
        'rbtnsp3
        '
        Me.rbtnsp3.AutoSize = True
        Me.rbtnsp3.Location = New System.Drawing.Point(20, 92)
        Me.rbtnsp3.Name = "rbtnsp3"
        Me.rbtnsp3.Size = New System.Drawing.Size(81, 17)
        Me.rbtnsp3.TabIndex = 109
        Me.rbtnsp3.TabStop = True
        Me.rbtnsp3.Text = "Semua SP3"
        Me.rbtnsp3.UseVisualStyleBackColor = True
        '
        'rbtnsp2
        '
        Me.rbtnsp2.AutoSize = True
        Me.rbtnsp2.Location = New System.Drawing.Point(20, 69)
        Me.rbtnsp2.Name = "rbtnsp2"
        Me.rbtnsp2.Size = New System.Drawing.Size(81, 17)
        Me.rbtnsp2.TabIndex = 108
        Me.rbtnsp2.TabStop = True
        Me.rbtnsp2.Text = "Semua SP2"
        Me.rbtnsp2.UseVisualStyleBackColor = True
        '
        'rbtnsp1
        '
        Me.rbtnsp1.AutoSize = True
        Me.rbtnsp1.Location = New System.Drawing.Point(20, 46)
        Me.rbtnsp1.Name = "rbtnsp1"
        Me.rbtnsp1.Size = New System.Drawing.Size(81, 17)
        Me.rbtnsp1.TabIndex = 107
        Me.rbtnsp1.TabStop = True
        Me.rbtnsp1.Text = "Semua SP1"
        Me.rbtnsp1.UseVisualStyleBackColor = True
        '
        'txts
        '
        Me.txts.Location = New System.Drawing.Point(828, 28)
        Me.txts.Name = "txts"
        Me.txts.Size = New System.Drawing.Size(10, 20)
        Me.txts.TabIndex = 106
        Me.txts.Visible = False
        '
        'TBoxSPNo1
        '
        Me.TBoxSPNo1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSPNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxSPNo1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxSPNo1.Location = New System.Drawing.Point(369, 41)
        Me.TBoxSPNo1.Mask = ">9999999999"
        Me.TBoxSPNo1.Name = "TBoxSPNo1"
        Me.TBoxSPNo1.Size = New System.Drawing.Size(121, 20)
        Me.TBoxSPNo1.TabIndex = 104
        '
        'LblLKNo
        '
        Me.LblLKNo.AutoSize = True
        Me.LblLKNo.BackColor = System.Drawing.Color.Transparent
        Me.LblLKNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLKNo.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblLKNo.Location = New System.Drawing.Point(311, 46)
        Me.LblLKNo.Name = "LblLKNo"
        Me.LblLKNo.Size = New System.Drawing.Size(47, 13)
        Me.LblLKNo.TabIndex = 103
        Me.LblLKNo.Text = "SP No."
        '
        'Btnexit
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance3
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(406, 78)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(98, 36)
        Me.Btnexit.TabIndex = 6
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = Appearance5
        Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(291, 78)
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
        Me.Lblmin.Location = New System.Drawing.Point(819, 0)
        Me.Lblmin.Name = "Lblmin"
        Me.Lblmin.Size = New System.Drawing.Size(16, 16)
        Me.Lblmin.TabIndex = 65
        Me.Lblmin.Text = "-"
        Me.Lblmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmSPPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 541)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSPPrint"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PRINT Surat Peringatan"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxSPNo1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblLKNo As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents txts As System.Windows.Forms.TextBox
    Friend WithEvents rbtnsp3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnsp2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnsp1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnsp4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnsp5 As System.Windows.Forms.RadioButton
    Friend WithEvents txts2 As System.Windows.Forms.TextBox
    Friend WithEvents txts3 As System.Windows.Forms.TextBox
    Friend WithEvents txts4 As System.Windows.Forms.TextBox
End Class
