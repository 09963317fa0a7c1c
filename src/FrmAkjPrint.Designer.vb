<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAkjPrint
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboBra = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.RbtnJenis2 = New System.Windows.Forms.RadioButton()
        Me.RbtnJenis1 = New System.Windows.Forms.RadioButton()
        Me.TBoxNik1 = New System.Windows.Forms.MaskedTextBox()
        Me.LblLKNo = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboBra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Thistle
        Appearance1.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalLeft
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Far
        Appearance6.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance6
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.CboBra)
        Me.UltraGroupBox1.Controls.Add(Me.RbtnJenis2)
        Me.UltraGroupBox1.Controls.Add(Me.RbtnJenis1)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxNik1)
        Me.UltraGroupBox1.Controls.Add(Me.LblLKNo)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Appearance7.BackColor = System.Drawing.Color.GhostWhite
        Appearance7.BackColor2 = System.Drawing.Color.Thistle
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 11.0!
        Appearance7.ForeColor = System.Drawing.Color.SlateBlue
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.Character
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance7
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
        Me.UltraGroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(787, 122)
        Me.UltraGroupBox1.TabIndex = 80
        Me.UltraGroupBox1.Text = "Laporan"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(316, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Cabang"
        Me.Label1.Visible = False
        '
        'CboBra
        '
        Appearance8.BackColor = System.Drawing.Color.Honeydew
        Me.CboBra.Appearance = Appearance8
        Me.CboBra.CheckedListSettings.CheckStateMember = ""
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboBra.DisplayLayout.Appearance = Appearance9
        Me.CboBra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboBra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.CboBra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.CboBra.DisplayLayout.MaxColScrollRegions = 1
        Me.CboBra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboBra.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboBra.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.CboBra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboBra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboBra.DisplayLayout.Override.CellAppearance = Appearance11
        Me.CboBra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboBra.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance13.TextHAlignAsString = "Left"
        Me.CboBra.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.CboBra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboBra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.CboBra.DisplayLayout.Override.RowAppearance = Appearance14
        Me.CboBra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboBra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.CboBra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboBra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboBra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboBra.Location = New System.Drawing.Point(372, 41)
        Me.CboBra.Name = "CboBra"
        Me.CboBra.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboBra.Size = New System.Drawing.Size(281, 22)
        Me.CboBra.TabIndex = 119
        Me.CboBra.Visible = False
        '
        'RbtnJenis2
        '
        Me.RbtnJenis2.AutoSize = True
        Me.RbtnJenis2.BackColor = System.Drawing.Color.Transparent
        Me.RbtnJenis2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnJenis2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnJenis2.Location = New System.Drawing.Point(236, 3)
        Me.RbtnJenis2.Name = "RbtnJenis2"
        Me.RbtnJenis2.Size = New System.Drawing.Size(121, 17)
        Me.RbtnJenis2.TabIndex = 118
        Me.RbtnJenis2.Text = "Rekap Karyawan"
        Me.RbtnJenis2.UseVisualStyleBackColor = False
        '
        'RbtnJenis1
        '
        Me.RbtnJenis1.AutoSize = True
        Me.RbtnJenis1.BackColor = System.Drawing.Color.Transparent
        Me.RbtnJenis1.Checked = True
        Me.RbtnJenis1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnJenis1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnJenis1.Location = New System.Drawing.Point(113, 3)
        Me.RbtnJenis1.Name = "RbtnJenis1"
        Me.RbtnJenis1.Size = New System.Drawing.Size(102, 17)
        Me.RbtnJenis1.TabIndex = 117
        Me.RbtnJenis1.TabStop = True
        Me.RbtnJenis1.Text = "Aplikasi Kerja"
        Me.RbtnJenis1.UseVisualStyleBackColor = False
        '
        'TBoxNik1
        '
        Me.TBoxNik1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik1.Location = New System.Drawing.Point(372, 43)
        Me.TBoxNik1.Mask = "0000000000"
        Me.TBoxNik1.Name = "TBoxNik1"
        Me.TBoxNik1.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik1.TabIndex = 104
        '
        'LblLKNo
        '
        Me.LblLKNo.AutoSize = True
        Me.LblLKNo.BackColor = System.Drawing.Color.Transparent
        Me.LblLKNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLKNo.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblLKNo.Location = New System.Drawing.Point(329, 46)
        Me.LblLKNo.Name = "LblLKNo"
        Me.LblLKNo.Size = New System.Drawing.Size(28, 13)
        Me.LblLKNo.TabIndex = 103
        Me.LblLKNo.Text = "NIK"
        '
        'Btnexit
        '
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance16
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(406, 78)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(98, 36)
        Me.Btnexit.TabIndex = 6
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = Appearance17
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
        Me.CRptV.TabIndex = 81
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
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
        'FrmAkjPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(802, 401)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmAkjPrint"
        Me.Text = "Print Aplikasi Kerja"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboBra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxNik1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblLKNo As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents RbtnJenis1 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnJenis2 As System.Windows.Forms.RadioButton
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
