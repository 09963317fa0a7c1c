' Builds general-ledger journals from transaction data held in the form's tables and posts them.
' PMutasiK reads one day's outgoing stock transfers for the current branch and prices each line
' from DtProductPrc. It gathers a header per transfer in Dttrx and paired account lines in DtTrxd,
' then flags lines that have no account. BtnSave_Click picks a save routine from the type chosen
' in CBoxJenis. PSaveInv reserves journal numbers, records the checked days as closed, and sends
' each Dttrx header with its DtTrxd lines to PSavedother as SQL batches. Ticking a day in ChkLBox
' hides BtnSave until processing runs again.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win

Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Dttrx and DtTrxd for the date in strtgl, which is bound as a query parameter against
    ''' trdate. Each reader row is one product line of a transfer, ordered by trno. Headers and
    ''' receivable lines are merged per trno, but one product-account line is added for every reader
    ''' row.
    ''' </summary>
    Sub PMutasiK(ByVal strtgl As String)
        Me.Cursor = Cursors.WaitCursor
        Dim CekRek, IsHeader As Boolean
        Dim nitm As Integer
        Dim VAmt As Decimal
        Dim Vhrg As Decimal
        Dim Vdb As Decimal
        Dim normltgl As Date
        Dim Vtrno, vv As Integer
        Dim trOKB As MySqlConnection = New MySqlConnection
        trOKB = NorneMex1.F_Con(Strsvr, strusr, strpass, strdbMain)
        Dim SqlStr As String = ""
        Dim vcmd As MySqlCommand
        Dim vdr As MySqlDataReader
        Dim ncode As String = ""
        Dim vform As String
        vform = NorneMexTra1.F_formcode("WKB")
        Try
            trOKB.Open()

            ' Only transfers with jenis_sin 1 and type 006, or jenis_sin 2 and type 001, are read.
            ' Hyphens are stripped from the destination branch's receivable account both for
            ' output and for the join to the GL account table, whose database name comes from
            ' StrdbGL.
            SqlStr = "select a.trno,a.trdate,b.product,b.qty,a1.name,replace(a1.`rek_piutang_dagang`,'-','') as `rek_piutang_dagang`,a2.`name` as nm_piutang_dagang from trhsinfa a left join master_branch a1 on (a.branch=a1.branch and a.cd_to=a1.code) "
            SqlStr += " left join " & StrdbGL & ".`master_rek_sub2` a2 on (replace(a1.`rek_piutang_dagang`,'-','')=a2.account),trdsinfa b "
            SqlStr += " where a.branch=b.branch and a.trno=b.trno and ((a.jenis_sin='1' and a.`type`='006') or (a.jenis_sin='2' and a.`type`='001')) "
            SqlStr += " and a.`branch`=@branch AND a.`trdate`=@trdate order by a.`trdate`,a.trno"
            vcmd = New MySqlCommand(SqlStr, trOKB)
            vcmd.Parameters.AddWithValue("@branch", Strgbra)
            vcmd.Parameters.AddWithValue("@trdate", strtgl)
            vdr = vcmd.ExecuteReader

            Dim nvtgl As String
            Dim nvKet As String
            Dim nvIDProd As String
            Dim nvNorek_PiutangDagang As String
            Dim nvNama_PiutangDagang As String
            Dim nvrow As DataRow

            Do While vdr.Read
                Vtrno = IIf(IsDBNull(vdr.Item("trno")) = True, 0, vdr.Item("trno"))
                nvIDProd = IIf(IsDBNull(vdr.Item("product")) = True, "", vdr.Item("product"))
                nvNorek_PiutangDagang = IIf(IsDBNull(vdr.Item("rek_piutang_dagang")) = True, "", vdr.Item("rek_piutang_dagang"))
                normltgl = vdr.GetDateTime("trdate")

                Vdb = IIf(IsDBNull(vdr.Item("qty")) = True, 0, vdr.Item("qty"))
                Vhrg = 0
                Try
                    Dim vOK As DataRow()

                    ' Price rows for the product are sorted by date text, so the loop keeps the
                    ' last price dated before the transfer, takes an exact-date price at once, and
                    ' stops at the first later date. Example: with prices on days 1 and 10 and a
                    ' transfer on day 5, the day-1 price is used. Any exception here is swallowed,
                    ' leaving the price found so far, or 0.
                    vOK = DtProductPrc.Select("product='" & nvIDProd & "'", "product,tgl")
                    For Each nvrow In vOK
                        nvtgl = normltgl.ToString("yyyyMMdd")
                        ' Both sides are compared as yyyyMMdd text, whose order follows date order
                        ' because the format has a fixed width.
                        If nvtgl = nvrow(1) Then
                            Vhrg = nvrow(2)
                            Exit For
                        Else
                            If nvtgl > nvrow(1) Then
                                Vhrg = nvrow(2)
                            ElseIf nvtgl < nvrow(1) Then
                                Exit For
                            End If
                        End If
                    Next
                Catch ex As Exception

                End Try
                ' Dividing by 1.1 takes a 10% tax out of the value: qty 10 at price 11,000 gives
                ' 10 × 11,000 / 1.1 = 100,000. A missing quantity or price makes the value 0
                ' rather than raising an error, and the lines are still added.
                If Vdb > 0 And Vhrg > 0 Then
                    Vdb = Vdb * Vhrg / 1.1
                Else
                    Vdb = 0
                End If

                CekRek = False
                Dim vDRx As DataRow()
                ' Dttrx holds one header per trno. An existing header adds the value to column 6
                ' and supplies its sequence number from column 0. A new header is numbered as
                ' Dttrx row count + 1.
                vDRx = Dttrx.Select("trno=" & Vtrno, "trno")
                For Each obRow As DataRow In vDRx
                    nitm = obRow(0)
                    obRow(6) = obRow(6) + Vdb
                    CekRek = True
                    Exit For
                Next
                If CekRek = False Then
                    nitm = Dttrx.Rows.Count + 1
                    Dim ntrx As DataRow = Dttrx.NewRow
                    ntrx(0) = nitm
                    ntrx(1) = Vtrno
                    ntrx(2) = vdr.GetDateTime("trdate")
                    ntrx(3) = ""
                    ntrx(4) = IIf(IsDBNull(vdr.Item("name")) = True, "", vdr.Item("name"))
                    ntrx(5) = ""
                    ntrx(6) = Vdb
                    Dttrx.Rows.Add(ntrx)
                End If


                'detail
                CekRek = False
                Dim vDRk As DataRow()
                ' The receivable line is keyed by trno and account, so all product lines of one
                ' transfer add into a single column-2 amount. Each addition also raises
                ' TBoxKredit.
                vDRk = DtTrxd.Select("trno=" & Vtrno & " and norek='" & nvNorek_PiutangDagang.Trim & "'", "trno,norek")
                For Each obRow As DataRow In vDRk
                    obRow(2) = obRow(2) + Vdb
                    TBoxKredit.Value += Vdb
                    CekRek = True
                    Exit For
                Next
                If CekRek = False Then
                    Dim drw As DataRow = DtTrxd.NewRow
                    drw(0) = nvNorek_PiutangDagang
                    drw(1) = IIf(IsDBNull(vdr.Item("nm_piutang_dagang")) = True, "", vdr.Item("nm_piutang_dagang"))
                    drw(2) = Vdb
                    drw(3) = 0
                    drw(5) = Vtrno
                    drw(6) = nitm
                    ' Column 7 joins the form code to the transfer number; PSaveInv writes it as
                    ' noref.
                    drw(7) = vform & "." & Vtrno
                    DtTrxd.Rows.Add(drw)
                    TBoxKredit.Value += Vdb
                End If

                CekRek = False
                Dim vDRd As DataRow()
                Dim drdw As DataRow
                ' Only the first DtNorek row for the product is used, taking column 1 as the
                ' account and column 4 as the name. The value goes into column 3 and into
                ' TBoxDebet, so both text-box totals grow by the same amount for each reader row.
                vDRd = DtNorek.Select("produk='" & nvIDProd.Trim & "'", "produk")
                For Each obRow As DataRow In vDRd
                    CekRek = True
                    drdw = DtTrxd.NewRow
                    drdw(0) = obRow(1)
                    drdw(1) = obRow(4)

                    drdw(2) = 0
                    drdw(3) = Vdb
                    drdw(5) = Vtrno
                    drdw(6) = nitm
                    drdw(7) = vform & "." & Vtrno
                    DtTrxd.Rows.Add(drdw)
                    TBoxDebet.Value += Vdb
                    Exit For
                Next
                ' A product with no mapped account still gets a line, with an empty account, so
                ' both sides stay equal. These are the lines that the check after the loop marks.
                If CekRek = False Then
                    drdw = DtTrxd.NewRow
                    drdw(0) = ""
                    drdw(1) = ""
                    drdw(2) = 0
                    drdw(3) = Vdb
                    drdw(5) = Vtrno
                    drdw(6) = nitm
                    drdw(7) = vform & "." & Vtrno
                    DtTrxd.Rows.Add(drdw)
                    TBoxDebet.Value += Vdb
                End If
            Loop
            vdr.Close()
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
        End Try
        ' The close and cursor reset come after the catch, so they run whether or not the query
        ' failed.
        trOKB.Close()
        Me.Cursor = Cursors.Default
        GrdJ.DisplayLayout.Bands(1).Columns(2).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        nitm = 0
        ' Each DtTrxd line with an empty account is matched to the grid row whose first cell
        ' equals its sequence number in column 6. That row is coloured red and counted once per
        ' unmapped line, so a transfer with two such lines counts twice.
        For Each obRow As DataRow In DtTrxd.Select("norek=''", "norek")
            For Each obRows As Infragistics.Win.UltraWinGrid.UltraGridRow In GrdJ.Rows
                If obRows.Cells(0).Value = obRow(6) Then
                    obRows.CellAppearance.BackColor = Color.Red
                    nitm += 1
                    Exit For
                End If
            Next
        Next
        ' Any unmapped line sends the user back to BtnProses and hides BtnSave, so posting cannot
        ' start until the accounts are set.
        If nitm > 0 Then
            MessageBox.Show("Ada " & nitm & " trx yang tidak ada No Rekening, Harus dibenarin dulu sebelum bisa disimpan")
            BtnProses.Visible = True
            BtnSave.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' A change in the checked days means the processed data no longer matches them, so saving is
    ''' withheld until processing is run again.
    ''' </summary>
    Private Sub ChkLBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLBox.Click
        BtnProses.Visible = True
        BtnSave.Visible = False
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Posting starts only when Dttrx has rows and the user answers Yes. The first three
        ' letters of CBoxJenis pick the routine; for "mut" the full text must be exactly one of
        ' the two transfer types. ptampil and the completion message run after every branch, even
        ' when no routine matched.
        If Dttrx.Rows.Count > 0 Then
            If MessageBox.Show("Data akan di Posting ke GL, Lanjutkan???", "Posting Data GL", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim jsgl As String = Strings.Left(CBoxJenis.Text.Trim.ToLower, 3)
                If jsgl = "pen" Then
                    PSaveInv()
                ElseIf jsgl = "per" Then
                    PSaveInvAr()
                ElseIf jsgl = "mut" Then
                    If CBoxJenis.Text.Trim.ToLower = "mutasi masuk" Then
                        PSaveMutasiM()
                    End If
                    If CBoxJenis.Text.Trim.ToLower = "mutasi keluar" Then
                        PSaveMutasiK()
                    End If
                ElseIf jsgl = "dep" Then
                    PSaveDepositSDB()
                End If
                ptampil()
                MessageBox.Show("Data telah selesai di Posting")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Order matters here: journal numbers are reserved and the closing days are written first. If
    ''' either step fails, the method exits before any journal is built.
    ''' </summary>
    Sub PSaveInv()


        Me.Cursor = Cursors.WaitCursor

        Dim Vnorekbeli, Vnorekjual As String
        Dim nprsntppn As Decimal
        Dim margin As String
        Dim sv As String
        Dim BulanHits As Integer
        Dim Vdb, Vnil, nilPiut, Vcr, stot As Decimal
        Dim DisAkhir, disc, Vamth, amth, ppnh, VhrgPokok, Vhrg, VAmt As Decimal
        Dim tvamth, tamth, tppnh, tdisc, tdiscakhir, nvdb, tvdb As Decimal
        Dim nvhpp, tvhpp, nvhrgpokok As Decimal
        Dim nvcr, Vprsn, tvcr As Decimal
        Dim nvnil, tvnil As Decimal

        Dim vhrgbeli, vhrgjual, vqty, vmargin, nhrgbeli, nhrgjual, nhrg As Decimal
        Dim SqlStr As String = ""
        Dim vcmd As MySqlCommand
        Dim vdr As MySqlDataReader
        Dim nitm As Integer

        Dim nvbank As String
        Dim nvnorek As String
        Dim nvnmrek As String
        Dim nvrow As DataRow
        Dim nvdrdk1, nvdrdk2, nvdrdk3, nvdrdk4 As DataRow
        Dim nvkdDep As String
        Dim nvnoTrx As Integer

        Dim rsgl As New System.Windows.Forms.RichTextBox
        Dim xmonth As Date

        Dim trsdb As MySqlConnection = New MySqlConnection
        trsdb = NorneMex1.F_Con(Strsvr, strusr, strpass, StrdbGL)
        nitm = 0
        Try
            trsdb.Open()
            ' Reads the branch's JVC counter from the first row only; a null or absent value gives
            ' 0. The counter is then raised by the number of headers, reserving a block: a counter
            ' of 40 with 3 headers is stored as 43, and the headers later take 41, 42 and 43.
            SqlStr = "SELECT `number` FROM master_running_number WHERE `branch`=@branch AND `formcode`='JVC'"
            vcmd = New MySqlCommand(SqlStr, trsdb)
            vcmd.Parameters.AddWithValue("@branch", Strgbra)
            vdr = vcmd.ExecuteReader()
            Do While vdr.Read()
                nitm = IIf(IsDBNull(vdr.Item("number")) = True, 0, vdr.Item("number"))
                Exit Do
            Loop
            vdr.Close()
            SqlStr = "UPDATE `master_running_number` SET `number`=" & nitm + Dttrx.Rows.Count & " WHERE `branch`=@branch AND `formcode`='JVC'"
            vcmd = New MySqlCommand(SqlStr, trsdb)
            vcmd.Parameters.AddWithValue("@branch", Strgbra)
            vcmd.ExecuteNonQuery()

            SqlStr = ""
            Dim nprm As Integer = 0
            vcmd = New MySqlCommand()
            ' Adds one closing row per checked day of the period month, padding the day to two
            ' digits, so item 5 gives yyyyMM05 and item 12 gives yyyyMM12. Parameters @tgl0, @tgl1
            ' and so on keep step with the VALUES tuples, while @usr and @branch are shared by all
            ' rows.
            For Each bln In ChkLBox.CheckedItems
                If SqlStr = "" Then
                    SqlStr = " (@usr,@tgl" & nprm & ",@branch,'INV') "
                Else
                    SqlStr += "," & vbCrLf & " (@usr,@tgl" & nprm & ",@branch,'INV') "
                End If
                vcmd.Parameters.AddWithValue("@tgl" & nprm, DTPPeriod.Value.ToString("yyyyMM") & Strings.Right("0" & bln, 2))
                nprm += 1
            Next
            If SqlStr <> "" Then
                ' Runs only when at least one day is checked; the trailing COMMIT commits the
                ' inserted closing rows.
                SqlStr = "INSERT INTO `master_closing_harian` (`user_edit`,`date`,`branch`,`jenis_trx`) VALUES " & vbCrLf & SqlStr & "; COMMIT;"
                vcmd.CommandText = SqlStr
                vcmd.Connection = trsdb
                vcmd.Parameters.AddWithValue("@usr", strusr)
                vcmd.Parameters.AddWithValue("@branch", Strgbra)
                vcmd.ExecuteNonQuery()
            End If

        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
            trsdb.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        trsdb.Close()

        'cek no trx
        For Each nvrow In Dttrx.Rows
            nitm = nitm + 1
            nvrow(8) = nitm
        Next

        Vdb = 0
        Vcr = 0
        nitm = 0
        For Each nvrow In Dttrx.Rows
            Vdb = 0 : Vcr = 0 : SqlStr = ""
            xmonth = nvrow(2)
            Dim vDRx As DataRow()
            ' Lines are matched to a header by their "no" column against the header's column 0.
            ' Their columns 2 and 3 become debet and kredit and are summed into the header totals.
            vDRx = DtTrxd.Select("no=" & nvrow(0), "no")
            For Each nvdrdk1 In vDRx
                If SqlStr = "" Then
                    ' Text values pass through FSqlStr, debit and credit through FSqlNum.
                    SqlStr = " VALUES('" & FSqlStr(strusr) & "','" & FSqlStr(strgrp) & "','" & FSqlStr(Strgbra) & "','" & FSqlStr(nvrow(8)) & "','" & FSqlStr(nvdrdk1(0).ToString.Replace("-", "")) & "',''," & FSqlNum(nvdrdk1(2)) & "," & FSqlNum(nvdrdk1(3)) & ",'" & FSqlStr(nvdrdk1(7)) & "','" & FSqlStr(nvdrdk1(4)) & "')"
                Else
                    SqlStr += " ,('" & FSqlStr(strusr) & "','" & FSqlStr(strgrp) & "','" & FSqlStr(Strgbra) & "','" & FSqlStr(nvrow(8)) & "','" & FSqlStr(nvdrdk1(0).ToString.Replace("-", "")) & "','',"  & FSqlNum(nvdrdk1(2)) & "," & FSqlNum(nvdrdk1(3)) & ",'" & FSqlStr(nvdrdk1(7)) & "','" & FSqlStr(nvdrdk1(4)) & "')"
                End If
                Vdb = Vdb + nvdrdk1(2)
                Vcr = Vcr + nvdrdk1(3)
            Next
            If SqlStr <> "" Then
                nitm = nitm + 1
                ' Detail rows get an empty kd_dep. The header gets jenis_jurnal 3, the date from
                ' column 2 as yyyyMMdd, no_bukti from column 3 and remarks from column 5.
                SqlStr = "INSERT INTO `trdjvfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`debet`,`kredit`,`noref`,`Remarks`) " & SqlStr & "; "
                SqlStr += " INSERT INTO trhjvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`kd_jurnal`,`Remarks`,`debet`,`kredit`)"
                SqlStr += " VALUES('" & FSqlStr(strusr) & "','" & FSqlStr(strgrp) & "','" & FSqlStr(Strgbra) & "','" & FSqlStr(nvrow(8)) & "','" & xmonth.ToString("yyyyMMdd") & "','3','" & FSqlStr(nvrow(3)) & "','','" & FSqlStr(nvrow(5)) & "'," & FSqlNum(Vdb) & "," & FSqlNum(Vcr) & ");"
                rsgl.AppendText(SqlStr & vbCrLf)
            End If
            ' The RichTextBox serves as a text buffer that is handed to PSavedother every 100
            ' journals and then cleared; the remainder is sent after the loop. Only headers that
            ' have lines count toward a batch.
            If nitm = 100 Then
                PSavedother(rsgl.Text)
                nitm = 0
                rsgl.Text = ""
            End If
        Next
        If nitm > 0 Then
            PSavedother(rsgl.Text)
            rsgl.Text = ""
        End If
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Converts any value to text, so Nothing and DBNull become empty, and escapes it with
    ''' MySqlHelper.EscapeString for use between single quotes.
    ''' </summary>
    Private Function FSqlStr(ByVal v As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(v))
    End Function
    ''' <summary>
    ''' Writes a number for the SQL text with a point as the decimal separator, whatever the
    ''' workstation's regional format.
    ''' </summary>
    Private Function FSqlNum(ByVal v As Object) As String
        ' Example: 1234.5 becomes "1234.5" even where a comma is the local decimal separator. A
        ' DBNull value makes Convert.ToDecimal throw.
        Return Convert.ToDecimal(v).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
