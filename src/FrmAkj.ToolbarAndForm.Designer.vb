Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar20 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBarM")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraGroupBox22
        '
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.BackColor2 = System.Drawing.Color.Plum
        Appearance73.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox22.Appearance = Appearance73
        Me.UltraGroupBox22.Controls.Add(Me.UltraGrid5)
        Appearance135.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox22.HeaderAppearance = Appearance135
        Me.UltraGroupBox22.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox22.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox22.Name = "UltraGroupBox22"
        Me.UltraGroupBox22.Size = New System.Drawing.Size(739, 272)
        Me.UltraGroupBox22.TabIndex = 7
        '
        'UltraGrid5
        '
        Me.UltraGrid5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid5.DataMember = "Keluarga"
        Me.UltraGrid5.DataSource = Me.DSKar
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid5.DisplayLayout.Appearance = Appearance74
        Me.UltraGrid5.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid5.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance75.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.GroupByBox.Appearance = Appearance75
        Appearance76.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid5.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance76
        Me.UltraGrid5.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance77.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance77.BackColor2 = System.Drawing.SystemColors.Control
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance77.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid5.DisplayLayout.GroupByBox.PromptAppearance = Appearance77
        Me.UltraGrid5.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid5.DisplayLayout.MaxRowScrollRegions = 1
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid5.DisplayLayout.Override.ActiveCellAppearance = Appearance78
        Appearance80.BackColor = System.Drawing.Color.White
        Appearance80.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance80.BorderColor = System.Drawing.Color.Blue
        Appearance80.FontData.BoldAsString = "True"
        Appearance80.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGrid5.DisplayLayout.Override.ActiveRowAppearance = Appearance80
        Me.UltraGrid5.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid5.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid5.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.Override.CardAreaAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.Color.White
        Appearance82.BackColor2 = System.Drawing.Color.Thistle
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Appearance82.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid5.DisplayLayout.Override.CellAppearance = Appearance82
        Me.UltraGrid5.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid5.DisplayLayout.Override.CellPadding = 0
        Appearance83.FontData.BoldAsString = "True"
        Me.UltraGrid5.DisplayLayout.Override.EditCellAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.SystemColors.Control
        Appearance84.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance84.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance84.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.Override.GroupByRowAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.Color.BlueViolet
        Appearance85.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance85.FontData.BoldAsString = "True"
        Appearance85.ForeColor = System.Drawing.Color.BlueViolet
        Appearance85.TextHAlignAsString = "Left"
        Me.UltraGrid5.DisplayLayout.Override.HeaderAppearance = Appearance85
        Me.UltraGrid5.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid5.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid5.DisplayLayout.Override.RowAppearance = Appearance86
        Me.UltraGrid5.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance87.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid5.DisplayLayout.Override.TemplateAddRowAppearance = Appearance87
        Me.UltraGrid5.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid5.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid5.Location = New System.Drawing.Point(6, 7)
        Me.UltraGrid5.Name = "UltraGrid5"
        Me.UltraGrid5.Size = New System.Drawing.Size(727, 232)
        Me.UltraGrid5.TabIndex = 29
        Me.UltraGrid5.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        '_FrmAkj_Toolbars_Dock_Area_Left
        '
        Me._FrmAkj_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAkj_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmAkj_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmAkj_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAkj_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmAkj_Toolbars_Dock_Area_Left.Name = "_FrmAkj_Toolbars_Dock_Area_Left"
        Me._FrmAkj_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 488)
        Me._FrmAkj_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TbarM
        '
        'TbarM
        '
        Appearance59.BackColor = System.Drawing.Color.Plum
        Appearance59.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.WindowsVista
        Me.TbarM.Appearance = Appearance59
        Me.TbarM.DesignerFlags = 0
        Me.TbarM.DockWithinContainer = Me
        Me.TbarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TbarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TbarM.LockToolbars = True
        Me.TbarM.MdiMergeable = False
        Me.TbarM.ShowFullMenusDelay = 500
        Me.TbarM.ShowQuickCustomizeButton = False
        Me.TbarM.ShowShortcutsInToolTips = True
        UltraToolbar20.DockedColumn = 0
        UltraToolbar20.DockedRow = 0
        UltraToolbar20.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69})
        UltraToolbar20.Text = "TBar"
        Me.TbarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar20})
        Appearance39.Image = Global.NorneMex.My.Resources.Resources.gbrnew
        ButtonTool73.SharedPropsInternal.AppearancesLarge.Appearance = Appearance39
        ButtonTool73.SharedPropsInternal.Caption = "Baru"
        ButtonTool73.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool73.SharedPropsInternal.ToolTipText = "Baru"
        Appearance40.Image = Global.NorneMex.My.Resources.Resources.gbrsave
        ButtonTool74.SharedPropsInternal.AppearancesLarge.Appearance = Appearance40
        ButtonTool74.SharedPropsInternal.Caption = "Simpan"
        ButtonTool74.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool74.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance41.Image = Global.NorneMex.My.Resources.Resources.gbrdelete
        ButtonTool75.SharedPropsInternal.AppearancesLarge.Appearance = Appearance41
        ButtonTool75.SharedPropsInternal.Caption = "Hapus"
        ButtonTool75.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool75.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance42.Image = Global.NorneMex.My.Resources.Resources.gbrPrint
        ButtonTool76.SharedPropsInternal.AppearancesLarge.Appearance = Appearance42
        ButtonTool76.SharedPropsInternal.Caption = "Cetak"
        ButtonTool76.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool76.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance43.Image = Global.NorneMex.My.Resources.Resources.gbrexit
        ButtonTool70.SharedPropsInternal.AppearancesLarge.Appearance = Appearance43
        ButtonTool70.SharedPropsInternal.Caption = "Keluar"
        ButtonTool70.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool70.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TbarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool70})
        Me.TbarM.UseLargeImagesOnToolbar = True
        '
        '_FrmAkj_Toolbars_Dock_Area_Right
        '
        Me._FrmAkj_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAkj_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmAkj_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmAkj_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAkj_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(792, 61)
        Me._FrmAkj_Toolbars_Dock_Area_Right.Name = "_FrmAkj_Toolbars_Dock_Area_Right"
        Me._FrmAkj_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 488)
        Me._FrmAkj_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TbarM
        '
        '_FrmAkj_Toolbars_Dock_Area_Top
        '
        Me._FrmAkj_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAkj_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmAkj_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmAkj_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAkj_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmAkj_Toolbars_Dock_Area_Top.Name = "_FrmAkj_Toolbars_Dock_Area_Top"
        Me._FrmAkj_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(792, 61)
        Me._FrmAkj_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TbarM
        '
        '_FrmAkj_Toolbars_Dock_Area_Bottom
        '
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 549)
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.Name = "_FrmAkj_Toolbars_Dock_Area_Bottom"
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(792, 0)
        Me._FrmAkj_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TbarM
        '
        'ChkJP
        '
        Me.ChkJP.AutoSize = True
        Me.ChkJP.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkJP.Location = New System.Drawing.Point(537, 95)
        Me.ChkJP.Name = "ChkJP"
        Me.ChkJP.Size = New System.Drawing.Size(38, 17)
        Me.ChkJP.TabIndex = 119
        Me.ChkJP.Text = "JP"
        Me.ChkJP.UseVisualStyleBackColor = True
        '
        'FrmAkj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(792, 549)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCtrl)
        Me.Controls.Add(Me.Gbox1)
        Me.Controls.Add(Me._FrmAkj_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmAkj_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmAkj_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmAkj_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmAkj"
        Me.Text = "Aplikasi Kerja"
        Me.UltraTabPageControl22.ResumeLayout(False)
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox13.ResumeLayout(False)
        CType(Me.GrdFormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSKar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtFormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtIFormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBahasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtKeahlian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtPengalaman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtReferensi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtKeluarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtKenalan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtKegiatan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl23.ResumeLayout(False)
        CType(Me.UltraGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox15.ResumeLayout(False)
        CType(Me.GrdIFormal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl24.ResumeLayout(False)
        CType(Me.UltraGroupBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox16.ResumeLayout(False)
        CType(Me.Grdkeahilan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdBahasa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl25.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GrdExp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl29.ResumeLayout(False)
        CType(Me.UltraGroupBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox14.ResumeLayout(False)
        CType(Me.GrdRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl30.ResumeLayout(False)
        CType(Me.UltraGroupBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox17.ResumeLayout(False)
        Me.UltraGroupBox17.PerformLayout()
        CType(Me.UltraGroupBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox18.ResumeLayout(False)
        Me.UltraGroupBox18.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.UltraTabPageControl31.ResumeLayout(False)
        CType(Me.UltraGroupBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox19.ResumeLayout(False)
        Me.UltraGroupBox19.PerformLayout()
        Me.UltraTabPageControl32.ResumeLayout(False)
        CType(Me.UltraGroupBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox20.ResumeLayout(False)
        CType(Me.grdsk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl33.ResumeLayout(False)
        CType(Me.UltraGroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox21.ResumeLayout(False)
        CType(Me.grdkenalan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cbopend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.TabCtr1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.TabCtr4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr4.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.TabCtr3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr3.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox23.ResumeLayout(False)
        CType(Me.grdkegiatan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox24.ResumeLayout(False)
        Me.UltraGroupBox24.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraGroupBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox25.ResumeLayout(False)
        Me.UltraGroupBox25.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.UltraGroupBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox26.ResumeLayout(False)
        Me.UltraGroupBox26.PerformLayout()
        CType(Me.CBoBag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbojab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbolevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.PBoxEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl15.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox10.ResumeLayout(False)
        Me.UltraGroupBox10.PerformLayout()
        Me.UltraTabPageControl16.ResumeLayout(False)
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox11.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl17.ResumeLayout(False)
        CType(Me.UltraGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox22.ResumeLayout(False)
        CType(Me.UltraGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
