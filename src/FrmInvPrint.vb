''' <summary>
''' Previews and prints one stored invoice of the current branch through a Crystal Reports viewer.
''' Load reads small code-to-name tables for transaction types, customers, suppliers, branches,
''' sales staff and regions into DataTable fields, and a preview can only show names once they are
''' filled. The invoice number is typed or picked through FBrw, and FTampil1 confirms it exists.
''' BtnPreview then fills a new DSPenjualan with the header, physical, service and service-unit
''' lines, turning codes into names from those tables. Serial numbers of the physical lines are
''' merged into ranges and attached to their lines before one of two report layouts is bound to the
''' viewer.
''' </summary>
Public Class FrmInvPrint
    ''' <summary>
    ''' Every method here that queries the database gets its connection from F_con with the same
    ''' server, user, password and database settings, then opens and closes that connection itself.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Shared by Load and BtnPreview. Each query overwrites both, so they carry nothing useful from
    ''' one call to the next.
    ''' </summary>
    Private mySQL As String
    Private myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' strcons is put, with a dot, in front of every invoice number written to the report tables,
    ''' and the serial-number step builds its keys the same way so they match. For example, strcons
    ''' "INV" and stored number 15 give "INV.15".
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' Only the value 1 turns on the viewer's print and export buttons after a preview; any other
    ''' value hides them.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' The six lookup tables are filled once in Load and scanned by BtnPreview. Their columns are
    ''' unnamed, so they get default names and the String type, and are read by position. Column 0
    ''' is the key and column 1 the name. In the customer, supplier and branch tables, column 2 is
    ''' the address, column 3 the phone/fax text and column 4 the contact person (the manager for
    ''' branches).
    ''' </summary>
    Dim DtCust As New DataTable
    Dim DtSup As New DataTable
    Dim DtSales As New DataTable
    Dim DtBra As New DataTable
    Dim DtWil As New DataTable
    Dim DtTipe As New DataTable

    ''' <summary>
    ''' Runs each time the form is activated and puts the cursor in the invoice number box.
    ''' </summary>
    Private Sub FrmInvPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxINVNo1.Focus()
    End Sub

    Private Sub FrmInvPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The form needs an MDI parent of type FrmMain; that parent's width is read below to size
        ' this form.
        Dim mdiform As FrmMain = Me.MdiParent
        Dim EMConnection As MySql.Data.MySqlClient.MySqlConnection
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader


        ' The width is capped at 900 and otherwise follows the parent, so a 750-wide parent gives
        ' a 750 by 504 form. The height is 504 in both cases.
        If mdiform.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(mdiform.Width, 504)
        End If

        ' The tooltip names the two ways to open the invoice list, right click and F1, both
        ' handled below through FBrw.
        TTips.SetToolTip(TBoxINVNo1, "<INPUT NO. INV> untuk panggil INVOICE yang sudah ada" + vbCrLf + "<RightMouse> OR <F1> Daftar No. INV ")


        ' Columns are made without names or types, so Add gives each a default name and the String
        ' type. Only indexes are used afterwards, so the order of the Add calls below fixes what
        ' each index means.
        Dim column1 As New DataColumn
        Dim column2 As New DataColumn
        Dim column3 As New DataColumn
        Dim column4 As New DataColumn
        Dim column5 As New DataColumn

        Dim column1b As New DataColumn
        Dim column2b As New DataColumn
        Dim column3b As New DataColumn
        Dim column4b As New DataColumn
        Dim column5b As New DataColumn

        Dim column1c As New DataColumn
        Dim column2c As New DataColumn


        Dim column1d As New DataColumn
        Dim column2d As New DataColumn

        Dim column1e As New DataColumn
        Dim column2e As New DataColumn
        Dim column3e As New DataColumn
        Dim column4e As New DataColumn
        Dim column5e As New DataColumn

        Dim column1f As New DataColumn
        Dim column2f As New DataColumn

        DtCust.Columns.Add(column1)
        DtCust.Columns.Add(column2)
        DtCust.Columns.Add(column3)
        DtCust.Columns.Add(column4)
        DtCust.Columns.Add(column5)

        DtBra.Columns.Add(column1b)
        DtBra.Columns.Add(column2b)
        DtBra.Columns.Add(column3b)
        DtBra.Columns.Add(column4b)
        DtBra.Columns.Add(column5b)

        DtWil.Columns.Add(column1c)
        DtWil.Columns.Add(column2c)

        DtSales.Columns.Add(column1d)
        DtSales.Columns.Add(column2d)

        DtSup.Columns.Add(column1e)
        DtSup.Columns.Add(column2e)
        DtSup.Columns.Add(column3e)
        DtSup.Columns.Add(column4e)
        DtSup.Columns.Add(column5e)

        DtTipe.Columns.Add(column1f)
        DtTipe.Columns.Add(column2f)

        EMConnection = New MySql.Data.MySqlClient.MySqlConnection
        EMConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Open sits inside Try so a failed connection is reported the same way as a failed query.
        ' The Close after the Try runs either way.
        Try
            EMConnection.Open()

            Dim kdcust, nmcust, almt As String
            Dim kdcn, person As String
            Dim rowx As DataRow

            ' Only transaction types with form code INV are kept, as (code, name) pairs that are
            ' later matched against the invoice's type column.
            mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`='INV' order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, EMConnection)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                ' IIf evaluates both of its arguments before choosing, so the raw value is always
                ' read. IsDBNull only decides which of the two is kept, turning a NULL into an
                ' empty string.
                nmcust = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                kdcust = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                rowx = DtTipe.NewRow
                rowx.Item(0) = kdcust
                rowx.Item(1) = nmcust
                DtTipe.Rows.Add(rowx)
            End While
            myReader.Close()

            ' Customers are limited to branch strgbra and stored in DtCust as (code, name,
            ' address, phone/fax, contact).
            mySQL = "select `name`, `code`,`addr`,`city`,`zip`,`phone`,`fax`,`person` from master_customer where branch=@branch order by name"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                kdcust = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                nmcust = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                ' Address parts are joined with single spaces whether or not they are NULL. For
                ' example, addr "Jl A", city NULL and zip "100" give "Jl A  100", with two spaces.
                almt = IIf(IsDBNull(myReader.Item("addr")), "", myReader.Item("addr")) & " " & IIf(IsDBNull(myReader.Item("city")), "", myReader.Item("city")) & " " & IIf(IsDBNull(myReader.Item("zip")), "", myReader.Item("zip"))
                ' Each label appears only with its value. Phone "123" with fax NULL gives
                ' "Ph.123", and phone NULL with fax "456" gives " Fax.456", keeping its leading
                ' space. Both NULL give an empty string.
                kdcn = IIf(IsDBNull(myReader.Item("phone")), "", "Ph." & myReader.Item("phone")) & IIf(IsDBNull(myReader.Item("fax")), "", " Fax." & myReader.Item("fax"))
                person = IIf(IsDBNull(myReader.Item("person")), "", myReader.Item("person"))
                rowx = DtCust.NewRow
                rowx.Item(0) = kdcust
                rowx.Item(1) = nmcust
                rowx.Item(2) = almt
                rowx.Item(3) = kdcn
                rowx.Item(4) = person
                DtCust.Rows.Add(rowx)
            End While
            myReader.Close()

            ' Suppliers of the branch use the same five-column layout as customers, so the lookup
            ' in BtnPreview can treat both alike.
            mySQL = "select `name`, `code`,`addr`,`city`,`zip`,`phone`,`fax`,`person` from master_supplier where branch=@branch order by name"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                kdcust = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                nmcust = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                almt = IIf(IsDBNull(myReader.Item("addr")), "", myReader.Item("addr")) & " " & IIf(IsDBNull(myReader.Item("city")), "", myReader.Item("city")) & " " & IIf(IsDBNull(myReader.Item("zip")), "", myReader.Item("zip"))
                kdcn = IIf(IsDBNull(myReader.Item("phone")), "", "Ph." & myReader.Item("phone")) & IIf(IsDBNull(myReader.Item("fax")), "", " Fax." & myReader.Item("fax"))
                person = IIf(IsDBNull(myReader.Item("person")), "", myReader.Item("person"))
                rowx = DtSup.NewRow
                rowx.Item(0) = kdcust
                rowx.Item(1) = nmcust
                rowx.Item(2) = almt
                rowx.Item(3) = kdcn
                rowx.Item(4) = person
                DtSup.Rows.Add(rowx)
            End While
            myReader.Close()

            ' The same customers are read a second time and stored with the name in column 0 and
            ' the code in column 1, so DtCust ends with two rows per customer. The code-first rows
            ' from the earlier read come first, and BtnPreview compares column 0 with a stored
            ' code and stops at its first match.
            mySQL = "select name, code,`addr`,`city`,`zip`,`phone`,`fax`,`person` from master_customer where branch=@branch order by name"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                kdcust = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                nmcust = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                almt = IIf(IsDBNull(myReader.Item("addr")), "", myReader.Item("addr")) & " " & IIf(IsDBNull(myReader.Item("city")), "", myReader.Item("city")) & " " & IIf(IsDBNull(myReader.Item("zip")), "", myReader.Item("zip"))
                kdcn = IIf(IsDBNull(myReader.Item("phone")), "", "Ph." & myReader.Item("phone")) & IIf(IsDBNull(myReader.Item("fax")), "", " Fax." & myReader.Item("fax"))
                person = IIf(IsDBNull(myReader.Item("person")), "", myReader.Item("person"))
                rowx = DtCust.NewRow
                rowx.Item(0) = nmcust
                rowx.Item(1) = kdcust
                rowx.Item(2) = almt
                rowx.Item(3) = kdcn
                rowx.Item(4) = person
                DtCust.Rows.Add(rowx)
            End While
            myReader.Close()


            ' Branch rows are filtered on their branch column equal to strgbra. The manager column
            ' fills the contact slot so the layout lines up with customers and suppliers.
            mySQL = "select  `name`, `code`,`addr`,`city`,`zip`,`phone`,`fax`,`manager` from master_branch where `branch`=@branch order by name"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                kdcust = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                nmcust = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                almt = IIf(IsDBNull(myReader.Item("addr")), "", myReader.Item("addr")) & " " & IIf(IsDBNull(myReader.Item("city")), "", myReader.Item("city")) & " " & IIf(IsDBNull(myReader.Item("zip")), "", myReader.Item("zip"))
                kdcn = IIf(IsDBNull(myReader.Item("phone")), "", "Ph." & myReader.Item("phone")) & IIf(IsDBNull(myReader.Item("fax")), "", " Fax." & myReader.Item("fax"))
                person = IIf(IsDBNull(myReader.Item("manager")), "", myReader.Item("manager"))
                rowx = DtBra.NewRow
                rowx.Item(0) = kdcust
                rowx.Item(1) = nmcust
                rowx.Item(2) = almt
                rowx.Item(3) = kdcn
                rowx.Item(4) = person
                DtBra.Rows.Add(rowx)
            End While
            myReader.Close()


            ' Sales staff and, below, regions are kept as (code, name) pairs for the header
            ' lookups.
            mySQL = "select `name`, `code` from master_sales where branch=@branch order by name"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                kdcust = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                nmcust = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                rowx = DtSales.NewRow
                rowx.Item(0) = kdcust
                rowx.Item(1) = nmcust
                DtSales.Rows.Add(rowx)
            End While
            myReader.Close()

            mySQL = "select name, code from master_wilayah where branch=@branch order by name"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                kdcust = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                nmcust = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                rowx = DtWil.NewRow
                rowx.Item(0) = kdcust
                rowx.Item(1) = nmcust
                DtWil.Rows.Add(rowx)
            End While
            myReader.Close()

        Catch myerror As Exception
            ' An error stops the remaining reads, so later tables stay empty or partly filled. A
            ' preview then keeps the raw codes it cannot match.
            MessageBox.Show("Error Code " & myerror.Message() & "")
        End Try
        EMConnection.Close()

    End Sub
    ''' <summary>
    ''' Opens the INV browse dialog when myvar1 is "trno" in any letter case and returns the number
    ''' picked there, which arrives through the shared mybrw1 variable. If nothing is picked, or
    ''' myvar1 is anything else, myvar2 comes back unchanged, so callers can assign the result
    ''' straight back to the text box.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The shared browse results are blanked first so that a value left by an earlier browse
        ' cannot be taken for a new pick.
        mybrw1 = "" : mybrw2 = "" : mybrw3 = "" : mybrw4 = ""
        mybrwcol1 = "" : mybrwcol2 = "" : mybrwcol3 = ""
        Dim FBrw1 As String = ""
        Dim myds As New DataSet
        Dim myform As FrmBrowse1

        Select Case LCase(myvar1)
            Case "trno"
                myform = New FrmBrowse1
                myform.strtransaksi = "inv"
                ' ShowDialog blocks until the browse form closes, so mybrw1 is read only after
                ' that form has had its chance to set it.
                myform.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return myvar2
    End Function
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (height 30) and expanded (height 122), moving
        ' the viewer's top padding to 44 or 130 so the report stays clear of the panel. Any height
        ' other than exactly 30 counts as expanded and is collapsed.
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
    Private Sub TBoxINVNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxINVNo1.MouseDown

        ' A right click opens the invoice list; the current text is kept when nothing is chosen.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxINVNo1.Text = FBrw("trno", TBoxINVNo1.Text)
        End If
    End Sub

    Private Sub TBoxINVNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxINVNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxINVNo1.Text = FBrw("trno", TBoxINVNo1.Text)
        End If
        ' Enter checks a non-empty number against the header table. If it is not found for this
        ' branch, the box is marked with an error, cleared and keeps focus. An empty box skips the
        ' check and moves focus to BtnPreview, whose own check rejects it.
        If e.KeyCode = Keys.Enter Then
            If Not TBoxINVNo1.Text.Trim = "" Then
                If Not FTampil1(TBoxINVNo1.Text) Then
                    ErrProv.SetError(TBoxINVNo1, "No. Invoice tidak ketemu")
                    TBoxINVNo1.Text = "" : TBoxINVNo1.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Counts header rows in trhinvfa for branch strgbra and the given number, and returns True
    ''' only when the count is above zero. A database error is shown and leaves the count at 0, so
    ''' it also returns False.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Cursor = Cursors.WaitCursor
        Dim fcb As MySql.Data.MySqlClient.MySqlDataReader
        Dim EMConnection As New MySql.Data.MySqlClient.MySqlConnection
        EMConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim QUERY1 As String
        Dim intff As Integer = 0
        Dim myCommand2 As MySql.Data.MySqlClient.MySqlCommand
        Dim Statusf As Boolean = False
        QUERY1 = "select count(`trno`) as jlh from trhinvfa where `branch`=@branch and `trno` =@trno"
        Try
            EMConnection.Open()
            myCommand2 = New MySql.Data.MySqlClient.MySqlCommand(QUERY1, EMConnection)
            myCommand2.Parameters.AddWithValue("@branch", strgbra)
            myCommand2.Parameters.AddWithValue("@trno", strpono)
            fcb = myCommand2.ExecuteReader
            While fcb.Read
                ' count() returns a single row; the NULL guard maps a missing count to 0.
                intff = IIf(IsDBNull(fcb.Item("jlh")), 0, fcb.Item("jlh"))
            End While
            fcb.Close()
        Catch cbex As Exception
            MessageBox.Show("Error code: " & cbex.Message)
        End Try
        ' Close also runs after an error, since the Catch shows the message without rethrowing.
        ' The cursor is restored before the result is returned.
        EMConnection.Close()
        If intff > 0 Then
            Statusf = True
        End If
        Cursor = Cursors.Default
        Return Statusf
    End Function
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds all the report data in one connection and then binds it to one of two layouts. The
    ''' order is: company heading, header rows with names resolved, physical lines, service lines,
    ''' service-unit lines, then serial-number text added to the physical lines. An error at any
    ''' step is shown, and the report is still bound with whatever had been loaded by then.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim EMConnection As New MySql.Data.MySqlClient.MySqlConnection

        ' A blank number is refused before any query runs.
        If TBoxINVNo1.Text.Trim = "" Then
            ErrProv.SetError(TBoxINVNo1, "No. Invoice tidak boleh kosong")
            TBoxINVNo1.Focus()
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Dim QUERY As String = ""
        EMConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new DSPenjualan is made on each click, so rows from an earlier preview never reach
        ' this report.
        Dim DS_Penjualan As New DSPenjualan
        Try
            EMConnection.Open()

            Dim nmcomp As String = ""
            Dim almtcomp As String = ""
            ' The heading uses the nickname of company strocom, or its full name when the nickname
            ' is blank. If several rows came back, the last one read wins.
            QUERY = "select `name`,`nickname` from master_company where `code`=@code"
            Dim myCommand2 As New MySql.Data.MySqlClient.MySqlCommand(QUERY, EMConnection)
            myCommand2.Parameters.AddWithValue("@code", strocom)
            Dim myReader2 As MySql.Data.MySqlClient.MySqlDataReader = myCommand2.ExecuteReader
            While myReader2.Read
                nmcomp = IIf(IsDBNull(myReader2.Item("nickname")), "", myReader2.Item("nickname"))
                If nmcomp.Trim = "" Then
                    nmcomp = IIf(IsDBNull(myReader2.Item("name")), "", myReader2.Item("name"))
                End If
            End While
            myReader2.Close()
            ' The address comes from branch strobra, adding city, zip and phone only when
            ' non-blank. For example, addr "Jl X", city "Kota", an empty zip and phone "555" give
            ' "Jl X Kota Ph.555". A NULL part gives "" from ToString and is skipped.
            QUERY = "select `addr`,`city`,`zip`,`phone` from master_branch where `code`=@code"
            myCommand2 = New MySql.Data.MySqlClient.MySqlCommand(QUERY, EMConnection)
            myCommand2.Parameters.AddWithValue("@code", strobra)
            myReader2 = myCommand2.ExecuteReader
            While myReader2.Read
                almtcomp = IIf(IsDBNull(myReader2.Item("addr")), "", myReader2.Item("addr"))
                If myReader2.Item("city").ToString.Trim <> "" Then
                    almtcomp = almtcomp & " " & IIf(IsDBNull(myReader2.Item("city")), "", myReader2.Item("city"))
                End If
                If myReader2.Item("zip").ToString.Trim <> "" Then
                    almtcomp = almtcomp & " " & IIf(IsDBNull(myReader2.Item("zip")), "", myReader2.Item("zip"))
                End If
                If myReader2.Item("phone").ToString.Trim <> "" Then
                    almtcomp = almtcomp & " Ph." & IIf(IsDBNull(myReader2.Item("phone")), "", myReader2.Item("phone"))
                End If
            End While
            myReader2.Close()

            If TBoxINVNo1.Text.Trim = "" Then
                QUERY = "select `trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`no_faktur`,`Remarks`,`type_cust`,`cd_cust`,`cd_sales`,`cd_wil`,`top`,`disc`,`disca`,`pay_cash`,`pay_ebank`,`pay_cek`,`pay_credit`,`dt_due_pay`,`tagihan` " _
                    & "from trhinvfa where `branch`=@branch order by `trno`"
            Else
                QUERY = "select `trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`no_faktur`,`Remarks`,`type_cust`,`cd_cust`,`cd_sales`,`cd_wil`,`top`,`disc`,`disca`,`pay_cash`,`pay_ebank`,`pay_cek`,`pay_credit`,`dt_due_pay`,`tagihan` " _
                    & "from trhinvfa where `branch`=@branch AND `trno`=@trno order by `trno`"
            End If

            myCommand = New MySql.Data.MySqlClient.MySqlCommand(QUERY, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' @trno is bound to the box text exactly as typed, without the Trim used in the
            ' checks, so surrounding spaces are part of the match.
            myCommand.Parameters.AddWithValue("@trno", TBoxINVNo1.Text)
            Dim myReader As MySql.Data.MySqlClient.MySqlDataReader = myCommand.ExecuteReader
            DS_Penjualan.Tables("dtinv").Clear()
            Dim intsub As Integer
            While myReader.Read
                Dim nmcomph As String = nmcomp
                Dim almtcomph As String = almtcomp
                ' The displayed number is strcons, a dot and the stored number, for example
                ' "INV.15", or "INV.0" for a NULL number. The same string is the key by which the
                ' detail loops below find this header row.
                Dim trno As String = strcons + "." & IIf(IsDBNull(myReader.Item("trno")), 0, myReader.Item("trno"))
                Dim jnscust As String = "" : Dim nmcust As String = "" : Dim almt As String = ""
                Dim phones As String = "" : Dim faxs As String = ""
                Dim reff, sales, wil, remark, tipe, nofaktur As String
                Dim trdate As Date = myReader!trdate
                Dim duedate As Date = myReader!dt_due_pay
                Dim disc As Decimal = IIf(IsDBNull(myReader.Item("disc")), 0, myReader.Item("disc"))
                Dim disca As Decimal = IIf(IsDBNull(myReader.Item("disca")), 0, myReader.Item("disca"))
                Dim pay_cash As Decimal = IIf(IsDBNull(myReader.Item("pay_cash")), 0, myReader.Item("pay_cash"))
                Dim pay_cek As Decimal = IIf(IsDBNull(myReader.Item("pay_cek")), 0, myReader.Item("pay_cek"))
                Dim pay_ebank As Decimal = IIf(IsDBNull(myReader.Item("pay_ebank")), 0, myReader.Item("pay_ebank"))
                Dim pay_credit As Decimal = IIf(IsDBNull(myReader.Item("pay_credit")), 0, myReader.Item("pay_credit"))
                Dim tagihan As Decimal = IIf(IsDBNull(myReader.Item("tagihan")), 0, myReader.Item("tagihan"))

                ' nmcust starts as the party code and is replaced by a name in the lookup below.
                jnscust = IIf(IsDBNull(myReader.Item("type_cust")), "", myReader.Item("type_cust")) : nmcust = IIf(IsDBNull(myReader.Item("cd_cust")), "", myReader.Item("cd_cust"))
                tipe = IIf(IsDBNull(myReader.Item("type")), "", myReader.Item("type"))
                ' The reference parts are joined with a dot, so ref_cons "PO" and ref_no "7" give
                ' "PO.7". Both NULL give ".".
                reff = IIf(IsDBNull(myReader.Item("ref_cons")), "", myReader.Item("ref_cons")) & "." & IIf(IsDBNull(myReader.Item("ref_no")), "", myReader.Item("ref_no"))
                sales = IIf(IsDBNull(myReader.Item("cd_sales")), "", myReader.Item("cd_sales"))
                wil = IIf(IsDBNull(myReader.Item("cd_wil")), "", myReader.Item("cd_wil"))
                remark = IIf(IsDBNull(myReader.Item("remarks")), "", myReader.Item("remarks"))
                nofaktur = IIf(IsDBNull(myReader.Item("no_faktur")), "", myReader.Item("no_faktur"))

                'Relasi
                Select Case jnscust.Trim
                    ' type_cust chooses the table that resolves cd_cust: 1 for branch, 2 for
                    ' supplier, 3 for customer. For any other value, or for a code with no
                    ' matching row, nmcust keeps the raw code and the address, phones and faxs
                    ' stay empty.
                    Case "1" 'master_branch
                        For intsub = 0 To DtBra.Rows.Count - 1
                            If nmcust = DtBra.Rows(intsub).Item(0) Then
                                nmcust = DtBra.Rows(intsub).Item(1)
                                almt = DtBra.Rows(intsub).Item(2)
                                ' phones receives column 3, the combined "Ph.… Fax.…" text, and
                                ' faxs receives column 4, which for branches is the manager.
                                phones = DtBra.Rows(intsub).Item(3)
                                faxs = DtBra.Rows(intsub).Item(4)
                                Exit For
                            End If
                        Next
                    Case "2" 'master_supplier
                        For intsub = 0 To DtSup.Rows.Count - 1
                            If nmcust = DtSup.Rows(intsub).Item(0) Then
                                nmcust = DtSup.Rows(intsub).Item(1)
                                almt = DtSup.Rows(intsub).Item(2)
                                phones = DtSup.Rows(intsub).Item(3)
                                faxs = DtSup.Rows(intsub).Item(4)
                                Exit For
                            End If
                        Next
                    Case "3" 'master_customer
                        For intsub = 0 To DtCust.Rows.Count - 1
                            If nmcust = DtCust.Rows(intsub).Item(0) Then
                                nmcust = DtCust.Rows(intsub).Item(1)
                                almt = DtCust.Rows(intsub).Item(2)
                                ' As for branches and suppliers, faxs is filled from column 4, the
                                ' contact person.
                                phones = DtCust.Rows(intsub).Item(3)
                                faxs = DtCust.Rows(intsub).Item(4)
                                Exit For
                            End If
                        Next
                End Select

                'Relasi tipe
                For intsub = 0 To DtTipe.Rows.Count - 1
                    ' Type, region and sales codes are swapped for names by the same linear scan.
                    ' The first match wins, and an unmatched code is printed as it is.
                    If tipe = DtTipe.Rows(intsub).Item(0) Then
                        tipe = DtTipe.Rows(intsub).Item(1)
                        Exit For
                    End If
                Next
                'Relasi wilayah
                For intsub = 0 To DtWil.Rows.Count - 1
                    If wil = DtWil.Rows(intsub).Item(0) Then
                        wil = DtWil.Rows(intsub).Item(1)
                        Exit For
                    End If
                Next
                'Relasi sales
                For intsub = 0 To DtSales.Rows.Count - 1
                    If sales = DtSales.Rows(intsub).Item(0) Then
                        sales = DtSales.Rows(intsub).Item(1)
                        Exit For
                    End If
                Next

                ' Columns 21, 22 and 25 are left unset here. The detail loops raise them to 1 when
                ' this invoice has physical, service or service-unit lines.
                Dim row As DataRow = DS_Penjualan.Tables("dtinv").NewRow
                row.Item(0) = nmcomph
                row.Item(1) = almtcomph
                row.Item(2) = trno
                row.Item(3) = trdate
                row.Item(4) = nmcust
                row.Item(5) = almt
                row.Item(6) = phones
                row.Item(7) = faxs
                row.Item(8) = tipe
                row.Item(9) = reff
                row.Item(10) = sales
                row.Item(11) = wil
                row.Item(12) = duedate
                row.Item(13) = remark
                row.Item(14) = disc
                row.Item(15) = disca
                row.Item(16) = pay_cash
                row.Item(17) = pay_cek
                row.Item(18) = pay_ebank
                row.Item(19) = pay_credit
                row.Item(20) = tagihan
                row.Item(24) = nofaktur
                ' The month, day, hours, minutes and seconds are padded to two digits. A time of
                ' 09:07:05 appears as "090705".
                row.Item(23) = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year() & Microsoft.VisualBasic.Right("00" & Now.Month(), 2) & Microsoft.VisualBasic.Right("00" & Now.Day(), 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours(), 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes(), 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds(), 2)
                DS_Penjualan.Tables("dtinv").Rows.Add(row)
            End While
            myReader.Close()
            'END MASTER

            'DETAIL FISIK

            QUERY = "select a.`trno`,a.`product`,b.`desc`,a.`colli`,a.`location`,a.`qty`,a.`price`,a.`disc`,a.`disca` " _
                    & "from `trdinvfa` a, `master_product` b where a.`product`=b.`product` and a.`branch`=@branch AND a.`trno`=@trno order by a.`trno`,b.`desc`"

            ' Physical lines come from trdinvfa joined to master_product on product, so a line
            ' whose product has no master row is left out. They are ordered by number and then by
            ' description.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(QUERY, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", TBoxINVNo1.Text)
            myReader = myCommand.ExecuteReader
            DS_Penjualan.Tables("dtinvfisik").Clear()
            While myReader.Read
                Dim trno As String = strcons + "." & IIf(IsDBNull(myReader.Item("trno")), 0, myReader.Item("trno"))
                Dim desc As String = IIf(IsDBNull(myReader.Item("desc")), "", myReader.Item("desc"))
                Dim colli As String = IIf(IsDBNull(myReader.Item("colli")), "", myReader.Item("colli"))
                Dim rak As String = IIf(IsDBNull(myReader.Item("location")), "", myReader.Item("location"))
                Dim qty As Decimal = IIf(IsDBNull(myReader.Item("qty")), 0, myReader.Item("qty"))
                Dim price As Decimal = IIf(IsDBNull(myReader.Item("price")), 0, myReader.Item("price"))
                Dim disc As Decimal = IIf(IsDBNull(myReader.Item("disc")), 0, myReader.Item("disc"))
                Dim disca As Decimal = IIf(IsDBNull(myReader.Item("disca")), 0, myReader.Item("disca"))
                Dim row As DataRow = DS_Penjualan.Tables("dtinvfisik").NewRow
                row.Item(0) = trno
                row.Item(1) = desc
                row.Item(2) = colli
                row.Item(3) = rak
                row.Item(4) = qty
                row.Item(5) = price
                row.Item(6) = disc
                row.Item(7) = disca
                ' Column 10 keeps the product code, which the serial-number step matches on.
                ' Column 9 is left empty for the SN text added there.
                row.Item(10) = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                DS_Penjualan.Tables("dtinvfisik").Rows.Add(row)
                ' Raises flag 21 on the header row whose column 2 equals this line's prefixed
                ' number. Only the first such row is touched, and a row already flagged is simply
                ' set again.
                For Each rowx As DataRow In DS_Penjualan.Tables("dtinv").Rows
                    If rowx(2) = trno Then
                        rowx(21) = 1
                        Exit For
                    End If
                Next
            End While
            myReader.Close()

            'END FISIK

            'DETAIL Services

            If TBoxINVNo1.Text.Trim = "" Then
                QUERY = "select `trno`,`topup_type`,`disc_type`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`disc`,`disca`,`Qty`,`noref`,`Bayar` " _
            & "from `trdinvfb` where `branch`=@branch order by `trno`,`line`"
            Else
                QUERY = "select `trno`,`topup_type`,`disc_type`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`disc`,`disca`,`Qty`,`noref`,`Bayar` " _
             & "from `trdinvfb` where `branch`=@branch AND `trno`=@trno order by `trno`,`line`"
            End If


            ' Service lines come from trdinvfb in their stored line order, and each one raises
            ' flag 22 on its header.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(QUERY, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", TBoxINVNo1.Text)
            myReader = myCommand.ExecuteReader
            DS_Penjualan.Tables("dtsev").Clear()
            While myReader.Read
                Dim bayar As Decimal
                Dim trno, topup_type, disc_type, from_ As String : Dim to_ As String : Dim hour_topup As String : Dim noref_ As String
                Dim dt_topup As Object
                Dim qty, disc, disca As Decimal
                trno = strcons + "." & IIf(IsDBNull(myReader.Item("trno")), 0, myReader.Item("trno"))
                topup_type = IIf(IsDBNull(myReader.Item("topup_type")), "", myReader.Item("topup_type"))
                disc_type = IIf(IsDBNull(myReader.Item("disc_type")), "", myReader.Item("disc_type"))
                from_ = IIf(IsDBNull(myReader.Item("from_MSISDN")), "", myReader.Item("from_MSISDN"))
                to_ = IIf(IsDBNull(myReader.Item("to_MSISDN")), "", myReader.Item("to_MSISDN"))
                noref_ = IIf(IsDBNull(myReader.Item("noref")), "", myReader.Item("noref"))
                ' A NULL dt_topup is passed on as it is, so the line's date is left blank.
                dt_topup = myReader.Item("dt_topup")
                hour_topup = IIf(IsDBNull(myReader.Item("hour_topup")), "", myReader.Item("hour_topup"))
                qty = IIf(IsDBNull(myReader.Item("qty")), 0, myReader.Item("qty"))
                bayar = IIf(IsDBNull(myReader.Item("bayar")), 0, myReader.Item("bayar"))
                disc = IIf(IsDBNull(myReader.Item("disc")), 0, myReader.Item("disc"))
                disca = IIf(IsDBNull(myReader.Item("disca")), 0, myReader.Item("disca"))

                Dim rowx As DataRow = DS_Penjualan.Tables("dtsev").NewRow
                rowx.Item(0) = trno
                rowx.Item(1) = from_
                rowx.Item(2) = to_
                rowx.Item(3) = noref_
                rowx.Item(4) = dt_topup
                rowx.Item(5) = hour_topup
                rowx.Item(6) = qty
                rowx.Item(7) = bayar
                rowx.Item(8) = disc
                rowx.Item(9) = disca
                DS_Penjualan.Tables("dtsev").Rows.Add(rowx)
                For Each rowy As DataRow In DS_Penjualan.Tables("dtinv").Rows
                    If rowy(2) = trno Then
                        rowy(22) = 1
                        Exit For
                    End If
                Next
            End While
            myReader.Close()

            'END Services

            'DETAIL Services Unit

            If TBoxINVNo1.Text.Trim = "" Then
                QUERY = "select a.`branch`, a.`trno`, a.`topup_type`, a.`from_MSISDN`, a.`to_MSISDN`, a.`dt_topup`, a.`hour_topup`, b.`desc`, a.`qty`, a.`price`, a.`disc`, a.`disca`, a.`noref` " _
                        & "from `trdinvfc` a, `master_product` b where a.`product`=b.`product` and a.`branch`=@branch order by  a.`trno`, a.`line`"
            Else
                QUERY = "select  a.`branch`, a.`trno`, a.`topup_type`, a.`from_MSISDN`, a.`to_MSISDN`, a.`dt_topup`, a.`hour_topup`, b.`desc`, a.`qty`, a.`price`, a.`disc`, a.`disca`, a.`noref` " _
                        & "from `trdinvfc` a, `master_product` b where a.`product`=b.`product` and a.`branch`=@branch AND  a.`trno`=@trno order by  a.`trno`, a.`line`"
            End If

            ' Service-unit lines join trdinvfc to master_product for the description, so units
            ' without a master product row are left out. Each one raises flag 25 on its header.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(QUERY, EMConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", TBoxINVNo1.Text)
            myReader = myCommand.ExecuteReader
            DS_Penjualan.Tables("dtsevunit").Clear()
            While myReader.Read
                Dim trno, topup_type As String
                Dim from_ As String : Dim to_ As String : Dim hour_topup As String : Dim noref As String
                Dim dt_topup As Object : Dim qty, harga, disc, disca As Decimal
                Dim desc As String
                trno = strcons + "." & IIf(IsDBNull(myReader.Item("trno")), 0, myReader.Item("trno"))
                topup_type = IIf(IsDBNull(myReader.Item("topup_type")), "", myReader.Item("topup_type"))
                from_ = IIf(IsDBNull(myReader.Item("from_MSISDN")), "", myReader.Item("from_MSISDN"))
                to_ = IIf(IsDBNull(myReader.Item("to_MSISDN")), "", myReader.Item("to_MSISDN"))
                noref = IIf(IsDBNull(myReader.Item("noref")), "", myReader.Item("noref"))
                desc = IIf(IsDBNull(myReader.Item("desc")), "", myReader.Item("desc"))
                dt_topup = myReader.Item("dt_topup")
                hour_topup = IIf(IsDBNull(myReader.Item("hour_topup")), "", myReader.Item("hour_topup"))
                qty = IIf(IsDBNull(myReader.Item("qty")), 0, myReader.Item("qty"))
                harga = IIf(IsDBNull(myReader.Item("price")), 0, myReader.Item("price"))
                disc = IIf(IsDBNull(myReader.Item("disc")), 0, myReader.Item("disc"))
                disca = IIf(IsDBNull(myReader.Item("disca")), 0, myReader.Item("disca"))

                Dim rowy As DataRow = DS_Penjualan.Tables("dtsevunit").NewRow
                rowy.Item(0) = trno
                rowy.Item(1) = from_
                rowy.Item(2) = to_
                rowy.Item(3) = noref
                rowy.Item(4) = dt_topup
                rowy.Item(5) = hour_topup
                rowy.Item(6) = desc
                rowy.Item(7) = qty
                rowy.Item(8) = harga
                rowy.Item(9) = disc
                rowy.Item(10) = disca
                DS_Penjualan.Tables("dtsevunit").Rows.Add(rowy)
                For Each rowx As DataRow In DS_Penjualan.Tables("dtinv").Rows
                    If rowx(2) = trno Then
                        rowx(25) = 1
                        Exit For
                    End If
                Next

            End While
            myReader.Close()

            'SN
            If TBoxINVNo1.Text.Trim = "" Then
                ' Ordering by length(sn) before sn gives a fixed order within each trno, product,
                ' colli and location group. Shorter serials come first, and serials of equal
                ' length are in text order, which for digit tails of the same width is numeric
                ' order. The merge below relies on consecutive serials lying next to each other.
                QUERY = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa where `form_code`='INV' AND `branch`=@branch " _
                       & "order by `trno`,`product`,`colli`,`location`,length(sn),sn"
            Else
                QUERY = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa where `form_code`='INV' AND `branch`=@branch AND `trno`=@trno " _
                       & "order by `trno`,`product`,`colli`,`location`,length(sn),sn"
            End If

            Dim myTableSN As MySql.Data.MySqlClient.MySqlDataAdapter
            Dim dsSN As New DataSet()
            ' A data adapter loads the whole result so the merge can look ahead and step back by
            ' row index.
            myTableSN = New MySql.Data.MySqlClient.MySqlDataAdapter(QUERY, EMConnection)
            myTableSN.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            myTableSN.SelectCommand.Parameters.AddWithValue("@trno", TBoxINVNo1.Text)
            myTableSN.Fill(dsSN, "MyTable")
            Dim strsn, prosn, shr As String
            Dim inx, a, x, intc, intpos, intlpos As Integer
            Dim numx, numpos As Decimal
            strsn = "" : shr = ""

            ' Rows are walked in groups that share trno, product, colli and location. Inside a
            ' group, serials whose numeric tails rise by exactly 1 form one range, written as the
            ' first serial, a dash and the changed tail. For example, SN0098, SN0099 and SN0100
            ' become "SN0098-100". A gap closes the range and starts a new one, and each piece is
            ' added to the matching physical line.
            If dsSN.Tables("MyTable").Rows.Count > 0 Then
                For x = 0 To dsSN.Tables("MyTable").Rows.Count - 1
                    Dim trno, desc, colli, rak As String
                    inx = 0
                    ' intc holds the raw trno for the group test, while trno is the prefixed form
                    ' used to find the physical line. desc here is the product code, not a
                    ' description.
                    intc = dsSN.Tables("MyTable").Rows(x).Item(0) '"trno"
                    trno = strcons + "." & intc
                    desc = dsSN.Tables("MyTable").Rows(x).Item(1) '"product"
                    colli = dsSN.Tables("MyTable").Rows(x).Item(2) '"colli"
                    rak = dsSN.Tables("MyTable").Rows(x).Item(3) '"location"
                    prosn = dsSN.Tables("MyTable").Rows(x).Item(4) '"sn"

                    ' intpos counts the trailing digits of prosn by scanning back from its end.
                    ' "SN0098" has length 6 and the scan stops at "N", giving intpos 4.
                    intpos = 0
                    intlpos = Len(prosn)
                    If intlpos > 0 Then
                        For numpos = intlpos To 1 Step -1
                            If IsNumeric(Mid(prosn, numpos, 1)) = False Then
                                Exit For
                            End If
                            intpos = intpos + 1
                        Next
                    End If

                    strsn = ""

                    If intpos > 0 Then
                        Dim vstatus As Boolean = False
                        Dim intlast As Integer = 0
                        Dim toneg As Decimal = 0
                        ' numx starts at x itself, so the first pass always matches its own row
                        ' and opens the run with toneg at 1 and shr equal to prosn.
                        For numx = x To dsSN.Tables("MyTable").Rows.Count - 1
                            If (intc = dsSN.Tables("MyTable").Rows(numx).Item(0)) And (desc = dsSN.Tables("MyTable").Rows(numx).Item(1)) _
                                 And (colli = dsSN.Tables("MyTable").Rows(numx).Item(2)) And (rak = dsSN.Tables("MyTable").Rows(numx).Item(3)) Then
                                If inx = 0 Then
                                    ' The group test has already matched product and trno, so this
                                    ' branch is taken only while toneg is still 0, which is for
                                    ' the run's first row.
                                    If desc = dsSN.Tables("MyTable").Rows(numx).Item(1) And intc = dsSN.Tables("MyTable").Rows(numx).Item(0) And toneg = 0 Then
                                        intlast = 1
                                        toneg = toneg + 1
                                        shr = dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim
                                        inx = 0
                                    ElseIf FSnTail(Mid(dsSN.Tables("MyTable").Rows(numx).Item(4), (intlpos - intpos) + 1, intpos + 1)) - _
                                        FSnTail(Mid(shr, (intlpos - intpos) + 1, intpos)) = 1 And intc = dsSN.Tables("MyTable").Rows(numx).Item(0) Then
                                        ' Reached when the next serial's tail is exactly 1 above
                                        ' the same cut of shr. The tail is cut from where prosn's
                                        ' digits start and may take one extra digit. With prosn
                                        ' "SN0098" (start 3, width 4), "SN0099" gives 99 - 98 = 1,
                                        ' then "SN0100" gives 100 - 99 = 1. FSnTail gives -1 for a
                                        ' tail that does not parse.
                                        vstatus = False
                                        ' intlast is how many trailing characters of the newest
                                        ' serial follow the dash. With equal lengths, it counts
                                        ' from the first position where the serial differs from
                                        ' prosn. "SN0100" and "SN0098" first differ at position 4,
                                        ' so 6 - 4 + 1 = 3 and the range reads "SN0098-100". With
                                        ' different lengths, as when "SN98" is followed later by
                                        ' "SN100", the whole serial is kept: "SN98-SN100".
                                        If prosn.Length = dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim.Length Then
                                            For a = 1 To dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim.Length
                                                If Mid(dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim, a, 1) <> Mid(prosn, a, 1) Then
                                                    If vstatus = False Then
                                                        intlast = dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim.Length - a + 1
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Else
                                            intlast = dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim.Length
                                            vstatus = True
                                        End If
                                        inx = 0
                                        toneg = toneg + 1
                                        shr = dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim
                                    Else
                                        ' A break closes the run: two or more serials print as
                                        ' "prosn-tail", a single one as itself. x becomes numx - 1
                                        ' so the outer loop's Next lands on the breaking serial,
                                        ' and a new run starts there. For example, SN0098 to
                                        ' SN0100 followed by SN0102 gives "SN0098-100", and SN0102
                                        ' is then handled on its own.
                                        If toneg > 1 Then
                                            If strsn = "" Then
                                                strsn = prosn & "-" & Microsoft.VisualBasic.Right(shr, intlast)
                                            Else
                                                strsn = strsn & ", " & prosn & "-" & Microsoft.VisualBasic.Right(shr, intlast)
                                            End If
                                        ElseIf strsn = "" Then
                                            strsn = prosn
                                        Else
                                            strsn = strsn + ", " + prosn
                                        End If
                                        x = numx - 1
                                        inx = 0
                                        intlast = 1
                                        toneg = 0
                                        shr = dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim
                                        prosn = dsSN.Tables("MyTable").Rows(numx).Item(4).ToString.Trim
                                        Exit For
                                    End If
                                Else
                                    x = numx
                                    Exit For
                                End If
                            Else
                                ' A row from another group ends the walk. x = numx - 1 makes the
                                ' outer loop resume at that row, and the open run is written out
                                ' just below.
                                x = numx - 1
                                Exit For
                            End If
                            ' When the walk reaches the last row, x moves to it so the outer loop
                            ' stops after this group instead of revisiting rows already merged.
                            If numx = dsSN.Tables("MyTable").Rows.Count - 1 Then
                                x = numx
                            End If
                        Next
                        ' Writes out a run still open when the walk stopped at a group boundary or
                        ' at the end: one serial as it is, or more as "prosn-tail".
                        If toneg > 0 Then
                            If toneg = 1 Then
                                If strsn = "" Then
                                    strsn = shr
                                Else
                                    strsn = strsn + ", " + shr
                                End If
                            Else
                                If strsn = "" Then
                                    strsn = prosn & "-" & Microsoft.VisualBasic.Right(shr, intlast)
                                Else
                                    strsn = strsn + ", " + prosn + "-" + Microsoft.VisualBasic.Right(shr, intlast)
                                End If

                            End If
                            toneg = 0
                            inx = 0
                        End If
                    Else
                        ' A serial with no trailing digits cannot take part in a range and is
                        ' listed on its own.
                        strsn = prosn
                    End If
                    'END SN 
                    inx = 0
                    ' The text goes on the first physical line with the same prefixed number,
                    ' product code (column 10), colli and location. The first piece is labelled
                    ' "SN : " and later pieces for that line follow after ", ", so one line may
                    ' read "SN : SN0098-100, SN0102". Text with no matching line is dropped.
                    If prosn <> "" Then
                        For Each rowxx As DataRow In DS_Penjualan.Tables("dtinvfisik").Rows
                            If (trno = rowxx.Item(0)) And (desc = rowxx.Item(10)) _
                                 And (colli = rowxx.Item(2)) And (rak = rowxx.Item(3)) Then
                                If IsDBNull(rowxx.Item(9)) OrElse rowxx.Item(9).ToString = "" Then
                                    rowxx.Item(9) = "SN : " + strsn
                                Else
                                    rowxx.Item(9) = rowxx.Item(9).ToString + ", " + strsn
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
            dsSN.Dispose()
            myTableSN.Dispose()
            'end SN


        Catch myerror As Exception
            ' Anything thrown above lands here, and the report below is still bound with the rows
            ' filled before the error.
            MessageBox.Show("Error code " & myerror.Message() & "")
        End Try
        EMConnection.Close()

        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' RBtn1 selects RptFrmInv1, otherwise RptFrmInv is used; both receive the same data set.
        If RBtn1.Checked = True Then
            rpt = New RptFrmInv1
        Else
            rpt = New RptFrmInv
        End If

        rpt.SetDataSource(DS_Penjualan)
        CRptV.Visible = True
        ' The report object shown before is disposed when it differs from the new one, so repeated
        ' previews release the old report instead of keeping it open.
        If CRptV.ReportSource IsNot rpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rpt
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Parses a serial-number tail for the consecutive test in BtnPreview. It returns the Decimal
    ''' value, or -1 when Decimal.TryParse rejects the text, such as a tail containing letters.
    ''' </summary>
    Private Function FSnTail(ByVal strtail As String) As Decimal
        Dim dectail As Decimal
        If Decimal.TryParse(strtail, dectail) Then
            Return dectail
        End If
        Return -1
    End Function

End Class
