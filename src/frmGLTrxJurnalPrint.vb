' Builds a printable journal report for the current branch over a date range, optionally narrowed
' to one project. On load the form fills DtProyek with the branch's projects and binds it to
' CboBra. BtnPreview_Click then runs three queries in a fixed order (journal voucher details, JB
' details, then one JB header row per transaction) and appends every row into the DtJurTrx table
' of a DSGL dataset. That dataset feeds RptFrmGLTrxJurnalPrint, shown in CRptV. DtProyek is shared
' state: the preview looks up the chosen project code in it, so Load must have filled it first.
Imports MySql.Data.MySqlClient
Public Class FrmGLTrxJurnalPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    Dim mySQLText As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Holds one row per project of the current branch, with the display name in column 0 and the
    ''' code in column 1. Load fills it and BtnPreview_Click reads it.
    ''' </summary>
    Dim DtProyek As New DataTable

    ''' <summary>
    ''' Each activation puts the cursor in the start date so the user can type the range straight
    ''' away.
    ''' </summary>
    Private Sub FrmGLTrxJurnalPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.DTPTgl1.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the rights call and the sizing done in Load. Width is capped at 900, so a parent
    ''' 1200 wide gives 900 and a parent 800 wide gives 800. Height is always 539. The form must be
    ''' an MDI child of FrmMain, or XWin is Nothing and reading its Width throws.
    ''' </summary>
    Private Sub FrmGLTrxJurnalPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim XWin As FrmMain
        XWin = Me.MdiParent
        Dim XRight As New NorneMexUser
        XRight.F_frmrights(NorneMexMod.strgrp, "lapgl11")
        If XWin.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 539)
        Else
            Me.Size = New System.Drawing.Size(XWin.Width, 539)
        End If
    End Sub

    Private Sub FrmGLTrxJurnalPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim XWin As FrmMain
        XWin = Me.MdiParent
        Dim XRight As New NorneMexUser
        XRight.F_frmrights(NorneMexMod.strgrp, "lapgl11")
        If XWin.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 539)
        Else
            Me.Size = New System.Drawing.Size(XWin.Width, 539)
        End If

        ' The two columns are added by position, name first, so DtProyek row indexes 0 and 1 match
        ' how the combo and BtnPreview_Click read them.
        Dim XCol1 As DataColumn
        Dim XCol2 As DataColumn
        XCol1 = New DataColumn
        XCol2 = New DataColumn

        XCol1.ColumnName = "Proyek/Cab"
        XCol2.ColumnName = "Kode"

        DtProyek.Columns.Add(XCol1)
        DtProyek.Columns.Add(XCol2)


        ' Loads the project list for the branch in NorneMexMod.strgbra, sorted by name. A null
        ' name or code is stored as an empty string. If the read fails part way, the message is
        ' shown and the rows added so far stay in DtProyek.
        Dim MyConG As New MySqlConnection
        MyConG = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Try
            MyConG.Open()
            mySQLText = "select `name`, `code` from `master_proyek` where cab=@cab order by `name`"
            myCommand = New MySqlCommand(mySQLText, MyConG)
            myCommand.Parameters.AddWithValue("@cab", NorneMexMod.strgbra)
            Dim myDataReader As MySqlDataReader = myCommand.ExecuteReader()
            Dim XRow As DataRow
            While myDataReader.Read()
                XRow = DtProyek.NewRow
                XRow(0) = IIf(IsDBNull(myDataReader.Item("name")) = True, "", myDataReader.Item("name"))
                XRow(1) = IIf(IsDBNull(myDataReader.Item("code")) = True, "", myDataReader.Item("code"))

                DtProyek.Rows.Add(XRow)
            End While
            myDataReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close sits outside the Try, so it runs both after a successful read and after a caught
        ' error.
        MyConG.Close()

        ' Binding DtProyek makes Bands(0) show its two columns: 250 for the name and 40 for the
        ' code.
        CboBra.DataSource = DtProyek
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub

    ''' <summary>
    ''' Toggles the filter group box between collapsed (height 30) and expanded (height 122). The
    ''' viewer's top padding moves with it (44 or 130) so the report area always starts just below
    ''' the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Me.CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Any key released in the project combo, including while typing, moves focus to the preview
    ''' button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        Me.BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the report in a fixed order of steps. It resolves the project, builds and runs three
    ''' queries into one DtJurTrx table, closes the connection, and only then binds the dataset to a
    ''' new report and shows it.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim MyCon As New MySqlConnection
        Dim myDataReader As MySqlDataReader
        Dim StrSql As String = ""
        Dim MyComm As MySqlCommand

        Dim strnmcab As String = ""

        Dim xproject As String = ""
        ' Maps the combo text to a project code by an exact trimmed match on the name column. If
        ' nothing matches, xproject stays empty and the unfiltered queries run, yet strnmcab still
        ' becomes " - " plus the typed text.
        If Me.CboBra.Text.Trim <> "" Then
            For Each XRow As DataRow In DtProyek.Rows
                If Me.CboBra.Text.Trim = XRow(0).ToString.Trim Then
                    xproject = XRow(1)
                    Exit For
                End If
            Next
            strnmcab = xproject & " - " & Me.CboBra.Text
        End If

        Dim XStrbnJurnal As String
        Dim XStrbnJB As String


        MyCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Dim xjenisjur As String
        Dim jej As String
        Dim xUser_edit As String
        Dim xuser_update As String

        ' The two variants of each query differ only in the project clause. mid(norek,7,2)
        ' compares the two characters at positions 7 and 8 of the account, the third group of the
        ' dashed account format built below.
        If xproject = "" Then
            StrSql = "select b.`user_edit`,b.`user_update`,a.`trno`,a.`trdate`,a.`jenis_jurnal`,a.`no_bukti`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b.line " & _
                      "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) " & _
                      "where a.`branch`=b.`branch` and a.`trno`=b.`trno` "

            ' The dates go into the SQL as bare eight-digit numbers. "yyy" writes at least three
            ' year digits, so a four-digit year gives yyyyMMdd. BETWEEN includes both end dates,
            ' and rows come out ordered by date and then account.
            StrSql = StrSql & " and a.`branch`=@branch and (a.`trdate` between " & _
                                CDate(Me.DTPTgl1.Value).ToString("yyyMMdd") & " and " & CDate(Me.DTPTgl2.Value).ToString("yyyMMdd") & ")  order by a.`trdate`,b.`norek` "
        Else
            StrSql = "select b.`user_edit`,b.`user_update`,a.`trno`,a.`trdate`,a.`jenis_jurnal`,a.`no_bukti`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b.line " & _
                        "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) " & _
                        "where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
            StrSql = StrSql & " and a.`branch`=@branch and (a.`trdate` between " & _
                               CDate(Me.DTPTgl1.Value).ToString("yyyMMdd") & " and " & CDate(Me.DTPTgl2.Value).ToString("yyyMMdd") & ") and mid(b.`norek`,7,2)=@proyek  order by a.`trdate`,b.`norek` "
        End If

        ' All three queries append to this one DtJurTrx table. The report therefore receives
        ' voucher details, JB details and JB headers mixed together, told apart by columns 3, 12
        ' and 19.
        Dim DsFrmGLTrxJurnalPrint As New DSGL

        ' The two codes are computed once and reused for every row. Column 3 holds the code, and
        ' column 12 joins it to the transaction number.
        XStrbnJurnal = NorneMexTra1.F_formcode("JVC")
        XStrbnJB = NorneMexTra1.F_formcode("JBK")
        Try
            MyCon.Open()

            MyComm = New MySqlCommand(StrSql, MyCon)
            ' CommandTimeout is in seconds, so each query may run for a long time before the
            ' connector gives up.
            MyComm.CommandTimeout = 10000
            MyComm.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            MyComm.Parameters.AddWithValue("@proyek", xproject)
            myDataReader = MyComm.ExecuteReader

            While myDataReader.Read()
                Dim R As DataRow
                R = DsFrmGLTrxJurnalPrint.Tables("DtJurTrx").NewRow

                ' trdate is copied without a null check, unlike the other fields, so a null date
                ' goes into the row as DBNull.
                R(0) = myDataReader.Item("trdate")
                R(1) = IIf(IsDBNull(myDataReader.Item("trno")) = True, 0, myDataReader.Item("trno"))
                R(2) = IIf(IsDBNull(myDataReader.Item("norek")) = True, "", myDataReader.Item("norek"))

                ' Inserts dashes into the account number in 3-3-2-4 groups. For example,
                ' 123456789012 becomes 123-456-78-9012. A shorter value yields fewer characters in
                ' the trailing groups.
                R(2) = Microsoft.VisualBasic.Left(R(2), 3) & "-" & Mid(R(2), 4, 3) & "-" & Mid(R(2), 7, 2) & "-" & Mid(R(2), 9, 4)
                xjenisjur = IIf(IsDBNull(myDataReader.Item("jenis_jurnal")) = True, "", myDataReader.Item("jenis_jurnal"))
                R(3) = XStrbnJurnal
                ' Combines the code and transaction number. With code X and trno 15 this gives
                ' X.15.
                R(12) = XStrbnJurnal & "." & R(1)
                R(4) = IIf(IsDBNull(myDataReader.Item("kd_jurnal")) = True, "", myDataReader.Item("kd_jurnal"))
                R(9) = IIf(IsDBNull(myDataReader.Item("kredit")) = True, 0, myDataReader.Item("kredit"))
                ' Credit lines are indented five spaces in the account name column so they stand
                ' apart from debit lines. A row with zero or null credit is shown flush left.
                If R(9) > 0 Then
                    R(5) = Space(5) & IIf(IsDBNull(myDataReader.Item("namrek")) = True, "", myDataReader.Item("namrek"))
                Else
                    R(5) = IIf(IsDBNull(myDataReader.Item("namrek")) = True, "", myDataReader.Item("namrek"))
                End If
                R(6) = IIf(IsDBNull(myDataReader.Item("no_bukti")) = True, "", myDataReader.Item("no_bukti"))
                R(7) = IIf(IsDBNull(myDataReader.Item("Remarks")) = True, "", myDataReader.Item("Remarks"))
                R(8) = IIf(IsDBNull(myDataReader.Item("debet")) = True, 0, myDataReader.Item("debet"))
                R(11) = IIf(IsDBNull(myDataReader.Item("noref")) = True, "", myDataReader.Item("noref"))
                R(19) = IIf(IsDBNull(myDataReader.Item("line")) = True, 0, myDataReader.Item("line"))

                ' The shown user is user_update when it is not blank, otherwise user_edit. So the
                ' last updater wins over the original editor.
                xUser_edit = IIf(IsDBNull(myDataReader.Item("user_edit")) = True, "", myDataReader.Item("user_edit"))
                xuser_update = IIf(IsDBNull(myDataReader.Item("user_update")) = True, "", myDataReader.Item("user_update"))

                If xuser_update.Trim = "" Then
                    R(10) = xUser_edit
                Else
                    R(10) = xuser_update
                End If

                DsFrmGLTrxJurnalPrint.Tables("DtJurTrx").Rows.Add(R)
            End While

            myDataReader.Close()

            ' Second pass: JB detail lines. These have a single jumlah amount instead of separate
            ' debit and credit, and jenis_jurnal from the header decides which side it goes on.
            If xproject = "" Then
                StrSql = "select b.`user_edit`,b.`user_update`,a.`trno`,a.`trdate`,a.`jenis_jurnal`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b.line " & _
                         "from `trhjbfa` a,`trdjbfa` b  left join `master_rek_sub2` c on (b.`norek`=c.`account`) " & _
                         "where a.`branch`=b.`branch` and a.`trno`=b.`trno`  "
                StrSql = StrSql & " and a.`branch`=@branch and (a.`trdate` between " & _
                                   CDate(Me.DTPTgl1.Value).ToString("yyyMMdd") & " and " & CDate(Me.DTPTgl2.Value).ToString("yyyMMdd") & ")  order by a.`trdate`,b.`norek` "

            Else
                StrSql = "select b.`user_edit`,b.`user_update`,a.`trno`,a.`trdate`,a.`jenis_jurnal`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b.line " & _
                         "from `trhjbfa` a,`trdjbfa` b  left join `master_rek_sub2` c on (b.`norek`=c.`account`) " & _
                         "where a.`branch`=b.`branch` and a.`trno`=b.`trno`  "
                StrSql = StrSql & " and a.`branch`=@branch and (a.`trdate` between " & _
                                   CDate(Me.DTPTgl1.Value).ToString("yyyMMdd") & " and " & CDate(Me.DTPTgl2.Value).ToString("yyyMMdd") & ")  and mid(b.`norek`,7,2)=@proyek order by a.`trdate`,b.`norek` "
            End If

            MyComm = New MySqlCommand(StrSql, MyCon)
            MyComm.CommandTimeout = 10000
            MyComm.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            MyComm.Parameters.AddWithValue("@proyek", xproject)
            ' The same connection is reused. This works only because the previous reader was
            ' closed just before, as one connection allows one open reader at a time.
            myDataReader = MyComm.ExecuteReader

            While myDataReader.Read()
                Dim R As DataRow
                jej = IIf(IsDBNull(myDataReader.Item("jenis_jurnal")) = True, "", myDataReader.Item("jenis_jurnal"))

                R = DsFrmGLTrxJurnalPrint.Tables("DtJurTrx").NewRow

                R(0) = myDataReader.Item("trdate")
                R(1) = IIf(IsDBNull(myDataReader.Item("trno")) = True, 0, myDataReader.Item("trno"))
                xjenisjur = IIf(IsDBNull(myDataReader.Item("jenis_jurnal")) = True, "", myDataReader.Item("jenis_jurnal"))
                R(3) = XStrbnJB
                R(12) = XStrbnJB & "." & R(1)
                R(2) = IIf(IsDBNull(myDataReader.Item("norek")) = True, "", myDataReader.Item("norek"))
                R(2) = Microsoft.VisualBasic.Left(R(2), 3) & "-" & Mid(R(2), 4, 3) & "-" & Mid(R(2), 7, 2) & "-" & Mid(R(2), 9, 4)
                ' The JB queries return no kd_jurnal, so column 4 is set to empty for these rows.
                R(4) = ""
                R(6) = IIf(IsDBNull(myDataReader.Item("no_bukti")) = True, "", myDataReader.Item("no_bukti"))
                R(7) = IIf(IsDBNull(myDataReader.Item("Remarks")) = True, "", myDataReader.Item("Remarks"))

                R(19) = IIf(IsDBNull(myDataReader.Item("line")) = True, 0, myDataReader.Item("line"))


                ' For type "1" the detail amount goes in the credit column and the name is
                ' indented. For type "2" it goes in the debit column, flush left. Any other value
                ' leaves columns 5, 8 and 9 unset.
                Select Case jej
                    Case "1"
                        R(9) = IIf(IsDBNull(myDataReader.Item("jumlah")) = True, 0, myDataReader.Item("jumlah"))
                        R(5) = Space(5) & IIf(IsDBNull(myDataReader.Item("namrek")) = True, "", myDataReader.Item("namrek"))
                    Case "2"
                        R(8) = IIf(IsDBNull(myDataReader.Item("jumlah")) = True, 0, myDataReader.Item("jumlah"))
                        R(5) = IIf(IsDBNull(myDataReader.Item("namrek")) = True, "", myDataReader.Item("namrek"))
                End Select

                R(11) = IIf(IsDBNull(myDataReader.Item("noref")) = True, "", myDataReader.Item("noref"))

                xUser_edit = IIf(IsDBNull(myDataReader.Item("user_edit")) = True, "", myDataReader.Item("user_edit"))
                xuser_update = IIf(IsDBNull(myDataReader.Item("user_update")) = True, "", myDataReader.Item("user_update"))

                If xuser_update.Trim = "" Then
                    R(10) = xUser_edit
                Else
                    R(10) = xuser_update
                End If

                DsFrmGLTrxJurnalPrint.Tables("DtJurTrx").Rows.Add(R)
            End While
            myDataReader.Close()

            ' Third pass: one row per JB transaction from the header itself, using its own account
            ' and total. The join to trdjbfa only supplies noref, and GROUP BY trno collapses the
            ' joined detail rows back to one row per transaction. The project filter here tests
            ' the header account, not the detail accounts.
            If xproject = "" Then
                StrSql = "select a.`user_edit`,a.`user_update`,a.`trno`,a.`trdate`,a.`norek`,a.`Remarks`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,b.`noref`,c.`name` as namrek " & _
                        "from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where  "
                StrSql = StrSql & " a.`branch`=@branch and  (a.`trdate` between " & _
                                   CDate(Me.DTPTgl1.Value).ToString("yyyMMdd") & " and " & CDate(Me.DTPTgl2.Value).ToString("yyyMMdd") & ")  group by a.trno order by a.trno,a.`trdate`,a.`norek`"

            Else
                StrSql = "select a.`user_edit`,a.`user_update`,a.`trno`,a.`trdate`,a.`norek`,a.`Remarks`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,b.`noref`,c.`name` as namrek " & _
                       "from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where  "

                StrSql = StrSql & " a.`branch`=@branch and  (a.`trdate` between " & _
                                   CDate(Me.DTPTgl1.Value).ToString("yyyMMdd") & " and " & CDate(Me.DTPTgl2.Value).ToString("yyyMMdd") & ") and mid(a.`norek`,7,2)=@proyek  group by a.trno order by a.trno,a.`trdate`,a.`norek`"

            End If

            MyComm = New MySqlCommand(StrSql, MyCon)
            MyComm.CommandTimeout = 10000
            MyComm.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            MyComm.Parameters.AddWithValue("@proyek", xproject)

            myDataReader = MyComm.ExecuteReader

            While myDataReader.Read()

                Dim R As DataRow
                jej = IIf(IsDBNull(myDataReader.Item("jenis_jurnal")) = True, "", myDataReader.Item("jenis_jurnal"))

                R = DsFrmGLTrxJurnalPrint.Tables("DtJurTrx").NewRow

                R(0) = myDataReader.Item("trdate")
                R(1) = IIf(IsDBNull(myDataReader.Item("trno")) = True, 0, myDataReader.Item("trno"))

                xjenisjur = IIf(IsDBNull(myDataReader.Item("jenis_jurnal")) = True, "", myDataReader.Item("jenis_jurnal"))
                R(12) = XStrbnJB & "." & R(1)
                R(3) = XStrbnJB
                R(2) = IIf(IsDBNull(myDataReader.Item("norek")) = True, "", myDataReader.Item("norek"))
                R(2) = Microsoft.VisualBasic.Left(R(2), 3) & "-" & Mid(R(2), 4, 3) & "-" & Mid(R(2), 7, 2) & "-" & Mid(R(2), 9, 4)
                R(4) = ""
                R(6) = IIf(IsDBNull(myDataReader.Item("no_bukti")) = True, "", myDataReader.Item("no_bukti"))
                R(7) = IIf(IsDBNull(myDataReader.Item("Remarks")) = True, "", myDataReader.Item("Remarks"))

                ' The header goes on the side opposite its details. Type "1" puts the total in
                ' debit, against details in credit, and type "2" puts it in credit, indented.
                ' Column 19 gets 0 or 5000 to mark the two cases, and stays unset for any other
                ' type.
                Select Case jej
                    Case "1"
                        R(8) = IIf(IsDBNull(myDataReader.Item("total")) = True, 0, myDataReader.Item("total"))
                        R(5) = IIf(IsDBNull(myDataReader.Item("namrek")) = True, "", myDataReader.Item("namrek"))
                        R(19) = 0
                    Case "2"
                        R(9) = IIf(IsDBNull(myDataReader.Item("total")) = True, 0, myDataReader.Item("total"))
                        R(5) = Space(5) & IIf(IsDBNull(myDataReader.Item("namrek")) = True, "", myDataReader.Item("namrek"))
                        R(19) = 5000
                End Select

                R(11) = IIf(IsDBNull(myDataReader.Item("noref")) = True, "", myDataReader.Item("noref"))

                xUser_edit = IIf(IsDBNull(myDataReader.Item("user_edit")) = True, "", myDataReader.Item("user_edit"))
                xuser_update = IIf(IsDBNull(myDataReader.Item("user_update")) = True, "", myDataReader.Item("user_update"))

                If xuser_update.Trim = "" Then
                    R(10) = xUser_edit
                Else
                    R(10) = xuser_update
                End If


                DsFrmGLTrxJurnalPrint.Tables("DtJurTrx").Rows.Add(R)
            End While
            myDataReader.Close()

        Catch ex As Exception
            ' After an error no report is built from the rows read before it.
            MessageBox.Show("Error Code " & ex.Message)
            ' The connection is closed here because Exit Sub skips the Close that follows the Try
            ' block.
            MyCon.Close()
            Exit Sub
        End Try
        MyCon.Close()

        Dim CRFillTRX As New RptFrmGLTrxJurnalPrint
        Dim strprinted As String
        ' Builds a footer of the form "Printed by: USER\yyyyMMdd\HHmmss". Each part is zero-padded
        ' by taking the last two characters of "00" plus the number, so month 3 becomes 03 and 11
        ' stays 11.
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The data source is set before the parameters, and both are set before the report is
        ' assigned to the viewer, so the viewer renders with the strprinted and strcab values.
        CRFillTRX.SetDataSource(DsFrmGLTrxJurnalPrint)
        CRFillTRX.SetParameterValue("strprinted", strprinted)
        CRFillTRX.SetParameterValue("strcab", strnmcab)
        Me.CRptV.Visible = True
        ' The previous report is disposed before it is replaced. Without this, every preview click
        ' would keep another report document alive.
        If CRptV.ReportSource IsNot CRFillTRX AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CRFillTRX
        ' Print and export buttons appear only when intPrint is 1. Any other value leaves the
        ' report view-only.
        If NorneMexMod.intPrint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowExportButton = False
            Me.CRptV.ShowPrintButton = False
        End If

    End Sub

    ''' <summary>
    ''' Any key released in the start date copies it into the end date. Editing the start therefore
    ''' resets the range to that single day until the end date is changed again.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        Me.DTPTgl2.Value = Me.DTPTgl1.Value
    End Sub

End Class
