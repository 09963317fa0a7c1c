' Builds the filter panel of a report form and checks the invoice numbers typed into it. The
' constructor loads transaction, team and sales lookups from MySQL into one DataSet and binds the
' team and sales tables to combo boxes. While loading transactions, it looks up three account
' codes by transaction name and stores them in strnmcode, strnmcodeINV and strnmcodeAAF. In the
' invoice-number boxes, F1 or a right click opens a browse dialog. Enter checks the number against
' trharfa for branch strgbra and copies a valid start number into the end box. Connection settings
' come from Strsvr, strusr, strpass and StrdbMain.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid


Partial Public Class FrmPjUangTPrint
    Inherits System.Windows.Forms.Form

#Region "Data"

    ''' <summary>
    ''' Ends up holding Dttransaction, DtTeam and DtSales in that order, because Isinmcode adds its
    ''' table before local_init adds the other two.
    ''' </summary>
    Dim DsLapPj As New DataSet
    ''' <summary>
    ''' Rows are filled by index: column 0 gets the transaction name and column 1 the constanta
    ''' value, whatever the column variable names suggest.
    ''' </summary>
    Dim Dttransaction As New DataTable
    ''' <summary>
    ''' Columns by index: team name, leader name, team code.
    ''' </summary>
    Dim DtTeam As New DataTable
    ''' <summary>
    ''' Columns by index: sales name, sales code, team code; the team code stays hidden in CboSales.
    ''' </summary>
    Dim DtSales As New DataTable

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim NorneMexTra1 As New ObteNiaTra

    Dim datetemp As String


#End Region

