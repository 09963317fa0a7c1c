<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompanyCabAll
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DSCab = New System.Data.DataSet()
        Me.DTCab = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmCompanyCabAll_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GrdCab = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.DSCab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTCab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCompanyCabAll_Fill_Panel.SuspendLayout()
        CType(Me.GrdCab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DSCab
        '
        Me.DSCab.DataSetName = "DSCab"
        Me.DSCab.Tables.AddRange(New System.Data.DataTable() {Me.DTCab})
        '
        'DTCab
        '
        Me.DTCab.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9})
        Me.DTCab.TableName = "Cabang"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Pemilik"
        Me.DataColumn2.ColumnName = "branch"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Kode"
        Me.DataColumn3.ColumnName = "code"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Nama"
        Me.DataColumn4.ColumnName = "name"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Jenis"
        Me.DataColumn5.ColumnName = "jenis"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Kepala Cabang"
        Me.DataColumn6.ColumnName = "manager"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Alamat"
        Me.DataColumn7.ColumnName = "addr"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Kota"
        Me.DataColumn8.ColumnName = "city"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Telepon"
        Me.DataColumn9.ColumnName = "phone"
        '
        'TBarM
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance2
        Me.TBarM.DesignerFlags = 0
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance14.Image = Global.NorneMex.My.Resources.Resources.gbrexit
        ButtonTool10.SharedProps.AppearancesLarge.Appearance = Appearance14
        ButtonTool10.SharedProps.Caption = "Keluar"
        ButtonTool10.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmCompanyCabAll_Fill_Panel
        '
        Me.FrmCompanyCabAll_Fill_Panel.Controls.Add(Me.GrdCab)
        Me.FrmCompanyCabAll_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCompanyCabAll_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCompanyCabAll_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmCompanyCabAll_Fill_Panel.Name = "FrmCompanyCabAll_Fill_Panel"
        Me.FrmCompanyCabAll_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmCompanyCabAll_Fill_Panel.TabIndex = 0
        '
        'GrdCab
        '
        Me.GrdCab.DataSource = Me.DSCab
        Me.GrdCab.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdCab.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdCab.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdCab.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GrdCab.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdCab.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdCab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdCab.Location = New System.Drawing.Point(0, 0)
        Me.GrdCab.Name = "GrdCab"
        Me.GrdCab.Size = New System.Drawing.Size(764, 403)
        Me.GrdCab.TabIndex = 10
        '
        '_FrmCompanyCabAll_Toolbars_Dock_Area_Left
        '
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left.Name = "_FrmCompanyCabAll_Toolbars_Dock_Area_Left"
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyCabAll_Toolbars_Dock_Area_Right
        '
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right.Name = "_FrmCompanyCabAll_Toolbars_Dock_Area_Right"
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyCabAll_Toolbars_Dock_Area_Top
        '
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top.Name = "_FrmCompanyCabAll_Toolbars_Dock_Area_Top"
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyCabAll_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom.Name = "_FrmCompanyCabAll_Toolbars_Dock_Area_Bottom"
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmCompanyCabAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmCompanyCabAll_Fill_Panel)
        Me.Controls.Add(Me._FrmCompanyCabAll_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompanyCabAll_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompanyCabAll_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmCompanyCabAll_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmCompanyCabAll"
        Me.Text = "Semua Cabang"
        CType(Me.DSCab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTCab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCompanyCabAll_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdCab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DSCab As System.Data.DataSet
    Friend WithEvents DTCab As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents FrmCompanyCabAll_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmCompanyCabAll_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmCompanyCabAll_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyCabAll_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyCabAll_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents GrdCab As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
