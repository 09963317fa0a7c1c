' Builds a printable report of transaction entries for the current branch, either for every entry
' or for a range of transaction numbers typed into two boxes. On load, the form reads six
' code-to-name lookup lists from the database into in-memory tables. Preview later uses those
' lists to turn raw codes and MSISDN numbers in each transaction into readable text. Each box can
' be filled from a browse dialog (FBrw) or checked against the database on Enter (FTampil1). The
' preview then fills the report dataset row by row and hands it to the report viewer.
Imports MySql.Data.MySqlClient

Public Class FrmMasukSEVPrint
    ''' <summary>
    ''' Only its F_con method is used here; each database routine calls it to get a fresh
    ''' MySqlConnection from the shared server, user, password and database values.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    Public strpes As String
    ''' <summary>
    ''' Prefix joined to each transaction number for report column 11; with strcons "X" and trno 15
    ''' the column holds "X.15".
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' Set by the caller before the preview runs; only the value 1 shows the viewer's print and
    ''' export buttons, and any other value, including the default 0, hides them.
    ''' </summary>
    Public intfprint As Integer

    ''' <summary>
    ''' Groups the six lookup tables that Load adds to it; the lookups themselves go through the
    ''' table fields directly.
    ''' </summary>
    Dim DsCons As New DataSet
    Dim DtTipe As New DataTable  'type
    Dim DtSup As New DataTable  'supplier
    Dim DtBra As New DataTable   'branch
    Dim DtTLD As New DataTable 'tld
    Dim DtSDe As New DataTable 'sde
    Dim DtRS As New DataTable 'rs

    'Database and Table used
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand


    ''' <summary>
    ''' Each time the form becomes active the cursor returns to the first number box, so typing can
    ''' start without a click.
    ''' </summary>
    Private Sub FrmMasukSEVPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo1.Focus()
    End Sub

    ''' <summary>
    ''' The form expects to be opened as an MDI child of FrmMain, because it reads the parent's
    ''' width straight away. Its width is capped at 900: a 1280-wide parent gives 900, and an
    ''' 800-wide parent gives 800.
    ''' </summary>
    Private Sub FrmMasukSEVPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyF0 As FrmMain = MdiParent
        If MyF0.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MyF0.Width, 504)
        End If

        TTips.SetToolTip(TBoxNo1, "<INPUT NO. Masuk> untuk panggil Transaksi Pemasukkan Voucher Elektronik yang sudah ada" & vbCrLf & "<RightMouse> or <F1> Daftar No. Masuk ")
        TTips.SetToolTip(TBoxNo2, "<INPUT NO. Masuk> untuk panggil Transaksi Pemasukkan Voucher Elektronik yang sudah ada" & vbCrLf & "<RightMouse> or <F1> Daftar No. Masuk ")

        ' Every lookup table is read by position, not by caption: index 0 holds the code or MSISDN
        ' and index 1 the name, and BtnPreview_Click relies on that layout.
        Dim DcTipe As New DataColumn
        Dim DcTipe1 As New DataColumn
        Dim DcSup As New DataColumn
        Dim DcSup1 As New DataColumn
        Dim DcBra As New DataColumn
        Dim DcBra1 As New DataColumn
        Dim DcTLD As New DataColumn
        Dim DcTLD1 As New DataColumn
        Dim DcSDe As New DataColumn
        Dim DcSDe1 As New DataColumn
        Dim DcSDe2 As New DataColumn
        Dim DcRS As New DataColumn
        Dim DcRS1 As New DataColumn
        Dim DcTLD_add As New DataColumn
        Dim DcTLD_add1 As New DataColumn
        Dim DcSDe_add As New DataColumn
        Dim DcSDe_add1 As New DataColumn

        DcTipe.Caption = "Code"
        DcTipe1.Caption = "Nama"
        DcSup.Caption = "Code"
        DcSup1.Caption = "Nama"
        DcBra.Caption = "Code"
        DcBra1.Caption = "Nama"
        DcTLD.Caption = "TLD"
        DcTLD1.Caption = "Nama"
        DcSDe.Caption = "SDe"
        DcSDe1.Caption = "Nama"
        DcSDe2.Caption = "TLD"
        DcRS.Caption = "RS"
        DcRS1.Caption = "Nama"
        DcTLD_add.Caption = "SD"
        DcTLD_add1.Caption = "TLD"
        DcSDe_add.Caption = "Nama"
        DcSDe_add1.Caption = "SDe"

        'DtTipe
        DtTipe.Columns.Add(DcTipe)
        DtTipe.Columns.Add(DcTipe1)
        DsCons.Tables.Add(DtTipe)
        'DtSup
        DtSup.Columns.Add(DcSup1)
        ' Rows are filled positionally, so row item 0 lands in the first column added here even
        ' though the captions differ.
        DtSup.Columns.Add(DcSup)
        DsCons.Tables.Add(DtSup)

        'DtBra
        DtBra.Columns.Add(DcBra1)
        DtBra.Columns.Add(DcBra)
        DsCons.Tables.Add(DtBra)

        'DtTLD
        DtTLD.Columns.Add(DcTLD)
        DtTLD.Columns.Add(DcTLD1)
        DsCons.Tables.Add(DtTLD)

        'DTTSDe
        DtSDe.Columns.Add(DcSDe)
        ' The third column of this table, and the third column added to DtRS, are never filled, so
        ' they stay null.
        DtSDe.Columns.Add(DcSDe1)
        DtSDe.Columns.Add(DcSDe2)
        DsCons.Tables.Add(DtSDe)

        'DavRS
        DtRS.Columns.Add(DcRS)
        DtRS.Columns.Add(DcRS1)
        DtRS.Columns.Add(DcTLD_add)
        DsCons.Tables.Add(DtRS)

        ' The whole load uses one connection. If any query throws, the Catch shows the message,
        ' and the lists that are already read stay filled while later ones stay empty.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, strdbMain)

        Try
            mycn.Open()
            Dim StrTipe, StrCode As String

            mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPS' order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim MyReader8 As MySqlDataReader
            MyReader8 = myCommand.ExecuteReader()
            Dim MyDR8 As DataRow
            Do While MyReader8.Read
                ' Null names and codes become empty strings, so the string comparisons in
                ' BtnPreview_Click never meet DBNull.
                StrTipe = IIf(IsDBNull(MyReader8("name")), "", MyReader8("name"))
                StrCode = IIf(IsDBNull(MyReader8("code")), "", MyReader8("code"))
                MyDR8 = DtTipe.NewRow
                MyDR8(0) = StrCode
                MyDR8(1) = StrTipe
                DtTipe.Rows.Add(MyDR8)
            Loop
            MyReader8.Close()

            ' From here on, every list is limited to the shared branch value strgbra, so only
            ' codes of the current branch can be turned into names.
            mySQL = "select `name`,`code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            Dim MyReader1 As MySqlDataReader
            MyReader1 = myCommand.ExecuteReader()
            Dim MyDR1 As DataRow
            Do While MyReader1.Read
                StrTipe = IIf(IsDBNull(MyReader1("name")), "", MyReader1("name"))
                StrCode = IIf(IsDBNull(MyReader1("code")), "", MyReader1("code"))
                MyDR1 = DtSup.NewRow
                MyDR1(0) = StrCode
                MyDR1(1) = StrTipe
                DtSup.Rows.Add(MyDR1)
            Loop
            MyReader1.Close()


            mySQL = "select `name`,`code` from `master_branch` where `branch`=@branch  order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            Dim MyReader2 As MySqlDataReader
            MyReader2 = myCommand.ExecuteReader()
            Dim MyDR2 As DataRow
            Do While MyReader2.Read
                StrTipe = IIf(IsDBNull(MyReader2("name")), "", MyReader2("name"))
                StrCode = IIf(IsDBNull(MyReader2("code")), "", MyReader2("code"))
                MyDR2 = DtBra.NewRow
                MyDR2(0) = StrCode
                MyDR2(1) = StrTipe
                DtBra.Rows.Add(MyDR2)
            Loop
            MyReader2.Close()

            DtTLD.Rows.Clear()
            ' TLD entries are keyed by MSISDN rather than by code; BtnPreview_Click matches the
            ' from and to MSISDN values against column 0.
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            Dim MyReader3 As MySqlDataReader
            MyReader3 = myCommand.ExecuteReader()
            Dim MyDR3 As DataRow
            Do While MyReader3.Read
                StrTipe = IIf(IsDBNull(MyReader3("name")), "", MyReader3("name"))
                StrCode = IIf(IsDBNull(MyReader3("msisdn")), "", MyReader3("msisdn"))
                MyDR3 = DtTLD.NewRow
                MyDR3(0) = StrCode
                MyDR3(1) = StrTipe
                DtTLD.Rows.Add(MyDR3)
            Loop
            MyReader3.Close()

            DtSDe.Rows.Clear()
            ' Same keying by MSISDN as the TLD list, for entries whose from or to code is "2".
            mySQL = "select `name`,`msisdn` from `master_sev_sd` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            Dim MyReader4 As MySqlDataReader
            MyReader4 = myCommand.ExecuteReader()
            Dim MyDR4 As DataRow
            Do While MyReader4.Read
                StrTipe = IIf(IsDBNull(MyReader4("name")), "", MyReader4("name"))
                StrCode = IIf(IsDBNull(MyReader4("msisdn")), "", MyReader4("msisdn"))
                MyDR4 = DtSDe.NewRow
                MyDR4(0) = StrCode
                MyDR4(1) = StrTipe
                DtSDe.Rows.Add(MyDR4)
            Loop
            MyReader4.Close()

            DtRS.Rows.Clear()
            ' RS entries are matched only for the to side, when its code is "3".
            mySQL = "select `name`,`msisdn` from `master_sev_rs` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            Dim MyReader5 As MySqlDataReader
            MyReader5 = myCommand.ExecuteReader()
            Dim MyDR5 As DataRow
            Do While MyReader5.Read
                StrTipe = IIf(IsDBNull(MyReader5("name")), "", MyReader5("name"))
                StrCode = IIf(IsDBNull(MyReader5("msisdn")), "", MyReader5("msisdn"))
                MyDR5 = DtRS.NewRow
                MyDR5(0) = StrCode
                MyDR5(1) = StrTipe
                DtRS.Rows.Add(MyDR5)
            Loop
            MyReader5.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs whether or not the queries succeeded, so the connection is closed after an error as
        ' well.
        mycn.Close()
    End Sub

    ''' <summary>
    ''' Returns the value picked in a browse dialog, or myvar2 unchanged if nothing was picked. The
    ''' shared mybrw values are cleared first, so a pick from an earlier dialog cannot be returned
    ''' by mistake.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim TheQuery As String = ""

        Dim myds As New DataSet
        ' The key is lowercased, so "TRNO" also matches. Any key other than "trno" opens no dialog
        ' and returns myvar2 unchanged.
        Select Case LCase(myvar1)
            Case "trno"
                Dim MyF1 As New FrmBrowse1
                MyF1.strtransaksi = "WPS"
                MyF1.ShowDialog()
                ' The dialog reports its choice through the shared mybrw1; if it is still empty
                ' after the dialog closes, the user cancelled and the old text is kept.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
                MyF1.Dispose()
        End Select
        FBrw = myvar2
    End Function

    ''' <summary>
    ''' Collapses the criteria group to 30 pixels or expands it to 122, and moves the report
    ''' viewer's top padding to match, so the viewer is never covered by the group.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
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

    ''' <summary>
    ''' A right click opens the transaction browser; the text changes only if a number is picked.
    ''' </summary>
    Private Sub TBoxNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
    End Sub

    ''' <summary>
    ''' F1 opens the same browser as a right click. Enter checks a typed number against the database
    ''' before moving on.
    ''' </summary>
    Private Sub TBoxSANo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxNo1.Text.Trim <> "" Then
                ' A number that is not found is cleared and marked with an error. GoTo skips the
                ' focus move, so the cursor stays in this box.
                Dim MyReturn As Boolean = FTampil1(TBoxNo1.Text)
                If MyReturn = False Then
                    ErrProv.SetError(TBoxNo1, "No. Masuk tidak ketemu")
                    TBoxNo1.Text = ""
                    TBoxNo1.Focus()
                    GoTo Exitsub
                End If

                ErrProv.SetError(TBoxNo1, "")
                ' A valid From number is copied into To, so pressing Enter twice previews a single
                ' transaction. For example, entering 25 gives the range 25 to 25.
                TBoxNo2.Text = TBoxNo1.Text
            End If
            ' A blank box is not checked; focus still moves on, and a blank box later makes the
            ' preview include all transactions.
            TBoxNo2.Focus()
        End If
Exitsub:
    End Sub

    Private Sub TBoxNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
    End Sub

    ''' <summary>
    ''' Works like the handler for the first box, except that a found number is not copied anywhere
    ''' and focus moves to the preview button.
    ''' </summary>
    Private Sub TBoxNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxNo2.Text.Trim <> "" Then
                ' Only non-blank text is validated; an error clears this box and leaves focus
                ' here.
                Dim MyReturn As Boolean = FTampil1(TBoxNo2.Text)
                If MyReturn = False Then
                    ErrProv.SetError(TBoxNo2, "No. Masuk tidak ketemu")
                    TBoxNo2.Text = ""
                    TBoxNo2.Focus()
                    GoTo Exitsub
                End If
                ErrProv.SetError(TBoxNo2, "")
            End If
            BtnPreview.Focus()
        End If
Exitsub:
    End Sub

    ''' <summary>
    ''' Returns True when at least one transaction of the current branch has the given number. It
    ''' uses its own connection rather than the form-level one.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim SqlCom As MySqlCommand
        Dim SqlStr, strLocBra As String
        Dim mycn As New MySqlConnection, MyReader As MySqlDataReader
        Dim myReturn As Boolean
        Dim myCounter As Integer

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, strdbMain)
        strLocBra = ""
        myCounter = 0
        myReturn = False


        ' Counting rows rather than reading them means one row always comes back, with jlh being 0
        ' when the number does not exist.
        SqlStr = "select count(`trno`) as jlh from trhsrnefa where `branch`=@branch and `trno` =@trno"

        Try
            mycn.Open()
            SqlCom = New MySqlCommand(SqlStr, mycn)
            SqlCom.Parameters.AddWithValue("@branch", strgbra)
            SqlCom.Parameters.AddWithValue("@trno", strSAno)
            MyReader = SqlCom.ExecuteReader()
            Do While MyReader.Read
                ' The loop keeps the last value read; with a COUNT query there is only one row.
                myCounter = IIf(IsDBNull(MyReader("jlh")), 0, MyReader("jlh"))
            Loop
            MyReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()

        If myCounter > 0 Then
            myReturn = True
        End If

        Me.Cursor = Cursors.Default
        Return myReturn
    End Function

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both boxes must hold whole numbers, because their text is converted to Integer outside the
    ''' Try block.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim intawal As Integer = 0
        Dim intakhir As Integer = 0

        ' A blank box counts as 0, which is what the range check below compares.
        If TBoxNo1.Text.Trim <> "" Then
            intawal = TBoxNo1.Text.Trim
        End If

        If TBoxNo2.Text.Trim <> "" Then
            intakhir = TBoxNo2.Text.Trim
        End If

        ' Blank To with a filled From fails here. For example, From 10 and To blank give 0 < 10,
        ' so an error is shown. Blank From with To 5 passes (5 >= 0), and the query below then
        ' takes all rows.
        If intakhir < intawal Then
            ErrProv.SetError(TBoxNo1, "No. Masuk Sampai tidak boleh lebih kecil dari No. Masuk Dari")
            TBoxNo1.Focus()
            Return
        End If

        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor


        Dim SqlStr As String = ""

        ' This method uses its own local connection, separate from the form-level one that Load
        ' uses.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, strdbMain)
        ' A new typed dataset per click, so each preview starts from an empty report table.
        Dim DsTrans As New DSWH 'bikin data set for crystall report
        Dim myReader As MySqlDataReader
        Dim myCom As MySqlCommand

        Try
            mycn.Open()
            Dim MyDr1 As DataRow
            Dim myHarga As Decimal

            Dim intno, intdr As Integer
            Dim strtype, strrefcons, strdr, strrefno1, strcd_from, strremarks, strfrom, strfrom_ms, strto, strto_ms, strfrom_cd, strhour_topup, strto_cd As String
            Dim dtdt_topup As DateTime

            ' If either box is blank, every transaction of the branch is listed; otherwise only
            ' the inclusive range is listed. The trno parameters are added in both cases, and the
            ' all-rows query simply does not refer to them.
            If TBoxNo1.Text.Trim = "" Or TBoxNo2.Text.Trim = "" Then
                SqlStr = "select `trno`,`trdate`,`type`,`Ref_Cons`,`Refno`,`Refno1`,`cd_from`,`Remarks`,`from`,`from_MSISDN`,`to`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty`  " & _
                        "from trhsrnefa where `branch`=@branch order by `trno`"
            Else
                SqlStr = "select `trno`,`trdate`,`type`,`Ref_Cons`,`Refno`,`Refno1`,`cd_from`,`Remarks`,`from`,`from_MSISDN`,`to`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty` " & _
                       "from trhsrnefa where `branch`=@branch AND (`trno` BETWEEN @trno1 AND @trno2) order by `trno`"
            End If
            myCom = New MySqlCommand(SqlStr, mycn)
            myCom.Parameters.AddWithValue("@branch", strgbra)
            myCom.Parameters.AddWithValue("@trno1", TBoxNo1.Text)
            myCom.Parameters.AddWithValue("@trno2", TBoxNo2.Text)
            myReader = myCom.ExecuteReader

            ' Clears the report table; the dataset is new, so it normally holds nothing already.
            DsTrans.Tables("dtmasuksev").Clear()

            Do While myReader.Read
                intno = IIf(IsDBNull(myReader.GetInt32("trno")), 0, myReader.GetInt32("trno"))
                ' Builds column 11. For example, strcons "X" and trno 7 give "X.7".
                strdr = strcons & "." & intno

                dtdt_topup = myReader("trdate")
                strtype = IIf(IsDBNull(myReader("type")), "", myReader("type"))
                strrefcons = IIf(IsDBNull(myReader("Ref_Cons")), "", myReader("Ref_Cons"))
                ' Joins the two reference fields with a dot; "A" and "12" give "A.12", and two
                ' nulls give ".".
                strrefcons = strrefcons & "." & IIf(IsDBNull(myReader("Refno")), "", myReader("Refno"))
                strcd_from = IIf(IsDBNull(myReader("cd_from")), "", myReader("cd_from"))
                strremarks = IIf(IsDBNull(myReader("remarks")), "", myReader("remarks"))
                strfrom = IIf(IsDBNull(myReader("from")), "", myReader("from"))
                strfrom_ms = IIf(IsDBNull(myReader("from_MSISDN")), "", myReader("from_MSISDN"))
                strto = IIf(IsDBNull(myReader("to")), "", myReader("to"))
                strto_ms = IIf(IsDBNull(myReader("to_MSISDN")), "", myReader("to_MSISDN"))
                strhour_topup = IIf(IsDBNull(myReader("hour_topup")), "", myReader("hour_topup"))
                myHarga = IIf(IsDBNull(myReader("qty")), 0, myReader("qty"))
                strrefno1 = IIf(IsDBNull(myReader("Refno1")), "", myReader("Refno1"))

                ' Maps the side codes to labels: from accepts "1" (TLD) and "2" (SDe), to also
                ' accepts "3" (RS), and any other code gives an empty label.
                strfrom_cd = IIf(strfrom = "1", "TLD", IIf(strfrom = "2", "SDe", ""))
                strto_cd = IIf(strto = "1", "TLD", IIf(strto = "2", "SDe", IIf(strto = "3", "RS", "")))


                ' Must run before the type-name lookup below, because it needs the raw type code.
                ' For type "001" the supplier list turns cd_from into a name, and for "002" the
                ' branch list does. An unmatched code is left as it is.
                Select Case strtype
                    Case "001" 'Supllier
                        For intdr = 0 To DtSup.Rows.Count - 1
                            If strcd_from = DtSup.Rows(intdr)(0) Then
                                strcd_from = DtSup.Rows(intdr)(1)
                                Exit For
                            End If
                        Next
                    Case "002" 'Branch
                        For intdr = 0 To DtBra.Rows.Count - 1
                            If strcd_from = DtBra.Rows(intdr)(0) Then
                                strcd_from = DtBra.Rows(intdr)(1)
                                Exit For
                            End If
                        Next
                End Select

                ' When the MSISDN is found, the label becomes full text. For example, from "1"
                ' with MSISDN 0812 named Ali gives "DARI MSISDN TLD : 0812 (Ali)". If it is not
                ' found, the label stays the bare "TLD".
                Select Case strfrom
                    Case "1"
                        For intdr = 0 To DtTLD.Rows.Count - 1
                            If strfrom_ms = DtTLD.Rows(intdr)(0) Then
                                strfrom_cd = "DARI MSISDN " & strfrom_cd & " : " & strfrom_ms & " (" & DtTLD.Rows(intdr)(1) & ")"
                                Exit For
                            End If
                        Next
                    Case "2"
                        For intdr = 0 To DtSDe.Rows.Count - 1
                            If strfrom_ms = DtSDe.Rows(intdr)(0) Then
                                strfrom_cd = "DARI MSISDN " & strfrom_cd & " : " & strfrom_ms & " (" & DtSDe.Rows(intdr)(1) & ")"
                                Exit For
                            End If
                        Next
                End Select


                ' Replaces the type code with its name from the type list. A code with no match is
                ' printed as the raw code.
                For intdr = 0 To DtTipe.Rows.Count - 1
                    If strtype = DtTipe.Rows(intdr)(0) Then
                        strtype = DtTipe.Rows(intdr)(1)
                        Exit For
                    End If
                Next

                ' Same rule as the from side, with "KE MSISDN" text and RS added as a third list
                ' for code "3".
                Select Case strto
                    Case "1"
                        For intdr = 0 To DtTLD.Rows.Count - 1
                            If strto_ms = DtTLD.Rows(intdr)(0) Then
                                strto_cd = "KE MSISDN " & strto_cd & "   : " & strto_ms & " (" & DtTLD.Rows(intdr)(1) & ")"
                                Exit For
                            End If
                        Next
                    Case "2"
                        For intdr = 0 To DtSDe.Rows.Count - 1
                            If strto_ms = DtSDe.Rows(intdr)(0) Then
                                strto_cd = "KE MSISDN " & strto_cd & "   :" & strto_ms & " (" & DtSDe.Rows(intdr)(1) & ")"
                                Exit For
                            End If
                        Next
                    Case "3"
                        For intdr = 0 To DtRS.Rows.Count - 1
                            If strto_ms = DtRS.Rows(intdr)(0) Then
                                strto_cd = "KE MSISDN " & strto_cd & "   : " & strto_ms & " (" & DtRS.Rows(intdr)(1) & ")"
                                Exit For
                            End If
                        Next
                End Select


                ' Values are set by position, so their order must match the column order of the
                ' dtmasuksev table in DSWH.
                MyDr1 = DsTrans.Tables("dtmasuksev").NewRow
                MyDr1(0) = intno
                MyDr1(1) = dtdt_topup
                MyDr1(2) = strtype
                MyDr1(3) = strcd_from
                MyDr1(4) = strrefcons
                MyDr1(5) = strremarks
                ' Column 1 gets the trdate value kept in dtdt_topup, while column 6 takes dt_topup
                ' straight from the reader.
                MyDr1(6) = myReader("dt_topup")
                MyDr1(7) = strhour_topup
                MyDr1(8) = myHarga
                MyDr1(9) = strfrom_cd
                MyDr1(10) = strto_cd
                MyDr1(11) = strdr
                MyDr1(12) = strrefno1
                DsTrans.Tables("dtmasuksev").Rows.Add(MyDr1)

            Loop
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try

        mycn.Close()
        ' The report is built after the Try block, so after a read error it still shows whatever
        ' rows were added before the error.
        Dim F1 As New RptFrmMasukSEV
        ' Month, day, hours, minutes and seconds are padded to two digits. For example,
        ' 09:05:07 gives "090507", so the time part has a fixed width.
        Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & _
            Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & _
            Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' The report takes the filled dataset, plus a strprinted parameter made of the upper-cased
        ' user name, the date as yyyyMMdd and the time as HHmmss.
        F1.SetDataSource(DsTrans)
        F1.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' Disposes the report that was shown before, unless it is this same object, so that
        ' repeated previews release the old report.
        If CRptV.ReportSource IsNot F1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = F1

        ' Print and export are turned on only when the caller set intfprint to 1.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        ' The wait cursor set before the query is reset only here; the early return for a bad
        ' range happens before that cursor is set.
        Me.Cursor = Cursors.Default
    End Sub
End Class
