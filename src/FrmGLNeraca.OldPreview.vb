' Builds a one-month balance report for the period picked in CboPeriod and shows it in the CRptV
' viewer. It reads monthly sums from five MySQL sources for accounts whose level-one table has
' jenis_rek 'N'. It folds them into the dtneracat table of a fresh DSGL dataset, with one row per
' six-character account prefix: debits go to column 8 and credits to column 9. Only after all five
' sources have run is the signed balance in column 7 derived from each row's side flag. Two later
' steps add straight into column 7, so they must stay after that pass: the month-1 credit of the
' account in Strlrthnditahan and the amount returned by Rugilaba. When CboBra resolves to a
' project code, every query is narrowed to accounts whose characters 7-8 equal that code.
Imports MySql.Data.MySqlClient
Imports System.Math

Partial Public Class FrmGLNeraca
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the period, resolves the optional project code, fills the dataset on one
    ''' connection and binds it to a new RptFrmGLNeraca. Any database error shows a message and
    ''' exits before the viewer is touched, so the previous report stays on screen.
    ''' </summary>
    Private Sub OldBtnPreview_Click(sender As Object, e As EventArgs)
        Dim ReportNot As RptFrmGLNeraca
        Dim Sqlstring As String
        Dim nilthnberjln As Decimal
        Dim selisih As Decimal
        Dim ReportDs As DSGL
        Dim ds As System.Data.DataTable
        Dim dr As DataRow
        Dim blnfound As Boolean
        Dim tmpjenis_bln As String
        Dim tmpnorek As String
        Dim a As Integer
        Dim tmpjenis_sal As String
        Dim strprint As String
        '========================
        Dim connection As New MySqlConnection
        Dim command As MySqlCommand
        Dim dataReader As MySqlDataReader
        Dim vlocbruto As String
        '=======================
        Dim strbul As String
        ' Used first to scan DtProyek and later to walk the finished dtneracat rows in the balance
        ' pass.
        Dim magrow As DataRow
        Dim branchnm As String
        Dim cWhere1 As String
        Dim p_period As String
        vlocbruto = ""
        branchnm = ""
        p_period = ""
        cWhere1 = ""

        ' Every query takes both its year and its month from the selected period row, so nothing
        ' can run without one.
        If CboPeriod.Text.Trim = "" Then
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If
        ' An empty CboBra leaves branchnm empty, and the whole branch is reported with no project
        ' filter.
        If CboBra.Text.Trim <> "" Then
            ' Only the first DtProyek row whose column 0 equals the typed text is used; its column
            ' 1 becomes the two-character project code compared with the account numbers. If no
            ' row matches, branchnm stays empty and the report falls back to the whole branch.
            For Each magrow In DtProyek.Rows
                If CboBra.Text.Trim = magrow.Item(0).ToString.Trim Then
                    branchnm = magrow.Item(1)
                    Exit For
                End If
            Next
            If branchnm <> "" Then cWhere1 = "Proyek/Cabang : " & branchnm & " - " & CboBra.Text
        End If

        ' F_con only builds the connection; it is opened inside the Try below. The same object is
        ' later closed and reopened for the Rugilaba step.
        connection = F_con(Strsvr, strusr, strpass, StrdbGL)
        ' The period code in cell 1 must end in two digits and start with a four-digit year. For
        ' example, '202403' gives a = 3 here and '2024' for @year in every command.
        a = Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.ActiveRow.Cells(1).Text.Trim, 2))

        ' Both branches build the same caption and the same SQL; the only difference is the extra
        ' mid(norek,7,2)=@proyek filter. Account numbers are split as character 1 = level-one
        ' table code, 2-3 = level-two code, 4-6 = sub-account code, and 7-8 = project code.
        If branchnm = "" Then 'kondisi nomor rekening 3digit
            strbul = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  Septem" & _
"berOktober  November Desember "
            ' The caption comes from cell 2 of the selected period row and is the only parameter
            ' handed to the report.
            p_period = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim
            ' First source: monthly debit and credit totals per account from the trhjvfa header
            ' and trdjvfa line pair. The inner join to master_rek_sub on the first six characters
            ' drops accounts that have no sub-account master row. master_rek is a left join, so
            ' lvl2nm is null when the level-two row is missing.
            Sqlstring = "select b.`norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as lvl1nm,b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` from `trhjvfa` a,`trdjvfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`),`master_tabel_rek` c,`master_rek_sub` d "
            Sqlstring = Sqlstring & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code`"
            ' year(trdate) is matched against @year and month(trdate) against a. Only transactions
            ' dated in that exact month are summed, not a running range from the start of the
            ' year.
            Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=" & a & " and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek` order by b.`norek`"

        Else 'kondisi nomor rekening 5digit
            strbul = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  Septem" & _
"berOktober  November Desember "
            p_period = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim

            Sqlstring = "select b.`norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as lvl1nm,b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` from `trhjvfa` a,`trdjvfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`),`master_tabel_rek` c,`master_rek_sub` d "
            Sqlstring = Sqlstring & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code`"
            ' The project variant keeps only accounts whose characters 7-8 equal the project code.
            ' For example, with project '02', account '11101002' is included and '11101001' is
            ' not.
            Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=" & a & " and mid(b.`norek`,7,2)=@proyek and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek` order by b.`norek`"

        End If

        ' A new DSGL is created on every click, so totals from an earlier preview never carry into
        ' this one.
        ReportDs = New DSGL
        Try
            connection.Open()
            command = New MySqlCommand(Sqlstring, connection)
            ' CommandTimeout is in seconds; 10000 lets each aggregate query run for nearly three
            ' hours before it times out.
            command.CommandTimeout = 10000
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            ' @proyek is bound on every command, but only the project variant of the SQL refers to
            ' it.
            command.Parameters.AddWithValue("@proyek", branchnm)
            ' The connector allows one open reader per connection. Each reader is therefore closed
            ' before the next command on this connection executes.
            dataReader = command.ExecuteReader()

            nilthnberjln = 0
            selisih = 0


            While dataReader.Read

                blnfound = False

                ' A null account number becomes an empty string, so it yields empty one-, three-
                ' and six-character prefixes.
                tmpnorek = IIf(IsDBNull(dataReader.Item("norek")) = True, "", dataReader.Item("norek"))
                ' jenis_sal1 is the level-one table's side flag (c.jenis_sal), not the
                ' sub-account's own jenis_sal. It is what later decides how column 7 is signed.
                tmpjenis_sal = IIf(IsDBNull(dataReader.Item("jenis_sal1")) = True, "", dataReader.Item("jenis_sal1"))
                ds = ReportDs.Tables("dtneracat")
                ' Rows are keyed by the first six characters of the account. Project accounts that
                ' differ only in characters 7-8 therefore accumulate into one row; for example,
                ' '11101001' and '11101002' both add to lvl3 '111010'. A row is added only when no
                ' match exists, so each prefix has at most one row, and Exit For stops after it.
                For Each dr In ds.Select("lvl3='" & Microsoft.VisualBasic.Left(tmpnorek, 6) & "'", "lvl3")
                    dr.Item(8) += IIf(IsDBNull(dataReader.Item("debet")) = True, 0, dataReader.Item("debet"))
                    dr.Item(9) += IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))
                    blnfound = True
                    Exit For
                Next
                ' A new row records the company, the one-, three- and six-character prefixes with
                ' their names, both sums and the side flag. Column 7 is left for the balance pass
                ' further down.
                If blnfound = False Then
                    dr = ReportDs.Tables("dtneracat").NewRow
                    dr.Item(0) = strcompany
                    dr.Item(1) = Microsoft.VisualBasic.Left(tmpnorek, 1)
                    dr.Item(2) = IIf(IsDBNull(dataReader.Item("lvl1nm")) = True, "", dataReader.Item("lvl1nm"))
                    dr.Item(3) = Microsoft.VisualBasic.Left(tmpnorek, 3)
                    dr.Item(4) = IIf(IsDBNull(dataReader.Item("lvl2nm")) = True, "", dataReader.Item("lvl2nm"))
                    dr.Item(5) = Microsoft.VisualBasic.Left(tmpnorek, 6)
                    dr.Item(6) = IIf(IsDBNull(dataReader.Item("namrek")) = True, "", dataReader.Item("namrek"))
                    dr.Item(8) = IIf(IsDBNull(dataReader.Item("debet")) = True, 0, dataReader.Item("debet"))
                    dr.Item(9) = IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))
                    dr.Item(10) = tmpjenis_sal
                    ' Column 12 is set to 1 only when the level-one code equals strkodeequitas;
                    ' otherwise it keeps the table default.
                    If strkodeequitas.Trim = dr.Item(1).ToString.Trim Then
                        dr.Item(12) = 1
                    End If
                    ReportDs.Tables("dtneracat").Rows.Add(dr)

                End If

            End While
            ' The reader is closed before the next command executes on the same connection.
            dataReader.Close()

            If branchnm = "" Then
                ' Second source: line amounts from trdjbfa grouped by account and by the header's
                ' jenis_jurnal. One account can return two rows, one per journal type.
                Sqlstring = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as lvl1nm,b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` from `trhjbfa` a,`trdjbfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`),`master_tabel_rek` c,`master_rek_sub` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=" & a & " and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"

            Else
                Sqlstring = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as lvl1nm,b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` from `trhjbfa` a,`trdjbfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`),`master_tabel_rek` c,`master_rek_sub` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=" & a & " and mid(b.`norek`,7,2)=@proyek and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"

            End If

            command = New MySqlCommand(Sqlstring, connection)
            command.CommandTimeout = 10000
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            command.Parameters.AddWithValue("@proyek", branchnm)
            dataReader = command.ExecuteReader()

            While dataReader.Read

                blnfound = False

                tmpnorek = IIf(IsDBNull(dataReader.Item("norek")) = True, "", dataReader.Item("norek"))
                tmpjenis_sal = IIf(IsDBNull(dataReader.Item("jenis_sal1")) = True, "", dataReader.Item("jenis_sal1"))
                ' jenis_jurnal decides which side the line amount lands on; a null value becomes
                ' an empty string and matches neither case.
                tmpjenis_bln = IIf(IsDBNull(dataReader.Item("jenis_jurnal")) = True, "", dataReader.Item("jenis_jurnal"))

                ds = ReportDs.Tables("dtneracat")
                For Each dr In ds.Select("lvl3='" & Microsoft.VisualBasic.Left(tmpnorek, 6) & "'", "lvl3")
                    ' Type '1' posts the line amount as a credit in column 9 and type '2' as a
                    ' debit in column 8. Any other type adds nothing but still counts as found, so
                    ' no new row is made.
                    Select Case tmpjenis_bln
                        Case "1"
                            dr.Item(9) += IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))
                        Case "2"
                            dr.Item(8) += IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))
                    End Select
                    blnfound = True
                    Exit For
                Next
                If blnfound = False Then
                    dr = ReportDs.Tables("dtneracat").NewRow
                    dr.Item(0) = strcompany
                    dr.Item(1) = Microsoft.VisualBasic.Left(tmpnorek, 1)
                    dr.Item(2) = IIf(IsDBNull(dataReader.Item("lvl1nm")) = True, "", dataReader.Item("lvl1nm"))
                    dr.Item(3) = Microsoft.VisualBasic.Left(tmpnorek, 3)
                    dr.Item(4) = IIf(IsDBNull(dataReader.Item("lvl2nm")) = True, "", dataReader.Item("lvl2nm"))
                    dr.Item(5) = Microsoft.VisualBasic.Left(tmpnorek, 6)
                    dr.Item(6) = IIf(IsDBNull(dataReader.Item("namrek")) = True, "", dataReader.Item("namrek"))
                    ' A row created in this step holds an amount on one side only; the other side
                    ' can be filled by a later source.
                    Select Case tmpjenis_bln
                        Case "1"
                            dr.Item(9) += IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))
                        Case "2"
                            dr.Item(8) += IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))
                    End Select
                    dr.Item(10) = tmpjenis_sal
                    If strkodeequitas.Trim = dr.Item(1).ToString.Trim Then
                        dr.Item(12) = 1
                    End If
                    ReportDs.Tables("dtneracat").Rows.Add(dr)

                End If
            End While
            dataReader.Close()

            If branchnm = "" Then
                ' Third source: the same trhjbfa headers read directly, using each header's own
                ' norek and total instead of its lines, again split by jenis_jurnal.
                Sqlstring = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `trhjbfa` a  left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=" & a & " and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
            Else
                Sqlstring = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `trhjbfa` a  left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=" & a & " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
            End If

            command = New MySqlCommand(Sqlstring, connection)
            command.CommandTimeout = 10000
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            command.Parameters.AddWithValue("@proyek", branchnm)
            dataReader = command.ExecuteReader()

            While dataReader.Read
                blnfound = False

                tmpnorek = IIf(IsDBNull(dataReader.Item("norek")) = True, "", dataReader.Item("norek"))
                tmpjenis_sal = IIf(IsDBNull(dataReader.Item("jenis_sal1")) = True, "", dataReader.Item("jenis_sal1"))
                tmpjenis_bln = IIf(IsDBNull(dataReader.Item("jenis_jurnal")) = True, "", dataReader.Item("jenis_jurnal"))


                ds = ReportDs.Tables("dtneracat")
                For Each dr In ds.Select("lvl3='" & Microsoft.VisualBasic.Left(tmpnorek, 6) & "'", "lvl3")
                    ' Here the sides are the reverse of the line step: type '1' debits the header
                    ' account and type '2' credits it. For a type-1 journal with total 750, the
                    ' header account gains 750 in column 8 while its lines gained 750 in credits
                    ' in column 9.
                    Select Case tmpjenis_bln
                        Case "1"
                            dr.Item(8) += IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))

                        Case "2"
                            dr.Item(9) += IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))
                    End Select

                    blnfound = True
                    Exit For
                Next
                If blnfound = False Then
                    dr = ReportDs.Tables("dtneracat").NewRow
                    dr.Item(0) = strcompany
                    dr.Item(1) = Microsoft.VisualBasic.Left(tmpnorek, 1)
                    dr.Item(2) = IIf(IsDBNull(dataReader.Item("lvl1nm")) = True, "", dataReader.Item("lvl1nm"))
                    dr.Item(3) = Microsoft.VisualBasic.Left(tmpnorek, 3)
                    dr.Item(4) = IIf(IsDBNull(dataReader.Item("lvl2nm")) = True, "", dataReader.Item("lvl2nm"))
                    dr.Item(5) = Microsoft.VisualBasic.Left(tmpnorek, 6)
                    dr.Item(6) = IIf(IsDBNull(dataReader.Item("namrek")) = True, "", dataReader.Item("namrek"))
                    ' The reversed mapping also applies when the header account has no row yet.
                    Select Case tmpjenis_bln
                        Case "1"
                            dr.Item(8) = IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))
                        Case "2"
                            dr.Item(9) = IIf(IsDBNull(dataReader.Item("nilai")) = True, 0, dataReader.Item("nilai"))
                    End Select
                    dr.Item(10) = tmpjenis_sal
                    If strkodeequitas.Trim = dr.Item(1).ToString.Trim Then
                        dr.Item(12) = 1
                    End If
                    ReportDs.Tables("dtneracat").Rows.Add(dr)

                End If
            End While
            dataReader.Close()

            If branchnm = "" Then
                ' Fourth source: trhsafa totals for the same accounts, selected by the year and
                ' month of the period column rather than by a transaction date.
                Sqlstring = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `trhsafa` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=" & a & " and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            Else
                Sqlstring = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `trhsafa` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code`  "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=" & a & " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"

            End If

            command = New MySqlCommand(Sqlstring, connection)
            command.CommandTimeout = 10000
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            command.Parameters.AddWithValue("@proyek", branchnm)
            dataReader = command.ExecuteReader()

            While dataReader.Read
                blnfound = False

                ' Merging here follows the first source exactly: debit into column 8, credit into
                ' column 9.
                tmpnorek = IIf(IsDBNull(dataReader.Item("norek")) = True, "", dataReader.Item("norek"))
                tmpjenis_sal = IIf(IsDBNull(dataReader.Item("jenis_sal1")) = True, "", dataReader.Item("jenis_sal1"))

                ds = ReportDs.Tables("dtneracat")
                For Each dr In ds.Select("lvl3='" & Microsoft.VisualBasic.Left(tmpnorek, 6) & "'", "lvl3")
                    dr.Item(8) += IIf(IsDBNull(dataReader.Item("debet")) = True, 0, dataReader.Item("debet"))
                    dr.Item(9) += IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))

                    blnfound = True
                    Exit For
                Next
                If blnfound = False Then
                    dr = ReportDs.Tables("dtneracat").NewRow
                    dr.Item(0) = strcompany
                    dr.Item(1) = Microsoft.VisualBasic.Left(tmpnorek, 1)
                    dr.Item(2) = IIf(IsDBNull(dataReader.Item("lvl1nm")) = True, "", dataReader.Item("lvl1nm"))
                    dr.Item(3) = Microsoft.VisualBasic.Left(tmpnorek, 3)
                    dr.Item(4) = IIf(IsDBNull(dataReader.Item("lvl2nm")) = True, "", dataReader.Item("lvl2nm"))
                    dr.Item(5) = Microsoft.VisualBasic.Left(tmpnorek, 6)
                    dr.Item(6) = IIf(IsDBNull(dataReader.Item("namrek")) = True, "", dataReader.Item("namrek"))
                    dr.Item(8) = IIf(IsDBNull(dataReader.Item("debet")) = True, 0, dataReader.Item("debet"))
                    dr.Item(9) = IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))
                    dr.Item(10) = tmpjenis_sal
                    If strkodeequitas.Trim = dr.Item(1).ToString.Trim Then
                        dr.Item(12) = 1
                    End If
                    ReportDs.Tables("dtneracat").Rows.Add(dr)

                End If
            End While
            dataReader.Close()

            If branchnm = "" Then
                ' Fifth source: saldo_rekening totals for the selected month, with the same shape
                ' and merge rules as trhsafa.
                Sqlstring = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1`  from `saldo_rekening` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=" & a & " and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            Else
                Sqlstring = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1`  from `saldo_rekening` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code`  "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=" & a & " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"

            End If

            command = New MySqlCommand(Sqlstring, connection)
            command.CommandTimeout = 10000
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            command.Parameters.AddWithValue("@proyek", branchnm)
            dataReader = command.ExecuteReader()

            While dataReader.Read
                blnfound = False

                tmpnorek = IIf(IsDBNull(dataReader.Item("norek")) = True, "", dataReader.Item("norek"))
                tmpjenis_sal = IIf(IsDBNull(dataReader.Item("jenis_sal1")) = True, "", dataReader.Item("jenis_sal1"))

                ds = ReportDs.Tables("dtneracat")
                For Each dr In ds.Select("lvl3='" & Microsoft.VisualBasic.Left(tmpnorek, 6) & "'", "lvl3")
                    dr.Item(8) += IIf(IsDBNull(dataReader.Item("debet")) = True, 0, dataReader.Item("debet"))
                    dr.Item(9) += IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))

                    blnfound = True
                    Exit For
                Next
                If blnfound = False Then
                    dr = ReportDs.Tables("dtneracat").NewRow
                    dr.Item(0) = strcompany
                    dr.Item(1) = Microsoft.VisualBasic.Left(tmpnorek, 1)
                    dr.Item(2) = IIf(IsDBNull(dataReader.Item("lvl1nm")) = True, "", dataReader.Item("lvl1nm"))
                    dr.Item(3) = Microsoft.VisualBasic.Left(tmpnorek, 3)
                    dr.Item(4) = IIf(IsDBNull(dataReader.Item("lvl2nm")) = True, "", dataReader.Item("lvl2nm"))
                    dr.Item(5) = Microsoft.VisualBasic.Left(tmpnorek, 6)
                    dr.Item(6) = IIf(IsDBNull(dataReader.Item("namrek")) = True, "", dataReader.Item("namrek"))
                    dr.Item(8) = IIf(IsDBNull(dataReader.Item("debet")) = True, 0, dataReader.Item("debet"))
                    dr.Item(9) = IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))
                    dr.Item(10) = tmpjenis_sal
                    If strkodeequitas.Trim = dr.Item(1).ToString.Trim Then
                        dr.Item(12) = 1
                    End If
                    ReportDs.Tables("dtneracat").Rows.Add(dr)

                End If
            End While
            dataReader.Close()

            ' The balance pass runs after all five sources, so column 7 reflects their combined
            ' totals.
            If ReportDs.Tables("dtneracat").Rows.Count > 0 Then
                For Each magrow In ReportDs.Tables("dtneracat").Rows

                    ' Side 'D' gives debit minus credit and sets column 11 to 1; side 'K' gives
                    ' credit minus debit and sets it to 2. For example, debit 500 and credit 200
                    ' give 300 on a 'D' row and -200 on a 'K' row. Rows with any other flag keep
                    ' columns 7 and 11 as they were.
                    Select Case magrow.Item(10).ToString.Trim
                        Case "D"
                            magrow.Item(7) = magrow.Item(8) - magrow.Item(9)
                            magrow.Item(11) = 1
                        Case "K"
                            magrow.Item(7) = magrow.Item(9) - magrow.Item(8)
                            magrow.Item(11) = 2
                    End Select
                Next

            End If


            ' This step writes column 7 directly, so it must stay after the balance pass; placed
            ' before it, the value would be overwritten. It reads trhsafa for month 1 of the
            ' selected year, whatever month was chosen, and only for the account in
            ' Strlrthnditahan. The jenis_rek 'N' condition is not applied here.
            If branchnm = "" Then
                Sqlstring = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `trhsafa` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=1 " & " and left(a.`norek`,1)=b.`code`  and a.norek=@norek group by a.`norek` order by a.`norek`"
            Else
                Sqlstring = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `trhsafa` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                Sqlstring = Sqlstring & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=1" & " and mid(a.`norek`,7,2)=@proyek and left(a.`norek`,1)=b.`code`  and a.norek=@norek group by a.`norek` order by a.`norek`"

            End If

            command = New MySqlCommand(Sqlstring, connection)
            command.CommandTimeout = 10000
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            command.Parameters.AddWithValue("@proyek", branchnm)
            ' Strlrthnditahan names the single account this step reads.
            command.Parameters.AddWithValue("@norek", Strlrthnditahan)
            dataReader = command.ExecuteReader()

            While dataReader.Read
                blnfound = False

                tmpnorek = IIf(IsDBNull(dataReader.Item("norek")) = True, "", dataReader.Item("norek"))
                tmpjenis_sal = IIf(IsDBNull(dataReader.Item("jenis_sal1")) = True, "", dataReader.Item("jenis_sal1"))

                ds = ReportDs.Tables("dtneracat")
                For Each dr In ds.Select("lvl3='" & Microsoft.VisualBasic.Left(tmpnorek, 6) & "'", "lvl3")
                    ' Only the credit total is used, and it is added to the row's already computed
                    ' balance. For example, a balance of 400 plus a credit of 100 gives 500.
                    dr.Item(7) += IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))

                    blnfound = True
                    Exit For
                Next
                If blnfound = False Then
                    dr = ReportDs.Tables("dtneracat").NewRow
                    dr.Item(0) = strcompany
                    dr.Item(1) = Microsoft.VisualBasic.Left(tmpnorek, 1)
                    dr.Item(2) = IIf(IsDBNull(dataReader.Item("lvl1nm")) = True, "", dataReader.Item("lvl1nm"))
                    dr.Item(3) = Microsoft.VisualBasic.Left(tmpnorek, 3)
                    dr.Item(4) = IIf(IsDBNull(dataReader.Item("lvl2nm")) = True, "", dataReader.Item("lvl2nm"))
                    dr.Item(5) = Microsoft.VisualBasic.Left(tmpnorek, 6)
                    dr.Item(6) = IIf(IsDBNull(dataReader.Item("namrek")) = True, "", dataReader.Item("namrek"))

                    dr.Item(7) = IIf(IsDBNull(dataReader.Item("kredit")) = True, 0, dataReader.Item("kredit"))

                    dr.Item(10) = tmpjenis_sal
                    ' Rows created here are always flagged in column 12. Their column 11 is set
                    ' here from the side flag because the balance pass has already run.
                    dr.Item(12) = 1
                    Select Case tmpjenis_sal
                        Case "D"
                            dr.Item(11) = 1
                        Case "K"
                            dr.Item(11) = 2
                    End Select

                    ReportDs.Tables("dtneracat").Rows.Add(dr)

                End If
            End While
            dataReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            connection.Close()
            Exit Sub
        End Try
        ' The connection is closed here and reopened only if Rugilaba returns a non-zero amount.
        connection.Close()

        '================================ hitung saldo laba tahun berjalan ========================================================
        Dim Hitung_saldo As Decimal
        ' Rugilaba is given the same project code as the queries above. A zero result skips the
        ' account lookup, so no row is touched or created.
        Hitung_saldo = Rugilaba(branchnm)
        If Hitung_saldo <> 0 Then
            Try
                connection.Open()
                If branchnm = "" Then
                    ' master_rek_sub2 supplies the names and level-one side flag for the account
                    ' in Strlrthnberjalan; limit 1 feeds at most one row into the loop. In the
                    ' project variant, the account's characters 7-8 must equal the project code,
                    ' or nothing is added.
                    Sqlstring = "select a.account,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `master_rek_sub2` a left join `master_rek` b1 on (left(a.`account`,1)=b1.`kd_tbl_rek` and MID(a.`account`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`account`,1)=c.`kd_tbl_rek` and mid(a.`account`,2,2)=c.`kd_rek` and MID(a.`account`,4,3)=c.`code` "
                    Sqlstring = Sqlstring & " and left(a.`account`,1)=b.`code`  and a.account=@account limit 1"
                Else
                    Sqlstring = "select a.account,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `master_rek_sub2` a left join `master_rek` b1 on (left(a.`account`,1)=b1.`kd_tbl_rek` and MID(a.`account`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`account`,1)=c.`kd_tbl_rek` and mid(a.`account`,2,2)=c.`kd_rek` and MID(a.`account`,4,3)=c.`code` "
                    Sqlstring = Sqlstring & " and left(a.`account`,1)=b.`code` and mid(a.`account`,7,2)=@proyek and a.account=@account limit 1"

                End If
                ' No CommandTimeout is set on this lookup, so the connector's default applies.
                command = New MySqlCommand(Sqlstring, connection)
                command.Parameters.AddWithValue("@proyek", branchnm)
                command.Parameters.AddWithValue("@account", Strlrthnberjalan)
                dataReader = command.ExecuteReader()

                While dataReader.Read
                    blnfound = False

                    tmpnorek = IIf(IsDBNull(dataReader.Item("account")) = True, "", dataReader.Item("account"))
                    tmpjenis_sal = IIf(IsDBNull(dataReader.Item("jenis_sal1")) = True, "", dataReader.Item("jenis_sal1"))

                    ds = ReportDs.Tables("dtneracat")
                    For Each dr In ds.Select("lvl3='" & Microsoft.VisualBasic.Left(tmpnorek, 6) & "'", "lvl3")
                        ' The amount joins the existing prefix row's computed balance. For
                        ' example, a balance of 1,000 and an amount of 250 give 1,250.
                        dr.Item(7) += Hitung_saldo
                        blnfound = True
                        Exit For
                    Next
                    ' Without an existing prefix row, the amount becomes the whole balance of a
                    ' new row. That row is flagged in column 12 and sided in column 11 from the
                    ' level-one flag.
                    If blnfound = False Then
                        dr = ReportDs.Tables("dtneracat").NewRow
                        dr.Item(0) = strcompany
                        dr.Item(1) = Microsoft.VisualBasic.Left(tmpnorek, 1)
                        dr.Item(2) = IIf(IsDBNull(dataReader.Item("lvl1nm")) = True, "", dataReader.Item("lvl1nm"))
                        dr.Item(3) = Microsoft.VisualBasic.Left(tmpnorek, 3)
                        dr.Item(4) = IIf(IsDBNull(dataReader.Item("lvl2nm")) = True, "", dataReader.Item("lvl2nm"))
                        dr.Item(5) = Microsoft.VisualBasic.Left(tmpnorek, 6)
                        dr.Item(6) = IIf(IsDBNull(dataReader.Item("namrek")) = True, "", dataReader.Item("namrek"))
                        dr.Item(7) = Hitung_saldo
                        dr.Item(10) = tmpjenis_sal
                        dr.Item(12) = 1
                        Select Case tmpjenis_sal
                            Case "D"
                                dr.Item(11) = 1
                            Case "K"
                                dr.Item(11) = 2
                        End Select
                        ReportDs.Tables("dtneracat").Rows.Add(dr)
                    End If
                End While
                dataReader.Close()
            Catch ex As Exception
                ' An error here also abandons the report, even though the earlier reads succeeded.
                MessageBox.Show("Error Code " & ex.Message)
                connection.Close()
                Exit Sub
            End Try
            connection.Close()
        End If

        '=======================================================================================================================




        ReportNot = New RptFrmGLNeraca

        strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' The whole DSGL is bound to the report; the period caption is set as the strperiod
        ' parameter.
        ReportNot.SetDataSource(ReportDs)
        ReportNot.SetParameterValue("strperiod", p_period)

        CRptV.Visible = True
        ' The previous report object is disposed before it is replaced, unless it is this same
        ' instance, so repeated previews do not keep old report documents alive.
        If CRptV.ReportSource IsNot ReportNot AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = ReportNot
        ' intPrint = 1 enables both the print and export buttons; any other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If


    End Sub
End Class
