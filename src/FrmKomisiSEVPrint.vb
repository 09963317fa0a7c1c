' Lets the user pick a range of commission numbers and shows a Crystal-style report of the
' matching `trhsrnefb` rows for the current branch. On load, four two-column lookup tables
' (supplier, TLD, SDe, RS) are filled once from the master tables. Preview then reads each
' transaction and swaps its supplier code and recipient MSISDN for names taken from those tables.
' The two number boxes are checked against the database on Enter, with F1 or a right click opening
' a browse dialog. The print and export buttons appear only when the public `intfprint` is 1.
Option Strict Off
Option Explicit On

Imports MySql.Data.MySqlClient
Imports MySql.Data

Public Class FrmKomisiSEVPrint
    ''' <summary>
    ''' Only used here to obtain the `MySqlConnection` that every query in this form opens.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Prefix for the reference column built in Preview; with `strcons` "K" and trno 15 that column
    ''' holds "K.15".
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' Set by the caller; 1 shows the report viewer's print and export buttons, and any other value
    ''' hides them.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Holds the four lookup tables built in Load; Preview reads them by column index, not by
    ''' caption.
    ''' </summary>
    Private DsCons As New DataSet
    Private DtSup As New DataTable
    Private DtTLD As New DataTable
    Private DtSDe As New DataTable
    Private DtRS As New DataTable
    ''' <summary>
    ''' Used only by Load; the other methods open their own local connections.
    ''' </summary>
    Private mycn As New MySqlConnection
    Private mySQL As String
    Private myCommand As MySqlCommand

    ''' <summary>
    ''' Runs each time the form becomes active, so the cursor returns to the first number box after
    ''' a browse dialog or report closes.
    ''' </summary>
    Private Sub FrmKomisiSEVPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo1.Focus()
    End Sub

    Private Sub FrmKomisiSEVPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nmr1, msdn1, msdn2, nmr2 As DataColumn
        Dim dr1, dr2, myrow, msrow As DataRow
        Dim mySQLReader As MySqlDataReader
        Dim namae, code As String
        Dim Frm1 As FrmMain = Me.MdiParent
        ' Width is capped at 900 and never exceeds the MDI parent's width; height stays at 504.
        If Frm1.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(Frm1.Width, 504)
        End If
        TTips.SetToolTip(TBoxNo1, "<INPUT NO. Komisi> untuk panggil Transaksi Komisi Voucher Elektronik yang sudah ada" & vbCrLf & "<RightMouse> or <F1> Daftar No. Komisi ")
        TTips.SetToolTip(TBoxNo2, "<INPUT NO. Komisi> untuk panggil Transaksi Komisi Voucher Elektronik yang sudah ada" & vbCrLf & "<RightMouse> or <F1> Daftar No. Komisi ")

        ' DtSup and DtTLD each get two columns: DtSup stores name at index 0 and code at index 1,
        ' and DtTLD stores msisdn at 0 and name at 1.
        nmr1 = New DataColumn
        msdn1 = New DataColumn
        msdn2 = New DataColumn
        nmr2 = New DataColumn
        With nmr1
            .Caption = "Code"
        End With
        With msdn1
            .Caption = "Nama"
        End With
        With msdn2
            .Caption = "TLD"
        End With
        With nmr2
            .Caption = "Nama"
        End With
        DtSup.Columns.Add(nmr1)
        DtSup.Columns.Add(msdn1)
        DsCons.Tables.Add(DtSup)
        DtTLD.Columns.Add(msdn2)
        DtTLD.Columns.Add(nmr2)
        DsCons.Tables.Add(DtTLD)
        ' Fresh column objects are needed because a DataColumn can belong to only one DataTable;
        ' adding the earlier ones again would throw.
        nmr1 = New DataColumn
        nmr2 = New DataColumn
        msdn1 = New DataColumn
        msdn2 = New DataColumn
        With nmr1
            .Caption = "SDe"
        End With
        With nmr2
            .Caption = "Nama"
        End With
        With msdn2
            .Caption = "RS"
        End With
        With msdn1
            .Caption = "Nama"
        End With
        DtSDe.Columns.Add(nmr1)
        DtSDe.Columns.Add(nmr2)
        DsCons.Tables.Add(DtSDe)

        DtRS.Columns.Add(msdn2)
        DtRS.Columns.Add(msdn1)
        DsCons.Tables.Add(DtRS)
        ' Each query below is filtered by the global branch `strgbra` and ordered by name, and a
        ' null field becomes an empty string.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, strdbMain)
        Try
            mycn.Open()
            mySQL = "select `name`,`code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mySQLReader = myCommand.ExecuteReader()
            ' Preview matches `cd_from` against index 1 (code) of these rows and shows index 0
            ' (name).
            While mySQLReader.Read
                namae = IIf(IsDBNull(mySQLReader("name")), "", mySQLReader("name"))
                code = IIf(IsDBNull(mySQLReader("code")), "", mySQLReader("code"))
                myrow = DtSup.NewRow
                myrow(0) = namae
                myrow(1) = code
                DtSup.Rows.Add(myrow)
            End While
            mySQLReader.Close()
            DtTLD.Rows.Clear()
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mySQLReader = myCommand.ExecuteReader()
            ' The key (msisdn) is placed at index 0 and the name at index 1, the layout Preview's
            ' recipient lookup expects.
            While mySQLReader.Read
                namae = IIf(IsDBNull(mySQLReader("name")), "", mySQLReader("name"))
                code = IIf(IsDBNull(mySQLReader("msisdn")), "", mySQLReader("msisdn"))
                dr1 = DtTLD.NewRow
                dr1(0) = code
                dr1(1) = namae
                DtTLD.Rows.Add(dr1)
            End While
            mySQLReader.Close()
            DtSDe.Rows.Clear()
            mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mySQLReader = myCommand.ExecuteReader()
            While mySQLReader.Read
                namae = IIf(IsDBNull(mySQLReader("name")), "", mySQLReader("name"))
                code = IIf(IsDBNull(mySQLReader("msisdn")), "", mySQLReader("msisdn"))
                dr1 = DtSDe.NewRow
                dr1(0) = code
                dr1(1) = namae
                DtSDe.Rows.Add(dr1)
            End While
            mySQLReader.Close()
            DtRS.Rows.Clear()
            mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mySQLReader = myCommand.ExecuteReader()
            While mySQLReader.Read
                namae = IIf(IsDBNull(mySQLReader("name")), "", mySQLReader("name"))
                code = IIf(IsDBNull(mySQLReader("msisdn")), "", mySQLReader("msisdn"))
                msrow = DtRS.NewRow
                msrow(0) = code
                msrow(1) = namae
                DtRS.Rows.Add(msrow)
            End While
            mySQLReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
    End Sub
    ''' <summary>
    ''' Clears the shared `mybrw*` globals first, so a leftover value from an earlier browse cannot
    ''' be taken as the new pick. For "trno" (case-insensitive), a modal FrmBrowse1 opens, and its
    ''' choice, read from `mybrw1` after it closes, replaces `myvar2`. If nothing is picked, or for
    ''' any other `myvar1`, `myvar2` comes back unchanged.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        Dim mysts As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        mysts = ""
        Dim myds As New DataSet
        Dim Frmb1 As FrmBrowse1
        Select Case LCase(myvar1)
            Case "trno"
                Frmb1 = New FrmBrowse1
                Frmb1.strtransaksi = "WOS" 'wos instruksi
                Frmb1.ShowDialog()
                If mybrw1 <> "" Then myvar2 = mybrw1
        End Select
        Return myvar2
    End Function
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the criteria panel between collapsed (height 30, viewer top padding 44) and
        ' expanded (height 122, padding 130), so the report viewer moves with the panel.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44

        End If
    End Sub
    Private Sub TBoxNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
    End Sub
    ''' <summary>
    ''' F1 opens the browse list. Enter validates a non-empty number and copies it into TBoxNo2 so a
    ''' single number becomes a one-item range. On an empty box, Enter just moves to TBoxNo2.
    ''' </summary>
    Private Sub TBoxSANo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxNo1.Text.Trim <> "" Then
                ' On a miss the box is cleared and focus stays here, so TBoxNo2 is not filled with
                ' an unknown number.
                If FTampil1(TBoxNo1.Text) = False Then 'FALSE=ID BARU / TRUE=ID LAMA
                    ErrProv.SetError(TBoxNo1, "No. Komisi tidak ketemu")
                    TBoxNo1.Text = ""
                    TBoxNo1.Focus()
                    Exit Sub
                End If
                TBoxNo2.Text = TBoxNo1.Text
            End If
            TBoxNo2.Focus()
        End If
    End Sub
    Private Sub TBoxNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
    End Sub
    Private Sub TBoxNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
        ' Same check as TBoxNo1, but a valid or empty entry moves focus to the Preview button
        ' instead of copying anything.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxNo2.Text.Trim <> "" Then
                If FTampil1(TBoxNo2.Text) = False Then 'FALSE=ID BARU / TRUE=ID LAMA
                    ErrProv.SetError(TBoxNo2, "No. Komisi tidak ketemu")
                    TBoxNo2.Text = ""
                    TBoxNo2.Focus()
                    Exit Sub
                End If
            End If
            Me.BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when at least one `trhsrnefb` row for this branch has the given trno. The
    ''' count is read into `myjlh`, which stays 0 on a database error, so a failure also yields
    ''' False. The wait cursor is reset at the end in every case.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Cursor = Cursors.WaitCursor
        Dim MycnA As New MySqlConnection
        MycnA = NorneMex1.F_con(Strsvr, strusr, strpass, strdbMain)
        Dim mySQLReaderA As MySqlDataReader
        Dim mySQL As String
        Dim myds As New DataSet
        Dim myjlh As Integer = 0
        FTampil1 = False
        mySQL = "select count(`trno`) as jlh from trhsrnefb where `branch`=@branch and `trno` =@trno"
        Try
            MycnA.Open()
            Dim myCommandA As New MySqlCommand(mySQL, MycnA)
            myCommandA.Parameters.AddWithValue("@branch", strgbra)
            myCommandA.Parameters.AddWithValue("@trno", strSAno)
            mySQLReaderA = myCommandA.ExecuteReader()
            While mySQLReaderA.Read
                myjlh = IIf(IsDBNull(mySQLReaderA("jlh")), 0, mySQLReaderA("jlh"))
            End While
            mySQLReaderA.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        MycnA.Close()
        If myjlh > 0 Then
            FTampil1 = True
        End If
        Cursor = Cursors.Default
    End Function

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim no1 As Integer = 0
        Dim no2 As Integer = 0
        ' An empty box counts as 0. For example, TBoxNo1 "5" with TBoxNo2 empty gives no2 0 < no1
        ' 5 and stops here, while both empty gives 0 and 0 and passes.
        If TBoxNo1.Text.Trim <> "" Then no1 = CInt(TBoxNo1.Text.Trim)
        If TBoxNo2.Text.Trim <> "" Then no2 = CInt(TBoxNo2.Text.Trim)

        If no2 < no1 Then
            ErrProv.SetError(TBoxNo1, "No. Komisi Sampai tidak boleh lebih kecil dari No. Komisi Dari")
            TBoxNo1.Focus()
            Exit Sub
        End If
        Dim MycnA As New MySqlConnection
        Cursor = Cursors.WaitCursor
        Dim mySQL As String = ""
        MycnA = NorneMex1.F_con(Strsvr, strusr, strpass, strdbMain)
        Dim mySQLReaderA As MySqlDataReader
        Dim rptdt As New DSWH
        Dim Frmc1 As RptFrmKomisiSEV
        Dim strprinted As String
        Dim MyEx As String
        Dim MyRow As DataRow
        Dim mySup, mySup1, myrs, mytlp, mynott, mytlps, mytlpx As String
        Dim qty As Decimal
        Dim tgl As Date
        Dim myinvc As Integer
        Dim myjam As String
        Dim i, j, k, l, m, n As Integer
        Dim array() As String
        Try
            MycnA.Open()
            ' If either box is empty, the whole branch is listed; only when both are filled is the
            ' BETWEEN range applied. @no1 and @no2 are still added in both cases and go unused by
            ' the first query.
            If TBoxNo1.Text.Trim = "" Or TBoxNo2.Text.Trim = "" Then
                mySQL = "select `trno`,`trdate`,`cd_from`,`Remarks`,`to`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty`  " &
                    "from trhsrnefb where `branch`=@branch order by `trno`"
            Else
                mySQL = "select `trno`,`trdate`,`cd_from`,`Remarks`,`to`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty` " &
                    "from trhsrnefb where `branch`=@branch AND (`trno` BETWEEN @no1 AND @no2) order by `trno`"

            End If
            Dim myCommandA As New MySqlCommand(mySQL, MycnA)
            myCommandA.Parameters.AddWithValue("@branch", strgbra)
            myCommandA.Parameters.AddWithValue("@no1", TBoxNo1.Text)
            myCommandA.Parameters.AddWithValue("@no2", TBoxNo2.Text)
            mySQLReaderA = myCommandA.ExecuteReader()
            ' The report table starts empty before the rows from this read are appended.
            rptdt.Tables("dtkomisisev").Clear()
            While mySQLReaderA.Read
                mytlp = ""
                myinvc = IIf(IsDBNull(mySQLReaderA.GetInt32("trno")), 0, mySQLReaderA.GetInt32("trno"))
                ' Reference text is `strcons`, a dot and the trno.
                mytlpx = strcons & "." & myinvc
                tgl = mySQLReaderA("trdate")
                mySup = IIf(IsDBNull(mySQLReaderA("cd_from")), "", mySQLReaderA("cd_from"))
                mynott = IIf(IsDBNull(mySQLReaderA("remarks")), "", mySQLReaderA("remarks"))
                myrs = IIf(IsDBNull(mySQLReaderA("to")), "", mySQLReaderA("to"))
                mytlps = IIf(IsDBNull(mySQLReaderA("to_MSISDN")), "", mySQLReaderA("to_MSISDN"))
                myjam = IIf(IsDBNull(mySQLReaderA("hour_topup")), "", mySQLReaderA("hour_topup"))
                qty = IIf(IsDBNull(mySQLReaderA.GetDecimal("qty")), 0, mySQLReaderA.GetDecimal("qty"))
                ' Replaces the supplier code with its name from DtSup; with no match the code
                ' itself is printed.
                For i = 0 To DtSup.Rows.Count - 1
                    If mySup = DtSup.Rows(i)(1) Then
                        mySup = DtSup.Rows(i)(0)
                        Exit For
                    End If
                Next
                ' `to` selects which lookup table names the recipient: "1" TLD, "2" SDe, "3" RS.
                ' For "1" with MSISDN "0812" and a matching TLD row, `mytlp` gets that row's name
                ' and `mytlps` becomes "0812 ( TLD )". Any other value leaves `mytlp` empty and
                ' the MSISDN unlabelled.
                Select Case myrs
                    Case "1"
                        For j = 0 To DtTLD.Rows.Count - 1
                            If mytlps = DtTLD.Rows(j)(0) Then
                                mytlp = DtTLD.Rows(j)(1)
                                Exit For
                            End If
                        Next
                        mytlps += " ( TLD )"
                    Case "2"
                        For l = 0 To DtSDe.Rows.Count - 1
                            If mytlps = DtSDe.Rows(l)(0) Then
                                mytlp = DtSDe.Rows(l)(1)
                                Exit For
                            End If
                        Next
                        mytlps += " ( SDe )"
                    Case "3"
                        For m = 0 To DtRS.Rows.Count - 1
                            If mytlps = DtRS.Rows(m)(0) Then
                                mytlp = DtRS.Rows(m)(1)
                                Exit For
                            End If
                        Next
                        mytlps += " ( RS )"
                End Select
                ' Column positions 0–9 must follow the layout of the `dtkomisisev` table in DSWH;
                ' `dt_topup` is copied as read, without a null check.
                MyRow = rptdt.Tables("dtkomisisev").NewRow
                MyRow(0) = myinvc
                MyRow(1) = tgl
                MyRow(2) = mySup
                MyRow(3) = mynott
                MyRow(4) = mytlps
                MyRow(5) = mytlp
                MyRow(6) = mySQLReaderA("dt_topup")
                MyRow(7) = myjam
                MyRow(8) = qty
                MyRow(9) = mytlpx
                rptdt.Tables("dtkomisisev").Rows.Add(MyRow)
            End While
            mySQLReaderA.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        MycnA.Close()
        ' The report is built even when the query failed, in which case it shows whatever rows
        ' were added before the error.
        Frmc1 = New RptFrmKomisiSEV
        ' The date part uses two-digit month and day. Hours, minutes and seconds are padded
        ' too, so 9:05:03 is written as "090503".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) &
            Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        Frmc1.SetDataSource(rptdt)
        ' The stamp has the form "Printed by: USER\yyyymmdd\hhmmss", from the upper-cased login
        ' name and the current local time.
        Frmc1.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The previous report object is disposed before the new one replaces it, so repeated
        ' previews do not keep old reports alive; the reference check avoids disposing the report
        ' about to be shown.
        If CRptV.ReportSource IsNot Frmc1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Frmc1
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        ' Restores the cursor set at the start of the query, after the report has been attached to
        ' the viewer.
        Cursor = Cursors.Default
    End Sub
End Class
