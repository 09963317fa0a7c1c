' Lets the user choose serial numbers for one line of a transaction and writes the choice to the
' trdserfa table. On load, PCheckSeri fills LBox1 with candidate serials. Depending on the form
' code and type, these come from trdserfa rows of a referenced transaction or from
' master_stock_serial. It also fills LBox2 and DtSerial with serials already stored for this
' transaction. The buttons move serials between the two lists, with LblTot3 holding the count
' still to be picked, and BtnGenerate adds typed serials or ranges to LBox1. Btn3 compares LBox2
' with DtSerial, deletes dropped stored serials, inserts new ones in batches of 100 and closes the
' form.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports MySql.Data.MySqlClient
Imports System.Linq
Imports Infragistics.Win.UltraWinEditors

Public Class FrmNoSeri
    ''' <summary>
    ''' The str* fields without an "o" describe the transaction line being edited. They filter the
    ''' read of serials already stored for it, and they are written into every inserted trdserfa
    ''' row. Load calls strformcode.Trim, so strformcode must be set before the form is shown.
    ''' </summary>
    Public strformcode As String
    Public strpo As String
    Public strprod As String
    Public strcol As String
    Public strloc As String
    Public strtipe As String

    ''' <summary>
    ''' The stro* fields, with intnoref, identify the source line that candidate serials come from.
    ''' PCheckSeri queries by them, and for INV types Btn3 flips the flag of the matching source
    ''' rows.
    ''' </summary>
    Public stroformcode As String
    Public stroprod As String
    Public strocol As String
    Public stroloc As String
    Public strotipe As String

    ''' <summary>
    ''' Transaction number of the line being edited. It is matched against trdserfa.trno on read and
    ''' written into inserted rows.
    ''' </summary>
    Public inttrno As Integer
    Public intnoref As Integer
    ''' <summary>
    ''' Holds one row per serial stored for this line, plus rows for serials picked in this session.
    ''' The columns are used by index: 0 location, 1 product, 2 colli, 3 sn, 4 drop flag Y/N, 5 "1"
    ''' for rows loaded from the database. Btn3 decides between DELETE and INSERT from columns 4 and
    ''' 5.
    ''' </summary>
    Public DtSerial As New DataTable
    ''' <summary>
    ''' The table is rebuilt from one list box before each batch of additions, so duplicate checks
    ''' run against that list's current contents. In Btn22 it mirrors LBox2 instead of LBox1.
    ''' </summary>
    Public Dtsn As New DataTable   'untuk cek SN yang duplikat dan untuk tampilkan no. seri di box1

    Private Sub FrmNoSeri_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TTips.SetToolTip(TBoxSeri, "Contoh :  Isi No. Seri dengan 11122566, 11122568, 11122570 - 75" & vbNewLine & _
                                        "kemudian tekan tombol GENERATE = untuk bikin No. Seri baru,    PILIH NO. SERI = untuk pilih No. Seri" & vbNewLine & _
                                        "Tidak boleh menggunakan HURUF")
        TTips.SetToolTip(BtnGenerate, "Untuk Generate No. Seri sesuai dengan yang diisi pada baris No. Seri (Sebelumnya belum ada No. Seri)")
        TTips.SetToolTip(BtnPilih, "Untuk Tandai No. Seri yang diisi pada baris No. Seri")
        TTips.SetToolTip(Btn11, "Menghilangkan No. Seri yang dipilih (yang sudah ditandai)")
        TTips.SetToolTip(Btn12, "Pilih No. Seri (yang sudah ditandai)")
        TTips.SetToolTip(Btn21, "Menghilangkan Semua No. Seri yang dipilih ")
        TTips.SetToolTip(Btn22, "Pilih Semua No. Seri sesuai jumlah permintaan")
        TTips.SetToolTip(Btn3, "Keluar dari No. Seri")

        ' A DataColumn can belong to only one table, so Dtsn gets its own "sn" column (Dt1)
        ' separate from the columns of DtSerial.
        Dim Dt1 As New DataColumn   'untuk temp DtSerial
        Dim Dt2 As New DataColumn   'untuk temp DtSerial
        Dim Dt3 As New DataColumn   'untuk temp DtSerial
        Dim Dt4 As New DataColumn   'untuk temp DtSerial
        Dim Dt5 As New DataColumn   'untuk temp DtSerial
        Dim Dt6 As New DataColumn   'untuk temp DtSerial
        Dim Dt7 As New DataColumn   'untuk temp DtSerial
        ' Only Dt1 and Dt5 get the name "sn". The other columns get captions only and default
        ' names, which is why the code reaches DtSerial columns by index rather than by name.
        Dt1.ColumnName = "sn"
        Dt2.Caption = "Lokasi"
        Dt3.Caption = "produk"
        Dt4.Caption = "colli"
        Dt5.Caption = "sn"
        Dt5.ColumnName = "sn"
        Dt6.Caption = "flag"
        Dt7.Caption = "new"
        ' The order of these Add calls fixes the column indexes that the rest of the form uses:
        ' location 0, product 1, colli 2, sn 3, flag 4, new 5.
        DtSerial.Columns.Add(Dt2)
        DtSerial.Columns.Add(Dt3)
        DtSerial.Columns.Add(Dt4)
        DtSerial.Columns.Add(Dt5)
        DtSerial.Columns.Add(Dt6)
        DtSerial.Columns.Add(Dt7)

        Dtsn.Columns.Add(Dt1)
        ' Makes the sn column the key of Dtsn. Duplicate checks still go through Select on sn
        ' rather than relying on the key alone.
        Dim primarykey1(1) As DataColumn
        primarykey1(0) = Dtsn.Columns("sn")
        Dtsn.PrimaryKey = primarykey1

        Dim primaryKeySerial(1) As DataColumn
        ' Keys DtSerial on sn as well. Btn3 looks rows up by this column with Select.
        primaryKeySerial(0) = DtSerial.Columns("sn")
        DtSerial.PrimaryKey = primaryKeySerial


        ' Typing new serials is offered only for form codes WPB and WSA. Every other form can only
        ' pick from the candidates that PCheckSeri loads.
        BtnGenerate.Visible = False
        Select Case strformcode.Trim
            Case "WPB", "WSA"
                BtnGenerate.Visible = True

        End Select
        ' This call must follow the column setup, because PCheckSeri writes DtSerial rows by
        ' column index and uses Dtsn for lookups.
        PCheckSeri()

    End Sub

    ''' <summary>
    ''' Saves the selection on exit and then closes the form. Rows are first marked as dropped or
    ''' kept against LBox2, then turned into SQL fragments and flushed every 100 DtSerial rows: a
    ''' DELETE for stored serials that were dropped, and an INSERT for serials newly picked. For INV
    ''' types 006 to 011 and 013, matching flag updates are made on the source transaction's
    ''' trdserfa rows.
    ''' </summary>
    Private Sub Btn3_Click(sender As System.Object, e As System.EventArgs) Handles Btn3.Click
        Dim i As Integer  'untuk simpan isi box2 ke DtSerial

        ' Every row starts as dropped. The loop below re-marks each serial still in LBox2 as
        ' kept, so only serials moved out of LBox2 stay Y. With LBox2 empty, every stored serial
        ' stays Y and is deleted.
        For i = 0 To DtSerial.Rows.Count - 1
            DtSerial.Rows(i).Item(4) = "Y"
        Next

        If LBox2.Items.Count > 0 Then

            'kalau tambahan no. sn
            Dim fDup As Boolean
            fDup = False

            For i = 0 To LBox2.Items.Count - 1
                fDup = False
                ' Looks up the picked serial in DtSerial by its sn column, with single quotes
                ' doubled for the Select expression. A match is kept by setting flag N; only the
                ' first match matters.
                Dim dr As DataRow() = DtSerial.Select("sn='" & LBox2.Items(i).ToString.Trim.Replace("'", "''") & "'", "sn")
                For Each r As DataRow In dr
                    fDup = True
                    r(4) = "N"
                    Exit For
                Next
                ' New rows take location, product and colli from this form's own fields. Their
                ' "new" column is left empty, and that empty value is what later routes them to
                ' the INSERT. Any failure while adding the row is swallowed.
                If fDup = False Then   'kalau penambahan, maka isi ke DtSerial
                    Try
                        Dim row As DataRow = DtSerial.NewRow
                        row(0) = strloc
                        row(1) = strprod
                        row(2) = strcol
                        row(3) = LBox2.Items(i).ToString.Trim
                        row(4) = "N"
                        row(5) = ""
                        DtSerial.Rows.Add(row)
                    Catch ex As Exception
                    End Try
                End If
            Next
        End If

        PGBar.Value = 0
        Me.Cursor = Cursors.WaitCursor
        ' Records the number of chosen serials in mybrw1 before anything is written.
        mybrw1 = LBox2.Items.Count
        Dim dsShpHdb As New MySqlConnection
        Dim cmShpHdb As MySqlCommand
        Dim oclsconnection As New NorneMex

        ' Opens no connection yet. Each batch below opens and closes this connection around its
        ' own statements.
        dsShpHdb = oclsconnection.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim strSQL As String = ""

        Try
            If DtSerial.Rows.Count > 0 Then

                ' Each RichTextBox is used only as a text buffer. strDeleteHdb collects an OR list
                ' of sn tests to delete. strInsHdb1 collects VALUES tuples to insert. strInsHdb2
                ' collects an OR list of sn tests for the flag='Y' update on the source rows.
                Dim strDeleteHdb = New RichTextBox()
                Dim strInsHdb1 = New RichTextBox()
                Dim strInsHdb2 = New RichTextBox()

                Dim iRow As Integer

                strDeleteHdb.Text = ""
                strInsHdb1.Text = ""
                strInsHdb2.Text = ""

                Dim zkey As String
                Dim ukey As String
                Dim intHdb1Row As Integer

                Dim sn As String

                intHdb1Row = 0

                For iRow = 0 To DtSerial.Rows.Count - 1

                    Try
                        ' Reports progress as a percentage of DtSerial rows processed. Any failure
                        ' setting the bar is ignored.
                        PGBar.Value = (iRow / DtSerial.Rows.Count) * 100
                    Catch ex As Exception

                    End Try
                    ' Counts rows since the last flush. When it reaches 100 the pending fragments
                    ' are executed and it restarts at 0.
                    intHdb1Row = intHdb1Row + 1

                    ' The serial is escaped because it is spliced into the SQL text. The other
                    ' values go in through the parameters bound by AddSeriParams.
                    sn = MySqlHelper.EscapeString(DtSerial.Rows(iRow).Item(3).ToString.Trim)

                    ukey = DtSerial.Rows(iRow).Item(4).ToString.Trim

                    ' Rows loaded from the database have "1" in the new column and can only be
                    ' deleted; picked rows have an empty value and can only be inserted. A stored
                    ' serial moved back to LBox1 ("1", Y) is deleted. A freshly picked serial ("",
                    ' N) is inserted. A stored serial still in LBox2 ("1", N) is left untouched.
                    Select Case DtSerial.Rows(iRow).Item(5).ToString.Trim
                        Case "1"
                            If ukey.Trim = "Y" Then
                                If strDeleteHdb.Text = "" Then
                                    strDeleteHdb.AppendText("`sn`='" & sn & "'")
                                Else
                                    strDeleteHdb.AppendText(" OR `sn`='" & sn & "'")
                                End If
                            End If
                        Case Else
                            If ukey.Trim = "N" Then
                                If strInsHdb1.Text = "" Then
                                    ' The first tuple carries the VALUES keyword and later ones a
                                    ' leading comma, so together they form one multi-row INSERT.
                                    ' Each tuple reuses the same bound parameters and inserts flag
                                    ' 'N'.
                                    strInsHdb1.AppendText(" VALUES(@usr,@grp,@branch,@formcode,@trno,@tipe,@loc,@prod,@col,'" & _
                                                                         sn & "','N',@po)")

                                Else
                                    strInsHdb1.AppendText(",(@usr,@grp,@branch,@formcode,@trno,@tipe,@loc,@prod,@col,'" & _
                                                                         sn & "','N',@po)")
                                End If

                                ' For INV types 006 to 011 and 013, each inserted serial is also
                                ' queued so that its source row can be flagged 'Y' after the
                                ' insert.
                                If strformcode = "INV" And (strtipe = "006" Or strtipe = "007" Or strtipe = "008" Or _
                                                   strtipe = "009" Or strtipe = "010" Or strtipe = "011" Or strtipe = "013") Then

                                    If strInsHdb2.Text = "" Then
                                        strInsHdb2.AppendText("`sn`='" & sn & "'")
                                    Else
                                        strInsHdb2.AppendText(" OR `sn`='" & sn & "'")
                                    End If

                                End If

                            End If

                    End Select


                    ' With 250 DtSerial rows, flushes happen after rows 100 and 200, and the last
                    ' 50 rows are flushed after the loop ends.
                    If intHdb1Row = 100 Then
                        intHdb1Row = 0
                        Dim strDeleteHdb1 = New RichTextBox()
                        Dim strInsHdb3 = New RichTextBox()
                        If strDeleteHdb.Text <> "" Then
                            Try
                                ' Each batch opens and closes the connection itself. An error in
                                ' the DELETE is reported here, and the flag update below reports
                                ' its own error.
                                dsShpHdb.Open()

                                'delete serial number

                                strDeleteHdb1.AppendText("DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno AND `location`=@loc AND `product`=@prod AND `colli`=@col AND (" & strDeleteHdb.Text & ");")
                                ' The DELETE covers only this line's rows (branch, form code,
                                ' trno, location, product, colli) whose sn is in the OR list.
                                cmShpHdb = New MySqlCommand(strDeleteHdb1.Text, dsShpHdb)
                                AddSeriParams(cmShpHdb)
                                ' The long timeout lets a large multi-row statement run without
                                ' the command timing out.
                                cmShpHdb.CommandTimeout = 1000000
                                cmShpHdb.ExecuteNonQuery()
                                strDeleteHdb1.Text = ""

                                ' For the same INV types, serials deleted from this line have
                                ' their source trdserfa rows set back to flag 'N'. For type 006,
                                ' rows of type '002' are excluded, matching the filter PCheckSeri
                                ' uses when reading those candidates.
                                If strformcode = "INV" And (strtipe = "006" Or strtipe = "007" Or strtipe = "008" Or _
                                                    strtipe = "009" Or strtipe = "010" Or strtipe = "011" Or strtipe = "013") Then
                                    'update stock 
                                    strDeleteHdb1.AppendText("UPDATE `trdserfa` SET flag='N' WHERE `branch`=@branch AND `form_code`=@oformcode AND `trno`=@noref AND `location`=@oloc AND `product`=@oprod AND `colli`=@ocol AND (" & strDeleteHdb.Text & ")")

                                    If strtipe = "006" Then
                                        strDeleteHdb1.AppendText(" AND type<>'002' ")
                                    End If

                                    Try
                                        cmShpHdb = New MySqlCommand(strDeleteHdb1.Text, dsShpHdb)
                                        AddSeriParams(cmShpHdb)
                                        cmShpHdb.CommandTimeout = 1000000
                                        cmShpHdb.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MessageBox.Show("4Error Code " + ex.Message)
                                    End Try


                                End If


                            Catch ex As Exception
                                MessageBox.Show("Error Code " + ex.Message)
                            End Try
                            ' The connection is closed after each batch whether or not the
                            ' statements failed. The next batch reopens it.
                            dsShpHdb.Close()
                            strDeleteHdb.Text = ""

                        End If

                        ' The INSERT runs after the DELETE of the same batch. Within one flush,
                        ' dropped serials are removed before new ones are added.
                        If strInsHdb1.Text <> "" Then
                            Try
                                dsShpHdb.Open()

                                'insert ke trdserfa
                                strInsHdb3.AppendText("INSERT INTO `trdserfa`(`user_edit`,`grpe`,`branch`,`form_code`,`trno`,`type`,`location`,`product`, `colli`, `sn`, `flag`,`po_no`) " & strInsHdb1.Text & "; ")
                                cmShpHdb = New MySqlCommand(strInsHdb3.Text, dsShpHdb)
                                AddSeriParams(cmShpHdb)
                                cmShpHdb.CommandTimeout = 1000000
                                cmShpHdb.ExecuteNonQuery()
                                strInsHdb3.Text = ""

                                ' The source flag update runs only when at least one serial was
                                ' queued in strInsHdb2.
                                If strformcode = "INV" And (strtipe = "006" Or strtipe = "007" Or strtipe = "008" Or _
                                                    strtipe = "009" Or strtipe = "010" Or strtipe = "011" Or strtipe = "013") And Not strInsHdb2.Text = "" Then
                                    'update stock 
                                    strInsHdb3.AppendText("UPDATE `trdserfa` SET flag='Y' WHERE `branch`=@branch AND `form_code`=@oformcode AND `trno`=@noref AND `location`=@oloc AND `product`=@oprod AND `colli`=@ocol AND (" & strInsHdb2.Text & ")")

                                    If strtipe = "006" Then
                                        strInsHdb3.AppendText(" AND type<>'002' ")
                                    End If

                                    Try
                                        cmShpHdb = New MySqlCommand(strInsHdb3.Text, dsShpHdb)
                                        AddSeriParams(cmShpHdb)
                                        cmShpHdb.CommandTimeout = 1000000
                                        cmShpHdb.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MessageBox.Show("3Error Code " + ex.Message)
                                    End Try

                                End If


                            Catch ex As Exception
                                MessageBox.Show("Error Code " + ex.Message)
                            End Try
                            dsShpHdb.Close()
                            strInsHdb1.Text = ""
                        End If

                    End If


                Next

                ' Flushes whatever is pending after the last full batch. When the row count is an
                ' exact multiple of 100, the counter is 0 here and the last batch has already run.
                If intHdb1Row > 0 Then
                    Dim strDeleteHdb2 = New RichTextBox()

                    Dim strInsHdb4 = New RichTextBox()

                    ' Same DELETE and flag='N' sequence as the in-loop batch, applied to the
                    ' remaining fragment.
                    If strDeleteHdb.Text <> "" Then
                        Try
                            dsShpHdb.Open()

                            'delete serial number
                            strDeleteHdb2.AppendText("DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno AND `location`=@loc AND `product`=@prod AND `colli`=@col AND (" & strDeleteHdb.Text & ");")
                            cmShpHdb = New MySqlCommand(strDeleteHdb2.Text, dsShpHdb)
                            AddSeriParams(cmShpHdb)
                            cmShpHdb.CommandTimeout = 1000000
                            cmShpHdb.ExecuteNonQuery()
                            strDeleteHdb2.Text = ""

                            If strformcode = "INV" And (strtipe = "006" Or strtipe = "007" Or strtipe = "008" Or _
                                                   strtipe = "009" Or strtipe = "010" Or strtipe = "011" Or strtipe = "013") Then
                                'update stock 
                                strDeleteHdb2.AppendText("UPDATE `trdserfa` SET flag='N' WHERE `branch`=@branch AND `form_code`=@oformcode AND `trno`=@noref AND `location`=@oloc AND `product`=@oprod AND `colli`=@ocol AND (" & strDeleteHdb.Text & ")")

                                If strtipe = "006" Then
                                    strDeleteHdb2.AppendText(" AND type<>'002' ")
                                End If

                                Try
                                    cmShpHdb = New MySqlCommand(strDeleteHdb2.Text, dsShpHdb)
                                    AddSeriParams(cmShpHdb)
                                    cmShpHdb.CommandTimeout = 1000000
                                    cmShpHdb.ExecuteNonQuery()
                                Catch ex As Exception
                                    MessageBox.Show("2Error Code " + ex.Message)
                                End Try


                            End If


                        Catch ex As Exception
                            MessageBox.Show("Error Code " + ex.Message)
                        End Try
                        dsShpHdb.Close()

                    End If

                    ' Same INSERT and flag='Y' sequence as the in-loop batch, applied to the
                    ' remaining tuples.
                    If strInsHdb1.Text <> "" Then
                        Try
                            dsShpHdb.Open()

                            'insert ke trdserfa
                            strInsHdb4.AppendText("INSERT INTO `trdserfa`(`user_edit`,`grpe`,`branch`,`form_code`,`trno`,`type`,`location`,`product`, `colli`, `sn`, `flag`,`po_no`) " & strInsHdb1.Text & "; ")
                            cmShpHdb = New MySqlCommand(strInsHdb4.Text, dsShpHdb)
                            AddSeriParams(cmShpHdb)
                            cmShpHdb.CommandTimeout = 1000000
                            cmShpHdb.ExecuteNonQuery()
                            strInsHdb4.Text = ""

                            If strformcode = "INV" And (strtipe = "006" Or strtipe = "007" Or strtipe = "008" Or _
                                                   strtipe = "009" Or strtipe = "010" Or strtipe = "011" Or strtipe = "013") And Not strInsHdb2.Text = "" Then
                                'update stock 
                                strInsHdb4.AppendText("UPDATE `trdserfa` SET flag='Y' WHERE `branch`=@branch AND `form_code`=@oformcode AND `trno`=@noref AND `location`=@oloc AND `product`=@oprod AND `colli`=@ocol AND (" & strInsHdb2.Text & ")")

                                If strtipe = "006" Then
                                    strInsHdb4.AppendText(" AND type<>'002' ")
                                End If

                                Try
                                    cmShpHdb = New MySqlCommand(strInsHdb4.Text, dsShpHdb)
                                    AddSeriParams(cmShpHdb)
                                    cmShpHdb.CommandTimeout = 1000000
                                    cmShpHdb.ExecuteNonQuery()
                                Catch ex As Exception
                                    MessageBox.Show("1Error Code " + ex.Message)
                                End Try


                            End If


                        Catch ex As Exception
                            MessageBox.Show("Error Code " + ex.Message)
                        End Try
                        dsShpHdb.Close()
                    End If


                End If

            End If

        Catch ex As Exception
            ' No transaction wraps these statements, so anything executed before an error stays in
            ' the database when this message appears.
            MessageBox.Show("Error Code " + ex.Message)
        End Try

        ' The form closes even after an error, so the user is never left in the dialog with a
        ' half-written selection.
        Me.Close()
        PGBar.Value = 100
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Binds every named parameter used by the DELETE, INSERT and UPDATE texts above, whichever
    ''' ones a given statement needs. Null string fields are bound as empty strings, and both
    ''' transaction numbers are bound as text.
    ''' </summary>
    Private Sub AddSeriParams(ByVal cmd As MySqlCommand)
        cmd.Parameters.AddWithValue("@usr", strusr)
        cmd.Parameters.AddWithValue("@grp", strgrp)
        cmd.Parameters.AddWithValue("@branch", strgbra)
        cmd.Parameters.AddWithValue("@formcode", If(strformcode, ""))
        cmd.Parameters.AddWithValue("@trno", CStr(inttrno))
        cmd.Parameters.AddWithValue("@tipe", If(strtipe, ""))
        cmd.Parameters.AddWithValue("@loc", If(strloc, ""))
        cmd.Parameters.AddWithValue("@prod", If(strprod, ""))
        cmd.Parameters.AddWithValue("@col", If(strcol, ""))
        cmd.Parameters.AddWithValue("@po", If(strpo, ""))
        cmd.Parameters.AddWithValue("@oformcode", If(stroformcode, ""))
        cmd.Parameters.AddWithValue("@noref", CStr(intnoref))
        cmd.Parameters.AddWithValue("@oloc", If(stroloc, ""))
        cmd.Parameters.AddWithValue("@oprod", If(stroprod, ""))
        cmd.Parameters.AddWithValue("@ocol", If(strocol, ""))
    End Sub

    ''' <summary>
    ''' Fills LBox1 with candidate serials and LBox2 with the serials already stored for this line,
    ''' using Dtsn to keep LBox1 free of duplicates. Which candidate source is read depends on
    ''' strformcode and strtipe. The two condition sets are disjoint, so at most one source runs.
    ''' Combinations in neither set, such as WSA or WPB type 001, load no candidates.
    ''' </summary>
    Sub PCheckSeri()

        Dim oclsconnection As New NorneMex
        Dim dsShp As New MySqlConnection
        dsShp = oclsconnection.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Dtsn is rebuilt from LBox1 so that serials already listed are not added a second time.
        Dtsn.Rows.Clear()

        Dim cmShp As MySqlCommand
        Dim dataReader As MySqlDataReader
        Dim strSQL As String
        Dim sn As String


        If LBox1.Items.Count > 0 Then   'periksa data Box1, dan isi duplikat sn ke Dtsn untuk dicek berikutnya

            Dim c As Decimal
            For c = CDec(0) To CDec(LBox1.Items.Count - 1)
                Dim row As DataRow = Dtsn.NewRow
                row(0) = LBox1.Items(CInt(c)).ToString.Trim
                Dtsn.Rows.Add(row)
            Next

        End If

        ' Any failure while reading ends the load with a message, keeping whatever was listed so far.
        Try
            dsShp.Open()

            ' In these cases candidates are the referenced transaction's own trdserfa rows that
            ' are still flag 'N' for the source product, colli and location.
            If (strformcode = "WPB" And (strtipe = "003" Or strtipe = "005" Or strtipe = "008" Or _
                                         strtipe = "009" Or strtipe = "010" Or strtipe = "011")) Or _
               (strformcode = "WKB" And (strtipe = "001" Or strtipe = "003" Or strtipe = "005" Or strtipe = "007")) Or _
               (strformcode = "INP" And strtipe = "002") Or _
               (strformcode = "INV" And (strtipe = "006" Or strtipe = "007" Or strtipe = "008" Or _
                                         strtipe = "009" Or strtipe = "010" Or strtipe = "011" Or strtipe = "013")) Then

                strSQL = "select `sn` from `trdserfa` "
                strSQL = strSQL & "where branch=@branch and `form_code`=@oformcode and trno=@noref and `product`=@oprod and `colli`=@ocol and `location`=@oloc and flag='N'"

                ' INP type 002 takes only source rows of type '001'. INV type 006 skips source
                ' rows of type '002', the same rule Btn3 applies when flipping source flags.
                If strformcode = "INP" And strtipe = "002" Then
                    strSQL = strSQL & " and type='001'"
                End If

                If strformcode = "INV" And strtipe = "006" Then
                    strSQL = strSQL & " and type<>'002'"
                End If

                strSQL = strSQL & " order by `sn`"


                cmShp = New MySqlCommand(strSQL, dsShp)
                cmShp.Parameters.AddWithValue("@branch", strgbra)
                cmShp.Parameters.AddWithValue("@oformcode", stroformcode)
                cmShp.Parameters.AddWithValue("@noref", CStr(intnoref))
                cmShp.Parameters.AddWithValue("@oprod", stroprod)
                cmShp.Parameters.AddWithValue("@ocol", strocol)
                cmShp.Parameters.AddWithValue("@oloc", stroloc)
                dataReader = cmShp.ExecuteReader

                Do While dataReader.Read

                    ' A null sn becomes an empty string, so the Trim and Select calls below never
                    ' see Nothing.
                    sn = IIf(IsDBNull(dataReader.Item("sn")), "", dataReader.Item("sn"))

                    Dim fDup As Boolean
                    fDup = False
                    ' Single quotes are doubled because the serial is placed inside a DataTable
                    ' filter literal.
                    Dim dr As DataRow() = Dtsn.Select("sn='" & sn.Trim.Replace("'", "''") & "'", "sn")
                    For Each r As DataRow In dr
                        fDup = True
                        Exit For
                    Next
                    If fDup = False Then   'periksa duplikat, kalau tidak duplikat masukin ke stock no.seri
                        LBox1.Items.Add(sn)
                        Dim row As DataRow = Dtsn.NewRow
                        row(0) = sn.Trim
                        Dtsn.Rows.Add(row)
                    End If
                Loop
                dataReader.Close()
            End If

            ' In these cases candidates come from master_stock_serial rows with flag 'N' for the
            ' source product, colli and location, without reference to any transaction.
            If (strformcode = "WKB" And (strtipe = "002" Or strtipe = "004" Or strtipe = "006" Or strtipe = "008" Or _
                                         strtipe = "009" Or strtipe = "010" Or strtipe = "011" Or strtipe = "013")) Or _
                (strformcode = "INP" And (strtipe = "001" Or strtipe = "003" Or strtipe = "004")) Or _
                (strformcode = "INV" And (strtipe = "001" Or strtipe = "002" Or strtipe = "003" Or strtipe = "004" Or strtipe = "005" Or strtipe = "012")) Then

                strSQL = "select `sn` from `master_stock_serial` "
                strSQL = strSQL & "where branch=@branch and `product`=@oprod and `colli`=@ocol and `location`=@oloc and `flag`='N' order by `sn`"
                cmShp = New MySqlCommand(strSQL, dsShp)
                cmShp.Parameters.AddWithValue("@branch", strgbra)
                cmShp.Parameters.AddWithValue("@oprod", stroprod)
                cmShp.Parameters.AddWithValue("@ocol", strocol)
                cmShp.Parameters.AddWithValue("@oloc", stroloc)
                dataReader = cmShp.ExecuteReader


                Do While dataReader.Read
                    sn = IIf(IsDBNull(dataReader.Item("sn")), "", dataReader.Item("sn"))

                    Dim fDup As Boolean
                    fDup = False

                    Dim dr As DataRow() = Dtsn.Select("sn='" & sn.Trim.Replace("'", "''") & "'", "sn")
                    For Each r As DataRow In dr
                        fDup = True
                        Exit For
                    Next
                    If fDup = False Then   'periksa duplikat, kalau tidak duplikat masukin ke stock no.seri
                        LBox1.Items.Add(sn)
                        Dim row As DataRow = Dtsn.NewRow
                        row(0) = sn.Trim
                        Dtsn.Rows.Add(row)
                    End If

                Loop

                dataReader.Close()

            End If

            ' Reads the serials already saved for this line. For INP the type must also match,
            ' because the same trno and product may carry rows of several types.
            strSQL = "select `location`,`product`,`colli`,`sn` from `trdserfa` "
            strSQL = strSQL & "where `form_code`=@formcode and trno=@trno and `product`=@prod and `colli`=@col and `location`=@loc"

            If strformcode = "INP" Then
                strSQL = strSQL & " and type=@tipe"
            End If

            strSQL = strSQL & " order by `sn`"
            cmShp = New MySqlCommand(strSQL, dsShp)
            ' Values are trimmed here, while AddSeriParams binds them untrimmed; the reads and the
            ' writes compare against these forms.
            cmShp.Parameters.AddWithValue("@formcode", strformcode.Trim)
            cmShp.Parameters.AddWithValue("@trno", inttrno)
            cmShp.Parameters.AddWithValue("@prod", strprod.Trim)
            cmShp.Parameters.AddWithValue("@col", strcol.Trim)
            cmShp.Parameters.AddWithValue("@loc", strloc.Trim)
            If strformcode = "INP" Then
                cmShp.Parameters.AddWithValue("@tipe", strtipe.Trim)
            End If
            dataReader = cmShp.ExecuteReader

            Do While dataReader.Read
                Dim row As DataRow = DtSerial.NewRow
                row(0) = IIf(IsDBNull(dataReader.Item("location")), "", dataReader.Item("location"))
                row(1) = IIf(IsDBNull(dataReader.Item("product")), "", dataReader.Item("product"))
                row(2) = IIf(IsDBNull(dataReader.Item("colli")), "", dataReader.Item("colli"))
                row(3) = IIf(IsDBNull(dataReader.Item("sn")), "", dataReader.Item("sn"))
                ' Rows read here start as kept (N) with new set to "1". That marks them as stored,
                ' so Btn3 can delete them but never re-insert them.
                row(4) = "N"
                row(5) = "1"

                DtSerial.Rows.Add(row)

                Try

                    Dim fDup As Boolean
                    fDup = False
                    Dim i As Integer
                    ' Checks LBox2 by a linear scan, so a serial stored twice appears only once in
                    ' the list.
                    For i = 0 To LBox2.Items.Count - 1

                        If LBox2.Items(i).ToString.Trim = row(3).ToString.Trim Then
                            fDup = True
                            Exit For
                        End If

                    Next

                    If fDup = False Then

                        LBox2.Items.Add(row(3))

                        ' A stored serial that also came back as a candidate is removed from LBox1
                        ' and from Dtsn, so it cannot be offered and picked a second time.
                        Dim dr As DataRow() = Dtsn.Select("sn='" & row(3).ToString.Trim.Replace("'", "''") & "'", "sn")
                        For Each r As DataRow In dr
                            LBox1.Items.Remove(row(3).ToString.Trim)
                            r.Delete()
                            Exit For
                        Next

                    End If
                Catch ex As Exception
                End Try


            Loop


            dataReader.Close()

            ' Each label shows "selected / total" for its list box.
            LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
            LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)
            ' Sorting is switched on after loading so that both lists display in serial order.
            LBox1.Sorted = True
            LBox2.Sorted = True

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        ' The connection is closed after the Try block, whether the reads finished or failed.
        dsShp.Close()

    End Sub

    Private Sub TBoxSeri_Enter(sender As System.Object, e As System.EventArgs) Handles TBoxSeri.Enter
        If TBoxSeri.Text.Trim <> "" Then
        End If
    End Sub

    ''' <summary>
    ''' Expands the comma-separated text in TBoxSeri into single serials and inclusive ranges and
    ''' adds those not already listed to LBox1. Dtsn is the duplicate index for the run. An empty
    ''' box only returns focus to TBoxSeri.
    ''' </summary>
    Private Sub BtnGenerate_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenerate.Click
        If TBoxSeri.Text.Trim = "" Then
            TBoxSeri.Focus()
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim Sn() As String
        Dim strtp() As String
        Dim tsn As String
        Dim i As Integer
        Dim ns As Decimal
        Dim tgd As New Decimal
        Dim awld As New Decimal
        Dim fdup = False

        ' Dtsn is rebuilt from LBox1 first, so the duplicate check sees everything currently
        ' offered, including serials generated earlier.
        Dtsn.Rows.Clear()

        If LBox1.Items.Count > 0 Then
            Dim c As Decimal
            For c = CDec(0) To CDec(LBox1.Items.Count - 1)
                Dim row As DataRow = Dtsn.NewRow
                row(0) = LBox1.Items(CInt(c)).ToString.Trim
                Dtsn.Rows.Add(row)
            Next
        End If


        'generate no.seri
        PGBar.Value = 0
        ' "11122566, 11122570-75" splits into "11122566" and " 11122570-75". Each part is trimmed
        ' or split again below.
        Sn = TBoxSeri.Text.Split(",")

        For i = 0 To Sn.Length - 1
            Try
                PGBar.Value = (i / (Sn.Length)) * 100
            Catch ex As Exception

            End Try
            fdup = False
            If Sn(i).Trim <> "" Then
                strtp = Sn(i).Split("-")
                ' A part without a dash is one serial, added as typed after trimming, leading
                ' zeros included.
                If strtp.Length = 1 Then   '1 sn
                    Dim dr As DataRow() = Dtsn.Select("sn='" & strtp(0).Trim.Replace("'", "''") & "'", "sn")
                    For Each r As DataRow In dr
                        fdup = True
                        Exit For
                    Next
                    If fdup = False Then
                        Try
                            Dim row As DataRow = Dtsn.NewRow

                            row(0) = strtp(0).Trim
                            Dtsn.Rows.Add(row)

                            LBox1.Items.Add(strtp(0).Trim)   'kalau tidak duplikat masukin ke stock no.seri
                            LBox1.Refresh()
                            LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
                            LblTot1.Refresh()
                        Catch ex As Exception

                        End Try

                    End If
                Else    'range no.seri
                    ' A short start is left-padded with zeros to the end's length. "5-120" becomes
                    ' "005" and "120", and the range then runs from 5 to 120.
                    If strtp(0).Length < strtp(1).Length Then
                        strtp(0) = Microsoft.VisualBasic.Right("0000000000000000000000000" & strtp(0), strtp(1).Length)
                    End If

                    ' After padding, the start is never shorter than the end, so this branch
                    ' always runs for ranges.
                    If strtp(0).Length >= strtp(1).Length Then
                        If strtp(0).Length > strtp(1).Length Then
                            ' A shorter end borrows the start's leading digits. "11122570-75"
                            ' becomes 11122570 to 11122575, which gives six serials. Surrounding
                            ' spaces cancel out, since both sides lose the same count of
                            ' characters.
                            strtp(1) = Microsoft.VisualBasic.Left(strtp(0), strtp(0).Length - strtp(1).Length) & strtp(1).Trim
                        End If

                        Try
                            ' A start that cannot be converted becomes 0.
                            tgd = CDec(strtp(0).Trim)
                        Catch ex As Exception
                            tgd = 0
                        End Try

                        Try
                            ' An end that is not numeric, or is zero or less, falls back to start
                            ' plus the count in LblTot3. "100-abc" with LblTot3 at 5 gives 100 to
                            ' 105. If LblTot3 cannot be converted, the end becomes 0.
                            If IsNumeric(strtp(1).Trim) Then
                                If CDbl(strtp(1).Trim) > 0 Then
                                    awld = CDec(strtp(1).Trim)
                                Else
                                    awld = tgd + CInt(LblTot3.Text.Trim)
                                End If

                            Else
                                awld = tgd + CInt(LblTot3.Text.Trim)
                            End If

                        Catch ex As Exception
                            awld = 0
                        End Try

                        'mau generate
                        If awld < tgd Then
                            MessageBox.Show("Salah input serial number")
                            Me.Cursor = Cursors.Default
                            Return
                        End If

                        ' The range is inclusive at both ends and steps by 1.
                        For ns = tgd To awld

                            fdup = False
                            ' Each serial is the decimal's ToString, so padding zeros are lost.
                            ' "0012-0015" adds 12, 13, 14 and 15.
                            Dim dr As DataRow() = Dtsn.Select("sn='" & ns.ToString.Trim & "'", "sn")
                            For Each r As DataRow In dr
                                fdup = True
                                Exit For
                            Next
                            If fdup = False Then   'periksa duplikat, kalau tidak duplikat masukin ke stock no.seri
                                Try
                                    Dim row As DataRow = Dtsn.NewRow

                                    row(0) = ns.ToString.Trim
                                    Dtsn.Rows.Add(row)

                                    LBox1.Items.Add(ns.ToString.Trim)
                                    LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
                                    LblTot1.Refresh()
                                Catch ex As Exception
                                End Try
                            End If


                        Next
                    End If 'akhir if length sn

                End If

            End If  'akhir if <> ""

        Next
        ' The label is refreshed once more after the loop, because a range can add many items in a
        ' single part.
        LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
        Me.Cursor = Cursors.Default
        PGBar.Value = 100
        PGBar.Refresh()

    End Sub

    ''' <summary>
    ''' Parses TBoxSeri with the same single-serial and range rules as BtnGenerate_Click. It finds
    ''' duplicates by scanning LBox1 item by item instead of through Dtsn. It shows no progress and
    ''' does not change the cursor.
    ''' </summary>
    Private Sub backup_BtnGenerate_Click(sender As System.Object, e As System.EventArgs)
        If TBoxSeri.Text.Trim = "" Then
            TBoxSeri.Focus()
            Return
        End If

        Dim Sn() As String
        Dim strtp() As String
        Dim i As Integer
        Dim ns As Decimal
        Dim tgd As New Decimal
        Dim awld As New Decimal
        Dim fdup = False

        Sn = TBoxSeri.Text.Split(",")


        For i = 0 To Sn.Length - 1
            fdup = False
            If Sn(i).Trim <> "" Then
                strtp = Sn(i).Split("-")
                If strtp.Length = 1 Then
                    For cc As Decimal = 0 To LBox1.Items.Count - 1
                        If LBox1.Items(CInt(cc)).ToString.Trim = strtp(0).Trim Then
                            fdup = True
                            Exit For
                        End If
                    Next
                    'periksa duplikat
                    If fdup = False Then
                        LBox1.Items.Add(strtp(0).Trim)
                    End If
                Else
                    If strtp(0).Length < strtp(1).Length Then
                        strtp(0) = Microsoft.VisualBasic.Right("0000000000000000000000000" & strtp(0), strtp(1).Length)
                    End If

                    If strtp(0).Length >= strtp(1).Length Then
                        If strtp(0).Length > strtp(1).Length Then
                            strtp(1) = Microsoft.VisualBasic.Left(strtp(0), strtp(0).Length - strtp(1).Length) & strtp(1).Trim
                        End If

                        Try
                            tgd = CDec(strtp(0).Trim)
                        Catch ex As Exception
                            tgd = 0
                        End Try

                        Try
                            If IsNumeric(strtp(1).Trim) Then
                                If CDbl(strtp(1).Trim) > 0 Then
                                    awld = CDec(strtp(1).Trim)
                                Else
                                    awld = tgd + CInt(LblTot3.Text.Trim)
                                End If

                            Else
                                awld = tgd + CInt(LblTot3.Text.Trim)
                            End If

                        Catch ex As Exception
                            awld = 0
                        End Try

                        ' An end below the start shows a message and returns. Items added from
                        ' earlier parts stay in LBox1.
                        If awld < tgd Then
                            MessageBox.Show("Salah input serial number")
                            Return
                        End If

                        For ns = tgd To awld

                            fdup = False
                            For dd As Decimal = 0 To LBox1.Items.Count - 1
                                If LBox1.Items(CInt(dd)).ToString.Trim = ns.ToString.Trim Then
                                    fdup = True
                                    Exit For
                                End If

                            Next
                            'periksa duplikat
                            If fdup = False Then
                                LBox1.Items.Add(ns.ToString.Trim)
                            End If
                        Next
                    End If 'akhir if length sn
                End If
            End If  'akhir if <> ""

        Next
        LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)

    End Sub

    ''' <summary>
    ''' Marks as selected the LBox1 items that match the serials or ranges typed in TBoxSeri,
    ''' leaving both lists unchanged. Values not found in LBox1 are ignored.
    ''' </summary>
    Private Sub BtnPilih_Click(sender As System.Object, e As System.EventArgs) Handles BtnPilih.Click

        If TBoxSeri.Text.Trim = "" Then
            TBoxSeri.Focus()
            Return
        End If


        Dim Sn() As String
        Dim strtp() As String
        Dim i As Integer
        Dim ns, tgd, awld As Decimal

        Sn = TBoxSeri.Text.Split(",")

        For i = 0 To Sn.Length - 1
            If Sn(i).Trim <> "" Then
                strtp = Sn(i).Split("-")
                If strtp.Length = 1 Then
                    ' A single serial selects only the first matching item.
                    For tgd = 0 To LBox1.Items.Count - 1
                        If LBox1.Items(CInt(tgd)).ToString.Trim = strtp(0).Trim Then
                            LBox1.SetSelected(CInt(tgd), True)
                            Exit For
                        End If
                    Next
                Else
                    ' Unlike BtnGenerate_Click, a start shorter than the end is not zero-padded.
                    ' "5-120" therefore selects nothing.
                    If strtp(0).Length >= strtp(1).Length Then
                        If strtp(0).Length > strtp(1).Length Then
                            strtp(1) = Microsoft.VisualBasic.Left(strtp(0), strtp(0).Length - strtp(1).Length) & strtp(1).Trim
                        End If

                        Try
                            ' Unconvertible bounds become 0. When the end is below the start, the
                            ' For loop runs zero times and nothing is selected.
                            tgd = CDec(strtp(0))
                        Catch ex As Exception
                            tgd = 0
                        End Try

                        Try
                            awld = CDec(strtp(1))
                        Catch ex As Exception
                            awld = 0
                        End Try

                        ' Items are matched against the decimal's ToString, so listed serials with
                        ' leading zeros are never selected through a range.
                        For ns = tgd To awld
                            For cc As Decimal = 0 To LBox1.Items.Count - 1
                                If LBox1.Items(CInt(cc)).ToString.Trim = ns.ToString.Trim Then
                                    LBox1.SetSelected(CInt(cc), True)
                                    Exit For
                                End If

                            Next
                        Next
                    End If 'akhir if length sn
                End If
            End If  'akhir if <> ""

        Next

        ' LblTot1 is kept current by LBox1_SelectedIndexChanged as each SetSelected changes the
        ' selection. Here only LblTot2 is refreshed.
        LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)

    End Sub

    ''' <summary>
    ''' Escape clears the selection in LBox1 and resets its label's selected count to 0.
    ''' </summary>
    Private Sub LBox1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LBox1.KeyUp

        If e.KeyCode = Keys.Escape Then
            LBox1.ClearSelected()
            LblTot1.Text = "0" & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
        End If

    End Sub

    ''' <summary>
    ''' Escape clears the selection in LBox2 and resets its label's selected count to 0.
    ''' </summary>
    Private Sub LBox2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LBox2.KeyUp

        If e.KeyCode = Keys.Escape Then
            LBox2.ClearSelected()
            LblTot2.Text = "0" & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)
        End If

    End Sub

    ''' <summary>
    ''' Keeps the "selected / total" label in step with every selection change in LBox1.
    ''' </summary>
    Private Sub LBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LBox1.SelectedIndexChanged
        LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
    End Sub

    ''' <summary>
    ''' Keeps the "selected / total" label in step with every selection change in LBox2.
    ''' </summary>
    Private Sub LBox2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LBox2.SelectedIndexChanged
        LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)
    End Sub

    ''' <summary>
    ''' Moves the selected serials from LBox2 back to LBox1 and adds one to the count in LblTot3 for
    ''' each serial actually added. A serial that is already in LBox1 is still removed from LBox2,
    ''' but does not raise the count.
    ''' </summary>
    Private Sub Btn11_Click(sender As System.Object, e As System.EventArgs) Handles Btn11.Click
        If LBox2.SelectedItems.Count > 0 Then
            Dim fdup As Boolean
            Dim ctr As Integer = 0
            ' A non-numeric LblTot3 starts the count at 0.
            If IsNumeric(LblTot3.Text) Then
                ctr = CInt(LblTot3.Text)
            End If
            Dim strItem As String = ""
            fdup = False

            For j As Integer = 0 To (LBox2.SelectedItems.Count - 1)
                ' The bound of the For loop is fixed at its start, but removals shrink
                ' SelectedItems. This guard skips the surplus passes. With 3 selected, index 0 is
                ' handled three times, and the passes for 1 and 2 do nothing.
                If j <= LBox2.SelectedItems.Count - 1 Then
                    strItem = LBox2.SelectedItems(j).ToString.Trim
                    fdup = False
                    For i As Integer = 0 To LBox1.Items.Count - 1
                        If LBox1.Items(i).ToString.Trim = strItem Then
                            fdup = True
                            Exit For
                        End If
                    Next

                    If fdup = False Then
                        LBox1.Items.Add(strItem)
                        ctr = ctr + 1
                        LblTot3.Text = ctr
                    End If

                    ' Stepping back before the removal makes the next pass read index 0 again,
                    ' because removing the item also drops it from SelectedItems.
                    j = j - 1
                    LBox2.Items.Remove(strItem)
                End If

            Next

            LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
            LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)

            ' Setting Sorted again re-sorts the lists after the appended items.
            LBox1.Sorted = True
            LBox2.Sorted = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected serials from LBox1 to LBox2 and takes one from the count in LblTot3 for
    ''' each serial added. It stops as soon as the count is 0, so no more than the outstanding
    ''' quantity can be picked.
    ''' </summary>
    Private Sub Btn12_Click(sender As System.Object, e As System.EventArgs) Handles Btn12.Click
        If LBox1.SelectedItems.Count > 0 Then
            Dim fdup As Boolean
            Dim ctr As Integer = 0
            If IsNumeric(LblTot3.Text) Then
                ctr = CInt(LblTot3.Text)
            End If
            Dim strItem As String = ""
            fdup = False

            For j As Integer = 0 To LBox1.SelectedItems.Count - 1
                ' A count of 0, or a non-numeric LblTot3, picks nothing. Any selected items beyond
                ' the limit stay in LBox1.
                If ctr = 0 Then
                    Exit For
                End If
                If j <= LBox1.SelectedItems.Count - 1 Then
                    strItem = LBox1.SelectedItems(j).ToString.Trim
                    fdup = False
                    For i As Integer = 0 To LBox2.Items.Count - 1
                        If LBox2.Items(i).ToString.Trim = strItem Then
                            fdup = True
                            Exit For
                        End If
                    Next

                    ' A serial that is already in LBox2 is dropped from LBox1 without using up the
                    ' count.
                    If fdup = False Then
                        LBox2.Items.Add(strItem)
                        ctr = ctr - 1
                        LblTot3.Text = ctr
                    End If

                    ' Same step-back as Btn11_Click: removing the item shifts the next selected
                    ' item to index 0.
                    j = j - 1
                    LBox1.Items.Remove(strItem)
                End If

            Next

            LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
            LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)

            LBox1.Sorted = True
            LBox2.Sorted = True
        End If
    End Sub

    ''' <summary>
    ''' Moves every serial from LBox2 back to LBox1 and adds one to the count in LblTot3 for each
    ''' serial added.
    ''' </summary>
    Private Sub Btn21_Click(sender As System.Object, e As System.EventArgs) Handles Btn21.Click

        PGBar.Value = 0
        PGBar.Refresh()
        Me.Cursor = Cursors.WaitCursor

        If LBox2.Items.Count > 0 Then

            ' With LBox1 empty there is nothing to collide with, so items are moved without a
            ' duplicate check.
            If LBox1.Items.Count = 0 Then

                Dim ctr As Integer
                Dim Iname As String
                ctr = 0
                If IsNumeric(LblTot3.Text) Then
                    ctr = CInt(LblTot3.Text)
                End If
                Iname = ""

                ' start adding into listbox
                For i As Integer = 0 To LBox2.Items.Count - 1

                    Try
                        PGBar.Value = (i / (LBox2.Items.Count)) * 100
                        PGBar.Refresh()
                    Catch ex As Exception

                    End Try

                    If i <= LBox2.Items.Count - 1 Then
                        Iname = LBox2.Items(i).ToString.Trim
                        LBox1.Items.Add(Iname)
                        ctr = ctr + 1

                        LblTot3.Text = ctr
                        LblTot3.Refresh()
                        ' The index steps back because the removal shifts the next item down to 0.
                        ' The guard above skips the passes left over once LBox2 is empty.
                        i = i - 1
                        LBox2.Items.Remove(Iname)
                        LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
                        LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)
                        LblTot1.Refresh()
                        LblTot2.Refresh()

                    End If
                Next

            Else

                ' Otherwise Dtsn is rebuilt from LBox1 so that serials already there are not added
                ' twice.
                Dtsn.Rows.Clear()

                If LBox1.Items.Count > 0 Then
                    Dim c As Decimal
                    For c = CDec(0) To CDec(LBox1.Items.Count - 1)
                        Dim row As DataRow = Dtsn.NewRow
                        row(0) = LBox1.Items(CInt(c)).ToString.Trim
                        Dtsn.Rows.Add(row)
                    Next
                End If

                Dim ctr As Integer
                Dim Iname As String
                Dim fdup As Boolean

                ctr = 0
                If IsNumeric(LblTot3.Text) Then
                    ctr = CInt(LblTot3.Text)
                End If

                Iname = ""
                fdup = False

                ' start adding into listbox
                For i As Integer = 0 To LBox2.Items.Count - 1

                    Try
                        PGBar.Value = (i / (LBox2.Items.Count)) * 100
                        PGBar.Refresh()
                    Catch ex As Exception

                    End Try

                    If i <= LBox2.Items.Count - 1 Then
                        Iname = LBox2.Items(i).ToString.Trim

                        fdup = False
                        Dim dr As DataRow() = Dtsn.Select("sn='" & Iname.Trim.Replace("'", "''") & "'", "sn")
                        For Each r As DataRow In dr
                            fdup = True
                            Exit For
                        Next
                        ' A serial that is already in LBox1 is still removed from LBox2, but does
                        ' not raise the count.
                        If fdup = False Then   'periksa duplikat
                            Try
                                'masukin ke stock no.seri
                                Dim row As DataRow = Dtsn.NewRow

                                row(0) = Iname.Trim
                                Dtsn.Rows.Add(row)

                                LBox1.Items.Add(Iname)
                                ctr = ctr + 1
                                LblTot3.Text = ctr
                                LblTot3.Refresh()

                            Catch ex As Exception

                            End Try
                        End If

                        i = i - 1
                        LBox2.Items.Remove(Iname)
                        LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
                        LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)
                        LblTot1.Refresh()
                        LblTot2.Refresh()

                    End If
                Next

            End If

            LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
            LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)

            LBox1.Sorted = True
            LBox2.Sorted = True
        End If
        ' The bar is left at 100 after the move.
        PGBar.Value = 100
        PGBar.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Moves serials from LBox1 to LBox2 in list order, taking one from the count in LblTot3 for
    ''' each serial added. It stops when the count reaches 0, so with a count of 3 only the first
    ''' three serials are picked.
    ''' </summary>
    Private Sub Btn22_Click(sender As System.Object, e As System.EventArgs) Handles Btn22.Click

        PGBar.Value = 0
        PGBar.Refresh()
        Me.Cursor = Cursors.WaitCursor

        If LBox1.Items.Count > 0 Then

            ' With LBox2 empty, items are moved without a duplicate check.
            If LBox2.Items.Count = 0 Then

                Dim ctr As Integer
                Dim Iname As String
                Dim fdup As Boolean
                ctr = 0
                If IsNumeric(LblTot3.Text) Then
                    ctr = CInt(LblTot3.Text)
                End If
                Iname = ""
                fdup = False

                ' start adding into listbox
                For i As Integer = 0 To LBox1.Items.Count - 1

                    ' The loop ends as soon as the requested quantity is met, or at once if
                    ' LblTot3 is 0 or not numeric.
                    If ctr = 0 Then
                        Exit For
                    End If
                    Try
                        PGBar.Value = (i / (LBox1.Items.Count)) * 100
                        PGBar.Refresh()
                    Catch ex As Exception
                    End Try

                    If i <= LBox1.Items.Count - 1 Then
                        Iname = LBox1.Items(i).ToString.Trim
                        LBox2.Items.Add(Iname)
                        ctr = ctr - 1
                        LblTot3.Text = ctr
                        LblTot3.Refresh()
                        i = i - 1
                        LBox1.Items.Remove(Iname)
                        LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
                        LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)
                        LblTot1.Refresh()
                        LblTot2.Refresh()

                    End If
                Next

            Else

                ' Here Dtsn is rebuilt from LBox2, not LBox1, because this branch has to avoid
                ' serials that are already picked.
                Dtsn.Rows.Clear()

                If LBox2.Items.Count > 0 Then
                    Dim c As Decimal
                    For c = CDec(0) To CDec(LBox2.Items.Count - 1)
                        Dim row As DataRow = Dtsn.NewRow
                        row(0) = LBox2.Items(CInt(c)).ToString.Trim
                        Dtsn.Rows.Add(row)
                    Next
                End If


                Dim ctr As Integer
                Dim Iname As String
                Dim fdup As Boolean

                ctr = 0
                If IsNumeric(LblTot3.Text) Then
                    ctr = CInt(LblTot3.Text)
                End If

                Iname = ""
                fdup = False

                ' start adding into listbox
                For i As Integer = 0 To LBox1.Items.Count - 1

                    If ctr = 0 Then
                        Exit For
                    End If
                    Try
                        PGBar.Value = (i / (LBox1.Items.Count)) * 100
                        PGBar.Refresh()
                    Catch ex As Exception
                    End Try

                    If i <= LBox1.Items.Count - 1 Then

                        Iname = LBox1.Items(i).ToString.Trim

                        fdup = False
                        Dim dr As DataRow() = Dtsn.Select("sn='" & Iname.Trim.Replace("'", "''") & "'", "sn")
                        For Each r As DataRow In dr
                            fdup = True
                            Exit For
                        Next
                        ' A serial that is already in LBox2 is removed from LBox1 without using up
                        ' the count.
                        If fdup = False Then
                            Try
                                Dim row As DataRow = Dtsn.NewRow

                                row(0) = Iname.Trim
                                Dtsn.Rows.Add(row)

                                LBox2.Items.Add(Iname)
                                ctr = ctr - 1
                                LblTot3.Text = ctr
                                LblTot3.Refresh()

                            Catch ex As Exception

                            End Try
                        End If

                        ' The index steps back because the removal shifts the next LBox1 item down
                        ' to the current position.
                        i = i - 1
                        LBox1.Items.Remove(Iname)
                        LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
                        LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)
                        LblTot1.Refresh()
                        LblTot2.Refresh()

                    End If
                Next

            End If

            LblTot1.Text = CStr(LBox1.SelectedItems.Count) & " / " & IIf(LBox1.Items.Count = 0, 0, LBox1.Items.Count)
            LblTot2.Text = CStr(LBox2.SelectedItems.Count) & " / " & IIf(LBox2.Items.Count = 0, 0, LBox2.Items.Count)

            LBox1.Sorted = True
            LBox2.Sorted = True
        End If
        ' The bar is reset to 0 after the move.
        PGBar.Value = 0
        PGBar.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

End Class
