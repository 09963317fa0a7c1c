<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNoSeri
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
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Btn11 = New System.Windows.Forms.Button()
        Me.Btn12 = New System.Windows.Forms.Button()
        Me.BtnPilih = New System.Windows.Forms.Button()
        Me.BtnGenerate = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.LblTot3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblTot2 = New System.Windows.Forms.Label()
        Me.LblTot1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn21 = New System.Windows.Forms.Button()
        Me.Btn22 = New System.Windows.Forms.Button()
        Me.LBox2 = New System.Windows.Forms.ListBox()
        Me.LBox1 = New System.Windows.Forms.ListBox()
        Me.TBoxSeri = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DSSeri = New System.Data.DataSet()
        Me.DtSeri = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.PGBar = New System.Windows.Forms.ProgressBar()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.DSSeri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSeri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.PGBar)
        Me.UltraGroupBox1.Controls.Add(Me.Btn11)
        Me.UltraGroupBox1.Controls.Add(Me.Btn12)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPilih)
        Me.UltraGroupBox1.Controls.Add(Me.BtnGenerate)
        Me.UltraGroupBox1.Controls.Add(Me.Btn3)
        Me.UltraGroupBox1.Controls.Add(Me.LblTot3)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.LblTot2)
        Me.UltraGroupBox1.Controls.Add(Me.LblTot1)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.Btn21)
        Me.UltraGroupBox1.Controls.Add(Me.Btn22)
        Me.UltraGroupBox1.Controls.Add(Me.LBox2)
        Me.UltraGroupBox1.Controls.Add(Me.LBox1)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSeri)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(503, 364)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'Btn11
        '
        Me.Btn11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn11.ForeColor = System.Drawing.Color.Blue
        Me.Btn11.Location = New System.Drawing.Point(221, 143)
        Me.Btn11.Name = "Btn11"
        Me.Btn11.Size = New System.Drawing.Size(29, 32)
        Me.Btn11.TabIndex = 18
        Me.Btn11.Text = "<"
        Me.Btn11.UseVisualStyleBackColor = True
        '
        'Btn12
        '
        Me.Btn12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn12.ForeColor = System.Drawing.Color.Blue
        Me.Btn12.Location = New System.Drawing.Point(253, 143)
        Me.Btn12.Name = "Btn12"
        Me.Btn12.Size = New System.Drawing.Size(29, 32)
        Me.Btn12.TabIndex = 17
        Me.Btn12.Text = ">"
        Me.Btn12.UseVisualStyleBackColor = True
        '
        'BtnPilih
        '
        Me.BtnPilih.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPilih.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPilih.Location = New System.Drawing.Point(286, 68)
        Me.BtnPilih.Name = "BtnPilih"
        Me.BtnPilih.Size = New System.Drawing.Size(145, 24)
        Me.BtnPilih.TabIndex = 16
        Me.BtnPilih.Text = "Pilih No. Seri"
        Me.BtnPilih.UseVisualStyleBackColor = True
        '
        'BtnGenerate
        '
        Me.BtnGenerate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGenerate.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnGenerate.Location = New System.Drawing.Point(126, 69)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(129, 24)
        Me.BtnGenerate.TabIndex = 15
        Me.BtnGenerate.Text = "Generate"
        Me.BtnGenerate.UseVisualStyleBackColor = True
        '
        'Btn3
        '
        Me.Btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn3.ForeColor = System.Drawing.Color.Red
        Me.Btn3.Location = New System.Drawing.Point(222, 237)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(55, 48)
        Me.Btn3.TabIndex = 14
        Me.Btn3.Text = "Keluar"
        Me.Btn3.UseVisualStyleBackColor = True
        '
        'LblTot3
        '
        Me.LblTot3.BackColor = System.Drawing.Color.Transparent
        Me.LblTot3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTot3.ForeColor = System.Drawing.Color.DarkRed
        Me.LblTot3.Location = New System.Drawing.Point(216, 335)
        Me.LblTot3.Name = "LblTot3"
        Me.LblTot3.Size = New System.Drawing.Size(69, 26)
        Me.LblTot3.TabIndex = 13
        Me.LblTot3.Text = "Total"
        Me.LblTot3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Olive
        Me.Label5.Location = New System.Drawing.Point(220, 298)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 25)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Sisa"
        '
        'LblTot2
        '
        Me.LblTot2.BackColor = System.Drawing.Color.Transparent
        Me.LblTot2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTot2.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblTot2.Location = New System.Drawing.Point(410, 100)
        Me.LblTot2.Name = "LblTot2"
        Me.LblTot2.Size = New System.Drawing.Size(89, 13)
        Me.LblTot2.TabIndex = 11
        Me.LblTot2.Text = "Total"
        '
        'LblTot1
        '
        Me.LblTot1.BackColor = System.Drawing.Color.Transparent
        Me.LblTot1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTot1.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblTot1.Location = New System.Drawing.Point(119, 98)
        Me.LblTot1.Name = "LblTot1"
        Me.LblTot1.Size = New System.Drawing.Size(106, 13)
        Me.LblTot1.TabIndex = 10
        Me.LblTot1.Text = "Total"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(283, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "No. Seri yang di pilih"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(9, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "No. Seri yang ada"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(62, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 36)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Contoh :  Isi No. Seri dengan 11122566, 11122568, 11122570 - 75  kemudian tekan t" & _
            "ombol" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GENERATE = untuk bikin No. Seri baru,   " & _
            " PILIH NO. SERI = untuk pilih No. Seri" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tidak boleh menggunakan HURUF"
        '
        'Btn21
        '
        Me.Btn21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn21.ForeColor = System.Drawing.Color.Blue
        Me.Btn21.Location = New System.Drawing.Point(220, 188)
        Me.Btn21.Name = "Btn21"
        Me.Btn21.Size = New System.Drawing.Size(29, 32)
        Me.Btn21.TabIndex = 6
        Me.Btn21.Text = "<<"
        Me.Btn21.UseVisualStyleBackColor = True
        '
        'Btn22
        '
        Me.Btn22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn22.ForeColor = System.Drawing.Color.Blue
        Me.Btn22.Location = New System.Drawing.Point(251, 188)
        Me.Btn22.Name = "Btn22"
        Me.Btn22.Size = New System.Drawing.Size(29, 32)
        Me.Btn22.TabIndex = 5
        Me.Btn22.Text = ">>"
        Me.Btn22.UseVisualStyleBackColor = True
        '
        'LBox2
        '
        Me.LBox2.BackColor = System.Drawing.Color.Honeydew
        Me.LBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LBox2.FormattingEnabled = True
        Me.LBox2.Location = New System.Drawing.Point(286, 120)
        Me.LBox2.Name = "LBox2"
        Me.LBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LBox2.Size = New System.Drawing.Size(213, 225)
        Me.LBox2.TabIndex = 4
        '
        'LBox1
        '
        Me.LBox1.BackColor = System.Drawing.Color.Honeydew
        Me.LBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LBox1.FormattingEnabled = True
        Me.LBox1.Location = New System.Drawing.Point(6, 120)
        Me.LBox1.Name = "LBox1"
        Me.LBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LBox1.Size = New System.Drawing.Size(210, 225)
        Me.LBox1.TabIndex = 3
        '
        'TBoxSeri
        '
        Me.TBoxSeri.Location = New System.Drawing.Point(63, 8)
        Me.TBoxSeri.Name = "TBoxSeri"
        Me.TBoxSeri.Size = New System.Drawing.Size(434, 20)
        Me.TBoxSeri.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(10, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "No Seri "
        '
        'DSSeri
        '
        Me.DSSeri.DataSetName = "DSSeri"
        Me.DSSeri.Tables.AddRange(New System.Data.DataTable() {Me.DtSeri})
        '
        'DtSeri
        '
        Me.DtSeri.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.DtSeri.TableName = "Seri"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Seri"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "pilih"
        Me.DataColumn2.DataType = GetType(Short)
        Me.DataColumn2.DefaultValue = CType(0, Short)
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
        'PGBar
        '
        Me.PGBar.Location = New System.Drawing.Point(29, 347)
        Me.PGBar.Name = "PGBar"
        Me.PGBar.Size = New System.Drawing.Size(168, 11)
        Me.PGBar.TabIndex = 19
        '
        'FrmNoSeri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(503, 364)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Name = "FrmNoSeri"
        Me.ShowIcon = False
        Me.Text = "MASTER NO. SERI"
        Me.TopMost = True
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.DSSeri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSeri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxSeri As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn21 As System.Windows.Forms.Button
    Friend WithEvents Btn22 As System.Windows.Forms.Button
    Friend WithEvents LBox2 As System.Windows.Forms.ListBox
    Friend WithEvents LBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DSSeri As System.Data.DataSet
    Friend WithEvents DtSeri As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents LblTot1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblTot3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblTot2 As System.Windows.Forms.Label
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents BtnGenerate As System.Windows.Forms.Button
    Friend WithEvents BtnPilih As System.Windows.Forms.Button
    Friend WithEvents Btn11 As System.Windows.Forms.Button
    Friend WithEvents Btn12 As System.Windows.Forms.Button
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents PGBar As System.Windows.Forms.ProgressBar
End Class
