Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("IFormal", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pendidikan")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dari")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sampai")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jurusan")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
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
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Keahlian", -1)
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Bahasa", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Membaca")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Berbicara")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Menulis")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'GrdFormal
        '
        GrdFormal.Location = New System.Drawing.Point(3, 5)
        GrdFormal.Name = "GrdFormal"
        GrdFormal.Size = New System.Drawing.Size(759, 308)
        GrdFormal.TabIndex = 24
        GrdFormal.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'DSKar
        '
        Me.DSKar.DataSetName = "DSKar"
        Me.DSKar.Tables.AddRange(New System.Data.DataTable() {Me.DtFormal, Me.DtIFormal, Me.DtBahasa, Me.DtKeahlian, Me.DtPengalaman, Me.DtReferensi, Me.DtKeluarga, Me.DtKenalan, Me.DtKegiatan})
        '
        'DtFormal
        '
        Me.DtFormal.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn59, Me.DataColumn60, Me.DataColumn61})
        Me.DtFormal.TableName = "Formal"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.DataType = GetType(Short)
        Me.DataColumn1.DefaultValue = CType(0, Short)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Pendidikan"
        Me.DataColumn2.DefaultValue = ""
        Me.DataColumn2.MaxLength = 100
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Dari"
        Me.DataColumn3.DataType = GetType(Integer)
        Me.DataColumn3.DefaultValue = 0
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Sampai"
        Me.DataColumn4.DataType = GetType(Integer)
        Me.DataColumn4.DefaultValue = 0
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Nama Lembaga Pendidikan"
        Me.DataColumn5.ColumnName = "Nama"
        Me.DataColumn5.DefaultValue = ""
        Me.DataColumn5.MaxLength = 80
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "L/T"
        Me.DataColumn6.ColumnName = "LT"
        Me.DataColumn6.DefaultValue = ""
        Me.DataColumn6.MaxLength = 20
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Jurusan"
        Me.DataColumn7.DefaultValue = ""
        Me.DataColumn7.MaxLength = 100
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "IPK"
        Me.DataColumn8.DefaultValue = ""
        Me.DataColumn8.MaxLength = 4
        '
        'DataColumn59
        '
        Me.DataColumn59.ColumnName = "new"
        Me.DataColumn59.DataType = GetType(Short)
        Me.DataColumn59.DefaultValue = CType(0, Short)
        '
        'DataColumn60
        '
        Me.DataColumn60.ColumnName = "upd"
        Me.DataColumn60.DataType = GetType(Short)
        Me.DataColumn60.DefaultValue = CType(0, Short)
        '
        'DataColumn61
        '
        Me.DataColumn61.ColumnName = "line"
        Me.DataColumn61.DataType = GetType(Short)
        Me.DataColumn61.DefaultValue = CType(0, Short)
        '
        'DtIFormal
        '
        Me.DtIFormal.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn9, Me.DataColumn86, Me.DataColumn87, Me.DataColumn88, Me.DataColumn89, Me.DataColumn90, Me.DataColumn91, Me.DataColumn92, Me.DataColumn93, Me.DataColumn94})
        Me.DtIFormal.TableName = "IFormal"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "No."
        Me.DataColumn9.ColumnName = "No"
        Me.DataColumn9.DataType = GetType(Integer)
        Me.DataColumn9.DefaultValue = 0
        '
        'DataColumn86
        '
        Me.DataColumn86.ColumnName = "Pendidikan"
        Me.DataColumn86.MaxLength = 100
        '
        'DataColumn87
        '
        Me.DataColumn87.ColumnName = "Dari"
        Me.DataColumn87.DataType = GetType(Integer)
        Me.DataColumn87.DefaultValue = 0
        '
        'DataColumn88
        '
        Me.DataColumn88.ColumnName = "Sampai"
        Me.DataColumn88.DataType = GetType(Integer)
        Me.DataColumn88.DefaultValue = 0
        '
        'DataColumn89
        '
        Me.DataColumn89.ColumnName = "Nama"
        Me.DataColumn89.MaxLength = 80
        '
        'DataColumn90
        '
        Me.DataColumn90.ColumnName = "Jurusan"
        Me.DataColumn90.MaxLength = 100
        '
        'DataColumn91
        '
        Me.DataColumn91.ColumnName = "Keterangan"
        Me.DataColumn91.MaxLength = 200
        '
        'DataColumn92
        '
        Me.DataColumn92.ColumnName = "new"
        Me.DataColumn92.DataType = GetType(Short)
        Me.DataColumn92.DefaultValue = CType(0, Short)
        '
        'DataColumn93
        '
        Me.DataColumn93.ColumnName = "upd"
        Me.DataColumn93.DataType = GetType(Short)
        Me.DataColumn93.DefaultValue = CType(0, Short)
        '
        'DataColumn94
        '
        Me.DataColumn94.ColumnName = "line"
        Me.DataColumn94.DataType = GetType(Short)
        Me.DataColumn94.DefaultValue = CType(0, Short)
        '
        'DtBahasa
        '
        Me.DtBahasa.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn16, Me.DataColumn95, Me.DataColumn96, Me.DataColumn97, Me.DataColumn98, Me.DataColumn99, Me.DataColumn100, Me.DataColumn101})
        Me.DtBahasa.TableName = "Bahasa"
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "No."
        Me.DataColumn16.ColumnName = "No"
        Me.DataColumn16.DataType = GetType(Integer)
        Me.DataColumn16.DefaultValue = 0
        '
        'DataColumn95
        '
        Me.DataColumn95.ColumnName = "Nama"
        Me.DataColumn95.MaxLength = 20
        '
        'DataColumn96
        '
        Me.DataColumn96.ColumnName = "Membaca"
        Me.DataColumn96.MaxLength = 20
        '
        'DataColumn97
        '
        Me.DataColumn97.ColumnName = "Berbicara"
        Me.DataColumn97.MaxLength = 20
        '
        'DataColumn98
        '
        Me.DataColumn98.ColumnName = "Menulis"
        Me.DataColumn98.MaxLength = 20
        '
        'DataColumn99
        '
        Me.DataColumn99.ColumnName = "new"
        Me.DataColumn99.DataType = GetType(Short)
        Me.DataColumn99.DefaultValue = CType(0, Short)
        '
        'DataColumn100
        '
        Me.DataColumn100.ColumnName = "upd"
        Me.DataColumn100.DataType = GetType(Short)
        Me.DataColumn100.DefaultValue = CType(0, Short)
        '
        'DataColumn101
        '
        Me.DataColumn101.ColumnName = "line"
        Me.DataColumn101.DataType = GetType(Short)
        Me.DataColumn101.DefaultValue = CType(0, Short)
        '
        'DtKeahlian
        '
        Me.DtKeahlian.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn21, Me.DataColumn102, Me.DataColumn103, Me.DataColumn104, Me.DataColumn105, Me.DataColumn106})
        Me.DtKeahlian.TableName = "Keahlian"
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "No."
        Me.DataColumn21.ColumnName = "No"
        Me.DataColumn21.DataType = GetType(Integer)
        Me.DataColumn21.DefaultValue = 0
        '
        'DataColumn102
        '
        Me.DataColumn102.ColumnName = "Nama"
        Me.DataColumn102.MaxLength = 80
        '
        'DataColumn103
        '
        Me.DataColumn103.ColumnName = "Keterangan"
        Me.DataColumn103.MaxLength = 200
        '
        'DataColumn104
        '
        Me.DataColumn104.ColumnName = "new"
        Me.DataColumn104.DataType = GetType(Short)
        Me.DataColumn104.DefaultValue = CType(0, Short)
        '
        'DataColumn105
        '
        Me.DataColumn105.ColumnName = "upd"
        Me.DataColumn105.DataType = GetType(Short)
        Me.DataColumn105.DefaultValue = CType(0, Short)
        '
        'DataColumn106
        '
        Me.DataColumn106.ColumnName = "line"
        Me.DataColumn106.DataType = GetType(Short)
        Me.DataColumn106.DefaultValue = CType(0, Short)
        '
        'DtPengalaman
        '
        Me.DtPengalaman.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn24, Me.DataColumn107, Me.DataColumn108, Me.DataColumn109, Me.DataColumn110, Me.DataColumn111, Me.DataColumn112, Me.DataColumn113, Me.DataColumn114, Me.DataColumn115, Me.DataColumn116, Me.DataColumn117, Me.DataColumn118, Me.DataColumn119})
        Me.DtPengalaman.TableName = "Pengalaman"
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "No."
        Me.DataColumn24.ColumnName = "No"
        Me.DataColumn24.DataType = GetType(Integer)
        Me.DataColumn24.DefaultValue = 0
        '
        'DataColumn107
        '
        Me.DataColumn107.ColumnName = "Dari"
        Me.DataColumn107.DataType = GetType(Integer)
        Me.DataColumn107.DefaultValue = 0
        '
        'DataColumn108
        '
        Me.DataColumn108.ColumnName = "Sampai"
        Me.DataColumn108.DataType = GetType(Integer)
        Me.DataColumn108.DefaultValue = 0
        '
        'DataColumn109
        '
        Me.DataColumn109.ColumnName = "Nama"
        Me.DataColumn109.MaxLength = 80
        '
        'DataColumn110
        '
        Me.DataColumn110.ColumnName = "Usaha"
        Me.DataColumn110.MaxLength = 80
        '
        'DataColumn111
        '
        Me.DataColumn111.Caption = "Jabatan Permulaan"
        Me.DataColumn111.ColumnName = "Jabatan1"
        Me.DataColumn111.MaxLength = 100
        '
        'DataColumn112
        '
        Me.DataColumn112.Caption = "Jabatan Terakhir"
        Me.DataColumn112.ColumnName = "Jabatan2"
        Me.DataColumn112.MaxLength = 100
        '
        'DataColumn113
        '
        Me.DataColumn113.Caption = "Gaji Permulaan"
        Me.DataColumn113.ColumnName = "Gaji1"
        Me.DataColumn113.DataType = GetType(Integer)
        Me.DataColumn113.DefaultValue = 0
        '
        'DataColumn114
        '
        Me.DataColumn114.Caption = "Gaji Terakhir"
        Me.DataColumn114.ColumnName = "Gaji2"
        Me.DataColumn114.DataType = GetType(Integer)
        Me.DataColumn114.DefaultValue = 0
        '
        'DataColumn115
        '
        Me.DataColumn115.ColumnName = "Tugas"
        Me.DataColumn115.MaxLength = 100
        '
        'DataColumn116
        '
        Me.DataColumn116.ColumnName = "Alasan"
        Me.DataColumn116.MaxLength = 200
        '
        'DataColumn117
        '
        Me.DataColumn117.ColumnName = "new"
        Me.DataColumn117.DataType = GetType(Short)
        Me.DataColumn117.DefaultValue = CType(0, Short)
        '
        'DataColumn118
        '
        Me.DataColumn118.ColumnName = "upd"
        Me.DataColumn118.DataType = GetType(Short)
        Me.DataColumn118.DefaultValue = CType(0, Short)
        '
        'DataColumn119
        '
        Me.DataColumn119.ColumnName = "line"
        Me.DataColumn119.DataType = GetType(Short)
        Me.DataColumn119.DefaultValue = CType(0, Short)
        '
        'DtReferensi
        '
        Me.DtReferensi.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn35, Me.DataColumn120, Me.DataColumn121, Me.DataColumn122, Me.DataColumn123, Me.DataColumn124, Me.DataColumn125})
        Me.DtReferensi.TableName = "Referensi"
        '
        'DataColumn35
        '
        Me.DataColumn35.Caption = "No."
        Me.DataColumn35.ColumnName = "No"
        Me.DataColumn35.DataType = GetType(Integer)
        Me.DataColumn35.DefaultValue = 0
        '
        'DataColumn120
        '
        Me.DataColumn120.ColumnName = "Nama"
        Me.DataColumn120.MaxLength = 80
        '
        'DataColumn121
        '
        Me.DataColumn121.ColumnName = "Alamat"
        Me.DataColumn121.MaxLength = 200
        '
        'DataColumn122
        '
        Me.DataColumn122.ColumnName = "Jabatan"
        Me.DataColumn122.MaxLength = 100
        '
        'DataColumn123
        '
        Me.DataColumn123.ColumnName = "new"
        Me.DataColumn123.DataType = GetType(Short)
        Me.DataColumn123.DefaultValue = CType(0, Short)
        '
        'DataColumn124
        '
        Me.DataColumn124.ColumnName = "upd"
        Me.DataColumn124.DataType = GetType(Short)
        Me.DataColumn124.DefaultValue = CType(0, Short)
        '
        'DataColumn125
        '
        Me.DataColumn125.ColumnName = "line"
        Me.DataColumn125.DataType = GetType(Short)
        Me.DataColumn125.DefaultValue = CType(0, Short)
        '
        'DtKeluarga
        '
        Me.DtKeluarga.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn39, Me.DataColumn126, Me.DataColumn127, Me.DataColumn128, Me.DataColumn129, Me.DataColumn130, Me.DataColumn131, Me.DataColumn132, Me.DataColumn133, Me.DataColumn134})
        Me.DtKeluarga.TableName = "Keluarga"
        '
        'DataColumn39
        '
        Me.DataColumn39.Caption = "No."
        Me.DataColumn39.ColumnName = "No"
        Me.DataColumn39.DataType = GetType(Short)
        Me.DataColumn39.DefaultValue = CType(0, Short)
        '
        'DataColumn126
        '
        Me.DataColumn126.ColumnName = "Nama"
        Me.DataColumn126.MaxLength = 80
        '
        'DataColumn127
        '
        Me.DataColumn127.Caption = "Jenis Kelamin"
        Me.DataColumn127.ColumnName = "JK"
        Me.DataColumn127.MaxLength = 12
        '
        'DataColumn128
        '
        Me.DataColumn128.Caption = "Tahun Lahir"
        Me.DataColumn128.ColumnName = "ThnLhr"
        Me.DataColumn128.MaxLength = 5
        '
        'DataColumn129
        '
        Me.DataColumn129.ColumnName = "Pendidikan"
        Me.DataColumn129.MaxLength = 100
        '
        'DataColumn130
        '
        Me.DataColumn130.ColumnName = "Pekerjaan"
        Me.DataColumn130.MaxLength = 100
        '
        'DataColumn131
        '
        Me.DataColumn131.ColumnName = "Jabatan"
        Me.DataColumn131.MaxLength = 100
        '
        'DataColumn132
        '
        Me.DataColumn132.ColumnName = "new"
        Me.DataColumn132.DataType = GetType(Short)
        Me.DataColumn132.DefaultValue = CType(0, Short)
        '
        'DataColumn133
        '
        Me.DataColumn133.ColumnName = "upd"
        Me.DataColumn133.DataType = GetType(Short)
        Me.DataColumn133.DefaultValue = CType(0, Short)
        '
        'DataColumn134
        '
        Me.DataColumn134.ColumnName = "line"
        Me.DataColumn134.DataType = GetType(Short)
        Me.DataColumn134.DefaultValue = CType(0, Short)
        '
        'DtKenalan
        '
        Me.DtKenalan.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn46, Me.DataColumn135, Me.DataColumn136, Me.DataColumn137, Me.DataColumn138, Me.DataColumn139, Me.DataColumn140, Me.DataColumn141})
        Me.DtKenalan.TableName = "Kenalan"
        '
        'DataColumn46
        '
        Me.DataColumn46.Caption = "No."
        Me.DataColumn46.ColumnName = "No"
        Me.DataColumn46.DataType = GetType(Short)
        Me.DataColumn46.DefaultValue = CType(0, Short)
        '
        'DataColumn135
        '
        Me.DataColumn135.ColumnName = "Nama"
        Me.DataColumn135.MaxLength = 80
        '
        'DataColumn136
        '
        Me.DataColumn136.ColumnName = "Pekerjaan"
        Me.DataColumn136.MaxLength = 100
        '
        'DataColumn137
        '
        Me.DataColumn137.ColumnName = "Jabatan"
        Me.DataColumn137.MaxLength = 100
        '
        'DataColumn138
        '
        Me.DataColumn138.ColumnName = "Hubungan"
        Me.DataColumn138.MaxLength = 100
        '
        'DataColumn139
        '
        Me.DataColumn139.ColumnName = "new"
        Me.DataColumn139.DataType = GetType(Short)
        Me.DataColumn139.DefaultValue = CType(0, Short)
        '
        'DataColumn140
        '
        Me.DataColumn140.ColumnName = "upd"
        Me.DataColumn140.DataType = GetType(Short)
        Me.DataColumn140.DefaultValue = CType(0, Short)
        '
        'DataColumn141
        '
        Me.DataColumn141.ColumnName = "line"
        Me.DataColumn141.DataType = GetType(Short)
        Me.DataColumn141.DefaultValue = CType(0, Short)
        '
        'DtKegiatan
        '
        Me.DtKegiatan.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn51, Me.DataColumn142, Me.DataColumn143, Me.DataColumn144, Me.DataColumn145, Me.DataColumn146, Me.DataColumn147, Me.DataColumn148, Me.DataColumn149, Me.DataColumn150, Me.DataColumn151})
        Me.DtKegiatan.TableName = "Kegiatan"
        '
        'DataColumn51
        '
        Me.DataColumn51.Caption = "No."
        Me.DataColumn51.ColumnName = "No"
        Me.DataColumn51.DataType = GetType(Short)
        Me.DataColumn51.DefaultValue = CType(0, Short)
        '
        'DataColumn142
        '
        Me.DataColumn142.ColumnName = "Nama"
        Me.DataColumn142.MaxLength = 80
        '
        'DataColumn143
        '
        Me.DataColumn143.ColumnName = "Dari"
        Me.DataColumn143.DataType = GetType(Short)
        Me.DataColumn143.DefaultValue = CType(0, Short)
        '
        'DataColumn144
        '
        Me.DataColumn144.ColumnName = "Sampai"
        Me.DataColumn144.DataType = GetType(Short)
        Me.DataColumn144.DefaultValue = CType(0, Short)
        '
        'DataColumn145
        '
        Me.DataColumn145.ColumnName = "Alamat"
        Me.DataColumn145.MaxLength = 200
        '
        'DataColumn146
        '
        Me.DataColumn146.Caption = "Telepon"
        Me.DataColumn146.ColumnName = "Tlp"
        Me.DataColumn146.MaxLength = 20
        '
        'DataColumn147
        '
        Me.DataColumn147.Caption = "Jenis Organisasi"
        Me.DataColumn147.ColumnName = "Jenis"
        Me.DataColumn147.MaxLength = 15
        '
        'DataColumn148
        '
        Me.DataColumn148.ColumnName = "Jabatan"
        Me.DataColumn148.MaxLength = 100
        '
        'DataColumn149
        '
        Me.DataColumn149.ColumnName = "new"
        Me.DataColumn149.DataType = GetType(Short)
        Me.DataColumn149.DefaultValue = CType(0, Short)
        '
        'DataColumn150
        '
        Me.DataColumn150.ColumnName = "upd"
        Me.DataColumn150.DataType = GetType(Short)
        Me.DataColumn150.DefaultValue = CType(0, Short)
        '
        'DataColumn151
        '
        Me.DataColumn151.ColumnName = "line"
        Me.DataColumn151.DataType = GetType(Short)
        Me.DataColumn151.DefaultValue = CType(0, Short)
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Controls.Add(Me.UltraGroupBox15)
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(768, 322)
        '
        'UltraGroupBox15
        '
        Me.UltraGroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Plum
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox15.Appearance = Appearance1
        Me.UltraGroupBox15.Controls.Add(Me.GrdIFormal)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox15.HeaderAppearance = Appearance2
        Me.UltraGroupBox15.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox15.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox15.Name = "UltraGroupBox15"
        Me.UltraGroupBox15.Size = New System.Drawing.Size(764, 316)
        Me.UltraGroupBox15.TabIndex = 7
        '
        'GrdIFormal
        '
        Me.GrdIFormal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdIFormal.DataMember = "IFormal"
        Me.GrdIFormal.DataSource = Me.DSKar
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdIFormal.DisplayLayout.Appearance = Appearance3
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 40
        Appearance4.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance4
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaxLength = 20
        UltraGridColumn2.Width = 110
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance5
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaxLength = 5
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance6
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.MaxLength = 5
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance7
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.MaxLength = 80
        UltraGridColumn5.Width = 140
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance8
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.MaxLength = 30
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance9
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.MaxLength = 200
        UltraGridColumn7.Width = 222
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10})
        Me.GrdIFormal.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdIFormal.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdIFormal.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdIFormal.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdIFormal.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.GrdIFormal.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Control
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdIFormal.DisplayLayout.GroupByBox.PromptAppearance = Appearance12
        Me.GrdIFormal.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdIFormal.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdIFormal.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance14.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance14.BorderColor = System.Drawing.Color.Blue
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdIFormal.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.GrdIFormal.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdIFormal.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdIFormal.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.GrdIFormal.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.Thistle
        Appearance16.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdIFormal.DisplayLayout.Override.CellAppearance = Appearance16
        Me.GrdIFormal.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdIFormal.DisplayLayout.Override.CellPadding = 0
        Appearance17.FontData.BoldAsString = "True"
        Me.GrdIFormal.DisplayLayout.Override.EditCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdIFormal.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.BlueViolet
        Appearance19.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance19.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.BlueViolet
        Appearance19.TextHAlignAsString = "Left"
        Me.GrdIFormal.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.GrdIFormal.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdIFormal.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.GrdIFormal.DisplayLayout.Override.RowAppearance = Appearance20
        Me.GrdIFormal.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdIFormal.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.GrdIFormal.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdIFormal.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdIFormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdIFormal.Location = New System.Drawing.Point(5, 7)
        Me.GrdIFormal.Name = "GrdIFormal"
        Me.GrdIFormal.Size = New System.Drawing.Size(753, 303)
        Me.GrdIFormal.TabIndex = 25
        Me.GrdIFormal.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.UltraGroupBox16)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(768, 322)
        '
        'UltraGroupBox16
        '
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.Plum
        Appearance22.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox16.Appearance = Appearance22
        Me.UltraGroupBox16.Controls.Add(Me.Grdkeahilan)
        Me.UltraGroupBox16.Controls.Add(Me.GrdBahasa)
        Me.UltraGroupBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance23.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox16.HeaderAppearance = Appearance23
        Me.UltraGroupBox16.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox16.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox16.Name = "UltraGroupBox16"
        Me.UltraGroupBox16.Size = New System.Drawing.Size(768, 322)
        Me.UltraGroupBox16.TabIndex = 8
        '
        'Grdkeahilan
        '
        Me.Grdkeahilan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grdkeahilan.DataMember = "Keahlian"
        Me.Grdkeahilan.DataSource = Me.DSKar
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Grdkeahilan.DisplayLayout.Appearance = Appearance24
        Appearance25.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance25
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridColumn11.Width = 46
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance26
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn12.MaxLength = 80
        UltraGridColumn12.Width = 190
        Appearance27.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance27
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.MaxLength = 200
        UltraGridColumn13.Width = 487
        UltraGridColumn14.Header.VisiblePosition = 3
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 4
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 5
        UltraGridColumn16.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16})
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.Silver
        Appearance28.TextHAlignAsString = "Left"
        UltraGridBand2.Header.Appearance = Appearance28
        UltraGridBand2.Header.Caption = "KEAHLIAN"
        UltraGridBand2.Header.ToolTipText = "KEAHLIAN"
        UltraGridBand2.HeaderVisible = True
        Me.Grdkeahilan.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grdkeahilan.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grdkeahilan.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.Grdkeahilan.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Grdkeahilan.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.Grdkeahilan.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Grdkeahilan.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.Grdkeahilan.DisplayLayout.MaxColScrollRegions = 1
        Me.Grdkeahilan.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grdkeahilan.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance33.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance33.BorderColor = System.Drawing.Color.Blue
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.BlueViolet
        Me.Grdkeahilan.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.Grdkeahilan.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grdkeahilan.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Grdkeahilan.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.Grdkeahilan.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BackColor2 = System.Drawing.Color.Thistle
        Appearance35.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.Grdkeahilan.DisplayLayout.Override.CellAppearance = Appearance35
        Me.Grdkeahilan.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grdkeahilan.DisplayLayout.Override.CellPadding = 0
        Appearance36.FontData.BoldAsString = "True"
        Me.Grdkeahilan.DisplayLayout.Override.EditCellAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.Grdkeahilan.DisplayLayout.Override.GroupByRowAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.Color.BlueViolet
        Appearance38.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance38.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.BlueViolet
        Appearance38.TextHAlignAsString = "Left"
        Me.Grdkeahilan.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.Grdkeahilan.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grdkeahilan.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.Grdkeahilan.DisplayLayout.Override.RowAppearance = Appearance39
        Me.Grdkeahilan.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Grdkeahilan.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.Grdkeahilan.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grdkeahilan.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grdkeahilan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grdkeahilan.Location = New System.Drawing.Point(6, 161)
        Me.Grdkeahilan.Name = "Grdkeahilan"
        Me.Grdkeahilan.Size = New System.Drawing.Size(756, 155)
        Me.Grdkeahilan.TabIndex = 27
        Me.Grdkeahilan.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'GrdBahasa
        '
        Me.GrdBahasa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdBahasa.DataMember = "Bahasa"
        Me.GrdBahasa.DataSource = Me.DSKar
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdBahasa.DisplayLayout.Appearance = Appearance41
        Appearance42.TextHAlignAsString = "Center"
        UltraGridColumn17.Header.Appearance = Appearance42
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn17.Width = 32
        Appearance43.TextHAlignAsString = "Center"
        UltraGridColumn18.Header.Appearance = Appearance43
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn18.MaxLength = 20
        UltraGridColumn18.Width = 170
        Appearance44.TextHAlignAsString = "Center"
        UltraGridColumn19.Header.Appearance = Appearance44
        UltraGridColumn19.Header.VisiblePosition = 2
        UltraGridColumn19.MaxLength = 20
        Appearance45.TextHAlignAsString = "Center"
        UltraGridColumn20.Header.Appearance = Appearance45
        UltraGridColumn20.Header.VisiblePosition = 3
        UltraGridColumn20.MaxLength = 20
        Appearance46.TextHAlignAsString = "Center"
        UltraGridColumn21.Header.Appearance = Appearance46
        UltraGridColumn21.Header.VisiblePosition = 4
        UltraGridColumn21.MaxLength = 20
        UltraGridColumn21.Width = 108
        UltraGridColumn22.Header.VisiblePosition = 5
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.Header.VisiblePosition = 6
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.Header.VisiblePosition = 7
        UltraGridColumn24.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24})
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.Silver
        Appearance47.TextHAlignAsString = "Left"
        UltraGridBand3.Header.Appearance = Appearance47
        UltraGridBand3.Header.Caption = "BAHASA"
        UltraGridBand3.HeaderVisible = True
        Me.GrdBahasa.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GrdBahasa.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdBahasa.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBahasa.DisplayLayout.GroupByBox.Appearance = Appearance48
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBahasa.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance49
        Me.GrdBahasa.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance50.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance50.BackColor2 = System.Drawing.SystemColors.Control
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBahasa.DisplayLayout.GroupByBox.PromptAppearance = Appearance50
        Me.GrdBahasa.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdBahasa.DisplayLayout.MaxRowScrollRegions = 1
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdBahasa.DisplayLayout.Override.ActiveCellAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.White
        Appearance52.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance52.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance52.BorderColor = System.Drawing.Color.Blue
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdBahasa.DisplayLayout.Override.ActiveRowAppearance = Appearance52
        Me.GrdBahasa.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdBahasa.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdBahasa.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Me.GrdBahasa.DisplayLayout.Override.CardAreaAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.White
        Appearance54.BackColor2 = System.Drawing.Color.Thistle
        Appearance54.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Appearance54.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdBahasa.DisplayLayout.Override.CellAppearance = Appearance54
        Me.GrdBahasa.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdBahasa.DisplayLayout.Override.CellPadding = 0
        Appearance55.FontData.BoldAsString = "True"
        Me.GrdBahasa.DisplayLayout.Override.EditCellAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.Control
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBahasa.DisplayLayout.Override.GroupByRowAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.Color.BlueViolet
        Appearance57.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance57.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.ForeColor = System.Drawing.Color.BlueViolet
        Appearance57.TextHAlignAsString = "Left"
        Me.GrdBahasa.DisplayLayout.Override.HeaderAppearance = Appearance57
        Me.GrdBahasa.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdBahasa.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.GrdBahasa.DisplayLayout.Override.RowAppearance = Appearance58
        Me.GrdBahasa.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdBahasa.DisplayLayout.Override.TemplateAddRowAppearance = Appearance59
        Me.GrdBahasa.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdBahasa.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdBahasa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdBahasa.Location = New System.Drawing.Point(6, 9)
        Me.GrdBahasa.Name = "GrdBahasa"
        Me.GrdBahasa.Size = New System.Drawing.Size(587, 146)
        Me.GrdBahasa.TabIndex = 26
        Me.GrdBahasa.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'UltraTabPageControl25
        '
        Me.UltraTabPageControl25.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl25.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl25.Name = "UltraTabPageControl25"
        Me.UltraTabPageControl25.Size = New System.Drawing.Size(771, 325)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub
End Class
