' Builds a printable daily sales report for a range of request numbers and shows it in a Crystal
' Reports viewer. Load reads salespeople, products, a grouped product template, the company name
' and the branch list into in-memory tables. The number boxes check each entered number with
' FTampil1 and can open a browse list. BtnPreview_Click joins header and detail rows, lays each
' request out along the template with running group totals, adds a per-request count from a second
' query, and binds the result to one of three report layouts. Load has to run before preview,
' because the preview reads every table and name that Load fills.
Imports MySql.Data.MySqlClient

Public Class FrmJualHarianPrint
    ''' <summary>
    ''' F_con is called with the same server, user, password and database globals each time a query
    ''' here needs a MySqlConnection.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' DtSales, DtSetItem, DtBra and DtProduct are filled only in Load and are then read by
    ''' BtnPreview_Click; their columns have no names, so every read uses column position.
    ''' </summary>
    Dim DtSales As New DataTable
    Dim DtSetItem As New DataTable
    Dim DtBra As New DataTable
    Dim DtProduct As New DataTable
    ''' <summary>
    ''' When set to 1, the report viewer shows its print and export buttons; any other value hides
    ''' both.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Goes before the request number in the report label, giving "No. Permintaan : " &amp; strcons
    ''' &amp; "." &amp; number.
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' Set in Load from master_company and copied into column 0 of every report row.
    ''' </summary>
    Public strcomp As String
    ''' <summary>
    ''' Set in Load to the name of the branch whose code equals strgbra; shown after "CABANG : " in
    ''' column 6.
    ''' </summary>
    Public strbrap As String

    ''' <summary>
    ''' Activated fires every time the form regains focus, so the cursor goes back to the first
    ''' number box each time.
    ''' </summary>
    Private Sub FrmJualHarianPrint_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        TBoxNo1.Focus()
    End Sub

    Private Sub FrmJualHarianPrint_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim frmMdi As FrmMain
        ' The MDI parent is assigned to a FrmMain variable, so the form must be opened as a child
        ' of FrmMain; otherwise frmMdi is Nothing and the width test fails.
        frmMdi = Me.MdiParent
        ' Width is capped at 900: a 1280-wide parent gives 900x504, and an 800-wide parent gives
        ' 800x504.
        If frmMdi.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(frmMdi.Width, 504)
        End If

        TTips.SetToolTip(TBoxNo1, "<INPUT NO. Permintaan> untuk panggil No. Permintaan yang sudah ada" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar No. Permintaan ")
        TTips.SetToolTip(TBoxNo2, "<INPUT NO. Permintaan> untuk panggil No. Permintaan yang sudah ada" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar No. Permintaan ")

        ' These columns get no ColumnName, so ADO.NET names them Column1, Column2 and so on when
        ' they are added; the captions only label them, and all code reads them by index.
        Dim Dcode As New DataColumn
        Dim Dname As New DataColumn
        Dim Dnamep As New DataColumn
        Dim Dproduct As New DataColumn
        Dim Ddesc As New DataColumn
        Dim DProduct1 As New DataColumn
        Dim Ddesc1 As New DataColumn
        Dim DBrcode As New DataColumn
        Dim DBrname As New DataColumn

        ' DtSales holds 0 code and 1 name; DtBra holds 0 code and 1 name.
        Dcode.Caption = "Kode"
        Dname.Caption = "Nama"
        Dnamep.Caption = "Nama"
        Dproduct.Caption = "product"
        Ddesc.Caption = "desc"
        DProduct1.Caption = "product"
        Ddesc1.Caption = "desc"
        DBrcode.Caption = "Kode"
        DBrname.Caption = "Nama"


        'add columns to dtproduct
        DtSales.Columns.Add(Dcode)
        DtSales.Columns.Add(Dname)
        ' DtSetItem layout is 0 group name, 1 product code (empty on header, total and blank
        ' rows), 2 product description or a "TTL <group>" label.
        DtSetItem.Columns.Add(Dnamep)
        DtSetItem.Columns.Add(Dproduct)
        DtSetItem.Columns.Add(Ddesc)
        ' DtProduct maps 0 product code to 1 description and serves as the lookup while DtSetItem
        ' is built.
        DtProduct.Columns.Add(DProduct1)
        DtProduct.Columns.Add(Ddesc1)


        DtBra.Columns.Add(DBrcode)
        DtBra.Columns.Add(DBrname)

        Dim MyConH As New MySqlConnection
        ' One connection is kept open for all five queries; each reader is closed before the next
        ' command runs, because a MySqlConnection allows only one open reader at a time.
        MyConH = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim myreader As MySqlDataReader
        ' Any failure shows the message and leaves the tables filled only up to that point; the
        ' connection is still closed after the Try block.
        Try
            MyConH.Open()
            mySQL = "select `code`, `name` from `master_" & _
                    "sales` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, MyConH)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            Dim nnama As String
            Dim ncode As String

            While myreader.Read
                ' NULL name or code columns become empty strings, so the later comparisons against
                ' strings never meet DBNull.
                nnama = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                ncode = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))

                Dim drow As DataRow
                drow = DtSales.NewRow
                drow(0) = ncode
                drow(1) = nnama


                DtSales.Rows.Add(drow)
            End While
            myreader.Close()

            ' Products must be loaded before the trdppjfb query, because that loop looks up each
            ' description in DtProduct.
            mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            myCommand = New MySqlCommand(mySQL, MyConH)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                nnama = IIf(IsDBNull(myreader.Item("desc")), "", myreader.Item("desc"))
                ncode = IIf(IsDBNull(myreader.Item("product")), "", myreader.Item("product"))

                Dim drow3 As DataRow
                drow3 = DtProduct.NewRow
                drow3(0) = ncode
                drow3(1) = nnama


                DtProduct.Rows.Add(drow3)
            End While
            myreader.Close()

            ' Rows come sorted by name and then line, so each group's rows arrive together in
            ' their own order; a row with an empty product marks the start of a group.
            mySQL = "SELECT `name`,`product` FROM  `trdppjfb` where `branch`=@branch order by `name`,`line`"
            myCommand = New MySqlCommand(mySQL, MyConH)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            Dim iRw As Int16
            Dim ncodep As String
            Dim nnamep As String
            iRw = 0
            nnama = ""
            nnamep = ""

            ' Example: input (A,""),(A,P1),(A,P2),(B,""),(B,P3) produces A header, P1, P2, "TTL
            ' A", a blank row, B header, P3, and "TTL B" after the loop.
            While myreader.Read
                iRw = iRw + 1
                nnama = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                ncode = IIf(IsDBNull(myreader.Item("product")), "", myreader.Item("product"))
                ncodep = ""
                ' Linear search of DtProduct; a code not found there leaves the description empty,
                ' but the row is still added as a product row.
                If ncode <> "" Then
                    For Each drowpro As DataRow In DtProduct.Rows
                        If ncode = drowpro(0) Then
                            ncodep = drowpro(1)
                            Exit For
                        End If
                    Next
                End If
                ' An empty-product row after the first row closes the previous group with a total
                ' row and a blank separator, using nnamep, the name of the row just before it. A
                ' name change without an empty-product row adds no total.
                If ncode = "" And iRw > 1 Then
                    Dim drows3 As DataRow
                    drows3 = DtSetItem.NewRow
                    drows3(0) = nnamep
                    drows3(1) = ""
                    drows3(2) = "TTL " & nnamep
                    DtSetItem.Rows.Add(drows3)
                    drows3 = DtSetItem.NewRow
                    drows3(0) = ""
                    drows3(1) = ""
                    drows3(2) = ""
                    DtSetItem.Rows.Add(drows3)
                End If

                Dim drows As DataRow
                drows = DtSetItem.NewRow
                drows(0) = nnama
                drows(1) = ncode
                drows(2) = ncodep
                DtSetItem.Rows.Add(drows)

                ' Remembers this row's name so the next group header can label the previous
                ' group's total.
                nnamep = nnama
            End While
            myreader.Close()
            ' Closes the last group, which no later header row can close; nnama holds the last row
            ' read.
            If DtSetItem.Rows.Count > 0 And nnama <> "" Then
                Dim drows3 As DataRow
                drows3 = DtSetItem.NewRow
                drows3(0) = nnama
                drows3(1) = ""
                drows3(2) = "TTL " & nnama
                DtSetItem.Rows.Add(drows3)
            End If

            ' If several rows match, the last one read sets strcomp; if none match, strcomp keeps
            ' its earlier value.
            mySQL = "select `name` from master_company where `code`=@code"
            myCommand = New MySqlCommand(mySQL, MyConH)
            myCommand.Parameters.AddWithValue("@code", strocom)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                strcomp = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
            End While
            myreader.Close()

            ' Every returned branch goes into DtBra so codes can later be turned into names for
            ' sales type "1".
            mySQL = "select `code`,`name` from `master_branch` where `branch`=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, MyConH)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            Dim ncodeB As String
            Dim nnameB As String
            While myreader.Read
                nnameB = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                ncodeB = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                If ncodeB = strgbra Then strbrap = nnameB

                Dim drowh As DataRow
                drowh = DtBra.NewRow
                drowh(0) = ncodeB
                drowh(1) = nnameB


                DtBra.Rows.Add(drowh)
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try


        MyConH.Close()
    End Sub

    ''' <summary>
    ''' Toggles the criteria box between collapsed (30) and expanded (122) and moves the viewer's
    ''' top padding to match (44 or 130) so it stays below the box; any height other than 30 counts
    ''' as expanded.
    ''' </summary>
    Private Sub Lblmin_Click(sender As Object, e As System.EventArgs) Handles Lblmin.Click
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

    Private Sub TBoxNo1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click opens the list from FrmJualHarian.FBrw, and its return value replaces
            ' the box text.
            TBoxNo1.Text = FrmJualHarian.FBrw("trno", TBoxNo1.Text)
        End If
    End Sub

    Private Sub TBoxNo1_Keyup(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo1.Text = FrmJualHarian.FBrw("trno", TBoxNo1.Text)
        End If
        ' Enter checks a non-empty number with FTampil1. An empty box skips the check and focus
        ' moves on, which leaves the range open.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxNo1.Text.Trim <> "" Then
                If Not FTampil1(Me.TBoxNo1.Text) Then
                    ErrProv.SetError(TBoxNo1, "No. Permintaan tidak ketemu")
                    TBoxNo1.Text = ""
                    TBoxNo1.Focus()
                    Exit Sub
                Else
                    ' A found number is copied into the second box, so pressing Enter twice
                    ' selects a range of just that one request.
                    TBoxNo2.Text = TBoxNo1.Text
                End If
            End If
            TBoxNo2.Focus()
        End If
    End Sub
    Private Sub TBoxNo2_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo2.Text = FrmJualHarian.FBrw("trno", TBoxNo2.Text)
        End If
    End Sub

    Private Sub TBoxNo2_Keyup(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo2.Text = FrmJualHarian.FBrw("trno", TBoxNo2.Text)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If Me.TBoxNo2.Text.Trim <> "" Then
                ' Unlike the first box, a found number is not copied anywhere; focus goes to the
                ' preview button.
                If Not FTampil1(Me.TBoxNo2.Text) Then
                    ErrProv.SetError(TBoxNo2, "No. Permintaan tidak ketemu")
                    TBoxNo2.Text = ""
                    TBoxNo2.Focus()
                    Exit Sub
                End If
            End If
            Me.BtnPreview.Focus()
        End If


    End Sub
    ''' <summary>
    ''' Returns True when trhppjfa has at least one row for the current branch with this trno. A
    ''' query error shows a message and returns False, because the count stays 0.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim MyConH As New MySqlConnection
        MyConH = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DR1 As MySqlDataReader
        Dim mysql1 As String
        Dim nPjno As String = ""
        Dim jlh As Integer = 0
        Dim Ntemu As Boolean = False

        mysql1 = "select count(`trno`) as jlh from trhppjfa where `branch`=@branch and `trno` =@trno"
        Try
            MyConH.Open()
            Dim cmd As MySqlCommand = New MySqlCommand(mysql1, MyConH)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@trno", strSAno)
            DR1 = cmd.ExecuteReader

            While DR1.Read
                ' COUNT gives one row; a NULL count is read as 0.
                jlh = IIf(IsDBNull(DR1.Item("jlh")), 0, DR1.Item("jlh"))
            End While
            DR1.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        MyConH.Close()
        If jlh > 0 Then
            Ntemu = True
        End If
        Me.Cursor = Cursors.Default
        Return Ntemu
    End Function

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the range, fills the typed report table from two queries, then binds it to the chosen
    ''' layout. Column meanings come from the code below: 9 to 13 are summed amounts, 17 is
    ''' 9+11+12-10, 18 is 17-13, 19 is the group name, and 20 is the count from the second query.
    ''' </summary>
    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        Dim vAwal As Integer = 0
        Dim vAkhir As Integer = 0
        ' A non-empty box must parse as an integer; an empty box leaves its bound at 0.
        If TBoxNo1.Text.Trim <> "" AndAlso Not Integer.TryParse(Me.TBoxNo1.Text.Trim, vAwal) Then
            ErrProv.SetError(TBoxNo1, "No. Permintaan tidak ketemu")
            TBoxNo1.Focus()
            Exit Sub
        End If
        If TBoxNo2.Text.Trim <> "" AndAlso Not Integer.TryParse(Me.TBoxNo2.Text.Trim, vAkhir) Then
            ErrProv.SetError(TBoxNo2, "No. Permintaan tidak ketemu")
            TBoxNo2.Focus()
            Exit Sub
        End If
        ' For example, 12 to 10 is rejected. Because an empty second box gives 0, filling only the
        ' first box with a positive number is also rejected here.
        If vAkhir < vAwal Then
            ErrProv.SetError(TBoxNo1, "No. Permintaan Sampai tidak boleh lebih kecil dari No. Permintaan Dari")
            TBoxNo1.Focus()
            Exit Sub
        End If

        Dim Conn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim msql As String = ""
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DtPrint As New DSPenjualan
        Dim dataSJPrint As DataRow
        Dim strtipe As String
        Dim strsales As String
        Dim strNoMinta As String
        Dim strremarks As String
        Dim strProduct As String
        Dim decSaldoAwal As Decimal
        Dim decTarik As Decimal
        Dim decMinta1 As Decimal
        Dim decMinta2 As Decimal
        Dim decJual As Decimal
        Dim decSaldoAhir As Decimal
        Dim decTTLJualFPak As Decimal
        Dim trdate As Date
        Dim nRef_no As Integer
        Dim Cmd As MySqlCommand
        Dim MyRead As MySqlDataReader
        Dim adaD As Boolean
        Dim ndataTl As DataRow
        Dim ndataPortal As DataRow
        Dim ndataD As DataRow
        Dim dataSJ As DataRow
        Dim dataSJP As DataRow
        Dim jlhx As Integer
        Try
            Conn.Open()
            ' If either box is empty, every request of the branch is read; otherwise only trno
            ' values BETWEEN the two box texts are read.
            If TBoxNo1.Text.Trim = "" Or TBoxNo2.Text.Trim = "" Then
                msql = "select a.`trno`,a.`trdate`,a.`type_sales`,a.`sales`,a.`Remarks`,a.`total_jual_sev`,a.`total_jual_fisik`,b.`product`,b.`colli`,b.`location`,b.`saldo_awal`,b.`tarik`,b.`minta1`,b.`minta2`,b.`jual` "
                msql = msql & "from trhppjfa a,trdppjfa b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch order by a.`trno`"

            Else
                msql = "select a.`trno`,a.`trdate`,a.`type_sales`,a.`sales`,a.`Remarks`,a.`total_jual_sev`,a.`total_jual_fisik`,b.`product`,b.`colli`,b.`location`,b.`saldo_awal`,b.`tarik`,b.`minta1`,b.`minta2`,b.`jual` "
                msql = msql & "from trhppjfa a,trdppjfa b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch AND (a.`trno` BETWEEN @no1 AND @no2) order by a.`trno`"
            End If

            Cmd = New MySqlCommand(msql, Conn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            ' The range parameters are bound from the raw box text, not from the parsed integers.
            Cmd.Parameters.AddWithValue("@no1", TBoxNo1.Text)
            Cmd.Parameters.AddWithValue("@no2", TBoxNo2.Text)
            MyRead = Cmd.ExecuteReader()
            ' The report table starts empty, so rows appended below belong only to this preview.
            DtPrint.Tables("dtjualharian").Rows.Clear()
            While MyRead.Read
                nRef_no = IIf(IsDBNull(MyRead.GetInt32("trno")), 0, MyRead.GetInt32("trno"))
                ' For example, strcons "X" and request 15 give "No. Permintaan : X.15".
                strNoMinta = "No. Permintaan : " & strcons & "." & nRef_no
                trdate = CDate(MyRead("trdate"))
                strtipe = IIf(IsDBNull(MyRead("type_sales")), "", MyRead("type_sales"))
                strsales = IIf(IsDBNull(MyRead("sales")), "", MyRead("sales"))
                strremarks = IIf(IsDBNull(MyRead("remarks")), "", MyRead("remarks"))
                strProduct = IIf(IsDBNull(MyRead("product")), "", MyRead("product"))
                decSaldoAwal = If(IsDBNull(MyRead("saldo_awal")), 0D, MyRead.GetDecimal("saldo_awal"))
                decTarik = If(IsDBNull(MyRead("tarik")), 0D, MyRead.GetDecimal("tarik"))
                decMinta1 = If(IsDBNull(MyRead("minta1")), 0D, MyRead.GetDecimal("minta1"))
                decMinta2 = If(IsDBNull(MyRead("minta2")), 0D, MyRead.GetDecimal("minta2"))
                decJual = If(IsDBNull(MyRead("jual")), 0D, MyRead.GetDecimal("jual"))
                decSaldoAhir = If(IsDBNull(MyRead("total_jual_sev")), 0D, MyRead.GetDecimal("total_jual_sev"))
                decTTLJualFPak = If(IsDBNull(MyRead("total_jual_fisik")), 0D, MyRead.GetDecimal("total_jual_fisik"))

                ' Sales type "4" resolves the code through the salespeople list, and type "1"
                ' through the branch list; other types, or codes not found, keep the raw value.
                If strtipe = "4" Then
                    For Each ndataD In DtSales.Rows
                        If ndataD(0) = strsales Then
                            strsales = ndataD(1)
                            Exit For
                        End If
                    Next
                End If
                If strtipe = "1" Then
                    For Each ndataTl In DtBra.Rows
                        If ndataTl(0) = strsales Then
                            strsales = ndataTl(1)
                            Exit For
                        End If
                    Next
                End If
                ' adaD becomes True once any report row already carries this request number, which
                ' means the template was already laid out for it and only the amounts need adding.
                adaD = False
                For Each ndataD In DtPrint.Tables("dtjualharian").Rows
                    If ndataD(1) = nRef_no Then
                        adaD = True
                        ' Only the first row whose product code in column 15 matches gets the
                        ' amounts. Example: saldo 10, tarik 2, minta1 5, minta2 3 and jual 4 give
                        ' column 17 = 10+5+3-2 = 16 and column 18 = 16-4 = 12.
                        If ndataD(15) = strProduct Then
                            ndataD(9) = ndataD(9) + decSaldoAwal
                            ndataD(10) = ndataD(10) + decTarik
                            ndataD(11) = ndataD(11) + decMinta1
                            ndataD(12) = ndataD(12) + decMinta2
                            ndataD(13) = ndataD(13) + decJual
                            ndataD(17) = ndataD(9) + ndataD(11) + ndataD(12) - ndataD(10)
                            ndataD(18) = ndataD(17) - ndataD(13)
                            For Each ndataPortal In DtPrint.Tables("dtjualharian").Rows
                                ' The group's total row is found by the same request, the same
                                ' group name in column 19, and a label starting with "TTL".
                                If ndataPortal(1) = nRef_no And ndataPortal(19) = ndataD(19) And Strings.Left(ndataPortal(8), 3) = "TTL" Then
                                    ndataPortal(9) = ndataPortal(9) + decSaldoAwal
                                    ndataPortal(10) = ndataPortal(10) + decTarik
                                    ndataPortal(11) = ndataPortal(11) + decMinta1
                                    ndataPortal(12) = ndataPortal(12) + decMinta2
                                    ndataPortal(13) = ndataPortal(13) + decJual
                                    ' The total row receives this record's own contribution, not
                                    ' the product row's running value, so earlier records are not
                                    ' counted twice.
                                    ndataPortal(17) = ndataPortal(17) + decSaldoAwal + decMinta1 + decMinta2 - decTarik
                                    ndataPortal(18) = ndataPortal(18) + decSaldoAwal + decMinta1 + decMinta2 - decTarik - decJual
                                    Exit For
                                End If
                            Next

                            Exit For
                        End If
                    End If
                Next
                ' The first detail line of a request copies the whole DtSetItem template, so every
                ' request shows all groups and products, including those with no figures.
                If Not adaD Then
                    Dim iNo As Int16 = 0
                    For Each dataSJ In DtSetItem.Rows
                        dataSJPrint = DtPrint.Tables("dtjualharian").NewRow
                        dataSJPrint(0) = strcomp
                        dataSJPrint(1) = nRef_no
                        dataSJPrint(2) = strNoMinta
                        dataSJPrint(3) = trdate
                        dataSJPrint(4) = strsales
                        dataSJPrint(5) = strremarks
                        dataSJPrint(6) = "CABANG : " & strbrap
                        dataSJPrint(14) = decSaldoAhir
                        dataSJPrint(16) = decTTLJualFPak
                        ' Template rows are sorted into four kinds: group header (flag 1, group
                        ' name), total row (flag 0, "TTL" label), product row (flag 0, numbered
                        ' description, product code in column 15), and blank separator (flag 1).
                        If dataSJ(0) <> "" Then
                            If dataSJ(1) = "" Then
                                If dataSJ(2) = "" Then
                                    iNo = 0
                                    dataSJPrint(7) = 1
                                    dataSJPrint(8) = dataSJ(0)
                                Else
                                    iNo = 0
                                    dataSJPrint(7) = 0
                                    dataSJPrint(8) = dataSJ(2)
                                End If
                            Else
                                ' Numbering starts again after each header or total row: the
                                ' products of a group read "  1. desc", "  2. desc", and so on.
                                iNo = iNo + 1
                                dataSJPrint(7) = 0
                                dataSJPrint(8) = "  " & iNo & ". " & dataSJ(2)
                                dataSJPrint(15) = dataSJ(1)
                            End If
                        Else
                            dataSJPrint(7) = 1
                        End If

                        ' Column 19 carries the group name on every row, including the total row;
                        ' this lets the total row be found later. Separators carry an empty name.
                        dataSJPrint(19) = dataSJ(0)

                        DtPrint.Tables("dtjualharian").Rows.Add(dataSJPrint)
                    Next

                    ' After the layout is copied, the amounts go into the first matching product
                    ' row of this request; a product that is not in the template adds nothing.
                    For Each dataSJP In DtPrint.Tables("dtjualharian").Rows
                        If dataSJP(1) = nRef_no AndAlso dataSJP(15) = strProduct Then
                            dataSJP(9) = dataSJP(9) + decSaldoAwal
                            dataSJP(10) = dataSJP(10) + decTarik
                            dataSJP(11) = dataSJP(11) + decMinta1
                            dataSJP(12) = dataSJP(12) + decMinta2
                            dataSJP(13) = dataSJP(13) + decJual
                            dataSJP(17) = dataSJP(9) + dataSJP(11) + dataSJP(12) - dataSJP(10)
                            dataSJP(18) = dataSJP(17) - dataSJP(13)
                            For Each ndataPortal In DtPrint.Tables("dtjualharian").Rows
                                If ndataPortal(1) = nRef_no And ndataPortal(19) = dataSJP(19) And Strings.Left(ndataPortal(8), 3) = "TTL" Then
                                    ndataPortal(9) = ndataPortal(9) + decSaldoAwal
                                    ndataPortal(10) = ndataPortal(10) + decTarik
                                    ndataPortal(11) = ndataPortal(11) + decMinta1
                                    ndataPortal(12) = ndataPortal(12) + decMinta2
                                    ndataPortal(13) = ndataPortal(13) + decJual
                                    ' The product row was just created, so its columns 17 and 18
                                    ' are this record's contribution, and they are added to the
                                    ' group total.
                                    ndataPortal(17) = ndataPortal(17) + dataSJP(17)
                                    ndataPortal(18) = ndataPortal(18) + dataSJP(18)
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next

                End If

            End While

            MyRead.Close()

            ' Counts to_MSISDN per ref_no over type '006' invoices with topup_type '3', using the
            ' same all-or-range choice as the first query.
            If TBoxNo1.Text.Trim = "" Or TBoxNo2.Text.Trim = "" Then
                msql = "select b.`ref_no`,count(a.`to_MSISDN`) as jlh from `trdinvfb` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.type='006' and a.`topup_type`='3' " & _
                   "AND a.`branch`=@branch group by b.`ref_no` order by b.`ref_no`"

            Else
                msql = "select b.`ref_no`,count(a.`to_MSISDN`) as jlh from `trdinvfb` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.type='006' and a.`topup_type`='3' " & _
                   "AND a.`branch`=@branch AND (b.`ref_no` BETWEEN @no1 AND @no2) group by b.`ref_no` order by b.`ref_no`"
            End If
            Cmd = New MySqlCommand(msql, Conn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            Cmd.Parameters.AddWithValue("@no1", TBoxNo1.Text)
            Cmd.Parameters.AddWithValue("@no2", TBoxNo2.Text)
            MyRead = Cmd.ExecuteReader()
            jlhx = 0
            While MyRead.Read
                nRef_no = If(IsDBNull(MyRead("ref_no")), 0, MyRead.GetInt32("ref_no"))
                jlhx = If(IsDBNull(MyRead("jlh")), 0, MyRead.GetInt32("jlh"))

                ' The count is written into column 20 of every report row of that request;
                ' requests with no match keep whatever the column held.
                For Each ndataPortal In DtPrint.Tables("dtjualharian").Rows
                    If ndataPortal(1) = nRef_no Then
                        ndataPortal(20) = jlhx
                    End If
                Next
            End While
            MyRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try

        Conn.Close()
        'Executing the report via CrystalViewer
        If Me.RBtn1.Checked = True Then
            Dim RptX As New RptFrmJualHarian
            ' Month, day and the time parts are padded to two digits, so 09:05:07 gives
            ' "090507".
            Dim strPerintah As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & _
                         Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            RptX.SetDataSource(DtPrint)
            RptX.SetParameterValue("strprinted", strPerintah)
            CRptV.Visible = True
            ' The previous report object is disposed before it is replaced, unless it is the same
            ' object, so repeated previews do not keep old reports alive.
            If CRptV.ReportSource IsNot RptX AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptX
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowPrintButton = False
                CRptV.ShowExportButton = False
            End If
        End If
        ' The second option repeats the same binding, stamp and button rules with the
        ' RptFrmJualHarian1 layout.
        If Me.RBtn2.Checked = True Then
            Dim RptX As New RptFrmJualHarian1
            Dim strPerintah As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & _
                         Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            RptX.SetDataSource(DtPrint)
            RptX.SetParameterValue("strprinted", strPerintah)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptX AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptX
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowPrintButton = False
                CRptV.ShowExportButton = False
            End If
        End If
        ' The third option uses the RptFrmJualHarian2 layout in the same way; if more than one
        ' option is checked, the last one bound stays in the viewer.
        If Me.RBtn3.Checked = True Then
            Dim RptX As New RptFrmJualHarian2
            Dim strPerintah As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & _
                         Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            RptX.SetDataSource(DtPrint)
            RptX.SetParameterValue("strprinted", strPerintah)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptX AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptX
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowPrintButton = False
                CRptV.ShowExportButton = False
            End If
        End If

        ' The wait cursor set before the queries is cleared only here, after the report has been
        ' bound.
        Me.Cursor = Cursors.Default
    End Sub
End Class
