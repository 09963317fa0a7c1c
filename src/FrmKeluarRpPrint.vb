' Prints a report of rows from trhsinefb for the current branch, either over a range of `trno`
' values entered in two boxes or for the whole branch. On load the form fills two in-memory lookup
' tables: one of service numbers and names, drawn from three master tables, and one of product
' codes and descriptions. The preview handler later uses both to turn raw codes into readable
' names. Each box checks an entered number with FTampil1, and FBrw opens a grid browser to pick
' one. BtnPreview_Click copies the query results into a DSWH table and binds the RptFrmKeluarRp
' report to the viewer.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports MySql.Data.MySqlClient

' ReSharper disable StyleCop.SA1633
Public Class FrmKeluarRpPrint
  ''' <summary>
  ''' Used only for its F_con call, which builds every MySQL connection on this form from the
  ''' server, user, password and database settings.
  ''' </summary>
  Dim NorneMex1 As New NorneMex
  Dim NorneMexTra1 As New ObteNiaTra
  ' ReSharper disable once InconsistentNaming
    Dim mySQL As String, myCommand As MySqlCommand
  ''' <summary>
  ''' Product lookup filled once in Load: column 0 holds the product code and column 1 its
  ''' description. The columns have captions but default names, so every read uses the column index.
  ''' </summary>
  Dim DtProduk As New DataTable
  ''' <summary>
  ''' Service lookup filled in Load from three tables, with the msisdn in column 0 and the name in
  ''' column 1. BtnPreview_Click searches it in row order and takes the first match, so a duplicate
  ''' msisdn resolves to whichever table was read first.
  ''' </summary>
  Dim DtSev As New DataTable
  Public strpes As String
  ''' <summary>
  ''' Caller-set prefix for the composed number stored in the report row, for example "K" with trno
  ''' 15 gives "K.15".
  ''' </summary>
  Public strcons As String
  ''' <summary>
  ''' Caller-set switch: only the value 1 shows the viewer's print and export buttons, and any other
  ''' value hides them.
  ''' </summary>
  Public intfprint As Integer
  ''' <summary>
  ''' Puts the cursor back in the first number box every time the form becomes active, not just on
  ''' first show.
  ''' </summary>
  Private Sub FrmKeluarRpPrint_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
    TBoxNo1.Focus()
  End Sub
  Private Sub FrmKeluarRpPrint_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    ' Assumes the form is shown as an MDI child of FrmMain, since the parent's width decides this
    ' form's width.
    Dim MyMain As FrmMain = CType(Me.MdiParent, FrmMain)
    ' Caps the width at 900. A parent narrower than that gives the form the parent's full width,
    ' and the height stays fixed at 504.
    If MyMain.Width >= 900 Then
      Me.Size = New Size(900, 504)
    Else
      Me.Size = New Size(MyMain.Width, 504)
    End If
        TTips.SetToolTip(TBoxNo1, "<INPUT NO. Keluar> untuk panggil No. Keluar yang sudah ada" & vbCrLf &
                         "<RightMouse> OR <F1> Daftar No. Keluar ")
        TTips.SetToolTip(TBoxNo2, "<INPUT NO. Keluar> untuk panggil No. Keluar yang sudah ada" & vbCrLf &
                 "<RightMouse> OR <F1> Daftar No. Keluar ")
    Dim myColumn1 As New DataColumn
    Dim myColumn2 As New DataColumn
        Dim myColumn3 As New DataColumn
        Dim myColumn4 As New DataColumn
        myColumn1.Caption = "Kode"
        myColumn2.Caption = "Nama"
        myColumn3.Caption = "Kode"
        myColumn4.Caption = "Nama"
        DtProduk.Columns.Add(myColumn1)
        DtProduk.Columns.Add(myColumn2)
        DtSev.Columns.Add(myColumn3)
        DtSev.Columns.Add(myColumn4)
        ' The connection is closed after the Try block, so it is also closed when a query fails
        ' partway through.
        Dim myConn As New MySqlConnection
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            myConn.Open()
            mySQL = ""
            DtSev.Rows.Clear()
            ' The TLD table is read for the branch with no `jenis` filter. The SD and RS reads
            ' below keep only `jenis`='1'. All three append to the same DtSev, in this order.
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim mReader As MySqlDataReader
            mReader = myCommand.ExecuteReader
            Dim selnamex, selmsisdnx As String
            Dim sevRow As DataRow
            Do While mReader.Read()
                ' A null name or msisdn becomes an empty string, so lookups later never meet
                ' DBNull.
                selnamex = IIf(IsDBNull(mReader.Item("name")), "", mReader.Item("name"))
                selmsisdnx = IIf(IsDBNull(mReader.Item("msisdn")), "", mReader.Item("msisdn"))
                sevRow = DtSev.NewRow
                sevRow(0) = selmsisdnx
                sevRow(1) = selnamex
                DtSev.Rows.Add(sevRow)
        Loop
            mReader.Close()
            mySQL = "select `name`,`msisdn` from `master_sev_sd` where `branch`=@branch and `jenis`='1' order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mReader = myCommand.ExecuteReader
            Do While mReader.Read()
                selnamex = IIf(IsDBNull(mReader.Item("name")), "", mReader.Item("name"))
                selmsisdnx = IIf(IsDBNull(mReader.Item("msisdn")), "", mReader.Item("msisdn"))
                sevRow = DtSev.NewRow
                sevRow(0) = selmsisdnx
                sevRow(1) = selnamex
                DtSev.Rows.Add(sevRow)
            Loop
            mReader.Close()
            mySQL = "select `name`,`msisdn` from `master_sev_rs` where `branch`=@branch and `jenis`='1' order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mReader = myCommand.ExecuteReader
            Do While mReader.Read()
                selnamex = IIf(IsDBNull(mReader.Item("name")), "", mReader.Item("name"))
                selmsisdnx = IIf(IsDBNull(mReader.Item("msisdn")), "", mReader.Item("msisdn"))
                sevRow = DtSev.NewRow
                sevRow(0) = selmsisdnx
                sevRow(1) = selnamex
                DtSev.Rows.Add(sevRow)
            Loop
            mReader.Close()
            ' Products are not filtered by branch, unlike the three service tables.
            DtProduk.Rows.Clear()
            mySQL = "select `product`,`desc` from `master_product` order by `product`"
            myCommand = New MySqlCommand(mySQL, myConn)
            mReader = myCommand.ExecuteReader
            Dim selnama, selprod As String
            Dim abij As DataRow
            Do While mReader.Read()
                selnama = IIf(IsDBNull(mReader.Item("desc")), "", mReader.Item("desc"))
                selprod = IIf(IsDBNull(mReader.Item("product")), "", mReader.Item("product"))
                abij = DtProduk.NewRow
                abij(0) = selprod
                abij(1) = selnama
                DtProduk.Rows.Add(abij)
            Loop
            mReader.Close()
        Catch myerror As Exception
            ' Any failure stops loading where it happened, so the lookups may be only partly
            ' filled. Preview still runs and simply leaves unmatched codes as they are.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        myConn.Close()
    End Sub
    ''' <summary>
    ''' Toggles the criteria panel between collapsed (height 30) and expanded (height 122). It moves
    ''' the report viewer's top padding to match so the viewer is not hidden behind the panel.
    ''' </summary>
    Private Sub Lblmin_Click(sender As System.Object, e As System.EventArgs) Handles Lblmin.Click
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    Private Sub TBoxNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Right-click opens the browser filtered toward the current text and writes back the
            ' chosen number, or the unchanged text if nothing was picked.
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
    End Sub
    Private Sub TBoxNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
        ' Enter with a non-empty value checks that the number exists for the branch. An unknown
        ' number clears the box and keeps focus there. An empty box skips the check and just moves
        ' on.
        If e.KeyCode = Keys.Enter Then
            ErrProv.SetError(TBoxNo1, "")
            If TBoxNo1.Text.Trim <> "" Then
                If Not FTampil1(TBoxNo1.Text) Then
                    ErrProv.SetError(TBoxNo1, "No. Keluar tidak ketemu")
                    TBoxNo1.Text = ""
                    TBoxNo1.Focus()
                    Return
                Else
                    ' Copies a valid first number into the second box, so pressing Enter twice
                    ' previews a single-number range, for example 120 to 120.
                    TBoxNo2.Text = TBoxNo1.Text
                End If
            End If
            TBoxNo2.Focus()
        End If
    End Sub
    Private Sub TBoxNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
    End Sub
    ''' <summary>
    ''' Same as the first box's handler, except a valid value is not copied anywhere and focus moves
    ''' to the preview button.
    ''' </summary>
    Private Sub TBoxNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            ErrProv.SetError(TBoxNo2, "")
            If TBoxNo2.Text.Trim <> "" Then
                If Not FTampil1(TBoxNo2.Text) Then
                    ErrProv.SetError(TBoxNo2, "No. Keluar tidak ketemu")
                    TBoxNo2.Text = ""
                    TBoxNo2.Focus()
                    Return
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows a modal grid of branch transactions and returns the chosen `trno`, or myvar2
    ''' unchanged. Only the "trno" key (any case) does anything; any other key returns myvar2 at
    ''' once.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Resets the shared browse results so a selection left over from an earlier browse cannot
        ' be taken as this one's answer.
        mybrw1 = "" : mybrw2 = "" : mybrw3 = "" : mybrw4 = ""
        mybrwcol1 = "" : mybrwcol2 = "" : mybrwcol3 = ""
        Dim BrwData As String = ""
        Dim Ds As New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                Dim myRowMF As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim MyBrw As New FrmBrowse
                Dim Myconn As New MySqlConnection
                Myconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                ' When intspecial is 1 every branch transaction is listed. Otherwise the join on
                ' master_user keeps rows whose `grpe` matches a group whose `dep` equals strodep.
                ' `distinct` drops the duplicates the join can produce.
                If intspecial = 1 Then
                    BrwData = "select distinct a.`trno`,a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp` " & _
                              "from `trhsinefb` a where a.`branch`=@branch order by a.`trno`"
                Else
                    BrwData = "select distinct a.`trno`,a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp` " & _
                              "from `trhsinefb` a, `master_user` b where a.`grpe`=b.`group` and a.`branch`=@branch and b.`dep`=@dep" & _
                              " order by a.`trno`"
                End If
                Dim MyAdapter As New MySqlDataAdapter(BrwData, Myconn)
                MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                MyAdapter.SelectCommand.Parameters.AddWithValue("@dep", strodep)
                Dim DtColumn As New DataColumn
                Dim i As Integer
                Dim selected_data As String
                Dim SelCol As Short
                Dim myRowSD As Infragistics.Win.UltraWinGrid.UltraGridRow
        MyAdapter.Fill(Ds, "MyTable")
        ' Renames each column to a display caption by position: SelCol starts at 0 and advances
        ' once per column. A column with no case here keeps its original name.
        For Each DtColumn In Ds.Tables("MyTable").Columns
          selected_data = DtColumn.ColumnName
          Select Case DtColumn.ColumnName
            Case "trno"
              selected_data = "No. Keluar/Mutasi"
                    Case "trdate"
                        selected_data = "Tgl Keluar/Mutasi"
                    Case "jenis"
                        selected_data = "Jenis Produk"
                    Case "produk"
                        selected_data = "Produk / MSISDN Electric"
                    Case "produk1"
                        selected_data = "Produk Electric"
                    Case "rp"
                        selected_data = "Jumlah Rp"
                End Select
                Ds.Tables("MyTable").Columns(SelCol).ColumnName = selected_data
                SelCol += 1
            Next DtColumn
            MyBrw.DtGrid.Text = "Daftar Keluar/Mutasi Rp."
            MyBrw.DtGrid.DataSource = Ds
            MyBrw.DtGrid.DataMember = "MyTable"
            MyBrw.Name = "frmBrowse"
            For Each myRowSD In MyBrw.DtGrid.Rows
                ' Cell 2 is the `jenis` column. Codes 1 to 4 become labels, and any other code is
                ' shown as stored.
                Select Case myRowSD.Cells(2).Text
                    Case "1"
                        myRowSD.Cells(2).Value = "Produk"
                    Case "2"
                        myRowSD.Cells(2).Value = "TLD"
                    Case "3"
                        myRowSD.Cells(2).Value = "SD"
                    Case "4"
                        myRowSD.Cells(2).Value = "RS"
                End Select
                ' The counter rises before the test, so the 1st, 3rd, 5th and later rows get the
                ' khaki background.
                i += 1
                If (i Mod 2) = 1 Then
                    myRowSD.CellAppearance.BackColor = Color.Khaki
                    myRowSD.CellAppearance.BackColor2 = Color.White
                    myRowSD.CellAppearance.BackGradientStyle = GradientStyle.None
                End If
            Next
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 80
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 100
            ' Column 5 is `rp`, shown with a currency mask and group separators.
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeBoth
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 150
            MyBrw.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn"
            If myvar2.Trim <> "" Then
                ' Case-insensitive prefix match on the number column. Typing "12" activates the
                ' first row whose number starts with "12", such as "120" or "1204".
                For Each myRowMF In MyBrw.DtGrid.Rows
                    If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(myRowMF.Cells(0).Text.ToLower, _
                                                                        myvar2.Trim.Length) Then
                        myRowMF.Activated = True
                        Exit For
                    End If
                Next
            End If
            MyBrw.ShowDialog()
            MyBrw.Dispose()
            ' mybrw1 was emptied at the start, so a non-empty value after the dialog is the pick
            ' from this browse.
            If mybrw1 <> "" Then
                myvar2 = mybrw1
            End If
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Returns True only when at least one trhsinefb row has this `trno` in the current branch. A
    ''' failed query shows the error and leaves the count at 0, so the result is False.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
    Me.Cursor = Cursors.WaitCursor
    Dim myConn As New MySqlConnection
    myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
    Dim mkcount As Integer = 0
    Dim mySQL As String
    mySQL = ""
        mySQL = "select count(`trno`) as jlh from trhsinefb where `branch`=@branch and `trno` =@trno"
    Dim FIDReader As MySqlDataReader
    FTampil1 = False
    Try
      Dim cmd As New MySqlCommand(mySQL, myConn)
      cmd.Parameters.AddWithValue("@branch", strgbra)
      cmd.Parameters.AddWithValue("@trno", strSAno)
      myConn.Open()
      FIDReader = cmd.ExecuteReader
      ' The count query returns one row; a null count is treated as 0.
      Do While FIDReader.Read
          mkcount = IIf(IsDBNull(FIDReader!jlh), 0, FIDReader!jlh)
      Loop
      FIDReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
    myConn.Close()
    If mkcount > 0 Then
      FTampil1 = True
    End If
    ' Restores the cursor on both outcomes, because nothing above returns early.
    Me.Cursor = Cursors.Default
  End Function
  Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
    Close()
  End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim NNoKeluar1, NNoKeluar2 As Integer
        NNoKeluar1 = 0 : NNoKeluar2 = 0
        ErrProv.Clear()
        ' An empty box is allowed and leaves its number at 0. Non-numeric text is rejected before
        ' any database work starts.
        If TBoxNo1.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxNo1.Text.Trim, NNoKeluar1) Then
            ErrProv.SetError(TBoxNo1, "No. Keluar tidak ketemu")
            TBoxNo1.Focus()
            Return
        End If
        If TBoxNo2.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxNo2.Text.Trim, NNoKeluar2) Then
            ErrProv.SetError(TBoxNo2, "No. Keluar tidak ketemu")
            TBoxNo2.Focus()
            Return
        End If
        ' Empty boxes count as 0 here. First 5 with second empty gives 0 < 5, which is rejected.
        ' First empty with second 5 gives 5 >= 0, which passes.
        If NNoKeluar2 < NNoKeluar1 Then
            ErrProv.SetError(TBoxNo1, "No. Keluar Sampai tidak boleh lebih kecil dari No. Keluar Dari")
            TBoxNo1.Focus()
            Return
        End If
        Dim myConn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim wsql As String = ""
    myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
    Dim myDSRClock As New DSWH
        Try
            myConn.Open()
            ' A blank box in either position drops the range filter, and every branch transaction
            ' is printed.
            If TBoxNo1.Text.Trim = "" Or TBoxNo2.Text.Trim = "" Then
        ' Field `produk` is read twice, once raw and once aliased as `produk1`, while field
        ' `produk1` comes back as `produk2`. So wprodname and wprod1 both start as `produk`.
        wsql = "select a.`trno`,a.`trdate`,a.`jenis`,a.`remarks`,a.`produk`,a.`produk1` as `produk2` ,a.`produk` as `produk1`,a.`rp`,a.`jns_cus`"
                wsql = wsql & "from trhsinefb a where a.`branch`=@branch order by a.`trno`"
            Else
        wsql = "select a.`trno`,a.`trdate`,a.`jenis`,a.`remarks`,a.`produk`,a.`produk1` as `produk2`,a.`produk` as `produk1`,a.`rp`,a.`jns_cus`"
        wsql = wsql & "from trhsinefb a where a.`branch`=@branch AND (a.`trno` BETWEEN @no1 AND @no2) order by a.`trno`"
            End If
            Dim cmd As New MySqlCommand(wsql, myConn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            ' Both range parameters are added even for the unfiltered query. They are bound as the
            ' typed text, not the parsed integers.
            cmd.Parameters.AddWithValue("@no1", TBoxNo1.Text)
            cmd.Parameters.AddWithValue("@no2", TBoxNo2.Text)
            Dim mrd As MySqlDataReader
            mrd = cmd.ExecuteReader
            Dim mkljenis, mtrnocons, mjenis, mremarks As String
            Dim mtrno As Integer
            Dim wprodname, wprod, wprod1, wprod2 As String
            Dim mrp As Decimal
            Dim datatrdate As Date
            Dim abij As DataRow
            Dim i, j, wk, wc As Integer
            myDSRClock.Tables("DtKeluarRp").Clear()
            Do While mrd.Read()
                ' The number is read as a 32-bit integer. mtrnocons joins the caller's strcons
                ' prefix and that number with a dot.
                mtrno = IIf(IsDBNull(mrd.GetInt32("trno")), 0, mrd.GetInt32("trno"))
                mtrnocons = strcons & "." & mtrno
                datatrdate = mrd.Item("trdate")
                mjenis = IIf(IsDBNull(mrd.Item("jenis")), "", mrd.Item("jenis"))
                mremarks = IIf(IsDBNull(mrd.Item("remarks")), "", mrd.Item("remarks"))
                wprodname = IIf(IsDBNull(mrd.Item("produk")), "", mrd.Item("produk"))
                wprod1 = IIf(IsDBNull(mrd.Item("produk1")), "", mrd.Item("produk1"))
                wprod2 = IIf(IsDBNull(mrd.Item("produk2")), "", mrd.Item("produk2"))
                mkljenis = IIf(IsDBNull(mrd.Item("jns_cus")), "", mrd.Item("jns_cus"))
                mrp = IIf(IsDBNull(mrd.Item("rp")), 0, mrd.Item("rp"))
                ' For product rows (jenis 1) the `produk` code is replaced by its description, and
                ' wprod1 keeps the bare code. Any other jenis treats `produk` as an msisdn: a
                ' match in DtSev gives "Name (msisdn)", and the `produk1` field's product code
                ' becomes "Desc (code)". With no match, the raw value stays.
                If mjenis = "1" Then
                    For wc = 0 To DtProduk.Rows.Count - 1
                        If wprod1 = DtProduk.Rows(wc).Item(0) Then
                            wprodname = DtProduk.Rows(wc).Item(1)
                            Exit For
                        End If
                    Next
                Else
                    For wc = 0 To DtSev.Rows.Count - 1
                        If wprod1 = DtSev.Rows(wc).Item(0) Then
                            wprodname = DtSev.Rows(wc).Item(1) & " (" & wprod1 & ")"
                            Exit For
                        End If
                    Next
                    For wc = 0 To DtProduk.Rows.Count - 1
                        If wprod2 = DtProduk.Rows(wc).Item(0) Then
                            wprod1 = DtProduk.Rows(wc).Item(1) & " (" & wprod2 & ")"
                            Exit For
                        End If
                    Next
                End If
                ' Code-to-label mapping, the same one the browser uses. The match against jenis 1
                ' above has to run first, because it needs the raw code.
                Select Case mjenis
                    Case "1"
                        mjenis = "Produk"
                    Case "2"
                        mjenis = "TLD"
                    Case "3"
                        mjenis = "SD"
                    Case "4"
                        mjenis = "RS"
                End Select
                ' Codes 1 and 2 become "Non Cabang" and "Cabang"; any other value is kept as read.
                Select Case mkljenis
                    Case "1"
                        mkljenis = "Non Cabang"
                    Case "2"
                        mkljenis = "Cabang"
                End Select
                ' Fields are set by position, so this order has to line up with the column order
                ' of DtKeluarRp in DSWH.
                abij = myDSRClock.Tables("DtKeluarRp").NewRow
                abij(0) = mtrno
                abij(1) = datatrdate
                abij(2) = mjenis
                abij(3) = mremarks
                abij(4) = wprodname
                abij(5) = wprod1
                abij(6) = mrp
                abij(7) = mtrnocons
                abij(8) = mkljenis
                myDSRClock.Tables("DtKeluarRp").Rows.Add(abij)
            Loop
            mrd.Close()
        Catch myerror As Exception
            ' A read error keeps the rows already added, and the report below still opens with
            ' them.
            MessageBox.Show("Error code " + myerror.Message)
        End Try
        myConn.Close()
        '**** REPORT ****
        Dim MyReportToPrint As New RptFrmKeluarRp
        Dim stQuery As String
        ' The date and time parts are zero-padded. For example, 9:05:07 becomes "090507".
        stQuery = "Printed by: " + strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The report binds the whole dataset, and strprinted carries the upper-cased user name and
        ' the print time.
        MyReportToPrint.SetDataSource(myDSRClock)
        MyReportToPrint.SetParameterValue("strprinted", stQuery)
        CRptV.Visible = True
        ' Disposes the previous report, if it can be disposed, before replacing it, so repeated
        ' previews do not keep earlier report objects alive.
        If CRptV.ReportSource IsNot MyReportToPrint AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = MyReportToPrint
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
' ReSharper restore StyleCop.SA1633
