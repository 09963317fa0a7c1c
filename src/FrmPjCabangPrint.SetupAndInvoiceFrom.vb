' Sets up a branch sales-report print form and checks invoice numbers typed into it. At
' construction it loads the current branch's branches, customers, suppliers and sales staff from
' MySQL into in-memory tables. It then reads the transaction master to store the "Invoice"
' transaction's constant in the shared strnmcode. Load and GotFocus check the user group's rights
' and fit the window to its MDI parent. The first invoice box accepts a browsed or typed number,
' checks that it exists in the branch, and copies it into the second box.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the branch, customer and supplier lookup tables, and later the transaction table added
    ''' by Isinmcode.
    ''' </summary>
    Dim DsLapPj As New DataSet
    Dim Dttransaction As New DataTable
    Dim DtCbg As New DataTable
    Dim DtPlg As New DataTable
    Dim DtSup As New DataTable
    Dim DtSales As New DataTable

    ''' <summary>
    ''' NorneMex1 supplies connections through F_con, and EMCorpuser1 runs the form-rights checks.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'Jika Ada Halaman Search di dalam form, di taruk di SUB ini..
        Call local_init()
    End Sub
    ''' <summary>
    ''' Fills the lookup tables with one connection, sets the default display format, and only then
    ''' calls Isinmcode, which opens its own connection.
    ''' </summary>
    Private Sub local_init()
        'tampilkan pesan pada tooltip

        Me.TTips.SetToolTip(Me.DTpTglA, "Tampilkan Laporan Dari Tanggal")
        Me.TTips.SetToolTip(Me.DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        Me.TTips.SetToolTip(Me.TBoxInvA, "<INPUT Nomor Invoice> Tampilkan Laporan Dari Nomor Invoice" & vbCrLf & _
                            "<RightMouse> OR <F1> Daftar Nomor Invoice")
        Me.TTips.SetToolTip(Me.TBoxInvB, "<INPUT Nomor Invoice> Tampilkan Laporan Sampai Nomor Invoice" & vbCrLf & _
                                                  "<RightMouse> OR <F1> Daftar Nomor Invoice")
        Me.TTips.SetToolTip(Me.BtnPreview, "Tampilkan Laporan")
        Me.TTips.SetToolTip(Me.Btnexit, "Keluar Atau Selesai")
        '
        Dim DtCbgKolomKode As New DataColumn
        Dim DtCbgKolomNama As New DataColumn

        Dim DtPlgKolomKode As New DataColumn
        Dim DtPlgKolomNama As New DataColumn

        Dim DtSupKolomKode As New DataColumn
        Dim DtSupKolomNama As New DataColumn

        Dim DtSalesKolomKode As New DataColumn
        Dim DtSalesKolomNama As New DataColumn

        DtCbgKolomKode.Caption = "Kode"
        DtCbgKolomNama.Caption = "Nama"

        DtPlgKolomKode.Caption = "Kode"
        DtPlgKolomNama.Caption = "Nama"

        DtSupKolomKode.Caption = "Kode"
        DtSupKolomNama.Caption = "Nama"

        DtSalesKolomKode.Caption = "Kode"
        DtSalesKolomNama.Caption = "Nama"

        ' For the branch, customer and supplier tables the name column is added before the code
        ' column, so index 0 is the name and index 1 the code; the fill loops below write to those
        ' indexes.
        Me.DtCbg.Columns.Add(DtCbgKolomNama)
        Me.DtCbg.Columns.Add(DtCbgKolomKode)

        Me.DtPlg.Columns.Add(DtPlgKolomNama)
        Me.DtPlg.Columns.Add(DtPlgKolomKode)

        Me.DtSup.Columns.Add(DtSupKolomNama)
        Me.DtSup.Columns.Add(DtSupKolomKode)

        Me.DtSales.Columns.Add(DtSalesKolomKode)
        Me.DtSales.Columns.Add(DtSalesKolomNama)

        Me.DsLapPj.Tables.Add(DtCbg)
        Me.DsLapPj.Tables.Add(DtPlg)
        Me.DsLapPj.Tables.Add(DtSup)

        Dim Cnn As New MySqlConnection

        ' One connection serves all four queries in turn. Each reader is closed before the next
        ' command runs, because a MySqlConnection allows only one open reader at a time.
        Cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            'tampilkan list cabang
            Cnn.Open()
            ' Every query is filtered by the logged-in branch in strgbra, passed as a parameter
            ' rather than joined into the SQL text.
            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim dr As MySqlDataReader = myCommand.ExecuteReader

            Dim vkode, vnama As String
            Do While dr.Read
                ' A null name or code is stored as an empty string, so the tables never hold
                ' DBNull.
                vnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                vkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                Dim drow As DataRow = DtCbg.NewRow
                drow(1) = vkode
                drow(0) = vnama
                DtCbg.Rows.Add(drow)
            Loop
            dr.Close()
            '
            'tampilkan list pelanggan
            '
            mySQL = "select `code`, `name` from `master_customer` where branch=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader

            Do While dr.Read
                vnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                vkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                Dim drow As DataRow = DtPlg.NewRow
                drow(0) = vnama
                drow(1) = vkode
                DtPlg.Rows.Add(drow)
            Loop
            dr.Close()
            '
            'tampilkan list supplier
            mySQL = "select `code`, `name` from `master_supplier` where branch=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader

            Do While dr.Read
                vnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                vkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                Dim drow As DataRow = DtSup.NewRow
                drow(0) = vnama
                drow(1) = vkode
                DtSup.Rows.Add(drow)
            Loop
            dr.Close()
            '
            'tampilkan list sales
            mySQL = "select `code`, `name` from `master_sales` where branch=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader

            Do While dr.Read
                vnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                vkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                Dim drow As DataRow = DtSales.NewRow
                drow(0) = vnama
                drow(1) = vkode
                DtSales.Rows.Add(drow)
            Loop
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after the Try block, so the connection is closed whether or not a query failed.
        Cnn.Close()
        'Format Tampilan Laporan
        CboTampilan.SelectedIndex = 0
        Call Isinmcode()
    End Sub

    ''' <summary>
    ''' Builds a two-column table of transaction name and constant, fills it from
    ''' master_transaction, and then takes the constant of the first row named "Invoice". If no row
    ''' matches, or the query fails, strnmcode keeps whatever value it had before.
    ''' </summary>
    Private Sub Isinmcode()
        Dim DtKol As New DataColumn
        Dim DtKolNama As New DataColumn
        ' The name column goes in first, so the search below compares Item(0) as the name and
        ' reads Item(1) as the constant.
        Me.Dttransaction.Columns.Add(DtKolNama)
        Me.Dttransaction.Columns.Add(DtKol)
        Me.DsLapPj.Tables.Add(Dttransaction)

        Dim CnTransaction As New MySqlConnection
        CnTransaction = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        'tampilkan list Transaction
        Try
            CnTransaction.Open()
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, CnTransaction)
            Dim drTransaction As MySqlDataReader = myCommand.ExecuteReader

            Do While drTransaction.Read
                Dim vconstanta, vnama As String
                vnama = IIf(IsDBNull(drTransaction.Item("name")), "", drTransaction.Item("name"))
                vconstanta = IIf(IsDBNull(drTransaction.Item("constanta")), "", drTransaction.Item("constanta"))
                Dim drow As DataRow = Dttransaction.NewRow
                drow(0) = vnama
                drow(1) = vconstanta
                Dttransaction.Rows.Add(drow)
            Loop
            drTransaction.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        CnTransaction.Close()
        'setting nmcode
        For n As Integer = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(n).Item(0) = "Invoice" Then
                strnmcode = Dttransaction.Rows(n).Item(1)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Toggles the filter group between collapsed (height 30) and expanded (140). The report
    ''' viewer's top padding moves with it, 142 when expanded and 44 when collapsed, so the report
    ''' stays below the group. Any height other than exactly 30 counts as expanded, so the next
    ''' click collapses it.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 140
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 142
        Else
            Me.Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rights are checked again each time the form regains focus, under the same form key used in
    ''' Load.
    ''' </summary>
    Private Sub FrmPjCabangPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        'Cek apa ada hak akses 
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanCabang")
    End Sub

    ''' <summary>
    ''' Width is capped at 900 and height is fixed at 504. For example, a 1024-wide parent gives
    ''' 900×504 and an 800-wide parent gives 800×504. StrCabang is cleared and the customer option
    ''' is selected by default.
    ''' </summary>
    Private Sub FrmPjCabangPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Cek apa ada hak akses 
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanCabang")
        'Cek Ukuran windows
        Dim v As FrmMain = Me.MdiParent
        If v.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(v.Width, 504)
        End If
        StrCabang = ""
        RBtnCust.Checked = True
    End Sub

    ''' <summary>
    ''' F1 replaces the text with the invoice browser's result. On Enter, a blank box skips the
    ''' check and focus moves on. A number not found for the branch is flagged, cleared and keeps
    ''' focus. A found number, such as "A1", is also copied into TBoxInvB, so the range defaults to
    ''' that single invoice.
    ''' </summary>
    Private Sub TBoxInvA_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        If e.KeyCode = Keys.F1 Then TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        If e.KeyCode = Keys.Enter Then
            If Me.TBoxInvA.Text.Trim <> "" Then
                If Me.FTampil1(Me.TBoxInvA.Text) = False Then
                    ErrProv.SetError(TBoxInvA, "No. Faktur tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    Me.TBoxInvB.Text = Me.TBoxInvA.Text
                End If
            End If
            Me.TBoxInvB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right-click opens the same invoice browser as F1, starting from the current text.
    ''' </summary>
    Private Sub TBoxInvA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then Me.TBoxInvA.Text = FrmInv.FBrw("trno", Me.TBoxInvA.Text)
    End Sub

    ''' <summary>
    ''' Returns True only when trhinvfa has at least one row with this branch and trno. A database
    ''' error shows a message and leaves the count at 0, so the result is False. The wait cursor is
    ''' shown for the duration of the query.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim Cn As New MySqlConnection
        Dim dr As MySqlDataReader
        Dim strSQL As String
        Dim cmd As MySqlCommand
        Dim temp As String = ""
        Dim Jmldt As Integer = 0

        FTampil1 = False
        Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strSQL = "select count(`trno`) as jlh from trhinvfa where `branch`=@branch and `trno` =@trno"
        Try
            Cn.Open()
            cmd = New MySqlCommand(strSQL, Cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@trno", strpono)
            dr = cmd.ExecuteReader
            ' The count query returns a single row, so the loop reads the value once, and a null
            ' count is treated as 0.
            While dr.Read
                Jmldt = IIf(IsDBNull(dr!jlh), 0, dr!jlh)
            End While
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        Cn.Close()
        If Jmldt > 0 Then FTampil1 = True
        Me.Cursor = Cursors.Default
    End Function
End Class
