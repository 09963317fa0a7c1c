' Fills the lookup tables and drop-downs of an outgoing-transaction form, picking each query from
' the transaction type code in StrTipe and from which of the two mode radio buttons is checked.
' P_cons loads DtCons for the type's category and then calls P_Ke, which binds CboKe1 to a branch,
' supplier or customer table and sets which destination combos are enabled. The radio handlers
' reload DtTipe through p_tipe and switch the grid columns and controls between the two modes.
' MSISDN_Isi rebuilds one MSISDN table per call, and selecting a row in CboDrM uses it to rebind
' CboKeM. Every database method opens its own connection, shares the mySQL and myCommand fields,
' and shows any error in a message box.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.IO.Directory
Imports System.IO.Stream
Imports System.IO.IOException
Imports System.Text.StringBuilder
Imports System.Data.OleDb
Imports System.Management
Imports System.Data.Odbc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Excel
Imports Infragistics.Documents.Excel
Imports Infragistics.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel.DataAnnotations


Imports MySql.Data.MySqlClient
#End Region

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    'myclass

    'sdm

    'sdg

    Public Sub P_cons()
        ' With no transaction type chosen, focus goes back to CboTipe and nothing is loaded, so
        ' DtCons and CboKe1 keep their earlier contents.
        If StrTipe = "" Then
            CboTipe.Focus()
            Exit Sub
        End If

        Dim Conn As New MySqlConnection
        ' Conn.Close runs after the Try block, so the connection is closed both when the query
        ' succeeds and when the Catch has shown the error.
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim reader As MySqlDataReader

        ' CboCons is disabled here, and nothing in this method enables it again.
        CboCons.Enabled = False
        Try
            Dim DrEmp As DataRow
            Conn.Open()

            Dim StrCode As String
            Dim Strname As String
            Dim StrId As String

            'isi data consignment
            DtCons.Rows.Clear()
            ' The Select Case completes the where clause with one literal category: types 001 and
            ' 012 give POF, 003, 005 and 007 give WPB, and any other type, for example 002, gives
            ' MMM.
            mySQL = "select `constanta`, `name`,`code` from `master_transaction` where "
            Select Case StrTipe
                Case "001", "012" 'POF
                    mySQL = mySQL & "`code`='POF'"
                Case "003", "005", "007" 'WPB
                    mySQL = mySQL & "`code`='WPB'"
                Case Else 'MMM
                    mySQL = mySQL & "`code`='MMM'"
            End Select
            ' Ordering by constanta puts the smallest constanta in DtCons row 0, which is the
            ' default picked further down.
            mySQL = mySQL & " order by `constanta`"

            myCommand = New MySqlCommand(mySQL, Conn)
            reader = myCommand.ExecuteReader

            Do While reader.Read
                ' Null columns become empty strings so every DtCons cell holds text; IIf evaluates
                ' both arms, which does no harm here because a null column is read back as DBNull.
                StrId = IIf(IsDBNull(reader("constanta")) = True, "", reader("constanta"))
                Strname = IIf(IsDBNull(reader("name")) = True, "", reader("name"))
                StrCode = IIf(IsDBNull(reader("code")) = True, "", reader("code"))

                ' DtCons columns are constanta, name, code in that order, and the widths set on
                ' CboCons assume it.
                DrEmp = DtCons.NewRow
                DrEmp.Item(0) = StrId
                DrEmp.Item(1) = Strname
                DrEmp.Item(2) = StrCode
                DtCons.Rows.Add(DrEmp)
            Loop
            reader.Close()

        Catch myerror As Exception
            ' The error is only shown and the method goes on, so CboCons is bound to whatever rows
            ' were added before the failure.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        Conn.Close()

        CboCons.DataSource = DtCons
        CboCons.DisplayLayout.Bands(0).Columns(0).Width = 60
        CboCons.DisplayLayout.Bands(0).Columns(1).Width = 200
        ' A default consignment is set only in the first mode, and only when the query returned
        ' rows.
        If RBtnJnsSin1.Checked = True Then
            If DtCons.Rows.Count > 0 Then
                CboCons.Text = DtCons.Rows(0).Item(0)
            End If
        End If

        ' P_Ke runs after every load so that CboKe1's data source follows the newly selected type.
        P_Ke()
    End Sub

    Public Sub P_Ke()
        ' An empty CboKe defaults to the first DtKe value, so the position search below can find a
        ' match.
        If CboKe.Text = "" And DtKe.Rows.Count > 0 Then
            CboKe.Text = DtKe.Rows(0).Item(0)
        End If
        Dim strKoden As String = ""

        ' strKoden becomes the 1-based position of CboKe's text in DtKe; a match on the second row
        ' (it = 1) gives "2" and binds DtSup. With no match it stays "", no case is taken, and
        ' CboKe1 keeps its previous source.
        For it = 0 To DtKe.Rows.Count - 1
            If CboKe.Text = DtKe.Rows(it).Item(0) Then
                strKoden = it + 1
                Exit For
            End If
        Next

        ' In the first mode, types 001 and 012 force "2" (DtSup) whatever CboKe holds.
        If RBtnJnsSin1.Checked = True Then
            If StrTipe = "001" Or StrTipe = "012" Then
                strKoden = "2"
                ' These Enabled values are overwritten at the end of the method, where the final
                ' state is decided.
                CboKe1.Enabled = False
            Else
                CboKe1.Enabled = True
            End If
        End If

        ' The second mode always binds DtBra, and this override comes after the first-mode
        ' override.
        If RBtnJnsSin2.Checked = True Then
            CboKe1.Enabled = False
            strKoden = "1"
        End If

        Select Case strKoden
            Case "1"
                CboKe1.DataSource = DtBra
            Case "2"
                CboKe1.DataSource = DtSup
            Case "3"
                CboKe1.DataSource = DtCust
        End Select

        ' The widths apply to whichever table is bound now, so each of DtBra, DtSup and DtCust
        ' needs at least two columns.
        CboKe1.DisplayLayout.Bands(0).Columns(0).Width = 220
        CboKe1.DisplayLayout.Bands(0).Columns(1).Width = 50

        CboKe.Enabled = True
        CboKe1.Enabled = True

        ' Final state: in the first mode with type 001, 003, 005, 007 or 012 both destination
        ' combos are locked; in every other case both are enabled.
        If (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012") And RBtnJnsSin1.Checked = True Then
            CboKe.Enabled = False
            CboKe1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' First mode: reloads the type list, shows grid columns 2 and 3, hides 19 and 20, shows the
    ''' consignment controls and hides the MSISDN pickers.
    ''' </summary>
    Private Sub RBtnJnsSin1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnJnsSin1.Click
        p_tipe()
        GridKeluar.DisplayLayout.Bands(0).Columns(2).Hidden = False
        GridKeluar.DisplayLayout.Bands(0).Columns(3).Hidden = False
        GridKeluar.DisplayLayout.Bands(0).Columns(19).Hidden = True
        GridKeluar.DisplayLayout.Bands(0).Columns(20).Hidden = True
        Label3.Visible = True
        CboCons.Visible = True
        TboxRef.Visible = True

        Label2.Visible = False
        Label5.Visible = False
        CboDrM.Visible = False
        CboKeM.Visible = False

        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Second mode mirrors the first. CboKe stays disabled until P_Ke runs again, which enables it.
    ''' </summary>
    Private Sub RBtnJnsSin2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnJnsSin2.Click
        p_tipe()
        CboKe.Enabled = False
        GridKeluar.DisplayLayout.Bands(0).Columns(2).Hidden = True
        GridKeluar.DisplayLayout.Bands(0).Columns(3).Hidden = True
        GridKeluar.DisplayLayout.Bands(0).Columns(19).Hidden = False
        GridKeluar.DisplayLayout.Bands(0).Columns(20).Hidden = False
        Label3.Visible = False
        CboCons.Visible = False
        TboxRef.Visible = False

        Label2.Visible = True
        Label5.Visible = True
        CboDrM.Visible = True
        CboDrM.Enabled = True
        CboKeM.Visible = True
        CboKeM.Enabled = True
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds DtTipe from master_transaction_tipe, filtered by the form's own code in the first
    ''' mode and by WKS in the second.
    ''' </summary>
    Public Sub p_tipe()
        Dim Conn As New MySqlConnection
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim reader As MySqlDataReader

        Try
            Dim DrEmp As DataRow
            Conn.Open()

            ' The rows are cleared before the query, so a failed query leaves DtTipe empty.
            DtTipe.Clear()
            If RBtnJnsSin1.Checked = True Then
                mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`=@form_code order by `code`"
            End If

            If RBtnJnsSin2.Checked = True Then
                mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WKS' order by `code`"
            End If

            ' @form_code is added in both modes; the WKS query text has no placeholder for it.
            myCommand = New MySqlCommand(mySQL, Conn)
            myCommand.Parameters.AddWithValue("@form_code", strformcode)
            reader = myCommand.ExecuteReader

            Do While reader.Read
                DrEmp = DtTipe.NewRow
                ' DtTipe stores name in column 0 and code in column 1, the reverse of the select
                ' list.
                DrEmp.Item(0) = IIf(IsDBNull(reader("name")) = True, "", reader("name"))
                DrEmp.Item(1) = IIf(IsDBNull(reader("code")) = True, "", reader("code"))
                DtTipe.Rows.Add(DrEmp)
            Loop
            reader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        Conn.Close()
    End Sub

    ''' <summary>
    ''' strjenis chooses which table to rebuild, and strtp decides whether the rows are narrowed to
    ''' the parent MSISDN typed in CboDrM. Every query is limited to branch strgbra. An unknown
    ''' strjenis runs no query, although the connection is still opened and closed.
    ''' </summary>
    Public Sub MSISDN_Isi(ByVal strjenis As String, ByVal strtp As String)
        Dim Conn As New MySqlConnection
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim reader As MySqlDataReader

        Try
            Dim DrEmp As DataRow
            Conn.Open()

            mySQL = ""

            Select Case strjenis
                Case "tld"
                    DtTLD.Rows.Clear()
                    ' The tld list ignores strtp and CboDrM and returns every entry of the branch.
                    mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
                    myCommand = New MySqlCommand(mySQL, Conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    reader = myCommand.ExecuteReader

                    Dim StrMsisdn As String
                    Dim Strname As String

                    Do While reader.Read
                        Strname = IIf(IsDBNull(reader("name")) = True, "", reader("name"))
                        StrMsisdn = IIf(IsDBNull(reader("msisdn")) = True, "", reader("msisdn"))

                        DrEmp = DtTLD.NewRow
                        DrEmp.Item(0) = StrMsisdn
                        DrEmp.Item(1) = Strname
                        DtTLD.Rows.Add(DrEmp)
                    Loop
                    reader.Close()

                Case "sde"
                    DtSde.Rows.Clear()
                    ' Sales rows of jenis 1 are narrowed to msisdn_tld = CboDrM only for type 001
                    ' with non-blank text; otherwise the whole branch is listed.
                    mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch and `jenis`='1'"
                    If strtp = "001" Then
                        If CboDrM.Text.Trim <> "" Then
                            mySQL = mySQL & " and msisdn_tld=@msisdn"
                        End If

                    End If
                    mySQL = mySQL & " order by `name`"
                    myCommand = New MySqlCommand(mySQL, Conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    ' @msisdn is added even when the text lacks it; its value is the untrimmed
                    ' CboDrM text, while the blank check uses Trim.
                    myCommand.Parameters.AddWithValue("@msisdn", CboDrM.Text)
                    reader = myCommand.ExecuteReader

                    Dim StrMsisdn As String
                    Dim StrMsisdnTld As String
                    Dim Strname As String

                    Do While reader.Read
                        StrMsisdnTld = IIf(IsDBNull(reader("msisdn_tld")) = True, "", reader("msisdn_tld"))
                        Strname = IIf(IsDBNull(reader("name")) = True, "", reader("name"))
                        StrMsisdn = IIf(IsDBNull(reader("msisdn")) = True, "", reader("msisdn"))

                        DrEmp = DtSde.NewRow
                        DrEmp.Item(0) = StrMsisdn
                        DrEmp.Item(1) = Strname
                        ' Column 2 keeps the parent MSISDN of each row.
                        DrEmp.Item(2) = StrMsisdnTld
                        DtSde.Rows.Add(DrEmp)
                    Loop
                    reader.Close()

                Case "sdc"
                    DtSdc.Rows.Clear()
                    ' The jenis 2 rows are filtered by the parent only for type 004; type 005 has
                    ' an empty case and lists the whole branch.
                    mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch and `jenis`='2'"
                    If CboDrM.Text.Trim <> "" Then
                        Select Case strtp
                            Case "004"
                                mySQL = mySQL & " and msisdn_tld=@msisdn"
                            Case "005"
                        End Select
                    End If
                    mySQL = mySQL & " order by `name`"
                    myCommand = New MySqlCommand(mySQL, Conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CboDrM.Text)
                    reader = myCommand.ExecuteReader

                    Dim StrMsisdn As String
                    Dim StrMsisdnTld As String
                    Dim Strname As String

                    Do While reader.Read
                        StrMsisdnTld = IIf(IsDBNull(reader("msisdn_tld")) = True, "", reader("msisdn_tld"))
                        Strname = IIf(IsDBNull(reader("name")) = True, "", reader("name"))
                        StrMsisdn = IIf(IsDBNull(reader("msisdn")) = True, "", reader("msisdn"))

                        DrEmp = DtSdc.NewRow
                        DrEmp.Item(0) = StrMsisdn
                        DrEmp.Item(1) = Strname
                        DrEmp.Item(2) = StrMsisdnTld
                        DtSdc.Rows.Add(DrEmp)
                    Loop
                    reader.Close()

                Case "rse"
                    DtRse.Rows.Clear()
                    ' Retailer rows of jenis 1 are filtered on msisdn_sd only for type 002; type
                    ' 007 lists all.
                    mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch and `jenis`='1'"
                    If CboDrM.Text.Trim <> "" Then
                        Select Case strtp
                            Case "002"
                                mySQL = mySQL & " and msisdn_sd=@msisdn"
                            Case "007"
                        End Select
                    End If
                    mySQL = mySQL & " order by `name`"
                    myCommand = New MySqlCommand(mySQL, Conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CboDrM.Text)
                    reader = myCommand.ExecuteReader

                    Dim StrMsisdn As String
                    Dim StrMsisdnsd As String
                    Dim Strname As String

                    Do While reader.Read
                        StrMsisdnsd = IIf(IsDBNull(reader("msisdn_sd")) = True, "", reader("msisdn_sd"))
                        Strname = IIf(IsDBNull(reader("name")) = True, "", reader("name"))
                        StrMsisdn = IIf(IsDBNull(reader("msisdn")) = True, "", reader("msisdn"))

                        DrEmp = DtRse.NewRow
                        DrEmp.Item(0) = StrMsisdn
                        DrEmp.Item(1) = Strname
                        DrEmp.Item(2) = StrMsisdnsd
                        DtRse.Rows.Add(DrEmp)
                    Loop
                    reader.Close()

                ' "rs1" and "rsc" both rebuild DtRsc; only type 006 filters by the parent MSISDN.
                Case "rs1", "rsc"
                    DtRsc.Rows.Clear()
                    mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch and `jenis`='2'"
                    If CboDrM.Text.Trim <> "" Then
                        Select Case strtp
                            Case "006"
                                mySQL = mySQL & " and msisdn_sd=@msisdn"
                            Case "007"
                        End Select
                    End If
                    mySQL = mySQL & " order by `name`"
                    myCommand = New MySqlCommand(mySQL, Conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CboDrM.Text)
                    reader = myCommand.ExecuteReader

                    Dim StrMsisdn As String
                    Dim StrMsisdnsd As String
                    Dim Strname As String

                    Do While reader.Read
                        StrMsisdnsd = IIf(IsDBNull(reader("msisdn_sd")) = True, "", reader("msisdn_sd"))
                        Strname = IIf(IsDBNull(reader("name")) = True, "", reader("name"))
                        StrMsisdn = IIf(IsDBNull(reader("msisdn")) = True, "", reader("msisdn"))

                        DrEmp = DtRsc.NewRow
                        DrEmp.Item(0) = StrMsisdn
                        DrEmp.Item(1) = Strname
                        DrEmp.Item(2) = StrMsisdnsd
                        DtRsc.Rows.Add(DrEmp)
                    Loop
                    reader.Close()
            End Select

        Catch myerror As Exception
            ' One message covers every failure; the table being filled keeps the rows read before
            ' the error.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        Conn.Close()
    End Sub

    ''' <summary>
    ''' Enter moves on to CboKeM. Any other key enables toolbar tool 1 when the text differs from
    ''' the saved value and the form is either creating a new record or editing an existing one
    ''' whose OldStrdst is not "006". This handler only ever enables the tool.
    ''' </summary>
    Private Sub CboDrM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDrM.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboKeM.Focus()
            Case Else
                If (OldStrfrmsisdn <> CboDrM.Text) Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' When the edit condition holds, the sender list is rebuilt for the type: 001 loads sde, 002
    ''' loads rse, 004 and 005 load sdc, 006 and 007 load rsc. Other types leave CboKeM unchanged,
    ''' and an unchanged CboDrM skips the reload.
    ''' </summary>
    Private Sub CboDrM_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboDrM.RowSelected
        If (OldStrfrmsisdn <> CboDrM.Text) Then
            If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True

                If StrTipe <> "" Then
                    Select Case StrTipe
                        Case "001"
                            MSISDN_Isi("sde", StrTipe)
                            CboKeM.DataSource = DtSde

                        Case "002"
                            MSISDN_Isi("rse", StrTipe)
                            CboKeM.DataSource = DtRse

                        Case "003"
                            ' Type 003 binds DtSde as it was last filled, without reloading it, so
                            ' the rows may come from an earlier filtered call or the table may be
                            ' empty.
                            CboKeM.DataSource = DtSde

                        Case "004"
                            MSISDN_Isi("sdc", StrTipe)
                            CboKeM.DataSource = DtSdc

                        Case "005"
                            MSISDN_Isi("sdc", StrTipe)
                            CboKeM.DataSource = DtSdc

                        Case "006"
                            MSISDN_Isi("rsc", StrTipe)
                            CboKeM.DataSource = DtRsc

                        Case "007"
                            MSISDN_Isi("rsc", StrTipe)
                            CboKeM.DataSource = DtRsc

                    End Select
                End If
            End If
        End If
        ' Focus moves to CboKeM whether or not a reload took place.
        CboKeM.Focus()
    End Sub

    ''' <summary>
    ''' Same rule as CboDrM_KeyUp, checked against the saved recipient value; Enter moves on to the
    ''' remarks box.
    ''' </summary>
    Private Sub CboKeM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboKeM.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                If OldStrtomsisdn <> CboKeM.Text Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Selecting a recipient only enables the tool and moves focus; no table is reloaded.
    ''' </summary>
    Private Sub CboKeM_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboKeM.RowSelected
        If OldStrtomsisdn <> CboKeM.Text Then
            If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True
            End If
        End If

        TBoxKet.Focus()
    End Sub

End Class
