' Loads a selected employee's extra salary payments and monthly attendance into trees, and saves
' salary components and per-employee salary values to MySQL. Every method takes the branch from
' CboBra's active row, column 1. Where a method needs an employee number, it takes it from
' GrdFormal's active row, column 4; if no row is active, the error is swallowed and the value
' stays an empty string. Each method opens a fresh connection from NorneMex1.F_con into the shared
' mycn, shows any database error in a message box, and then closes the connection and restores the
' cursor. The two save methods take "D" to delete; otherwise they insert when boobaru is set, or
' update only the columns that differ from the Old* fields, and then call PClear.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one TreeGjTbh node per extra payment (rows with tambahan='1') of the selected
    ''' employee. It then fills CBoGjTbhPeriod with every year-month the branch has payment rows
    ''' for. Both controls are cleared first, so repeated calls do not pile up entries.
    ''' </summary>
    Public Sub PTampilGjKarGajiTambahan()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim strbra As String = ""
        Dim strketerangan As String
        Dim intBln, intThn, IntJmlh As Integer
        Dim Objek As MySqlDataReader
        Try
            ' With no active branch row the Catch leaves strbra empty, and the queries then look
            ' for rows whose branch is an empty string.
            strbra = Me.CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Dim strnik As String = ""
        Try
            strnik = CStr(Me.GrdFormal.ActiveRow.Cells(4).Value)
        Catch ex As Exception
        End Try
        Dim thrtgl As Date
        Dim strThr, StrCariKode, StrNamaKode As String
        Dim boosdh As Boolean
        Dim intI As Integer
        Me.TreeGjTbh.Nodes.Clear()
        Me.CBoGjTbhPeriod.Items.Clear()
        Me.mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim DrKdKom() As DataRow
        Dim drkdkom1 As DataRow
        Dim NodeKomGaji As Infragistics.Win.UltraWinTree.UltraTreeNode
        ' DISTINCT runs over all seven columns, so two identical payment rows for the same month
        ' collapse into a single node.
        mySQL = "select distinct `year`, `month`, `cd_kom`,`kom_faktor`,`total`,`keterangan`,`tgl_thr` from `krwn_sal_byr` where `branch`=@branch" & _
            " and `nik`=@nik and `tambahan`='1'"
        Try
            Me.mycn.Open()
            Me.myCommand = New MySqlCommand(mySQL, Me.mycn)
            Me.myCommand.Parameters.AddWithValue("@branch", strbra)
            Me.myCommand.Parameters.AddWithValue("@nik", strnik)
            Objek = Me.myCommand.ExecuteReader
            While Objek.Read
                ' A NULL column becomes 0 or an empty string instead of raising.
                intThn = IIf(IsDBNull(Objek.Item("year")), 0, Objek.Item("year"))
                intBln = IIf(IsDBNull(Objek.Item("month")), 0, Objek.Item("month"))
                StrCariKode = IIf(IsDBNull(Objek.Item("cd_kom")), "", Objek.Item("cd_kom"))
                IntJmlh = IIf(IsDBNull(Objek.Item("total")), 0, Objek.Item("total"))
                strketerangan = IIf(IsDBNull(Objek.Item("keterangan")), "", Objek.Item("keterangan"))
                Try
                    ' CDate raises on a NULL tgl_thr, so rows without a payment date fall into the
                    ' Catch and get no " |Tgl Byr:" suffix.
                    thrtgl = CDate(Objek.Item("tgl_thr"))
                    strThr = " |Tgl Byr: " & thrtgl.ToString("yyyy-MM-dd")
                Catch ex As Exception
                    strThr = ""
                End Try
                StrNamaKode = ""
                ' Looks up the component name in DtKomGaji by code, doubling any quote so the
                ' filter stays well formed. If several rows match, the last one wins; if none
                ' match, the name stays empty.
                DrKdKom = Me.DtKomGaji.Select("kode='" & StrCariKode.Replace("'", "''") & "'", "kode")
                For Each drkdkom1 In DrKdKom
                    StrNamaKode = drkdkom1.Item(1)
                Next
                NodeKomGaji = New Infragistics.Win.UltraWinTree.UltraTreeNode
                ' The key is year, two-digit month and code. For example, year 2023, month 7 and
                ' code "12" give "20230712"; Right("00" & month, 2) pads single-digit months.
                NodeKomGaji.Key = CStr(intThn) & Strings.Right("00" & CStr(intBln), 2) & StrCariKode
                ' A key is unique in the tree: a second payment of the component in that month
                ' shows without one, and the tree's select and delete pass it over.
                If Me.TreeGjTbh.Nodes.Exists(NodeKomGaji.Key) Then NodeKomGaji.Key = Nothing
                ' Builds fixed-width text so the columns line up: the name is padded or cut to 30
                ' characters and the amount is right-aligned in 10 (150000 becomes four spaces
                ' then 150000), followed by the remark and payment date.
                NodeKomGaji.Text = CStr(intThn) & Strings.Right("00" & CStr(intBln), 2) & Space(2) & Strings.Left(StrNamaKode & Space(30), 30) _
                    & Space(2) & Strings.Right(Space(14) & CStr(IntJmlh), 10) & Space(2) & strketerangan & Space(2) & strThr
                Me.TreeGjTbh.Nodes.Add(NodeKomGaji)
            End While
            ' The reader is closed here because the second command runs on the same connection,
            ' which allows only one open reader at a time.
            Objek.Close()
            ' This query filters by branch only, so the period list covers every employee of the
            ' branch, not just the selected one.
            mySQL = "select distinct `year`, `month` from `krwn_sal_byr` where `branch`=@branch group by `year`, `month` order by `year`, `month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            Objek = myCommand.ExecuteReader
            While Objek.Read
                intThn = IIf(IsDBNull(Objek.Item("year")), 0, Objek.Item("year"))
                intBln = IIf(IsDBNull(Objek.Item("month")), 0, Objek.Item("month"))
                boosdh = False
                ' A linear scan over the items added so far keeps duplicate yyyyMM entries out of
                ' the combo.
                For intI = 0 To Me.CBoGjTbhPeriod.Items.Count - 1
                    If Me.CBoGjTbhPeriod.Items(intI).ToString.Trim = CStr(intThn) & Strings.Right("00" & CStr(intBln), 2) Then
                        boosdh = True
                    End If
                Next
                If Not boosdh Then
                    Me.CBoGjTbhPeriod.Items.Add(CStr(intThn) & Strings.Right("00" & CStr(intBln), 2))
                End If
            End While
            Objek.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' The close runs whether the Try succeeded or a caught error was shown.
        Me.mycn.Close()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    ''' <summary>
    ''' Fills TreeInfo with one node per absensi1 row of the selected employee, each showing the
    ''' month name, year and day counts. It also clears CBoGjTbhPeriod and does not refill it.
    ''' </summary>
    Public Sub PTambilInfoKar()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim strbra As String = ""
        Dim strBulan, strbalikan As String
        Dim intBln, intThn, intHadir, intAlpa, intIjin As Integer
        Dim intSakit, intCuti, intCutiMelahirkan, intLambat, intdinas As Integer
        Dim Objek As MySqlDataReader
        Dim SqlCommand As MySqlCommand
        Dim SqlStr As String
        Try
            strbra = Me.CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Dim strnik As String = ""
        Try
            strnik = CStr(Me.GrdFormal.ActiveRow.Cells(4).Value)
        Catch ex As Exception
        End Try
        Dim NodeInfo As Infragistics.Win.UltraWinTree.UltraTreeNode
        Me.TreeInfo.Nodes.Clear()
        Me.CBoGjTbhPeriod.Items.Clear()
        Me.mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            Me.mycn.Open()
            ' The tahun>0 and bulan>0 filters keep the month-name lookup below starting at
            ' position 1 or later.
            SqlStr = "select a.`tahun`,a.`bulan`,a.`jhadir`,a.`jsakit`,a.`jijin`,a.`jalpa`,a.`jlambat`,a.`jdinas`,a.`jcuti`,a.`jcutim` " & _
                "from `absensi1` a where a.`tahun`>0 and a.`bulan`>0 and a.`branch`=@branch and a.`nik`=@nik"
            SqlCommand = New MySqlCommand(SqlStr, Me.mycn)
            SqlCommand.Parameters.AddWithValue("@branch", strbra)
            SqlCommand.Parameters.AddWithValue("@nik", strnik)
            Objek = SqlCommand.ExecuteReader
            While Objek.Read
                intThn = IIf(IsDBNull(Objek.Item("tahun")), 0, Objek.Item("tahun"))
                intBln = IIf(IsDBNull(Objek.Item("bulan")), 0, Objek.Item("bulan"))
                intHadir = IIf(IsDBNull(Objek.Item("jhadir")), 0, Objek.Item("jhadir"))
                intSakit = IIf(IsDBNull(Objek.Item("jsakit")), 0, Objek.Item("jsakit"))
                intIjin = IIf(IsDBNull(Objek.Item("jijin")), 0, Objek.Item("jijin"))
                intAlpa = IIf(IsDBNull(Objek.Item("jalpa")), 0, Objek.Item("jalpa"))
                intLambat = IIf(IsDBNull(Objek.Item("jlambat")), 0, Objek.Item("jlambat"))
                intdinas = IIf(IsDBNull(Objek.Item("jdinas")), 0, Objek.Item("jdinas"))
                intCuti = IIf(IsDBNull(Objek.Item("jcuti")), 0, Objek.Item("jcuti"))
                intCutiMelahirkan = IIf(IsDBNull(Objek.Item("jcutim")), 0, Objek.Item("jcutim"))
                ' Month names sit in 9-character slots. Month 3 starts at (3-1)*9+1 = 19, and its
                ' slot "Maret    " trims to "Maret", giving "Maret 2024" for year 2024. A month
                ' above 12 starts past the 108-character string and yields an empty name.
                strBulan = Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (intBln - 1) * 9 + 1, 9).Trim & " " & CStr(intThn)
                strbalikan = "Hadir=" & CStr(intHadir) & " S=" & CStr(intSakit) & " I=" & CStr(intIjin) & " A=" & CStr(intAlpa) & " L=" & CStr(intLambat) _
                    & " D=" & CStr(intdinas) & " C=" & CStr(intCuti) & " CM=" & CStr(intCutiMelahirkan)
                NodeInfo = New Infragistics.Win.UltraWinTree.UltraTreeNode
                ' The key is month name plus year, so it depends on tahun and bulan alone.
                NodeInfo.Key = strBulan
                NodeInfo.Text = strBulan & " => " & strbalikan
                Me.TreeInfo.Nodes.Add(NodeInfo)
            End While
            Objek.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        Me.mycn.Close()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves one master_komponen_sal row for the branch from the component-settings controls, or
    ''' deletes it when strstat is "D".
    ''' </summary>
    Public Sub PsavedKomGj(ByVal strstat As String)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim bolcancel As Boolean
        bolcancel = False
        Dim EMCorpsveTrans As New ObteNiaTra
        Dim strbra As String
        Dim strNilaiFak As String = ""
        Dim StrHrKerjaKomp As String = ""
        Dim strNamaKom As String
        Dim strNilaiStat As String = ""
        Dim intKodeGj As Integer
        strbra = ""
        Try
            strbra = Me.CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        ' A name is required unless deleting; ErrProv marks the textbox and the method leaves
        ' before touching the database.
        If Me.TBoxSetKompNama.Text = "" And strstat <> "D" Then
            ErrProv.SetError(Me.TBoxSetKompNama, "Nama Komponen tidak boleh kosong")
            bolcancel = True
        End If
        If bolcancel Then
            Exit Sub
        End If
        ' An existing component's code is parsed from StrSetKompCode. For a new one, intKodeGj
        ' keeps its default 0, and that is what @code carries.
        If Not Me.boobaru Then
            intKodeGj = Integer.Parse(Me.StrSetKompCode)
        End If
        ' The radio pairs map to factor "+" or "-" and status "A" or "N"; with neither button of a
        ' pair checked, the value stays empty.
        If Me.RBtnSetKompFak1.Checked Then
            strNilaiFak = "+"
        End If
        If Me.RBtnSetKompFak2.Checked Then
            strNilaiFak = "-"
        End If
        If Me.RBtnSetKompSta1.Checked Then
            strNilaiStat = "A"
        End If
        If Me.RBtnSetKompSta2.Checked Then
            strNilaiStat = "N"
        End If

        ' The checks run in order, so the last ticked box wins. For example, CBoxSetKomp1 and
        ' CBoxSetKomp3 both ticked give "4", and none ticked gives "".
        If Me.CBoxSetKomp.Checked Then
            StrHrKerjaKomp = "1"
        End If
        If Me.CBoxSetKomp1.Checked Then
            StrHrKerjaKomp = "2"
        End If
        If Me.CBoxSetKomp2.Checked Then
            StrHrKerjaKomp = "3"
        End If
        If Me.CBoxSetKomp3.Checked Then
            StrHrKerjaKomp = "4"
        End If
        If Me.CBoxSetKomp4.Checked Then
            StrHrKerjaKomp = "5"
        End If
        'は*********save to server*********は
        Me.mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            Me.mycn.Open()
            mySQL = ""
            ' The delete is keyed by branch and code only.
            If strstat = "D" Then
                mySQL = "DELETE FROM master_komponen_sal WHERE `branch`=@branch" & _
                    " AND `code`=@code"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@code", CStr(intKodeGj))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If Me.boobaru Then
                    mySQL = "INSERT INTO master_komponen_sal(`user_edit`,`grpe`,`branch`,`code`,`Nama`,`status`,`faktor`,`hitung_hr_kerja`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@branch,@code" & _
                        ",@nama,@status,@faktor,@hitung)"
                Else
                    ' The update's SET list gets only the fields that differ from their Old*
                    ' snapshots, each appended with a comma once the list is non-empty. If only
                    ' the name and status changed, the result is "UPDATE `master_komponen_sal` SET
                    ' `user_update`=@user,`grpu`=@grp,`nama`=@nama,`status`=@status WHERE
                    ' `branch`=@branch AND `code`=@code".
                    If Me.TBoxSetKompNama.Text <> OldStrSetKomNama Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nama`=@nama"
                        Else
                            mySQL = mySQL & ",`nama`=@nama"
                        End If
                    End If
                    If strNilaiFak <> OldStrSetKomFak Then
                        If mySQL.Trim = "" Then
                            mySQL = "`faktor`=@faktor"
                        Else
                            mySQL = mySQL & ",`faktor`=@faktor"
                        End If
                    End If
                    If strNilaiStat <> OldStrSETKomStat Then
                        If mySQL.Trim = "" Then
                            mySQL = "`status`=@status"
                        Else
                            mySQL = mySQL & ",`status`=@status"
                        End If
                    End If
                    If StrHrKerjaKomp <> OldStrSeKomHrKrj Then
                        If mySQL.Trim = "" Then
                            mySQL = "`hitung_hr_kerja`=@hitung"
                        Else
                            mySQL = mySQL & ",`hitung_hr_kerja`=@hitung"
                        End If
                    End If

                    ' When nothing changed, mySQL stays empty and no statement runs, yet the
                    ' "telah disimpan" message below still appears.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `master_komponen_sal` SET " & mySQL & " WHERE `branch`=@branch" & _
                        " AND `code`=@code"
                    End If
                End If
                If mySQL <> "" Then
                    ' All eight parameters are bound for both the insert and the update; each
                    ' statement uses only the names it contains.
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strbra)
                    myCommand.Parameters.AddWithValue("@code", CStr(intKodeGj))
                    myCommand.Parameters.AddWithValue("@nama", Me.TBoxSetKompNama.Text)
                    myCommand.Parameters.AddWithValue("@status", strNilaiStat)
                    myCommand.Parameters.AddWithValue("@faktor", strNilaiFak)
                    myCommand.Parameters.AddWithValue("@hitung", StrHrKerjaKomp)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            strNamaKom = ""
            If strstat = "D" Then
                ' The message takes the name from the textbox as it stands, including on delete.
                MessageBox.Show(Me.TBoxSetKompNama.Text.Trim & " telah dihapus ")
            Else
                MessageBox.Show(Me.TBoxSetKompNama.Text.Trim & " telah disimpan ")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        Me.mycn.Close()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' PClear runs after a successful save and after a caught error alike.
        Call PClear()
    End Sub

    ''' <summary>
    ''' Saves or deletes an employee's value for one salary component in krwn_sal_nilai. A row is
    ''' identified by branch, employee number, component code and effective date.
    ''' </summary>
    Public Sub PsavedGajiKar(ByVal strstat As String)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim bolcancel As Boolean
        bolcancel = False
        Dim EMCorpsveTrans As New ObteNiaTra
        Dim strbra As String = ""
        Dim StrTglBln As String
        Dim strNamaKom As String
        Dim KomKode As Integer
        Dim strnik As String = ""
        Try
            strbra = Me.CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            strnik = CStr(Me.GrdFormal.ActiveRow.Cells(4).Value)
        Catch ex As Exception
        End Try

        ' These Old* fields are overwritten with the factor (column 2) and working-day flag
        ' (column 5) of the component chosen in CBoGjGjKd, and they feed @faktor and @hitung. Both
        ' stay empty when the combo has no active row.
        Me.OldStrGjGjHrKrj = ""
        Me.OldStrGjGjFak = ""
        Try
            Me.OldStrGjGjHrKrj = CBoGjGjKd.ActiveRow.Cells(5).Text
            Me.OldStrGjGjFak = CBoGjGjKd.ActiveRow.Cells(2).Text
        Catch ex As Exception
        End Try

        ' Integer.Parse throws on a blank or non-numeric code; this line sits outside every Try,
        ' so such an exception leaves the method here.
        KomKode = Integer.Parse(CBoGjGjKd.Text)
        ' The effective date is formatted as yyyyMMdd, so 15 March 2024 becomes "20240315"; this
        ' form is used for storing, matching and deleting.
        StrTglBln = DTPGjGjTgl.Value.ToString("yyyyMMdd")
        'は*********save to server*********は
        Me.mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            Me.mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                ' The delete matches the date currently in the picker.
                mySQL = "DELETE FROM `krwn_sal_nilai` WHERE `branch`=@branch" & _
                    " AND `nik`=@nik AND `cd_kom`=@kom AND `dt_efective`=@tgl"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@kom", CBoGjGjKd.Text.Trim)
                myCommand.Parameters.AddWithValue("@tgl", StrTglBln)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If Me.boobaru Then
                    mySQL = "INSERT INTO `krwn_sal_nilai`(`user_edit`,`grpe`,`branch`,`nik`,`cd_kom`,`kom_faktor`,`nilai`,`dt_efective`,`hitung_hr_kerja`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@branch,@nik,@kom" & _
                        ",@faktor,@nilai,@tgl,@hitung)"
                Else
                    If StrTglBln <> OldDtGjGjtgl.Date.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            ' The new date goes into the SET list as the bare digits of StrTglBln,
                            ' for example `dt_efective`=20240315.
                            mySQL = "`dt_efective`=" & StrTglBln
                        Else
                            mySQL = mySQL & ",`dt_efective`=" & StrTglBln
                        End If
                    End If
                    ' nilai is written only when TBoxGjGjJlh.Value differs from OldIntGjGjJlh.
                    If Me.TBoxGjGjJlh.Value <> OldIntGjGjJlh Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nilai`=@nilai"
                        Else
                            mySQL = mySQL & ",`nilai`=@nilai"
                        End If
                    End If
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        ' The WHERE clause uses @oldtgl, the date the row was loaded with, so a
                        ' changed picker date moves that row to the new date rather than adding a
                        ' second one.
                        mySQL = "UPDATE `krwn_sal_nilai` SET " & mySQL & " WHERE `branch`=@branch" & _
                            " AND `nik`=@nik AND `cd_kom`=@kom AND `dt_efective`=@oldtgl"
                    End If
                End If
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strbra)
                    myCommand.Parameters.AddWithValue("@nik", strnik)
                    myCommand.Parameters.AddWithValue("@kom", CBoGjGjKd.Text.Trim)
                    ' For an insert, faktor and hitung_hr_kerja come from the chosen component's
                    ' combo row, not from separate controls on this form.
                    myCommand.Parameters.AddWithValue("@faktor", Me.OldStrGjGjFak)
                    myCommand.Parameters.AddWithValue("@nilai", CStr(Me.TBoxGjGjJlh.Value))
                    myCommand.Parameters.AddWithValue("@tgl", StrTglBln)
                    myCommand.Parameters.AddWithValue("@oldtgl", OldDtGjGjtgl.Date.ToString("yyyyMMdd"))
                    myCommand.Parameters.AddWithValue("@hitung", Me.OldStrGjGjHrKrj.Trim)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            strNamaKom = ""
            If strstat = "D" Then
                ' The message uses the component code of the salary entry.
                MessageBox.Show(CBoGjGjKd.Text.Trim & " telah dihapus ")
            Else
                MessageBox.Show(CBoGjGjKd.Text.Trim & " telah disimpan ")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        Me.mycn.Close()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' PClear runs after both success and a caught error.
        Call PClear()
    End Sub
End Class