#Region "Sub Rutin"
    ''' <summary>
    ''' InitializeComponent must run before local_init, because local_init sets tooltips on the
    ''' designer's controls and binds data to them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'initiation ultragrid TEAM
        local_init()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub local_init()
        TTips.SetToolTip(CboTeam, "Tampilkan Laporan Berdasarkan Team")
        ttips.SetToolTip(DTpTglA, "Tampilkan Laporan Dari Tanggal")
        ttips.SetToolTip(DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        ttips.SetToolTip(TBoxInvA, "<INPUT Nomor Invoice> Tampilkan Laporan Dari Nomor Invoice" & vbCrLf & "<RightMouse> OR <F1> Daftar Nomor Invoice")
        ttips.SetToolTip(TBoxInvB, "<INPUT Nomor Invoice> Tampilkan Laporan Sampai Nomor Invoice" & vbCrLf & "<RightMouse> OR <F1> Daftar Nomor Invoice")
        ttips.SetToolTip(BtnPreview, "Tampilkan Laporan")
        ttips.SetToolTip(Btnexit, "Keluar Atau Selesai")

        ' Runs first so the transaction table and the three account codes are ready before the
        ' team and sales lookups load.
        Isinmcode()

        ' With As New, each listed variable gets its own column. The columns have no names, so
        ' rows are read and written by position.
        Dim dcolTeam, dcolTeamLeader, DColKodeTeam, DcolSales, dcolSalesKode, dcolTeamKode As New DataColumn
        dcolTeam.Caption = "Nama"
        dcolTeamLeader.Caption = "Leader"
        DColKodeTeam.Caption = "Kode"
        DcolSales.Caption = "Nama Sales"
        dcolSalesKode.Caption = "Kode"
        DtTeam.Columns.Add(dcolTeam)
        DtTeam.Columns.Add(dcolTeamLeader)
        DtTeam.Columns.Add(DColKodeTeam)
        DtSales.Columns.Add(DcolSales)
        DtSales.Columns.Add(dcolSalesKode)
        DtSales.Columns.Add(dcolTeamKode)

        'initiation dataset TEAM
        DsLapPj.Tables.Add(DtTeam)
        DsLapPj.Tables.Add(DtSales)

        'Populating data into CESar''
        Dim myconn As New MySqlConnection
        myconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myreader As MySqlDataReader

        Dim strNmteam, strNmSales, strNmSalesTeam, strKodeTeam As String
        Try
            myconn.Open()
            'TEAM
            mySQL = "select a.code AS code_team, a.`name` as `Nama_Team`, b.`name` as `Nama_Leader` from `master_Sales_Team` a, `master_Sales` b where a.leader = b.code and a.branch=@branch group by a.`name` order by a.`name`"
            myCommand = New MySqlCommand(mySQL, myconn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader

            While myreader.Read

                ' Any NULL becomes "". The row ends up as name, leader, code, matching the column
                ' captions even though the variable names are crossed.
                strNmteam = IIf(IsDBNull(myreader("code_team")), "", myreader("code_team"))
                strNmSalesTeam = IIf(IsDBNull(myreader("Nama_Leader")), "", myreader("Nama_Leader"))
                strNmSales = IIf(IsDBNull(myreader("Nama_Team")), "", myreader("Nama_Team"))
                Dim DRTeam As DataRow = DtTeam.NewRow
                DRTeam(0) = strNmSales
                DRTeam(1) = strNmSalesTeam
                DRTeam(2) = strNmteam
                DtTeam.Rows.Add(DRTeam)
            End While
            myreader.Close()
            'SALES
            mySQL = "select `code`, `name`, `team` from `master_Sales` where branch=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, myconn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read

                strnm = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                strNmteam = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                strKodeTeam = IIf(IsDBNull(myreader("team")), "", myreader("team"))
                Dim DRTeam As DataRow = DtSales.NewRow
                DRTeam(0) = strnm
                DRTeam(1) = strNmteam
                DRTeam(2) = strKodeTeam
                DtSales.Rows.Add(DRTeam)
            End While
            myreader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myconn.Close()

        ' Widths are set by column position, so they depend on the three-column order built above.
        Me.CboTeam.DataSource = DtTeam
        Me.CboTeam.DisplayLayout.Bands(0).Columns(0).Width = 50
        Me.CboTeam.DisplayLayout.Bands(0).Columns(1).Width = 130
        Me.CboTeam.DisplayLayout.Bands(0).Columns(2).Width = 50

        Me.CboSales.DataSource = DtSales
        Me.CboSales.DisplayLayout.Bands(0).Columns(0).Width = 150
        Me.CboSales.DisplayLayout.Bands(0).Columns(1).Width = 70
        Me.CboSales.DisplayLayout.Bands(0).Columns(2).Hidden = True
        ' Makes the first display option the default selection.
        Me.CboTampilan.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads master_transaction into Dttransaction and picks three account codes out of it by
    ''' transaction name.
    ''' </summary>
    Private Sub Isinmcode()
        Dim dcolnm, dcolkode As New DataColumn
        Dttransaction.Columns.Add(dcolkode)
        Dttransaction.Columns.Add(dcolnm)
        DsLapPj.Tables.Add(Dttransaction)
        'Populating data into CESar''
        Dim myconn As New MySqlConnection
        myconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myreader As MySqlDataReader
        Dim strnm, strAcc As String
        Try
            myconn.Open()
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, myconn)
            myreader = myCommand.ExecuteReader

            While myreader.Read

                strnm = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                strAcc = IIf(IsDBNull(myreader("constanta")), "", myreader("constanta"))
                Dim DRTeam As DataRow = Dttransaction.NewRow
                DRTeam(0) = strnm
                DRTeam(1) = strAcc
                Dttransaction.Rows.Add(DRTeam)
            End While
            myreader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myconn.Close()
        'utk mendapatkan No CoA transaksi
        For i = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(i)(0) = "Penerimaan Pembayaran" Then
                strnmcode = (Dttransaction.Rows(i)(1))
                Exit For
            End If
        Next
        For i = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(i)(0) = "Invoice" Then
                strnmcodeINV = (Dttransaction.Rows(i)(1))
                Exit For
            End If
        Next
        For i = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(i)(0) = "PO FISIK" Then
                strnmcodeAAF = (Dttransaction.Rows(i)(1))
                Exit For
            End If
        Next
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' A height of exactly 30 counts as collapsed. Expanding sets it to 121 and moves the
        ' report viewer down to 125; any other height collapses the panel to 30 with padding 44.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 121
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 125
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F1 opens the browse dialog. Enter validates a non-empty number. A blank box just moves focus
    ''' to TBoxInvB.
    ''' </summary>
    Private Sub TBoxInvA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvA.Text = FBrw("trno", TBoxInvA.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvA.Text.Trim <> "" Then
                ' An unknown number gets an error mark, is cleared and keeps focus. A known number
                ' clears the mark and is copied to TBoxInvB as the default end of the range.
                If Not FTampil1(TBoxInvA.Text) Then
                    ErrProv.SetError(TBoxInvA, "No. Terima tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxInvA, "")
                    TBoxInvB.Text = TBoxInvA.Text
                End If
            End If
            TBoxInvB.Focus()
        End If
    End Sub

    Private Sub TBoxInvA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        ' Right-click gives the same browse as F1.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvA.Text = FBrw("trno", TBoxInvA.Text)
        End If

    End Sub

    ''' <summary>
    ''' Opens a browse dialog chosen by myvar1, with case ignored, and returns the picked value or
    ''' myvar2 unchanged. Only "trno" opens a dialog; any other key returns myvar2 as is.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        'modul browse

        mybrw1 = "" : mybrw2 = "" : mybrw3 = "" : mybrw4 = ""
        mybrwcol1 = "" : mybrwcol2 = "" : mybrwcol3 = ""

        Dim dsbrw As DataSet

        Dim strsql As String = ""
        Dim strnm As String
        dsbrw = New DataSet

        strnm = LCase(myvar1)

        Select Case strnm
            Case "trno"
                Dim FBrw1 As New FrmBrowse1
                FBrw1.strtransaksi = "APN"
                FBrw1.ShowDialog()
                FBrw1.Dispose()

                ' If nothing was picked, mybrw1 stays "" and the text the caller passed in is
                ' kept.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select

        Return myvar2

    End Function

    ''' <summary>
    ''' Returns True when trharfa has at least one row with this trno in the current branch. For
    ''' example, a count of 1 gives True and a count of 0 gives False.
    ''' </summary>
    Private Function FTampil1(ByVal strByrno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim myconn As New MySqlConnection
        myconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myreader As MySqlDataReader
        Dim strSQL As String = ""
        Dim intCek As Integer = 0
        Dim blnCek As Boolean = False
        Dim myCommand As MySqlCommand

        strSQL = "select count(`trno`) as jlh from trharfa where `branch`=@branch and `trno` =@trno"

        Try
            myconn.Open()
            myCommand = New MySqlCommand(strSQL, myconn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", strByrno)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                ' The query returns one row, so this loop runs once. A NULL count is treated as 0.
                intCek = IIf(IsDBNull(myreader("jlh")), 0, myreader("jlh"))
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try

        myconn.Close()

        If intCek > 0 Then
            blnCek = True
        End If
        ' The wait cursor is reset on every path, error included, because the Catch does not
        ' return early.
        Me.Cursor = Cursors.Default

        Return blnCek

    End Function


#End Region

End Class
