' Builds and previews a Crystal report of SEV commission transactions from `trhsrnefb` for the
' current branch, filtered by date range, an optional commission-number range and card type. On
' load the form caches the branch's suppliers in DtSup and looks up the "Komisi SEV" prefix into
' strnmcode. The two commission-number boxes are validated against the database on Enter, and
' right-click or F1 opens a browse grid through FBrw. Cetak then runs the filtered query, fills a
' typed dataset table, prefixes each number with strnmcode and hands the result to the viewer with
' header parameters.
Imports MySql.Data.MySqlClient
Public Class FrmPjKmSEVPrint
    Dim DsLapPj As New DataSet
    ''' <summary>
    ''' Holds transaction types as (name, constanta) pairs; it is read only by Isinmcode to find the
    ''' SEV prefix.
    ''' </summary>
    Dim Dttransaction As New DataTable
    Dim DtTLD As New DataTable
    Dim DtSD As New DataTable
    Dim DtSDE As New DataTable
    Dim DtSDC As New DataTable
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' Supplier lookup for the current branch: column 0 is the supplier name and column 1 its code.
    ''' FBrw uses it to turn codes in the browse grid into names.
    ''' </summary>
    Dim DtSup As New DataTable
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' strnmcode is the constanta of the "Komisi SEV" transaction type, filled by Isinmcode during
    ''' Load; it stays Nothing if no such row exists. JCode copies it as the report's "Jcode"
    ''' parameter.
    ''' </summary>
    Public strpes, strcd, strnm, strnmcode, JCode As String
    Public intfprint As Integer
    Private Sub FrmPjKmSEVPrint_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        ' Access rights are re-applied each time the form regains focus, as well as on load.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlKomisiSev")
    End Sub
    Private Sub FrmPjKmSEVPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlKomisiSev")
        TTips.SetToolTip(DTpTglA, "Tampilkan Laporan Dari Tanggal")
        TTips.SetToolTip(DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        TTips.SetToolTip(TBoxInvA, "<INPUT Nomor Invoice> Tampilkan Laporan Dari No. Komisi" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Komisi")
        TTips.SetToolTip(TBoxInvB, "<INPUT Nomor Invoice> Tampilkan Laporan Sampai No. Komisi" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Komisi")
        TTips.SetToolTip(BtnPreview, "Tampilkan Laporan")
        TTips.SetToolTip(Btnexit, "Keluar Atau Selesai")
        ' The caption of ColName and ColCode do not decide what the columns hold; the loop below
        ' stores the supplier name in column 0 and the code in column 1.
        Dim ColName As New DataColumn
        Dim ColCode As New DataColumn
        ColName.Caption = "Code"
        ColCode.Caption = "Nama"
        DtSup.Columns.Add(ColCode)
        DtSup.Columns.Add(ColName)
        Dim sCon As New MySqlConnection
        ' Each query in this form opens its own connection from the shared server settings and
        ' closes it afterwards.
        sCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            sCon.Open()
            mySQL = "select `name`,`code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, sCon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim myReader0 As MySqlDataReader
            myReader0 = myCommand.ExecuteReader

            While myReader0.Read
                Dim cname, csiteid As String
                Dim sRow As DataRow
                ' NULL name or code becomes an empty string, so a supplier with no code can never
                ' match a non-empty code in FBrw.
                cname = IIf(IsDBNull(myReader0.Item("name")) = True, "", myReader0.Item("name"))
                csiteid = IIf(IsDBNull(myReader0.Item("code")) = True, "", myReader0.Item("code"))
                sRow = DtSup.NewRow
                sRow.Item(0) = cname
                sRow.Item(1) = csiteid
                DtSup.Rows.Add(sRow)
            End While
            myReader0.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        sCon.Close()
        ' Isinmcode must run after DtSup is filled and only once per form, because it adds
        ' Dttransaction to DsLapPj, and adding the same table a second time is rejected by
        ' ADO.NET.
        Isinmcode()
        Dim etd_MDIParent As FrmMain = CType(MdiParent, FrmMain)
        ' The form is 900 pixels wide when the MDI parent is at least that wide, otherwise as wide
        ' as the parent, always 504 high.
        If etd_MDIParent.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(etd_MDIParent.Width, 504)
        End If
    End Sub
    Private Sub Isinmcode()
        Dim ColName As New DataColumn
        Dim ColCode As New DataColumn
        Dttransaction.Columns.Add(ColCode)
        Dttransaction.Columns.Add(ColName)
        DsLapPj.Tables.Add(Dttransaction)
        Dim sCon As New MySqlConnection
        sCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Try
            sCon.Open()
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, sCon)
            Dim myReader0 As MySqlDataReader
            myReader0 = myCommand.ExecuteReader
            While myReader0.Read
                Dim cname, csiteid As String
                Dim sRow As DataRow
                cname = IIf(IsDBNull(myReader0.Item("name")) = True, "", myReader0.Item("name"))
                ' Column 1 receives `constanta`, not `code`; that value is what becomes the report
                ' number prefix.
                csiteid = IIf(IsDBNull(myReader0.Item("constanta")) = True, "", myReader0.Item("constanta"))
                sRow = Dttransaction.NewRow
                sRow.Item(0) = cname
                sRow.Item(1) = csiteid
                Dttransaction.Rows.Add(sRow)
            End While
            myReader0.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        sCon.Close()

        ' Takes the first row whose name is exactly "Komisi SEV". If no row matches, or the query
        ' failed, strnmcode keeps its previous value, which is Nothing on a new form.
        For i As Integer = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(i)(0) = "Komisi SEV" Then
                strnmcode = Dttransaction.Rows(i)(1)
                Exit For
            End If
        Next i

    End Sub
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (30) and expanded (122), moving the report
        ' viewer's top padding to match so it is not covered.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub TBoxInvA_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvA.Text = FBrw("trno", TBoxInvA.Text)
        End If
        ' The comparison parses as (KeyCode = Enter) = True, so this is simply an Enter test.
        If e.KeyCode = Keys.Enter = True Then
            ' An empty box skips validation and moves on; Cetak treats an empty box as "no number
            ' range".
            If Not TBoxInvA.Text.Trim = "" Then
                ' An unknown number is cleared and focus stays in the box; a valid one is copied
                ' to TBoxInvB so a single number becomes a one-item range by default.
                If FTampil1(TBoxInvA.Text) = False Then
                    ErrProv.SetError(TBoxInvA, "No. Komisi tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    TBoxInvB.Text = TBoxInvA.Text
                    ErrProv.SetError(TBoxInvA, "")
                End If
            End If
            TBoxInvB.Focus()
        End If
    End Sub
    Private Sub TBoxInvA_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvA.Text = FBrw("trno", TBoxInvA.Text)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when at least one `trhsrnefb` row in the current branch has exactly this
    ''' `trno`. A database error leaves the count at 0, so failures read as "not found".
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim mySQL, Tgl As String
        Dim cnt As Integer
        Dim sCon As New MySqlConnection
        sCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        cnt = 0
        FTampil1 = False
        mySQL = "select count(`trno`) as jlh from trhsrnefb where `branch`=@branch and `trno` =@trno"
        Try
            sCon.Open()
            Dim cmd1 As New MySqlCommand(mySQL, sCon)
            cmd1.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            cmd1.Parameters.AddWithValue("@trno", strpono)
            Dim myReader1 As MySqlDataReader = cmd1.ExecuteReader
            While myReader1.Read
                ' The loop reads the single COUNT row; a NULL count is treated as 0.
                cnt = IIf(IsDBNull(myReader1.Item("jlh")), 0, myReader1.Item("jlh"))
            End While
            myReader1.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        sCon.Close()
        If cnt > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function
    ''' <summary>
    ''' Opens a browse dialog of commissions when myvar1 is "trno" in any letter case, and returns
    ''' the chosen number or the original myvar2 if nothing was chosen. Any other myvar1 returns
    ''' myvar2 untouched without a dialog.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The mybrw variables are cleared first so a value left from an earlier browse cannot be
        ' taken as this dialog's choice.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim SQry As String = ""
        Dim dataSet As DataSet = New DataSet()
        Dim myvar As String = LCase(myvar1)
        Dim ii As Integer
        Dim StringMyvar2 As String
        Dim UrutanGrid As Integer

        If myvar = "trno" Then
            Dim etdfrmBrowse As FrmBrowse = New FrmBrowse()
            Dim sConTC As New MySqlConnection
            sConTC = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
            ' With intspecial = 1 every commission in the branch is listed; otherwise only those
            ' whose `grpe` matches the group of a user in the current department.
            If NorneMexMod.intspecial = 1 Then
                SQry = "select distinct `trno`,`trdate`,`cd_from`,`dt_topup`,`hour_topup`,`Qty` from `trhsrnefb` a where `branch`=@branch order by `trno`"
            Else
                SQry = "select distinct a.`trno`,a.`trdate`,a.`cd_from`,a.`dt_topup`,a.`hour_topup`,a.`Qty` from `trhsrnefb` a,`master_user` b where a.`grpe`=b.`group` and a.`branch`=@branch and b.`dep`=@dep order by a.`trno`"
            End If
            Dim dataAdapter As MySqlDataAdapter = New MySqlDataAdapter(SQry, sConTC)
            dataAdapter.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            dataAdapter.SelectCommand.Parameters.AddWithValue("@dep", NorneMexMod.strodep)
            Dim coltD As DataColumn = New DataColumn
            dataAdapter.Fill(dataSet, "MyTable")
            Dim xy As Short
            ' Columns are renamed by position, xy starting at 0, to Indonesian headings; a column
            ' with no Case keeps its database name.
            For Each coltD In dataSet.Tables("MyTable").Columns
                StringMyvar2 = coltD.ColumnName
                'Tampilan Kolom pada FrmBrowse
                Select Case coltD.ColumnName
                    Case "trno"
                        StringMyvar2 = "No. Komisi"
                    Case "trdate"
                        StringMyvar2 = "Tgl Komisi"
                    Case "cd_from"
                        StringMyvar2 = "Dari"
                    Case "dt_topup"
                        StringMyvar2 = "Tgl Top Up"
                    Case "hour_topup"
                        StringMyvar2 = "Jam Top Up"
                    Case "qty", "Qty"
                        StringMyvar2 = "Jumlah Top Up"
                End Select
                'Tampilkan Kolom grid Gabungan
                dataSet.Tables("MyTable").Columns(xy).ColumnName = StringMyvar2
                xy = xy + 1
            Next
            etdfrmBrowse.DtGrid.Text = "Daftar Komisi SEV"
            etdfrmBrowse.DtGrid.DataSource = dataSet
            etdfrmBrowse.DtGrid.DataMember = "MyTable"
            etdfrmBrowse.Name = "frmBrowse"
            'Warnai baris
            Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Column 2 is `cd_from`; its supplier code is replaced by the supplier name from
            ' DtSup, matching on DtSup column 1. A code with no match stays as the code.
            For Each r In etdfrmBrowse.DtGrid.Rows
                UrutanGrid = 0
                For UrutanGrid = 0 To DtSup.Rows.Count - 1
                    If DtSup.Rows(UrutanGrid)(1) = r.Cells(2).Text Then
                        r.Cells(2).Value = DtSup.Rows(UrutanGrid)(0)
                        Exit For
                    End If
                Next
                ' ii is incremented before the test, so the first, third, fifth… rows get the
                ' khaki background.
                ii = ii + 1
                If ii Mod 2 = 1 Then
                    r.CellAppearance.BackColor = Color.Khaki
                    r.CellAppearance.BackColor2 = Color.White
                    r.CellAppearance.BackGradientStyle = CType(0, Infragistics.Win.GradientStyle)
                End If
            Next r
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 200
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 70
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 70
            ' Column 5 is the top-up quantity, shown with a currency-style mask.
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 200
            etdfrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"

            ' Activates the first row whose number starts with the typed text, ignoring case; for
            ' example typed "ab" activates "AB0012". Without a match no row is activated.
            If Not myvar2.Trim = "" Then
                Dim Rowgrid As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each Rowgrid In etdfrmBrowse.DtGrid.Rows
                    If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(Rowgrid.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                        Rowgrid.Activated = True
                        Exit For
                    End If
                Next
            End If
            etdfrmBrowse.ShowDialog()
            ' Only a non-empty mybrw1 after the dialog replaces the box text, so cancelling keeps
            ' what was typed.
            If mybrw1 <> "" Then
                myvar2 = mybrw1
            End If
        End If
        Return myvar2
    End Function
    ''' <summary>
    ''' Same Enter and F1 handling as TBoxInvA, except a valid number is not copied anywhere and
    ''' focus moves to the preview button.
    ''' </summary>
    Private Sub TBoxInvB_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvB.Text = FBrw("trno", TBoxInvB.Text)
        End If
        If e.KeyCode = Keys.Enter = True Then
            If Not TBoxInvB.Text.Trim = "" Then
                If FTampil1(TBoxInvB.Text) = False Then
                    ErrProv.SetError(TBoxInvB, "No. Komisi tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxInvB, "")
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvB.Text = FBrw("trno", TBoxInvB.Text)
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Cetak()
    End Sub
    ''' <summary>
    ''' Queries the filtered commissions into the DTKMSEV table of a new DSLapPenjualan, then binds
    ''' that dataset and the header parameters to a new RPTPjSevKm in the viewer.
    ''' </summary>
    Private Sub Cetak()
        ' menyiapkan data crystal report
        Dim sConC As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strA, strB, strA1, strB1, strC, strD, strE As String
        Dim CReport As RPTPjSevKm
        sConC = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim DsSer As New DSLapPenjualan
        strA = DTpTglA.Value.ToString("yyyy-MM-dd")
        strB = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim stPrinted As String
        Dim tgla As Date
        Dim QtyTopup As Decimal
        Dim tgltopup As Date

        'cek tipe kartu
        strA1 = ""
        strB1 = ""
        strC = ""
        If CBTLD.Checked = True Then
            strA1 = "1"
        End If
        If CBSDE.Checked = True Then
            strB1 = "2"
        End If
        If CBRS.Checked = True Then
            strC = "3"
        End If

        ' With no box checked all three types are included, rather than none.
        If CBTLD.Checked = False And CBSDE.Checked = False And CBRS.Checked = False Then
            strA1 = "1"
            strB1 = "2"
            strC = "3"
        End If

        Dim mySQL As String = ""
        Try
            sConC.Open()
            ' If either number box is empty the number range is dropped and only branch, card type
            ' and dates filter the rows; otherwise `trno` must lie between the two values as
            ' compared by MySQL.
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                mySQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`to` as `Jenis`,a.`to_MSISDN` as `MSISDN`,a.`dt_topup`,a.`qty`"
                mySQL = mySQL + "from trhsrnefb a "
                mySQL = mySQL + " where a.`branch` = @branch AND"
                mySQL = mySQL + " (a.`to` = @to1 or a.`to` = @to2 or a.`to` = @to3 ) AND (a.`trdate` BETWEEN @tgla AND @tglb) order by a.`trno`"
            Else
                mySQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`to` as `Jenis`,a.`to_MSISDN` as `MSISDN`,a.`dt_topup`,a.`qty`"
                mySQL = mySQL + "from trhsrnefb a "
                mySQL = mySQL + " where a.`branch` = @branch AND (a.`trno` BETWEEN @inva AND @invb) AND "
                mySQL = mySQL + " (a.`to` = @to1 or a.`to` = @to2 or a.`to` = @to3 ) AND (a.`trdate` BETWEEN @tgla AND @tglb) order by a.`trno`"
            End If
            Dim cmd3 As New MySqlCommand(mySQL, sConC)
            cmd3.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' @inva and @invb are always added; in the date-only query they are simply unused.
            cmd3.Parameters.AddWithValue("@inva", TBoxInvA.Text)
            cmd3.Parameters.AddWithValue("@invb", TBoxInvB.Text)
            cmd3.Parameters.AddWithValue("@to1", strA1)
            cmd3.Parameters.AddWithValue("@to2", strB1)
            cmd3.Parameters.AddWithValue("@to3", strC)
            ' Dates are sent as yyyy-MM-dd strings taken from the pickers.
            cmd3.Parameters.AddWithValue("@tgla", strA)
            cmd3.Parameters.AddWithValue("@tglb", strB)
            Dim myReader3 As MySqlDataReader

            myReader3 = cmd3.ExecuteReader
            ' The table is cleared before filling; since DsSer is new on every call this only
            ' matters if the dataset starts with rows.
            DsSer.Tables("DTKMSEV").Clear()
            While myReader3.Read
                Dim rowD As DataRow
                Dim noinv As String

                ' The printed number is the SEV prefix, a dot, then `trno`, so a constanta of KS
                ' and trno 0001 give "KS.0001". If strnmcode is Nothing the result starts with
                ' just the dot.
                noinv = strnmcode & "." & IIf(IsDBNull(myReader3.Item("trno")) = True, "", myReader3.Item("trno"))
                ' `trdate` and `dt_topup` are read without a DBNull check, so a NULL there raises
                ' an exception that ends the loop at the Catch, keeping the rows already added.
                tgla = myReader3.Item("trdate")
                strE = IIf(IsDBNull(myReader3.Item("Jenis")) = True, "", myReader3.Item("Jenis"))
                strD = IIf(IsDBNull(myReader3.Item("MSISDN")) = True, "", myReader3.Item("MSISDN"))
                tgltopup = myReader3.Item("dt_topup")
                QtyTopup = IIf(IsDBNull(myReader3.Item("qty")) = True, 0, myReader3.Item("qty"))
                rowD = DsSer.Tables("DTKMSEV").NewRow
                rowD.Item(0) = noinv
                rowD.Item(1) = tgla
                rowD.Item(2) = tgltopup
                rowD.Item(3) = strE
                rowD.Item(4) = strD
                ' Column 5 of DTKMSEV is always left blank here.
                rowD.Item(5) = ""
                rowD.Item(6) = QtyTopup

                DsSer.Tables("DTKMSEV").Rows.Add(rowD)
            End While
            myReader3.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        sConC.Close()

        '    Buat ReportLap
        CReport = New RPTPjSevKm

        ' The footer stamp is the upper-cased user, then year with two-digit month and day, then
        ' unpadded time, so 9:05:07 shows as 9:5:7.
        stPrinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Now.TimeOfDay.Hours & ":" & Now.TimeOfDay.Minutes & ":" & Now.TimeOfDay.Seconds

        Dim tglMulai, tglAkhir As Date
        Dim t_strInvA, t_strInvB As String
        ' The formatted strings are converted back to Date, dropping the pickers' time of day.
        tglMulai = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")
        t_strInvA = TBoxInvA.Text
        t_strInvB = TBoxInvB.Text

        CReport.SetDataSource(DsSer)

        CReport.SetParameterValue("strprinted", stPrinted)
        CReport.SetParameterValue("tglmulai", tglMulai)
        CReport.SetParameterValue("tglAkhir", tglAkhir)
        CReport.SetParameterValue("InvA", t_strInvA)
        CReport.SetParameterValue("InvB", t_strInvB)
        JCode = strnmcode
        CReport.SetParameterValue("Jcode", JCode)

        CRptV.Visible = True
        ' The previous report is disposed before it is replaced, but only when it is a different
        ' object that implements IDisposable.
        If CRptV.ReportSource IsNot CReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CReport
        ' Print and export buttons appear only when intPrint is 1.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        ' Changing the start date always resets the end date to the same day, so the end date must
        ' be set after the start date.
        DTpTglB.Value = DTpTglA.Value
    End Sub

    Private Sub TBoxInvA_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles TBoxInvA.MaskInputRejected
        ' A rejected keystroke in TBoxInvA copies its current text into TBoxInvB.
        TBoxInvB.Text = TBoxInvA.Text
    End Sub
End Class
