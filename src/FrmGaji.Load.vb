' Prepares the salary form when it loads. It applies access flags to toolbar buttons and tabs,
' sets tooltips, builds in-memory DataTables, fills them from two MySQL databases and binds them
' to combo boxes and a grid column. Branches, departments, the company name and mu_ds rows come
' from the main database. Salary components and salary periods come from the personnel database,
' each over its own connection that is closed after its block whether or not it failed. Errors in
' either block are shown in a message box, and loading continues with whatever rows were already
' read.
Imports MySql.Data.MySqlClient

Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on the form's Load event. Step order matters: the combo width and hiding settings near
    ''' the end index band columns, so each DataTable needs its columns before it is bound.
    ''' </summary>
    Private Sub FrmGaji_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Runs before the permission flags below are read; those flags are not assigned anywhere
        ' in this method.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "pgaji")

        ' Tools 1 and 2 always start disabled here; tool 3 is enabled only when the preview or
        ' print flag equals 1.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' All three tabs are hidden first and then revealed per flag. Create shows tab 1, and
        ' approve or special shows tabs 0 and 2. A user with none of these flags sees neither tab
        ' 0 nor tab 1.
        TabCtr1.Tabs(0).Visible = False
        TabCtr1.Tabs(1).Visible = False
        TabCtr1.Tabs(2).Visible = False

        If intCreate = 1 Then
            TabCtr1.Tabs(1).Visible = True
        End If
        If intappv = 1 Or intspecial = 1 Then
            TabCtr1.Tabs(0).Visible = True

            ' This visibility for tab 2 does not last: near the end tab 2 is hidden again and
            ' shown only when intfullaccess is nonzero.
            TabCtr1.Tabs(2).Visible = True
        End If

        TTips.SetToolTip(Me.CboBra, "Daftar Cabang")
        TTips.SetToolTip(Me.CBoDep, "Daftar Departemen, kosongin untuk tampilkan data semua departemen")
        TTips.SetToolTip(Me.TreeGjGj, "Daftar Komponen Gaji, <Delete> pilih komponen bersangkutan kemudian tekan tombol Delete" & vbCrLf & " Format = Faktor + Tgl Berlaku + Kode Komponen + Jumlah + Nama Komponen")
        TTips.SetToolTip(Me.CBoGjGjKd, "Kode Komponen Gaji")
        TTips.SetToolTip(Me.DTPGjGjTgl, "Tanggal Mulai berlaku komponen gaji ini")
        TTips.SetToolTip(TBoxGjGjJlh, "Jumlah Rp. Komponen Gaji (Total Rp perbulan, kecuali untuk hitungan perhari masuk kerja baru isi dengan Rp. perhari")
        TTips.SetToolTip(Me.BtnGjGjBaru, "Jika ingin menambah Komponen Gaji baru")
        TTips.SetToolTip(Me.BtnGjGjSimpan, "Untuk Menyimpan Komponen Gaji")

        TTips.SetToolTip(Me.TreeGjByr, "Daftar Pembayaran Gaji Karyawan" & vbCrLf & " Format = Komponen Gaji + Total")
        TTips.SetToolTip(Me.TreeGjHutang, "Daftar Hutang Karyawan" & vbCrLf & " Format = (B\L) + Tgl Rencana Bayar + Jumlah Hutang + Tgl Byr Hutang/Tunda + (No Tunda)")

        TTips.SetToolTip(Me.TreeSetKompGj, "Daftar Komponen Gaji, <Delete> pilih komponen bersangkutan kemudian tekan tombol Delete" & vbCrLf & " Format = Status + Faktor + Hitung perhari masuk kerja + Nama Komponen")
        TTips.SetToolTip(Me.TBoxSetKompNama, "Nama Komponen Gaji")
        TTips.SetToolTip(Me.RBtnSetKompFak1, "Akan menambah ke Gaji jika dipilih")
        TTips.SetToolTip(Me.RBtnSetKompFak2, "Akan mengurangin ke Gaji jika dipilih")
        TTips.SetToolTip(Me.CBoHitungSal, "Jika dicentangin maka komponen ini akan dikalikan dengan hari masuk kerja")
        TTips.SetToolTip(Me.RBtnSetKompSta1, "Active maka komponen gaji ini akan digunakan")
        TTips.SetToolTip(Me.RBtnSetKompSta2, "Non Active maka komponen gaji ini tidak akan digunakan")
        TTips.SetToolTip(Me.CBoHitGjPeriod, "Periode Gaji yang akan dihitung")
        TTips.SetToolTip(Me.CBoHitGjKar, "Pilih Karyawan yang akan dihitung")
        TTips.SetToolTip(Me.BtnHitGjHitung, "Klik untuk mulai proses hitung gaji")
        TTips.SetToolTip(Me.RBtnHitGj1, "Klik untuk hitung gaji 1 cabang")
        TTips.SetToolTip(Me.RBtnHitGj2, "Klik untuk hitung gaji karyawan tertentu")
        'tab THR
        TTips.SetToolTip(Me.CBoxTHR, "Pilih Jenis THR yang akan dihitung")
        ' The THR controls reuse the same tooltip wording as the salary-calculation controls
        ' above.
        TTips.SetToolTip(Me.CBoHitTHRKar, "Pilih Karyawan yang akan dihitung")
        TTips.SetToolTip(Me.BtnTHRHitGjHitung, "Klik untuk mulai proses hitung gaji")
        TTips.SetToolTip(Me.RBtnTHR1, "Klik untuk hitung gaji 1 cabang")
        TTips.SetToolTip(Me.RBtnTHR2, "Klik untuk hitung gaji karyawan tertentu")

        ' None of these columns gets a ColumnName, so ADO.NET names them Column1, Column2 and so
        ' on when they are added. Rows are therefore filled and read by index, and Caption is only
        ' header text.
        Dim da, da2, da3, da4 As New DataColumn
        da.Caption = "Kode"
        da2.Caption = "Nama Cabang"
        da3.Caption = "Kode"
        da4.Caption = "Nama Departemen"

        Dim db, db2 As New DataColumn

        db.Caption = "Kode"
        db2.Caption = "Hitung"


        Dim db3, db4, db5, db6, db7, db88 As New DataColumn
        db3.Caption = "Kode"
        db3.ColumnName = "Kode"
        db4.Caption = "Nama"
        db4.ColumnName = "Nama"

        db5.Caption = "Faktor"
        db5.ColumnName = "Faktor"
        db6.Caption = "hr_kerja"
        db6.ColumnName = "hr_kerja"
        db7.Caption = "status"
        db7.ColumnName = "status"
        db88.ColumnName = "HariKerja"


        ' Name columns are added before code columns, so in DtBra and DtDep index 0 holds the name
        ' and index 1 the code. The row fills, the combo widths and the branch-matching loop all
        ' depend on this order.
        DtBra.Columns.Add(da2)
        DtBra.Columns.Add(da)
        DtDep.Columns.Add(da4)
        DtDep.Columns.Add(da3)
        ' DtHitungSal likewise keeps the display text at index 0 and the code at index 1.
        DtHitungSal.Columns.Add(db2)
        DtHitungSal.Columns.Add(db)
        ' DtKomGaji has six named columns; the loader fills HariKerja with the same value as
        ' hr_kerja.
        DtKomGaji.Columns.Add(db3)
        DtKomGaji.Columns.Add(db4)
        DtKomGaji.Columns.Add(db5)
        DtKomGaji.Columns.Add(db6)
        DtKomGaji.Columns.Add(db7)
        DtKomGaji.Columns.Add(db88)

        Dim db8, db9, db10, db11 As New DataColumn
        db9.ColumnName = "jenis"
        db10.ColumnName = "nil1"
        ' Typed Decimal, so the 0 stored for a NULL in the mu_ds loader becomes a numeric zero
        ' rather than text.
        db10.DataType = System.Type.GetType("System.Decimal")
        db11.ColumnName = "nil2"
        db11.DataType = System.Type.GetType("System.Decimal")
        db8.ColumnName = "denda"
        db8.DataType = System.Type.GetType("System.Decimal")
        DtDS.Columns.Add(db9)
        DtDS.Columns.Add(db10)
        DtDS.Columns.Add(db11)
        DtDS.Columns.Add(db8)

        Dim da5, da6, da7, da8, da9, db12, da10, da11, da12, da13 As New DataColumn
        da5.Caption = "Keterangan"
        da6.Caption = "Tahun"
        da7.Caption = "Bulan"
        da8.Caption = "Dari tgl"
        da9.Caption = "S/d Tgl"
        db12.Caption = "Tgl Mulai Hitung Gaji"
        da10.Caption = "Tgl Proses Hitung Gaji"
        da11.Caption = "Proses Hitung Gaji Oleh"
        da12.Caption = "drtgl"
        da13.Caption = "sdtgl"
        ' Ten columns in this order: index 0 is the display label, 1 to 7 hold the raw period
        ' fields, and 8 and 9 hold the start and end dates as yyyyMMdd strings.
        DtPeriodeHitung.Columns.Add(da5)
        DtPeriodeHitung.Columns.Add(da6)
        DtPeriodeHitung.Columns.Add(da7)
        DtPeriodeHitung.Columns.Add(da8)
        DtPeriodeHitung.Columns.Add(da9)
        DtPeriodeHitung.Columns.Add(db12)
        DtPeriodeHitung.Columns.Add(da10)
        DtPeriodeHitung.Columns.Add(da11)
        DtPeriodeHitung.Columns.Add(da12)
        DtPeriodeHitung.Columns.Add(da13)


        Dim Dr As DataRow
        ' Two fixed choices: Bulanan with code 1 and Harian with code 2. GrdFormal column 3 later
        ' uses this table through CBoHitungSal as its drop-down list.
        Dr = DtHitungSal.NewRow
        Dr(0) = "Bulanan"
        Dr(1) = "1"

        DtHitungSal.Rows.Add(Dr)

        Dr = DtHitungSal.NewRow
        Dr(0) = "Harian"
        Dr(1) = "2"

        DtHitungSal.Rows.Add(Dr)

        Dim NorneMexTra As New ObteNiaTra
        ' The first connection goes to the main database. Each reader is closed before the next
        ' ExecuteReader because a MySQL connection allows only one open reader at a time.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        boobaru = True
        ' strcompany and strcabang stay empty if their queries find no matching row or the block
        ' fails before setting them.
        strcompany = ""
 
        strcabang = ""
        Try
            Dim myreader As MySqlDataReader


            mycn.Open()

            ' Grouping by branch yields one row per branch mapped to the user's group, ordered by
            ' branch code.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            myreader = myCommand.ExecuteReader
            Dim strcb1, strcb2 As String
            While myreader.Read
                strcb1 = IIf(IsDBNull(myreader("branch")), "", myreader("branch"))
                strcb2 = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                ' Keeps the display name of the current branch strgbra in strcabang; it stays
                ' empty if the group is not mapped to that branch.
                If strcb1 = strgbra Then
                    strcabang = strcb2
                End If
                Dim Dr1 As DataRow
                Dr1 = DtBra.NewRow
                Dr1(0) = strcb2
                Dr1(1) = strcb1
                DtBra.Rows.Add(Dr1)
            End While
            myreader.Close()

            ' Departments are not filtered by branch or group; every row is listed, ordered by
            ' name.
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                strcb1 = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                strcb2 = IIf(IsDBNull(myreader("name")), "", myreader("name"))

                Dim Dr1 As DataRow
                Dr1 = DtDep.NewRow
                Dr1(0) = strcb2
                Dr1(1) = strcb1
                DtDep.Rows.Add(Dr1)
            End While
            myreader.Close()

            mySQL = "select name, code from master_company "
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            ' Only the first company row's name is kept, because Exit While stops after it.
            While myreader.Read
                strcompany = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                Exit While
            End While
            myreader.Close()

            ' Reads mu_ds rows for the current branch ordered by nil1. A NULL jenis becomes an
            ' empty string, and a NULL nil1, nil2 or denda becomes 0.
            mySQL = "select jenis,`nil1`,`nil2`,`denda` from mu_ds WHERE `branch`=@branch order by `nil1`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                Dim Dr1 As DataRow
                Dr1 = DtDS.NewRow
                Dr1(0) = IIf(IsDBNull(myreader("jenis")), "", myreader("jenis"))
                Dr1(1) = IIf(IsDBNull(myreader("nil1")), 0, myreader("nil1"))
                Dr1(2) = IIf(IsDBNull(myreader("nil2")), 0, myreader("nil2"))
                Dr1(3) = IIf(IsDBNull(myreader("denda")), 0, myreader("denda"))

                DtDS.Rows.Add(Dr1)
            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closed after the Try so the connection is released even when a query failed. The same
        ' variable is then reassigned to a new connection on the personnel database.
        mycn.Close()
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            Dim myreader As MySqlDataReader

            mycn.Open()
            'load komponen gaji
            Dim strcb1, strcb2 As String
            mySQL = "select `code`,`Nama`,`faktor`,`hitung_hr_kerja`,`status` from master_komponen_sal WHERE `branch`=@branch order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myreader = myCommand.ExecuteReader
            ' NULL fields become empty strings; faktor, hitung_hr_kerja and status are kept as
            ' text.
            While myreader.Read
                Dim strcb3, strcb4, strcb5 As String
                strcb1 = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                strcb2 = IIf(IsDBNull(myreader("nama")), "", myreader("nama"))
                strcb3 = IIf(IsDBNull(myreader("faktor")), "", myreader("faktor"))
                strcb4 = IIf(IsDBNull(myreader("hitung_hr_kerja")), "", myreader("hitung_hr_kerja"))
                strcb5 = IIf(IsDBNull(myreader("status")), "", myreader("status"))

                Dim Dr1 As DataRow
                Dr1 = DtKomGaji.NewRow
                Dr1(0) = strcb1
                Dr1(1) = strcb2
                Dr1(2) = strcb3
                Dr1(3) = strcb4
                Dr1(4) = strcb5

                ' HariKerja receives the hitung_hr_kerja value a second time.
                Dr1(5) = strcb4
                DtKomGaji.Rows.Add(Dr1)

            End While
            myreader.Close()
            mySQL = "select `year`,`month`,`date_from`,`date_to`,`tgl_hitung_gaji`,`tgl_proses_hitung_gaji`,`user_proses_hitung_gaji` from master_periode_salary WHERE `branch`=@branch order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myreader = myCommand.ExecuteReader
            Dim strthn, strbln, strstll As String
            strthn = ""
            strbln = ""
            strstll = ""
            Dim dtfrm, dttos, dttgl_hitung_gaji, dttgl_proses_hitung_gaji As DateTime
            ' date_from, date_to and tgl_hitung_gaji are read without a NULL check. If one of them
            ' throws, the outer Catch ends the loop and later periods are not loaded.
            While myreader.Read
                strthn = IIf(IsDBNull(myreader("year")), "", myreader("year"))
                strbln = IIf(IsDBNull(myreader("month")), "", myreader("month"))
                strcb1 = IIf(IsDBNull(myreader("user_proses_hitung_gaji")), "", myreader("user_proses_hitung_gaji"))
                dtfrm = myreader.GetDateTime("date_from")
                dttos = myreader.GetDateTime("date_to")
                dttgl_hitung_gaji = myreader.GetDateTime("tgl_hitung_gaji")
                strstll = ""
                ' tgl_proses_hitung_gaji is optional. When reading it fails, strstll stays empty
                ' and the label leaves out the processing part.
                Try
                    dttgl_proses_hitung_gaji = myreader.GetDateTime("tgl_proses_hitung_gaji")
                    strstll = dttgl_proses_hitung_gaji.ToString
                Catch myerorr As Exception
                    
                End Try


                Dim Dr1 As DataRow
                Dr1 = DtPeriodeHitung.NewRow
                ' The month is left-padded to two digits. For month 7, "00" & "7" gives "007", and
                ' Right(…, 2) gives "07", so the label starts with the year immediately followed
                ' by 07.
                Dr1(0) = strthn & Microsoft.VisualBasic.Right("00" & strbln, 2) & "  (" & dtfrm & " s/d " & dttos & ")" & "   Mulai Hitung(" & dttgl_hitung_gaji & ")"
                If strstll <> "" Then
                    Dr1(0) = Dr1(0) & "  Proses Hitung (tgl : " & strstll & " oleh: " & strcb1 & " )"
                End If

                Dr1(1) = strthn
                Dr1(2) = strbln
                Dr1(3) = dtfrm
                Dr1(4) = dttos
                Dr1(5) = dttgl_hitung_gaji
                Dr1(6) = strstll
                Dr1(7) = strcb1
                ' As yyyyMMdd strings, the dates sort and compare in date order as plain text.
                Dr1(8) = dtfrm.ToString("yyyyMMdd")
                Dr1(9) = dttos.ToString("yyyyMMdd")

                DtPeriodeHitung.Rows.Add(Dr1)
            End While
            myreader.Close()

            


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' Bound only after both loaders have run. The widths and hidden flags below use column
        ' indexes that match the layouts built above, so adding or reordering columns shifts them.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40


        CBoDep.DataSource = DtDep
        CBoDep.DisplayLayout.Bands(0).Columns(0).Width = 250
        CBoDep.DisplayLayout.Bands(0).Columns(1).Width = 40

        CBoHitungSal.DataSource = DtHitungSal
        CBoHitungSal.DisplayLayout.Bands(0).Columns(0).Width = 100
        CBoHitungSal.DisplayLayout.Bands(0).Columns(1).Hidden = True

        ' Both component combos share DtKomGaji and show only code and name; the other four
        ' columns are hidden.
        CBoGjGjKd.DataSource = DtKomGaji
        CBoGjGjKd.DisplayLayout.Bands(0).Columns(0).Width = 40
        CBoGjGjKd.DisplayLayout.Bands(0).Columns(1).Width = 250
        CBoGjGjKd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CBoGjGjKd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        CBoGjGjKd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        CBoGjGjKd.DisplayLayout.Bands(0).Columns(5).Hidden = True

        CBoGjTbhKd.DataSource = DtKomGaji
        CBoGjTbhKd.DisplayLayout.Bands(0).Columns(0).Width = 40
        CBoGjTbhKd.DisplayLayout.Bands(0).Columns(1).Width = 250
        CBoGjTbhKd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CBoGjTbhKd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        CBoGjTbhKd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        CBoGjTbhKd.DisplayLayout.Bands(0).Columns(5).Hidden = True
        

        ' Makes GrdFormal column 3 a drop-down list whose values come from CBoHitungSal.
        GrdFormal.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        GrdFormal.DisplayLayout.Bands(0).Columns(3).ValueList = CBoHitungSal

        ' Only the label column is visible; the raw period fields stay in each row but are hidden.
        CBoHitGjPeriod.DataSource = DtPeriodeHitung
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(0).Width = 680
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(4).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(5).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(6).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(7).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(8).Hidden = True
        CBoHitGjPeriod.DisplayLayout.Bands(0).Columns(9).Hidden = True

        ' Selects the current branch by comparing trimmed codes at index 1 and setting the combo
        ' text to the matching name. If no code matches, the text is left unchanged.
        For i As Integer = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next i

        ' The branch combo can be changed only when the group has more than one branch row.
        If DtBra.Rows.Count > 1 Then
            CboBra.Enabled = True
        Else
            CboBra.Enabled = False

        End If

        ' Final tab 2 rule: it is visible only when intfullaccess is nonzero, regardless of
        ' intappv or intspecial.
        TabCtr1.Tabs(2).Visible = False
        If intfullaccess <> 0 Then
            TabCtr1.Tabs(2).Visible = True
        End If
        boobaru = True
        ' The two THR types offered in CBoxTHR are appended on each load.
        CBoxTHR.Items.Add("Lebaran")
        CBoxTHR.Items.Add("Natal")
        ' Called last, after every table is filled and bound and the branch text has been set.
        PGenAtt()
        PTampil()

    End Sub
End Class
