Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' These tables start empty rather than Nothing.
  ''' </summary>
  Public DtPeriod As New DataTable
  ''' <summary>
  ''' Like DtPeriod, created empty at construction, so code can add rows or columns without a
  ''' Nothing check.
  ''' </summary>
  Public DtSetItemsev As New DataTable
  ''' <summary>
  ''' String fields, unlike the tables, start as Nothing until some code assigns them.
  ''' </summary>
  Public strfilebackup As String
  Public StrAllBranch As String
  Public StrClosingBackup As String
  Public DtBranch As New DataTable
  ''' <summary>
  ''' Field initializers run before the constructor body, so this dataset already exists when
  ''' InitializeComponent is called.
  ''' </summary>
  Public DSLapInventory1 As New DSLapInventory
  '' File Stream
  Private fsInput As System.IO.FileStream
  ''' <summary>
  ''' Declared without New, so it stays Nothing until code in this class opens a stream.
  ''' </summary>
  Private fsOutput As System.IO.FileStream

    ''' <summary>
    ''' Controls exist only after InitializeComponent, so any setup that touches them must come
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when called from the finalizer, and managed components must then
            ' be left alone.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposes ErrProv and TTips, the two objects InitializeComponent created with
                ' this container; controls placed under Gbox1 are released through the form's
                ' Controls tree.
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window handle even if disposing
            ' a component throws.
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
      Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClosing))
      Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
      Me.Btnbrowse = New System.Windows.Forms.Button()
      Me.TBoxLokasi = New System.Windows.Forms.TextBox()
      Me.Label6 = New System.Windows.Forms.Label()
      Me.Label4 = New System.Windows.Forms.Label()
      Me.RTBoxSql = New System.Windows.Forms.RichTextBox()
      Me.Label5 = New System.Windows.Forms.Label()
      Me.Label3 = New System.Windows.Forms.Label()
      Me.PgrBar = New System.Windows.Forms.ProgressBar()
      Me.CboPeriode = New Infragistics.Win.UltraWinGrid.UltraCombo()
      Me.BtnExit = New System.Windows.Forms.Button()
      Me.Label1 = New System.Windows.Forms.Label()
      Me.BtnOk = New System.Windows.Forms.Button()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
      Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
      Me.FBrwD = New System.Windows.Forms.FolderBrowserDialog()
      CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Gbox1.SuspendLayout()
      CType(Me.CboPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'Gbox1
      '
      Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
      Appearance1.BackColor2 = System.Drawing.Color.Yellow
      Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
      Me.Gbox1.Appearance = Appearance1
      Me.Gbox1.Controls.Add(Me.Btnbrowse)
      Me.Gbox1.Controls.Add(Me.TBoxLokasi)
      Me.Gbox1.Controls.Add(Me.Label6)
      Me.Gbox1.Controls.Add(Me.Label4)
      Me.Gbox1.Controls.Add(Me.RTBoxSql)
      Me.Gbox1.Controls.Add(Me.Label5)
      Me.Gbox1.Controls.Add(Me.Label3)
      Me.Gbox1.Controls.Add(Me.PgrBar)
      Me.Gbox1.Controls.Add(Me.CboPeriode)
      Me.Gbox1.Controls.Add(Me.BtnExit)
      Me.Gbox1.Controls.Add(Me.Label1)
      Me.Gbox1.Controls.Add(Me.BtnOk)
      Me.Gbox1.Controls.Add(Me.Label2)
      Me.Gbox1.Dock = System.Windows.Forms.DockStyle.Fill
      Appearance2.FontData.SizeInPoints = 10.0!
      Me.Gbox1.HeaderAppearance = Appearance2
      Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
      Me.Gbox1.Location = New System.Drawing.Point(0, 0)
      Me.Gbox1.Name = "Gbox1"
      Me.Gbox1.Size = New System.Drawing.Size(468, 294)
      Me.Gbox1.TabIndex = 7
      '
      'Btnbrowse
      '
      Me.Btnbrowse.Location = New System.Drawing.Point(402, 53)
      Me.Btnbrowse.Name = "Btnbrowse"
      Me.Btnbrowse.Size = New System.Drawing.Size(63, 23)
      Me.Btnbrowse.TabIndex = 38
      Me.Btnbrowse.Text = "Browse"
      Me.Btnbrowse.UseVisualStyleBackColor = True
      '
      'TBoxLokasi
      '
      Me.TBoxLokasi.Location = New System.Drawing.Point(79, 55)
      Me.TBoxLokasi.Name = "TBoxLokasi"
      Me.TBoxLokasi.Size = New System.Drawing.Size(312, 20)
      Me.TBoxLokasi.TabIndex = 37
      '
      'Label6
      '
      Me.Label6.AutoSize = True
      Me.Label6.BackColor = System.Drawing.Color.Transparent
      Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
      Me.Label6.Location = New System.Drawing.Point(29, 58)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.Size(42, 13)
      Me.Label6.TabIndex = 36
      Me.Label6.Text = "Folder"
      '
      'Label4
      '
      Me.Label4.AutoSize = True
      Me.Label4.BackColor = System.Drawing.Color.Transparent
      Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label4.ForeColor = System.Drawing.Color.Red
      Me.Label4.Location = New System.Drawing.Point(6, 217)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(449, 13)
      Me.Label4.TabIndex = 35
      Me.Label4.Text = "Selama Proses Closing, Program akan terlihat seperti HANG, jangan dimatikan"
      '
      'RTBoxSql
      '
      Me.RTBoxSql.Location = New System.Drawing.Point(424, 232)
      Me.RTBoxSql.Name = "RTBoxSql"
      Me.RTBoxSql.Size = New System.Drawing.Size(38, 14)
      Me.RTBoxSql.TabIndex = 34
      Me.RTBoxSql.Text = ""
      Me.RTBoxSql.Visible = False
      '
      'Label5
      '
      Me.Label5.AutoSize = True
      Me.Label5.BackColor = System.Drawing.Color.Transparent
      Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Label5.Location = New System.Drawing.Point(15, 106)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(443, 65)
      Me.Label5.TabIndex = 33
      Me.Label5.Text = resources.GetString("Label5.Text")
      '
      'Label3
      '
      Me.Label3.BackColor = System.Drawing.Color.Transparent
      Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.ForeColor = System.Drawing.Color.ForestGreen
      Me.Label3.Location = New System.Drawing.Point(12, 235)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(449, 26)
      Me.Label3.TabIndex = 32
      Me.Label3.Text = " "
      Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'PgrBar
      '
      Me.PgrBar.ForeColor = System.Drawing.Color.BlueViolet
      Me.PgrBar.Location = New System.Drawing.Point(12, 264)
      Me.PgrBar.Name = "PgrBar"
      Me.PgrBar.Size = New System.Drawing.Size(449, 23)
      Me.PgrBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
      Me.PgrBar.TabIndex = 31
      Me.PgrBar.Visible = False
      '
      'CboPeriode
      '
      Me.CboPeriode.AlwaysInEditMode = True
      Appearance3.BackColor = System.Drawing.Color.Honeydew
      Me.CboPeriode.Appearance = Appearance3
      Appearance4.BackColor = System.Drawing.SystemColors.Window
      Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
      Me.CboPeriode.DisplayLayout.Appearance = Appearance4
      Me.CboPeriode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Me.CboPeriode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
      Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance5.BorderColor = System.Drawing.SystemColors.Window
      Me.CboPeriode.DisplayLayout.GroupByBox.Appearance = Appearance5
      Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
      Me.CboPeriode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
      Me.CboPeriode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
      Appearance7.BackColor2 = System.Drawing.SystemColors.Control
      Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
      Me.CboPeriode.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
      Me.CboPeriode.DisplayLayout.MaxColScrollRegions = 1
      Me.CboPeriode.DisplayLayout.MaxRowScrollRegions = 1
      Appearance8.BackColor = System.Drawing.SystemColors.Window
      Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
      Me.CboPeriode.DisplayLayout.Override.ActiveCellAppearance = Appearance8
      Appearance9.BackColor = System.Drawing.SystemColors.Highlight
      Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
      Me.CboPeriode.DisplayLayout.Override.ActiveRowAppearance = Appearance9
      Me.CboPeriode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
      Me.CboPeriode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
      Appearance10.BackColor = System.Drawing.SystemColors.Window
      Me.CboPeriode.DisplayLayout.Override.CardAreaAppearance = Appearance10
      Appearance11.BorderColor = System.Drawing.Color.Silver
      Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
      Me.CboPeriode.DisplayLayout.Override.CellAppearance = Appearance11
      Me.CboPeriode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.CboPeriode.DisplayLayout.Override.CellPadding = 0
      Appearance12.BackColor = System.Drawing.SystemColors.Control
      Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance12.BorderColor = System.Drawing.SystemColors.Window
      Me.CboPeriode.DisplayLayout.Override.GroupByRowAppearance = Appearance12
      Appearance13.TextHAlignAsString = "Left"
      Me.CboPeriode.DisplayLayout.Override.HeaderAppearance = Appearance13
      Me.CboPeriode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      Me.CboPeriode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
      Appearance14.BackColor = System.Drawing.SystemColors.Window
      Appearance14.BorderColor = System.Drawing.Color.Silver
      Me.CboPeriode.DisplayLayout.Override.RowAppearance = Appearance14
      Me.CboPeriode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
      Me.CboPeriode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
      Me.CboPeriode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
      Me.CboPeriode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
      Me.CboPeriode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
      Me.CboPeriode.Location = New System.Drawing.Point(79, 81)
      Me.CboPeriode.Name = "CboPeriode"
      Me.CboPeriode.Size = New System.Drawing.Size(312, 22)
      Me.CboPeriode.TabIndex = 30
      '
      'BtnExit
      '
      Me.BtnExit.BackColor = System.Drawing.Color.Transparent
      Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Hand
      Me.BtnExit.FlatAppearance.BorderSize = 0
      Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
      Me.BtnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
      Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
      Me.BtnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.BtnExit.ForeColor = System.Drawing.Color.RoyalBlue
      Me.BtnExit.Location = New System.Drawing.Point(263, 173)
      Me.BtnExit.Name = "BtnExit"
      Me.BtnExit.Size = New System.Drawing.Size(128, 42)
      Me.BtnExit.TabIndex = 29
      Me.BtnExit.Text = "KELUAR"
      Me.BtnExit.UseVisualStyleBackColor = False
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.Color.Transparent
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
      Me.Label1.Location = New System.Drawing.Point(117, 19)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(237, 26)
      Me.Label1.TabIndex = 1
      Me.Label1.Text = "CLOSING BULANAN"
      '
      'BtnOk
      '
      Me.BtnOk.BackColor = System.Drawing.Color.Transparent
      Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Hand
      Me.BtnOk.FlatAppearance.BorderSize = 0
      Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
      Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
      Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
      Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.BtnOk.ForeColor = System.Drawing.Color.RoyalBlue
      Me.BtnOk.Location = New System.Drawing.Point(82, 173)
      Me.BtnOk.Name = "BtnOk"
      Me.BtnOk.Size = New System.Drawing.Size(128, 42)
      Me.BtnOk.TabIndex = 18
      Me.BtnOk.Text = "OK"
      Me.BtnOk.UseVisualStyleBackColor = False
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.BackColor = System.Drawing.Color.Transparent
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
      Me.Label2.Location = New System.Drawing.Point(22, 84)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(50, 13)
      Me.Label2.TabIndex = 24
      Me.Label2.Text = "Periode"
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
      'FrmClosing
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.ClientSize = New System.Drawing.Size(468, 294)
      Me.ControlBox = False
      Me.Controls.Add(Me.Gbox1)
      Me.Name = "FrmClosing"
      Me.Text = "Closing Bulanan"
      CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.Gbox1.ResumeLayout(False)
      Me.Gbox1.PerformLayout()
      CType(Me.CboPeriode, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Handles clauses can bind only to WithEvents fields.
    ''' </summary>
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboPeriode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' InitializeComponent sets Visible to False, so code must show the bar before any progress
    ''' appears.
    ''' </summary>
    Friend WithEvents PgrBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Hidden and only 38 by 14 pixels, so it can hold text without showing it on the form.
    ''' </summary>
    Friend WithEvents RTBoxSql As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btnbrowse As System.Windows.Forms.Button
    Friend WithEvents TBoxLokasi As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A dialog component rather than a control, so it is in neither the Controls tree nor the
    ''' components container.
    ''' </summary>
    Friend WithEvents FBrwD As System.Windows.Forms.FolderBrowserDialog

End Class
