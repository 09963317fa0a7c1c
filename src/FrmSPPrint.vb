' Previews and optionally prints warning letters for the current branch, either one letter by its
' number or every letter of a chosen type. On load the form caches name and code pairs for
' branches, departments and positions in DataTables, so each fetched row's codes become names
' without extra queries. The number box checks a typed number with FTampil1, while the type radio
' buttons empty that box. BtnPreview then queries the letters, fills the dtsp table of a
' DSPersonalia dataset and hands it to one of five report classes shown in CRptV. The public
' strcons prefixes each letter number and intfprint decides whether printing is offered.
Imports MySql.Data.MySqlClient
Public Class FrmSPPrint
    ''' <summary>
    ''' Supplies the MySQL connections through F_con; every query in the form opens a connection
    ''' from it with the same server, user and password values.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Set from outside the form; strcons becomes the prefix of each letter number in the report,
    ''' as built in BtnPreview.
    ''' </summary>
    Public strpes As String, strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button; any other value, including the default 0,
    ''' leaves the report as preview only.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Code-to-name lookup tables, each holding the name in column 0 and the code in column 1; the
    ''' load handler fills branch, department and position, and BtnPreview searches them by column
    ''' 1.
    ''' </summary>
    Dim DtDep As New DataTable,
        DtJab As New DataTable,
        DtBagian As New DataTable,
        DtBra As New DataTable

    Private Sub FrmSPPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, not only the first, so returning to this MDI child puts the
        ' caret back in the letter number box.
        TBoxSPNo1.Focus()
    End Sub

    Private Sub FrmSPPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' MdiParent must be a FrmMain, because its Width is read without a check.
        Dim DMdi As FrmMain = Me.MdiParent
        ' The width is capped at 900 pixels and shrinks to the parent's width when that is
        ' narrower, so a parent 760 wide gives a form of 760 by 504.
        If DMdi.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(DMdi.Width, 504)
        End If
        TTips.SetToolTip(TBoxSPNo1, "<INPUT NO. SP> untuk panggil SP yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. SP ")
        ' Columns are added name first, then code, so index 0 is the name and index 1 the code in
        ' every lookup table; the lookups in BtnPreview depend on that order.
        Dim Colk As New DataColumn, ColN As New DataColumn, ColKD As New DataColumn, ColND As New DataColumn,
           Coljk As New DataColumn, Coljn As New DataColumn, Colkb As New DataColumn, Colnb As New DataColumn
        Colk.Caption = "Kode"
        ColN.Caption = "Nama Cabang"
        DtBra.Columns.Add(ColN)
        DtBra.Columns.Add(Colk)

        DtDep.Columns.Add(ColND)
        DtDep.Columns.Add(ColKD)

        DtJab.Columns.Add(Coljn)
        DtJab.Columns.Add(Coljk)

        DtBagian.Columns.Add(Colnb)
        DtBagian.Columns.Add(Colkb)

        Dim DT1 As New ObteNiaTra
        Dim CN As New MySqlConnection
        ' Branches and departments come from the StrdbMain database and positions from
        ' StrdbPersonalia, so two connections are opened one after the other.
        CN = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim str As String
        Dim cm As MySqlCommand
        Dim dr As MySqlDataReader
        Dim kode As String, nama As String
        Dim Dr1 As DataRow
        Try
            CN.Open()
            '========= isi data departemen ke datatable
            str = "select name, code from master_department order by name"
            cm = New MySqlCommand(str, CN)
            dr = cm.ExecuteReader
            Do While dr.Read
                ' Null codes and names are stored as empty strings, so the later ToString and Trim
                ' comparisons never meet DBNull.
                kode = IIf(IsDBNull(dr("code")), "", dr("code"))
                nama = IIf(IsDBNull(dr("name")), "", dr("name"))
                Dr1 = DtDep.NewRow
                Dr1(0) = nama
                Dr1(1) = kode
                DtDep.Rows.Add(Dr1)
            Loop
            dr.Close()
            '============= isi data branck crop ke datatable
            str = "select name, code from master_branch order by name"
            cm = New MySqlCommand(str, CN)
            dr = cm.ExecuteReader
            Do While dr.Read
                kode = IIf(IsDBNull(dr("code")), "", dr("code"))
                nama = IIf(IsDBNull(dr("name")), "", dr("name"))
                Dim Dr2 As DataRow
                Dr2 = DtBra.NewRow
                Dr2(0) = nama
                Dr2(1) = kode
                DtBra.Rows.Add(Dr2)
            Loop
            dr.Close()
        Catch ex As Exception
            ' A failure shows the message and leaves the tables partly filled; the form still
            ' loads, and any code without a match later reaches the report unchanged.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Placed after the Try so the connection is closed whether or not the queries failed.
        CN.Close()
        '=======================
        CN = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            CN.Open()
            '========= isi data jabatan ke datatable
            str = "select name, code from master_jabatan order by name"
            cm = New MySqlCommand(str, CN)
            dr = cm.ExecuteReader
            Do While dr.Read
                kode = IIf(IsDBNull(dr("code")), "", dr("code"))
                nama = IIf(IsDBNull(dr("name")), "", dr("name"))
                Dim Dr2 As DataRow
                Dr2 = DtJab.NewRow
                Dr2(0) = nama
                Dr2(1) = kode
                DtJab.Rows.Add(Dr2)
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        CN.Close()
    End Sub
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        ' Toggles the selection group between collapsed (30) and expanded (122) and moves the
        ' viewer's top padding with it, 44 or 130, so the report stays below the group; the label
        ' shows the action the next click performs.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122 : Lblmin.Text = "-" : CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+" : UltraGroupBox1.Height = 30 : CRptV.DockPadding.Top = 44
        End If
    End Sub
    Private Sub TBoxSPNo1_Click(sender As Object, e As EventArgs) Handles TBoxSPNo1.Click
        rbtnsp1.Checked = False
        rbtnsp2.Checked = False
        rbtnsp3.Checked = False
        rbtnsp4.Checked = False
        rbtnsp5.Checked = False
        txts.Text = ""
        txts2.Text = ""
        txts3.Text = ""
        txts4.Text = ""
    End Sub
    Private Sub TBoxSPNo1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxSPNo1.KeyUp
        ' F1 opens the browse list through FrmSP.FBrw with the current text, and its return value
        ' replaces the box contents.
        If e.KeyCode = Keys.F1 Then
            TBoxSPNo1.Text = FrmSP.FBrw("trno", TBoxSPNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            BtnPreview.Focus()
            ' A non-empty number is checked in trhspfa for the current branch; when absent, the
            ' error icon is set, the box is emptied and the handler stops before the type buttons
            ' are reset.
            If (TBoxSPNo1.Text.Trim) <> "" Then
                If FTampil1(TBoxSPNo1.Text) = False Then
                    ErrProv.SetError(TBoxSPNo1, "No. SP tidak ketemu")
                    TBoxSPNo1.Text = ""
                    TBoxSPNo1.Focus()
                    Exit Sub
                End If
            End If
            ' Reached for a found number or an empty box; the error is cleared and the type
            ' buttons unchecked so BtnPreview takes the number path.
            BtnPreview.Focus()
            ErrProv.Clear()
            rbtnsp1.Checked = False
            rbtnsp2.Checked = False
            rbtnsp3.Checked = False
            rbtnsp4.Checked = False
            rbtnsp5.Checked = False
        End If
    End Sub
    Private Sub TBoxSPNo1_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxSPNo1.MouseDown
        rbtnsp1.Checked = False
        rbtnsp2.Checked = False
        rbtnsp3.Checked = False
        rbtnsp4.Checked = False
        rbtnsp5.Checked = False
        txts.Text = ""
        txts2.Text = ""
        txts3.Text = ""
        txts4.Text = ""
        ' The fields above are cleared for any mouse button; only the right button also opens the
        ' browse list, as F1 does.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxSPNo1.Text = FrmSP.FBrw("trno", TBoxSPNo1.Text)
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when at least one trhspfa row has this number for the branch in strgbra. A
    ''' query error shows a message and returns False because jl keeps its starting 0, so the caller
    ''' then treats the number as not found.
    ''' </summary>
    Private Function FTampil1(ByVal strspdno As String) As Boolean
        Cursor = Cursors.WaitCursor
        Dim CN As New MySqlConnection
        CN = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim strs As String
        Dim dr As MySqlDataReader
        Dim strv As String = ""
        Dim jl As Integer = 0, ada As Boolean
        jl = 0
        ada = False
        strs = "select count(`trno`) as jlh from trhspfa where `branch`=@branch and `trno` =@trno"
        Try
            CN.Open()
            Dim cmd As New MySqlCommand(strs, CN)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@trno", strspdno)
            dr = cmd.ExecuteReader
            Do While dr.Read
                ' COUNT returns a single row; a null count is read as 0.
                jl = IIf(IsDBNull(dr!jlh), 0, dr!jlh)
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        CN.Close()
        If jl > 0 Then ada = True
        Cursor = Cursors.Default
        Return ada
    End Function
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' With no number and no type chosen, the preview falls back to the first type, SP I.
        If TBoxSPNo1.Text = "" And rbtnsp1.Checked = False And rbtnsp2.Checked = False And rbtnsp3.Checked = False And rbtnsp4.Checked = False And rbtnsp5.Checked = False Then
            rbtnsp1.Checked = True
        End If
        Dim Tstr As String = "", cn As MySqlConnection, Str As String,
            DsP As DSPersonalia
        txts.Text = ""
        txts2.Text = ""
        txts3.Text = ""
        txts4.Text = ""
        ' Each checked type puts its display name in txts and short code in txts2 and empties the
        ' number box, so a chosen type wins over a typed number; Tstr keeps the display name,
        ' which is the nosp value the query matches.
        If rbtnsp1.Checked = True Then
            txts.Text = "SP I"
            Tstr = txts.Text
            txts2.Text = "SP1"
            TBoxSPNo1.Text = ""
        End If
        If rbtnsp2.Checked = True Then
            txts.Text = "SP II"
            Tstr = txts.Text
            txts2.Text = "SP2"
            TBoxSPNo1.Text = ""
        End If
        If rbtnsp3.Checked = True Then
            txts.Text = "SP III Terakhir"
            Tstr = txts.Text
            txts2.Text = "SP3"
            TBoxSPNo1.Text = ""
        End If

        If rbtnsp4.Checked = True Then
            txts.Text = "Peringatan Kedua"
            Tstr = txts.Text
            txts2.Text = "P2"
            TBoxSPNo1.Text = ""
        End If
        If rbtnsp5.Checked = True Then
            txts.Text = "Peringatan Ketiga"
            Tstr = txts.Text
            txts2.Text = "P3"
            TBoxSPNo1.Text = ""
        End If
        cn = New MySqlConnection
        Cursor = Cursors.WaitCursor
        Str = ""
        ' The wait cursor set above is reset on every exit path, including the Catch below.
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        DsP = New DSPersonalia
        Dim tgl2, tgk2, tglsp2, tglmul2, tglakh2 As Date, intt, mnthh As Integer
        Try
            cn.Open()
            ' Type mode lists every letter of that type for the branch, and number mode fetches
            ' only the given trno. Both join apk_pribadi on branch and nik to get the employee's
            ' department, branch and position codes, so a letter with no matching employee record
            ' is left out.
            If TBoxSPNo1.Text.Trim = "" Then
                Str = "select a.`trno`,a.`trdate`,a.`NoSP`,a.`nik`,a.`nama`,a.`isip`,a.`brkslm`,a.`tgl_kesalahan`,a.`tglsp_sblm`,a.`tglmulai`,a.`tglakhir`,b.`cd_dep`,b.`cd_branch`,b.`cd_jab` "
                Str &= "from `trhspfa` a,`apk_pribadi` b "
                Str &= "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch and a.`nosp`=@nosp  order by a.`trno`"
            Else
                ' The select list orders cd_jab and cd_branch differently from the query above;
                ' fields are read by name, so the order has no effect.
                Str = "select a.`trno`,a.`trdate`,a.`NoSP`,a.`nik`,a.`nama`,a.`isip`,a.`brkslm`,a.`tgl_kesalahan`,a.`tglsp_sblm`,a.`tglmulai`,a.`tglakhir`,b.`cd_dep`,b.`cd_jab`,b.`cd_branch` "
                Str &= "from `trhspfa` a,`apk_pribadi` b "
                Str &= "where a.`branch`=b.`branch` AND a.`nik`=b.`nik`  AND a.`branch`=@branch AND a.`trno` =@trno  order by a.`trno`"

            End If
            Dim cm As New MySqlCommand(Str, cn)
            cm.Parameters.AddWithValue("@branch", strgbra)
            If TBoxSPNo1.Text.Trim = "" Then
                cm.Parameters.AddWithValue("@nosp", Tstr)
            Else
                cm.Parameters.AddWithValue("@trno", TBoxSPNo1.Text)
            End If
            Dim Dr1 As MySqlDataReader = cm.ExecuteReader
            DsP.Tables("dtsp").Clear()
            Dim tempSP, tempBra, tempJab, sesuai, tempno, tempDep, tempKet, nike, tempTR, tempKet2, TBra, tempBra2, Tbag2, sp, idt, tmul, takh, sbl, brkslm As String
            Dim ketsp, thns, tgss, tglms, tgak As String
            tempBra = strgbra
            Do While Dr1.Read
                Dim IDx As Integer
                '----------------------------
                '----- isi data pada row
                IDx = IIf(IsDBNull(Dr1!trno), 0, Dr1!trno)
                ' The printed number joins strcons and the numeric trno with a dot, so strcons
                ' "ABC" and trno 15 give "ABC.15"; a null trno gives "ABC.0".
                tempno = strcons & "." & CStr(IDx)
                '---- merubah format tgl
                tgl2 = Dr1.Item("trdate")
                ' Dates are built as day/month/year with day and month left-padded to two digits,
                ' so day 5 of month 3 gives "05/03/" followed by the year; thns keeps the padded
                ' month and tgss the year for separate report fields.
                idt = Microsoft.VisualBasic.Right("00" & tgl2.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & tgl2.Month, 2) & "/" & tgl2.Year
                thns = Microsoft.VisualBasic.Right("00" & tgl2.Month, 2)
                tgss = tgl2.Year
                '-----
                tgk2 = Dr1.Item("tgl_kesalahan")
                ' The five date columns are assigned to Date without a null check, so a null in
                ' any of them raises and the Catch ends the preview.
                tgak = Microsoft.VisualBasic.Right("00" & tgk2.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & tgk2.Month, 2) & "/" & tgk2.Year
                tglsp2 = Dr1.Item("tglsp_sblm")
                sbl = Microsoft.VisualBasic.Right("00" & tglsp2.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & tglsp2.Month, 2) & "/" & tglsp2.Year
                tglmul2 = Dr1.Item("tglmulai")
                tmul = Microsoft.VisualBasic.Right("00" & tglmul2.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & tglmul2.Month, 2) & "/" & tglmul2.Year
                tglakh2 = Dr1.Item("tglakhir")
                takh = Microsoft.VisualBasic.Right("00" & tglakh2.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & tglakh2.Month, 2) & "/" & tglakh2.Year
                ' Text fields fall back to empty strings when null.
                sp = IIf(IsDBNull(Dr1!nosp), "", Dr1!nosp)
                nike = IIf(IsDBNull(Dr1!nik), "", Dr1!nik)
                tempTR = IIf(IsDBNull(Dr1!nama), "", Dr1!nama)
                tempKet = IIf(IsDBNull(Dr1!isip), "", Dr1!isip)
                tempKet2 = IIf(IsDBNull(Dr1!brkslm), "", Dr1!brkslm)
                tempDep = IIf(IsDBNull(Dr1!cd_dep), "", Dr1!cd_dep)
                tempJab = IIf(IsDBNull(Dr1!cd_jab), "", Dr1!cd_jab)
                tempBra2 = IIf(IsDBNull(Dr1!cd_branch), "", Dr1!cd_branch)
                ' Inserts a hyphen before the last four characters, so "1234567890" becomes
                ' "123456-7890". A value shorter than four characters gives Left a negative
                ' length, which raises and ends the preview through the Catch with no report
                ' shown.
                nike = Microsoft.VisualBasic.Left(nike, nike.Length - 4) + "-" + Microsoft.VisualBasic.Right(nike, 4)
                '-----data bag pada table master
                If tempBra <> "" Then
                    For Each Dr2 As DataRow In DtBra.Rows
                        If Dr2(1).ToString.Trim = tempBra.Trim Then
                            tempBra = Dr2(0)
                            Exit For
                        End If
                    Next
                End If
                ' Each lookup scans its table for a trimmed code match in column 1 and replaces
                ' the code with the name from column 0; with no match, or an empty code, the code
                ' itself goes to the report.
                If tempBra2 <> "" Then
                    For Each Dr2 As DataRow In DtBra.Rows
                        If Dr2(1).ToString.Trim = tempBra2.Trim Then
                            tempBra2 = Dr2(0)
                            Exit For
                        End If
                    Next
                End If
                TBra = ""

                If TBra <> "" Then
                    For Each Dr2 As DataRow In DtBagian.Rows
                        If Dr2(1).ToString.Trim = TBra.Trim Then
                            TBra = Dr2(0)
                            Exit For
                        End If
                    Next
                End If
                If tempDep <> "" Then
                    For Each Dr2 As DataRow In DtDep.Rows
                        If Dr2(1).ToString.Trim = tempDep.Trim Then
                            tempDep = Dr2(0)
                            Exit For
                        End If
                    Next
                End If
                ' Positions are matched against DtJab, which was filled from the StrdbPersonalia
                ' database rather than StrdbMain.
                If tempJab <> "" Then
                    For Each Dr2 As DataRow In DtJab.Rows
                        If Dr2(1).ToString.Trim = tempJab.Trim Then
                            tempJab = Dr2(0)
                            Exit For
                        End If
                    Next
                End If
                '-----
                txts3.Text = sp
                ' txts3 keeps the letter's stored type and txts4 gets its short code; both pick
                ' the report after the loop, so the last row read decides. The two Peringatan
                ' types also rewrite sp, so the row's type column shows the matching SP level,
                ' while txts3 keeps the original name for choosing the report.
                If txts3.Text = "SP I" Then
                    txts4.Text = "SP1"
                ElseIf txts3.Text = "SP II" Then
                    txts4.Text = "SP2"
                ElseIf txts3.Text = "SP III Terakhir" Then
                    txts4.Text = "SP3"
                ElseIf txts3.Text = "Peringatan Kedua" Then
                    txts4.Text = "P2"
                    sp = "SP II"
                ElseIf txts3.Text = "Peringatan Ketiga" Then
                    txts4.Text = "P3"
                    sp = "SP III Terakhir"
                End If
                Dim dtr As DataRow
                ' Columns of dtsp are filled by position and only these are set; the others keep
                ' their defaults, so reordering the dataset's columns would shift data within the
                ' report.
                dtr = DsP.Tables("dtsp").NewRow
                dtr(0) = tempno
                dtr(1) = sp
                dtr(2) = tempTR
                dtr(3) = tempDep
                dtr(4) = tempBra2
                dtr(5) = tempJab
                dtr(7) = tempKet
                dtr(12) = tmul
                dtr(13) = takh
                dtr(17) = thns
                dtr(18) = tgss
                dtr(19) = idt
                dtr(20) = sbl
                dtr(21) = tgak
                ' One dtsp row is added per fetched letter, so a type preview can hold many
                ' letters and a number preview at most the rows sharing that trno.
                DsP.Tables("dtsp").Rows.Add(dtr)
            Loop
            Dr1.Close()
        Catch ex As Exception
            ' On any error the handler stops here, before either selection block, so the viewer
            ' keeps whatever report it already showed.
            MessageBox.Show("Error code " & ex.Message)
            cn.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        cn.Close()
        Dim strPrinted As String
        ' The report is chosen from the nosp of the last row read (txts3 and txts4), which is the
        ' only signal when printing by number. With no rows read, txts3 is empty and no report
        ' here runs. When a type is chosen, the second selection block below also runs and
        ' assigns the viewer last.
        If txts3.Text = "SP I" And txts4.Text = "SP1" Then
            Dim RptS As New RptFrmSp1
            ' The stamp is the upper-cased user name, then the date as year, two-digit month and
            ' two-digit day, then zero-padded hours, minutes and seconds. At 9:05:07 the stamp
            ' ends in "\090507".
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' The report binds to the whole DsP dataset, including the dtsp rows filled above, and
            ' strprinted carries the user and time stamp.
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            ' The previous report is disposed only when it differs from the new one and is
            ' IDisposable, so each replacement releases the report it displaced.
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            ' The print button follows intfprint on every preview, so a caller may change the
            ' value between previews.
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts3.Text = "SP II" And txts4.Text = "SP2" Then
            ' Each remaining branch repeats the same steps with another report class: RptFrmSp2
            ' and RptFrmSp3 for the SP levels, RptFrmSp4 and RptFrmSp5 for the two Peringatan
            ' letters.
            Dim RptS As New RptFrmSp2
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts3.Text = "SP III Terakhir" And txts4.Text = "SP3" Then
            Dim RptS As New RptFrmSp3
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts3.Text = "Peringatan Kedua" And txts4.Text = "P2" Then
            Dim RptS As New RptFrmSp4
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts3.Text = "Peringatan Ketiga" And txts4.Text = "P3" Then
            Dim RptS As New RptFrmSp5
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        End If
        ' Driven by the type buttons rather than the fetched rows, so in type mode a report is
        ' shown even when no letter matched, with an empty dtsp.
        If txts.Text = "SP I" And txts2.Text = "SP1" Then
            Dim RptS As New RptFrmSp1
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            ' In type mode the first block has usually just assigned a report of the same class;
            ' this disposes that instance and replaces it with the new one.
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts.Text = "SP II" And txts2.Text = "SP2" Then
            Dim RptS As New RptFrmSp2
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts.Text = "SP III Terakhir" And txts2.Text = "SP3" Then
            Dim RptS As New RptFrmSp3
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts.Text = "Peringatan Kedua" And txts2.Text = "P2" Then
            Dim RptS As New RptFrmSp4
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf txts.Text = "Peringatan Ketiga" And txts2.Text = "P3" Then
            Dim RptS As New RptFrmSp5
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptS.SetDataSource(DsP)
            RptS.SetParameterValue("strprinted", strPrinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptS AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptS
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else : CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        End If
        ' Also resets the cursor when neither block picked a report, as in number mode when no row
        ' was read.
        Me.Cursor = Cursors.Default
    End Sub
End Class
