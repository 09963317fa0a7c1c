' Builds the filter panel of an invoice report form and fills its lookup lists from MySQL. The
' constructor runs local_init, which reads sales teams, salespeople, branches, customers and
' suppliers into DataTables and binds teams and salespeople to the combos. It then calls
' Isinmcode, which loads transaction types and copies the constanta of the row named "Invoice"
' into the shared strnmcode. Event handlers collapse or expand the filter box, close the form, and
' let the start-invoice box be browsed with F1 or a right click and checked with Enter. Queries
' reuse the shared mySQL, myCommand and strnm variables.
Imports LumenWorks.Framework.IO.Csv
Imports MySql.Data.MySqlClient
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds DtTeam, DtSales and, once Isinmcode runs, Dttransaction; DtCbg, DtPlg and DtSup are
    ''' filled but not added to it.
    ''' </summary>
    Dim DsLapPj As New DataSet
    Dim Dttransaction As New DataTable
    Dim DtTeam As New DataTable
    Dim DtSales As New DataTable
    Dim DtCbg As New DataTable
    Dim DtPlg As New DataTable
    Dim DtSup As New DataTable
    ''' <summary>
    ''' Used here only to build MySQL connections through F_con.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' InitializeComponent must run before local_init, because local_init sets tooltips on and
    ''' binds the designer's controls.
    ''' </summary>
    Sub New()
        InitializeComponent()
        local_init()
    End Sub
    Private Sub local_init()
        TTips.SetToolTip(CboTeam, "Tampilkan Laporan Berdasarkan Team")
        TTips.SetToolTip(DTpTglA, "Tampilkan Laporan Dari Tanggal")
        TTips.SetToolTip(DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        TTips.SetToolTip(TBoxInvA, "<INPUT Nomor Invoice> Tampilkan Laporan Dari Nomor Invoice" & vbNewLine & _
                         "<RightMouse> OR <F1> Daftar Nomor Invoice")
        TTips.SetToolTip(TBoxInvB, "<INPUT Nomor Invoice> Tampilkan Laporan Sampai Nomor Invoice" & vbNewLine & _
                         "<RightMouse> OR <F1> Daftar Nomor Invoice")
        TTips.SetToolTip(BtnPreview, "Tampilkan Laporan")
        TTips.SetToolTip(Btnexit, "Keluar Atau Selesai")

        ' These columns get no names, so DataTable gives them default names (Column1, Column2,
        ' ...); every row below is filled by column index instead.
        Dim DtColTeam As New DataColumn
        Dim DtColTeam1 As New DataColumn
        Dim DtColTeam2 As New DataColumn
        Dim DtColSales As New DataColumn
        Dim DtColSales1 As New DataColumn
        Dim Dtcolcbg As New DataColumn
        Dim Dtcolcbg1 As New DataColumn
        Dim Dtcolplg As New DataColumn
        Dim Dtcolplg1 As New DataColumn
        Dim Dtcolsup As New DataColumn
        Dim Dtcolsup1 As New DataColumn

        DtColTeam.Caption = "Nama"
        DtColTeam1.Caption = "Leader"
        DtColTeam2.Caption = "Kode"
        DtColSales.Caption = "Nama Sales"
        DtColSales1.Caption = "Kode"

        DtTeam.Columns.Add(DtColTeam)
        DtTeam.Columns.Add(DtColTeam1)
        DtTeam.Columns.Add(DtColTeam2)

        DtSales.Columns.Add(DtColSales)
        DtSales.Columns.Add(DtColSales1)

        ' The column added first becomes index 0, so Dtcolcbg1 holds the name and Dtcolcbg the
        ' code; DtPlg and DtSup follow the same order.
        DtCbg.Columns.Add(Dtcolcbg1)
        DtCbg.Columns.Add(Dtcolcbg)

        DtPlg.Columns.Add(Dtcolplg1)
        DtPlg.Columns.Add(Dtcolplg)

        DtSup.Columns.Add(Dtcolsup1)
        DtSup.Columns.Add(Dtcolsup)

        DsLapPj.Tables.Add(DtTeam)
        DsLapPj.Tables.Add(DtSales)

        Dim ConMySql As MySqlConnection = New MySqlConnection
        ' Connection settings come from shared values; the connection is closed after the Try, so
        ' it is closed whether or not a query fails.
        ConMySql = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            ConMySql.Open()
            ' This inner join keeps only teams whose leader code matches a salesperson in the same
            ' branch. Teams without such a leader drop out. Unlike the later queries, it is not
            ' limited to the current branch.
            mySQL = "select a.code AS code_team, a.`name` as `Nama_Team`, b.`name` as `Nama_Leader` from `master_Sales_Team` a, " & _
            "`master_Sales` b where a.`branch`=b.`branch` and a.leader =  b.code order by a.`code`"

            myCommand = New MySqlCommand(mySQL, ConMySql)
            Dim Rdr As MySqlDataReader = myCommand.ExecuteReader
            While Rdr.Read

                ' A NULL column becomes an empty string so that each row cell holds a string.
                Dim Strcodeteam As String = IIf(IsDBNull(Rdr!code_team), "", Rdr!code_team)
                Dim strleader As String = IIf(IsDBNull(Rdr!Nama_Leader), "", Rdr!Nama_Leader)
                Dim strnmteam As String = IIf(IsDBNull(Rdr!Nama_Team), "", Rdr!Nama_Team)
                Dim DtR As DataRow
                DtR = DtTeam.NewRow
                ' The stored order is team name, leader, code, and the combo widths set after
                ' loading are applied in that order.
                DtR(0) = strnmteam
                DtR(1) = strleader
                DtR(2) = Strcodeteam
                DtTeam.Rows.Add(DtR)
            End While
            Rdr.Close()

            mySQL = "select `code`, `name` from `master_Sales` where `branch`=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, ConMySql)
            ' strgbra limits this list and the three below to a single branch.
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Rdr = myCommand.ExecuteReader
            While Rdr.Read
                ' strnm is not declared in this method, so each row overwrites a shared value;
                ' after the loops it holds the last supplier name read, if any.
                strnm = IIf(IsDBNull(Rdr!name), "", Rdr!name)
                Dim Strcode As String = IIf(IsDBNull(Rdr!code), "", Rdr!code)
                Dim DtR As DataRow
                DtR = DtSales.NewRow
                DtR(0) = strnm
                DtR(1) = Strcode
                DtSales.Rows.Add(DtR)
            End While
            Rdr.Close()

            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, ConMySql)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Rdr = myCommand.ExecuteReader
            While Rdr.Read
                strnm = IIf(IsDBNull(Rdr!name), "", Rdr!name)
                Dim Strcode As String = IIf(IsDBNull(Rdr!code), "", Rdr!code)
                Dim DtR As DataRow
                DtR = DtCbg.NewRow
                DtR(1) = Strcode
                DtR(0) = strnm
                DtCbg.Rows.Add(DtR)
            End While
            Rdr.Close()

            mySQL = "select `code`, `name` from `master_customer` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, ConMySql)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Rdr = myCommand.ExecuteReader
            While Rdr.Read
                strnm = IIf(IsDBNull(Rdr!name), "", Rdr!name)
                Dim Strcode As String = IIf(IsDBNull(Rdr!code), "", Rdr!code)
                Dim DtR As DataRow
                DtR = DtPlg.NewRow
                DtR(0) = strnm
                DtR(1) = Strcode
                DtPlg.Rows.Add(DtR)
            End While
            Rdr.Close()

            mySQL = "select `code`, `name` from `master_supplier` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, ConMySql)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Rdr = myCommand.ExecuteReader
            While Rdr.Read
                strnm = IIf(IsDBNull(Rdr!name), "", Rdr!name)
                Dim Strcode As String = IIf(IsDBNull(Rdr!code), "", Rdr!code)
                Dim DtR As DataRow
                DtR = DtSup.NewRow
                DtR(1) = Strcode
                DtR(0) = strnm
                DtSup.Rows.Add(DtR)
            End While
            Rdr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ConMySql.Close()

        ' Binding happens after loading. Because the columns were added up front, the band column
        ' indexes below exist even when a query failed and the table is empty.
        CboTeam.DataSource = DtTeam
        CboTeam.DisplayLayout.Bands(0).Columns(0).Width = 50
        CboTeam.DisplayLayout.Bands(0).Columns(1).Width = 130
        CboTeam.DisplayLayout.Bands(0).Columns(2).Width = 50

        CboSales.DataSource = DtSales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 70

        ' Isinmcode may run only once per form instance. Adding Dttransaction to DsLapPj again
        ' would throw, since a table can belong to only one DataSet.
        Isinmcode()
        CboTampilan.SelectedIndex = 0
    End Sub
    Private Sub Isinmcode()
        Dim Dtcol As New DataColumn
        Dim Dtcol1 As New DataColumn

        Dttransaction.Columns.Add(Dtcol1)
        Dttransaction.Columns.Add(Dtcol)

        DsLapPj.Tables.Add(Dttransaction)

        Dim ConMySqllookup As MySqlConnection = New MySqlConnection
        ConMySqllookup = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            ConMySqllookup.Open()
            ' code is selected but not stored: column 0 gets the name and column 1 the constanta.
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, ConMySqllookup)
            Dim Rdr As MySqlDataReader = myCommand.ExecuteReader
            While Rdr.Read
                ' This local strnm shadows the shared one, so the lookup leaves the shared value
                ' unchanged.
                Dim strnm As String = IIf(IsDBNull(Rdr!name), "", Rdr!name)
                Dim Strcode As String = IIf(IsDBNull(Rdr!constanta), "", Rdr!constanta)
                Dim DtR As DataRow
                DtR = Dttransaction.NewRow
                DtR(0) = strnm
                DtR(1) = Strcode
                Dttransaction.Rows.Add(DtR)
            End While
            Rdr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ConMySqllookup.Close()

        ' The scan stops at the first row whose name is exactly "Invoice" and copies its constanta
        ' into the shared strnmcode. If no row matches, or the query failed, strnmcode keeps
        ' whatever value it had before.
        For i As Integer = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(i)(0) = "Invoice" Then
                strnmcode = Dttransaction.Rows(i)(1)
                Exit For
            End If
        Next
    End Sub
    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        ' Only a height of exactly 30 counts as collapsed, and any other height collapses the box.
        ' The report viewer's top padding follows the box, 155 expanded and 44 collapsed, so the
        ' report stays visible below it.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 150
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 155
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub TBoxInvA_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        ' F1 opens the invoice list through FrmInv.FBrw with the current text, and the returned
        ' value replaces the box's text.
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        End If
        ' On Enter, a blank box skips validation and only moves focus to TBoxInvB. A typed number
        ' is checked with FTampil1. If the check fails, the error provider flags the box, the text
        ' is cleared, and focus stays on it.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxInvA.Text.Trim <> "" Then
                Dim A As Boolean = FTampil1(TBoxInvA.Text)
                If A = False Then
                    ErrProv.SetError(TBoxInvA, "No. Invoice tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    ' Copying the start number into the end box gives a range of one invoice by
                    ' default; for example, entering INV01 sets both boxes to INV01.
                    TBoxInvB.Text = TBoxInvA.Text
                End If
            End If
            TBoxInvB.Focus()
        End If
    End Sub
    Private Sub TBoxInvA_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        ' A right click opens the same invoice list as F1.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        End If
    End Sub
End Class
