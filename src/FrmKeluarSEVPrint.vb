' Loads the current branch's lookup lists and builds an electronic-voucher outgoing/transfer
' report from trhsinefa. On load, four lookup tables are filled from the master tables: TLD, SDe
' and RS map an MSISDN to a name, and DtBra maps a branch code to a name. The user picks a start
' and end transaction number in TBoxNo1 and TBoxNo2, either by typing, checked against the
' database on Enter, or through a browse dialog on right-click or F1. BtnPreview reads the
' matching transactions and resolves codes to names using only the in-memory tables. It then fills
' the dtkeluarsev table of a DSWH dataset and shows it as a RptFrmKeluarSEV report in CRptV.
Imports MySql.Data.MySqlClient

Public Class FrmKeluarSEVPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Prefix for the displayed transaction number, joined with a dot at preview time; with strcons
    ''' "AB" and trno 15 the report shows "AB.15".
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' Read only at preview: the value 1 shows the viewer's print and export buttons, and any other
    ''' value hides both.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Holds DtTLD, DtSDe and DtRS; DtBra is kept outside it.
    ''' </summary>
    Dim DsCons As New DataSet
    ''' <summary>
    ''' Column 0 holds a branch code and column 1 its name; preview uses it to turn to_branch codes
    ''' into names.
    ''' </summary>
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Column 0 holds an MSISDN and column 1 a name, as in DtSDe and DtRS; all lookups match on
    ''' index 0 and read index 1.
    ''' </summary>
    Dim DtTLD As New DataTable
    Dim DtSDe As New DataTable
    Dim DtRS As New DataTable
    ''' <summary>
    ''' Used only by Load; BtnPreview_Click declares a local mycn that hides this field.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the caret goes back to the start-number
    ''' box every time.
    ''' </summary>
    Private Sub FrmKeluarSEVPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo1.Focus()
    End Sub

    Private Sub FrmKeluarSEVPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MdiMe As FrmMain
        Dim str_Name As String
        Dim str_Var As String
        Dim dr_New2 As DataRow
        Dim dr_New3 As DataRow
        Dim dr_New4 As DataRow
        Dim dr_New5 As DataRow
        Dim ex As Exception

        ' The form expects to be an MDI child of FrmMain. Its width is capped at 900, a narrower
        ' parent gives its own width, and the height stays at 504.
        MdiMe = Me.MdiParent
        If MdiMe.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MdiMe.Width, 504)
        End If
        Dim Column1stt As New DataColumn
        Dim Column1 As New DataColumn
        Dim Column2 As New DataColumn
        Dim Column2n As New DataColumn
        Dim Column3 As New DataColumn
        Dim Column3n As New DataColumn
        Dim Column4 As New DataColumn
        Dim Column4n As New DataColumn
        Dim Column5 As New DataColumn
        Dim Column5n As New DataColumn

        TTips.SetToolTip(Me.TBoxNo1, "<INPUT NO. Keluar\Mutasi> untuk panggil Transaksi Pengeluaran\Mutasi Voucher Elektronik yang sudah ada" + vbCrLf + _
                        "<RightMouse> or <F1> Daftar No. Keluar\Mutasi ")
        TTips.SetToolTip(Me.TBoxNo2, "<INPUT NO. Keluar\Mutasi> untuk panggil Transaksi Pengeluaran\Mutasi Voucher Elektronik yang sudah ada" + vbCrLf + _
                        "<RightMouse> or <F1> Daftar No. Keluar\Mutasi ")
        ' Captions are labels only; the lookups read cells by position, so the order of the
        ' Columns.Add calls below decides which column is the key and which is the name.
        Column2.Caption = "TLD"
        Column2n.Caption = "Nama"
        Column3.Caption = "SDe"
        Column3n.Caption = "Nama"
        Column4n.Caption = "RS"
        Column5.Caption = "Nama"
        ' Column1 is added before Column1stt, so index 0 is the branch code and index 1 the branch
        ' name.
        DtBra.Columns.Add(Column1)
        DtBra.Columns.Add(Column1stt)
        DtTLD.Columns.Add(Column2)
        DtTLD.Columns.Add(Column2n)
        DsCons.Tables.Add(DtTLD)
        DtSDe.Columns.Add(Column3)
        DtSDe.Columns.Add(Column3n)
        DsCons.Tables.Add(DtSDe)
        DtRS.Columns.Add(Column4n)
        DtRS.Columns.Add(Column5)
        DsCons.Tables.Add(DtRS)

        ' One connection serves all four lookup queries; each reader is closed before the next
        ' ExecuteReader because a MySqlConnection allows only one open reader at a time.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            DtTLD.Rows.Clear()

            ' Every lookup is limited to the current branch strgbra and sorted by name. A NULL
            ' name or MSISDN is stored as an empty string, so later string comparisons never meet
            ' DBNull.
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim Dr0 As MySqlDataReader = myCommand.ExecuteReader()
            While Dr0.Read()
                str_Var = IIf(IsDBNull(Dr0("name")) = True, "", Dr0("name"))
                str_Name = IIf(IsDBNull(Dr0("msisdn")) = True, "", Dr0("msisdn"))
                dr_New2 = Me.DtTLD.NewRow
                dr_New2(0) = str_Name
                dr_New2(1) = str_Var
                Me.DtTLD.Rows.Add(dr_New2)
            End While
            Dr0.Close()

            DtSDe.Rows.Clear()
            ' Same shape as the TLD query; only msisdn and name are copied into DtSDe.
            mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim Dr2 As MySqlDataReader = myCommand.ExecuteReader()
            While Dr2.Read()
                str_Var = IIf(IsDBNull(Dr2("name")) = True, "", Dr2("name"))
                str_Name = IIf(IsDBNull(Dr2("msisdn")) = True, "", Dr2("msisdn"))
                dr_New3 = Me.DtSDe.NewRow
                dr_New3(0) = str_Name
                dr_New3(1) = str_Var
                Me.DtSDe.Rows.Add(dr_New3)
            End While
            Dr2.Close()

            DtRS.Rows.Clear()
            ' Fills DtRS the same way; destination names for jenis 2, 6 and 7 are looked up here.
            mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim Dr4 As MySqlDataReader = myCommand.ExecuteReader()
            While Dr4.Read()
                str_Var = IIf(IsDBNull(Dr4("name")) = True, "", Dr4("name"))
                str_Name = IIf(IsDBNull(Dr4("msisdn")) = True, "", Dr4("msisdn"))
                dr_New4 = Me.DtRS.NewRow
                dr_New4(0) = str_Name
                dr_New4(1) = str_Var
                Me.DtRS.Rows.Add(dr_New4)
            End While
            Dr4.Close()


            ' Loads only the branch rows whose branch column equals strgbra. A to_branch code in a
            ' transaction is therefore translated only if it equals one of these codes.
            mySQL = "select `name`,`code` from `master_branch` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim Dr1 As MySqlDataReader = myCommand.ExecuteReader()
            While Dr1.Read()
                str_Var = IIf(IsDBNull(Dr1("name")) = True, "", Dr1("name"))
                str_Name = IIf(IsDBNull(Dr1("code")) = True, "", Dr1("code"))
                dr_New5 = Me.DtBra.NewRow
                dr_New5(0) = str_Name
                dr_New5(1) = str_Var
                Me.DtBra.Rows.Add(dr_New5)
            End While
            Dr1.Close()


        Catch ex
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs whether or not the queries succeeded, so the connection is not left open.
        mycn.Close()
    End Sub

    ''' <summary>
    ''' Clears the mybrw* values, then for the key "trno" (any letter case) shows FrmBrowse1 modally
    ''' with strtransaksi "WKS". A non-empty mybrw1 after the dialog closes becomes the result.
    ''' Otherwise myvar2 is returned unchanged, so cancelling keeps the current text. Any other key
    ''' returns myvar2 without showing a dialog.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim myreturn As String = ""
        Dim ds As New DataSet
        Dim brws As FrmBrowse1
        Select Case LCase(myvar1)
            Case "trno" : brws = New FrmBrowse1
                brws.strtransaksi = "WKS"
                brws.ShowDialog()
                If mybrw1 <> "" Then myvar2 = mybrw1
        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Toggles the criteria panel between collapsed (height 30, viewer top padding 44) and expanded
    ''' (height 122, padding 130), so the report viewer always starts just below the panel.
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

    Private Sub TBoxNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Right-click opens the browse dialog, and the chosen number replaces the box text.
            Me.TBoxNo1.Text = FBrw("trno", Me.TBoxNo1.Text)
        End If
    End Sub

    ''' <summary>
    ''' F1 browses. Enter checks a non-empty number with FTampil1: if found, it is copied into
    ''' TBoxNo2 so the default range is that single transaction. If not found, the error is shown,
    ''' the box is cleared and focus stays here. An empty box skips the check and moves on to
    ''' TBoxNo2.
    ''' </summary>
    Private Sub TBoxSANo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxNo1.Text = FBrw("trno", Me.TBoxNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Not Me.TBoxNo1.Text.Trim = "" Then
                If FTampil1(Me.TBoxNo1.Text) = False Then
                    ErrProv.SetError(Me.TBoxNo1, "No. Keluar\Mutasi tidak ketemu")
                    Me.TBoxNo1.Text = "" : Me.TBoxNo1.Focus()
                    Exit Sub
                Else
                    Me.TBoxNo2.Text = Me.TBoxNo1.Text
                End If
            End If
            Me.TBoxNo2.Focus()
        End If
    End Sub

    Private Sub TBoxNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.TBoxNo2.Text = FBrw("trno", Me.TBoxNo2.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same as the start box, except nothing is copied and a valid or empty entry moves focus to
    ''' BtnPreview.
    ''' </summary>
    Private Sub TBoxNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxNo2.Text = FBrw("trno", Me.TBoxNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Not Me.TBoxNo2.Text.Trim = "" Then
                If FTampil1(Me.TBoxNo2.Text) = False Then
                    ErrProv.SetError(Me.TBoxNo2, "No. Keluar\Mutasi tidak ketemu")
                    Me.TBoxNo2.Text = "" : Me.TBoxNo2.Focus()
                    Exit Sub
                End If
            End If
            Me.BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when at least one trhsinefa row in the current branch has this trno. If
    ''' the query fails, the message is shown and the count stays 0, so the result is False. The
    ''' wait cursor is restored on both paths.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim cn As New MySqlConnection
        Dim mycmd As MySqlCommand
        Dim Rs As MySqlDataReader
        Dim mySQL As String
        Dim strsup As String = ""
        Dim strjum As Integer = 0
        FTampil1 = False

        mySQL = "select count(`trno`) as jlh from trhsinefa where `branch`=@branch and `trno` =@trno"

        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            cn.Open()
            mycmd = New MySqlCommand(mySQL, cn)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            mycmd.Parameters.AddWithValue("@trno", strSAno)
            Rs = mycmd.ExecuteReader()
            ' A COUNT query returns exactly one row, so the loop runs once; a NULL count is
            ' treated as 0.
            While Rs.Read
                strjum = IIf(IsDBNull(Rs("jlh")) = True, 0, Rs("jlh"))
            End While
            Rs.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        cn.Close()
        If strjum > 0 Then FTampil1 = True
        Me.Cursor = Cursors.Default
    End Function

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim mycn As New MySqlConnection
        Dim rptH As RptFrmKeluarSEV
        Dim ds As DSWH
        Dim intNo1 As Integer = 0
        Dim intNo2 As Integer = 0

        ' An empty box is allowed and leaves its number at 0; text that does not parse as an
        ' integer stops the preview and marks that box.
        If Not Me.TBoxNo1.Text.Trim = "" AndAlso Not Integer.TryParse(Me.TBoxNo1.Text.Trim, intNo1) Then
            ErrProv.SetError(Me.TBoxNo1, "No. Keluar\Mutasi tidak ketemu")
            Me.TBoxNo1.Focus()
            Exit Sub
        End If
        If Not Me.TBoxNo2.Text.Trim = "" AndAlso Not Integer.TryParse(Me.TBoxNo2.Text.Trim, intNo2) Then
            ErrProv.SetError(Me.TBoxNo2, "No. Keluar\Mutasi tidak ketemu")
            Me.TBoxNo2.Focus()
            Exit Sub
        End If
        ' With 10 to 5 the range is rejected. A start of 5 with an empty end gives 5 to 0 and is
        ' also rejected. An empty start with an end of 7 gives 0 to 7, passes, and then lists
        ' every transaction because one box is empty.
        If intNo2 < intNo1 Then
            ErrProv.SetError(Me.TBoxNo1, "No. Keluar\Mutasi Sampai tidak boleh lebih kecil dari No. Keluar\Mutasi Dari")
            Me.TBoxNo1.Focus()
            Exit Sub
        End If

        mycn = New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strSAno As String = ""
        Dim Myreader As MySqlDataReader
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ds = New DSWH
        Dim strnmBra As String
        Dim intNo As Integer
        Dim decValue As Decimal
        Dim strnmDr As String
        Dim strnmKpd As String
        Dim strnama As String
        Dim strKet As String
        Dim dtTgl As Date
        Dim detil_msisdn As String
        Dim jns_trx As String
        Dim intj As Integer
        Dim stno As String
        Dim stKet As String
        Dim waktu_trx As String
        Dim dt_trx As String
        Dim nmtld As String
        Dim refno As String
        Try
            mycn.Open()
            ' If either box is empty, every transaction of the branch is listed in trno order;
            ' otherwise only trno values between the two numbers, inclusive.
            If Me.TBoxNo1.Text.Trim = "" Or Me.TBoxNo2.Text.Trim = "" Then
                strSAno = "select `trno`,`trdate`,`jenis`,`to_branch`,`Remarks`,`Refno1`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty`  "
                strSAno = strSAno & "from trhsinefa where `branch`=@branch order by `trno`"
            Else
                strSAno = "select `trno`,`trdate`,`jenis`,`to_branch`,`Remarks`,`Refno1`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty` "
                strSAno = strSAno & "from trhsinefa where `branch`=@branch AND (`trno` BETWEEN @trno1 AND @trno2) order by `trno`"
            End If

            myCommand = New MySqlCommand(strSAno, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' The range parameters carry the raw box text rather than intNo1 and intNo2, and both
            ' are added even for the unfiltered query.
            myCommand.Parameters.AddWithValue("@trno1", Me.TBoxNo1.Text)
            myCommand.Parameters.AddWithValue("@trno2", Me.TBoxNo2.Text)
            Myreader = myCommand.ExecuteReader()
            strnama = "" : detil_msisdn = ""
            ' Cleared before filling so a repeated preview does not append rows to an earlier
            ' result.
            ds.Tables("dtkeluarsev").Clear()
            While Myreader.Read
                strnama = "" : detil_msisdn = ""
                intNo = IIf(IsDBNull(Myreader.GetInt32("trno")) = True, 0, Myreader.GetInt32("trno"))
                ' Builds the displayed number from strcons and trno, for example "AB.15" for trno
                ' 15.
                stno = strcons & "." & intNo
                dtTgl = Myreader("trdate")
                jns_trx = IIf(IsDBNull(Myreader("jenis")) = True, "", Myreader("jenis"))
                strnmDr = IIf(IsDBNull(Myreader("to_branch")) = True, "", Myreader("to_branch"))
                stKet = IIf(IsDBNull(Myreader("remarks")) = True, "", Myreader("remarks"))
                nmtld = IIf(IsDBNull(Myreader("from_MSISDN")) = True, "", Myreader("from_MSISDN"))
                strnmKpd = IIf(IsDBNull(Myreader("to_MSISDN")) = True, "", Myreader("to_MSISDN"))
                waktu_trx = IIf(IsDBNull(Myreader("hour_topup")) = True, "", Myreader("hour_topup"))
                refno = IIf(IsDBNull(Myreader("Refno1")) = True, "", Myreader("Refno1"))
                decValue = IIf(IsDBNull(Myreader("qty")) = True, 0, Myreader("qty"))

                ' Linear search of DtBra; an unmatched to_branch keeps its raw code.
                For intj = 0 To DtBra.Rows.Count - 1
                    If strnmDr = DtBra.Rows(intj).Item(0) Then
                        strnmDr = DtBra.Rows(intj).Item(1)
                        Exit For
                    End If
                Next
                ' Always the raw source and destination MSISDNs, for example "0811 -> 0812",
                ' whether or not names are found.
                detil_msisdn = nmtld & " -> " & strnmKpd
                ' Finds the source name: jenis 1 and 4 look in DtTLD, jenis 2, 3, 5 and 6 in
                ' DtSDe, and jenis 7 in DtRS. Any other jenis leaves strnama empty.
                Select Case jns_trx
                    Case "1", "4"
                        For intj = 0 To DtTLD.Rows.Count - 1
                            If nmtld = DtTLD.Rows(intj).Item(0) Then
                                strnama = DtTLD.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "2", "3", "5", "6"
                        For intj = 0 To DtSDe.Rows.Count - 1
                            If nmtld = DtSDe.Rows(intj).Item(0) Then
                                strnama = DtSDe.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "7"
                        For intj = 0 To DtRS.Rows.Count - 1
                            If nmtld = DtRS.Rows(intj).Item(0) Then
                                strnama = DtRS.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                End Select

                ' Replaces the jenis code with a route label and appends " -> " plus the
                ' destination name. For example, jenis "2" with source found in SDe as X and
                ' destination in RS as Y gives "SDe->RS" and "X -> Y". If the destination is not
                ' found, no arrow is added, and any other code keeps its raw value as the label.
                Select Case jns_trx
                    Case "1"
                        jns_trx = "TLD->SDe"
                        For intj = 0 To DtSDe.Rows.Count - 1
                            If strnmKpd = DtSDe.Rows(intj).Item(0) Then
                                strnama = strnama & " -> " & DtSDe.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "2"
                        jns_trx = "SDe->RS"
                        For intj = 0 To DtRS.Rows.Count - 1
                            If strnmKpd = DtRS.Rows(intj).Item(0) Then
                                strnama = strnama & " -> " & DtRS.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "3"
                        jns_trx = "SDe->SDe"
                        For intj = 0 To DtSDe.Rows.Count - 1
                            If strnmKpd = DtSDe.Rows(intj).Item(0) Then
                                strnama = strnama & " -> " & DtSDe.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "4"
                        jns_trx = "TLD->SDc"
                        For intj = 0 To DtSDe.Rows.Count - 1
                            If strnmKpd = DtSDe.Rows(intj).Item(0) Then
                                strnama = strnama & " -> " & DtSDe.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "5"
                        jns_trx = "SDe->SDc"
                        For intj = 0 To DtSDe.Rows.Count - 1
                            If strnmKpd = DtSDe.Rows(intj).Item(0) Then
                                strnama = strnama & " -> " & DtSDe.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "6"
                        jns_trx = "SDe->RSc"
                        For intj = 0 To DtRS.Rows.Count - 1
                            If strnmKpd = DtRS.Rows(intj).Item(0) Then
                                strnama = strnama & " -> " & DtRS.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                    Case "7"
                        jns_trx = "RSe->RSc"
                        For intj = 0 To DtRS.Rows.Count - 1
                            If strnmKpd = DtRS.Rows(intj).Item(0) Then
                                strnama = strnama & " -> " & DtRS.Rows(intj).Item(1)
                                Exit For
                            End If
                        Next
                End Select

                ' Cells are set by position, so the order 0 to 11 must match the column order of
                ' dtkeluarsev in DSWH.
                Dim Row1 As DataRow = ds.Tables("dtkeluarsev").NewRow
                Row1(0) = intNo
                Row1(1) = dtTgl
                Row1(2) = strnmDr
                Row1(3) = stKet
                Row1(4) = jns_trx
                ' dt_topup is copied as read, with no NULL substitution.
                Row1(5) = Myreader("dt_topup")
                Row1(6) = waktu_trx
                Row1(7) = decValue
                Row1(8) = strnama
                Row1(9) = detil_msisdn
                Row1(10) = stno
                Row1(11) = refno
                ds.Tables("dtkeluarsev").Rows.Add(Row1)
            End While
            Myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Closed after the catch, so the connection is released even when reading fails.
        mycn.Close()

        rptH = New RptFrmKeluarSEV
        ' Month, day, hours, minutes and seconds are zero-padded. At 09:05:03 the time part
        ' reads "090503".
        Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & _
                                    Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The report is bound to the whole DSWH dataset, including rows added before any error was
        ' caught, and receives the printed-by stamp as a parameter.
        rptH.SetDataSource(ds)
        rptH.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' Disposes the report currently in the viewer before the new one replaces it. Because rptH
        ' is always a new instance, the previous report is released on every preview.
        If CRptV.ReportSource IsNot rptH AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptH
        ' intfprint decides whether the shown report can be printed or exported from the viewer.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
