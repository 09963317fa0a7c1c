' Builds a bank-deposit report for the current branch, filtered by a date range and, optionally,
' by one salesperson. Load fills DtSales with the branch's salesperson names and codes and binds
' it to CboSales. BtnPreview_Click maps the combo text back to a code through that same table, so
' Load must run first. It then queries the deposits, copies each row into the "DtSBank" table of a
' DSKas dataset, and shows it in CRptV through a new RPTSetoranBank.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Public Class FrmLapPiuSetBank
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Name sits in column 0 and code in column 1. The table is filled once in Load and read again
    ''' by BtnPreview_Click.
    ''' </summary>
    Dim DtSales As New DataTable
    Private Sub FrmLapPiuSetBank_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.DTPTgl1.Focus()
    End Sub

    ''' <summary>
    ''' Repeats Load's rights check and sizing each time the form gets focus. The width is capped at
    ''' 900, otherwise it takes the parent's width. For example, a parent 760 wide gives a 760x504
    ''' form.
    ''' </summary>
    Private Sub FrmLapPiuSetBank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim xMain As FrmMain = Me.MdiParent
        Dim xCek As New NorneMexUser
        ' The return value of F_frmrights, if any, is not read here.
        xCek.F_frmrights(strgrp, "lappiutangsetbank")
        If xMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(xMain.Width, 504)
        End If
    End Sub

    Private Sub FrmLapPiuSetBank_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xMain As FrmMain = Me.MdiParent
        Dim xCek As New NorneMexUser
        xCek.F_frmrights(strgrp, "lappiutangsetbank")
        If xMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(xMain.Width, 504)
        End If
        Dim a As New DataColumn
        Dim b As New DataColumn

        a.Caption = "Kode"
        b.Caption = "Nama"

        ' b is added before a, so name lands at index 0 and code at index 1. The reader loop, the
        ' 200/100 grid widths and the Preview lookup all rely on this order.
        DtSales.Columns.Add(b)
        DtSales.Columns.Add(a)

        Dim xHour As Short
        Dim cn As New MySqlConnection
        Dim reader As MySqlDataReader
        Dim Kd, Nm As String
        Dim nr As DataRow
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        xHour = 0
        Try
            cn.Open()
            mySQL = "select name, code from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            reader = myCommand.ExecuteReader
            While reader.Read
                ' A NULL code or name becomes an empty string.
                Kd = IIf(IsDBNull(reader("code")) = True, "", reader("code"))
                Nm = IIf(IsDBNull(reader("name")) = True, "", reader("name"))

                nr = DtSales.NewRow
                nr.Item(0) = Nm
                nr.Item(1) = Kd
                DtSales.Rows.Add(nr)
            End While
            reader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        cn.Close()

        Me.CboSales.DataSource = DtSales
        Me.CboSales.DisplayLayout.Bands(0).Columns(0).Width = 200
        Me.CboSales.DisplayLayout.Bands(0).Columns(1).Width = 100

        ' Setting DTPTgl1 raises ValueChanged, which also copies this value into DTPTgl2.
        Me.DTPTgl1.Value = Now
        Me.DTPTgl2.Value = Now


    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the box between collapsed (30) and expanded (100). The viewer's top padding
        ' follows (44 or 110), so the report stays below the box.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 100
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 110
        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus along DTPTgl1, DTPTgl2, CboSales, BtnPreview.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.DTPTgl2.Focus()
        End If
    End Sub
    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.CboSales.Focus()
        End If
    End Sub
    Private Sub CboSales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.BtnPreview.Focus()
        End If
    End Sub
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim CnPiutangSetBank As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim RPTPiutangSetBank As RPTSetoranBank
        Dim nr As DSKas
        Dim tgl1, Tgl2 As String
        Dim xCmd As String = ""


        Dim queryPiutangSetB As String
        CnPiutangSetBank = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        nr = New DSKas
        ' Dates are sent as yyyy-MM-dd strings to a BETWEEN, which includes both bounds.
        tgl1 = Me.DTPTgl1.Value.ToString("yyyy-MM-dd")
        Tgl2 = Me.DTPTgl2.Value.ToString("yyyy-MM-dd")

        Dim no As Integer
        Dim Xtgl, Xtgl1 As Date
        Dim XSales, xKdSales As String
        Dim nRow As DataRow
        Dim xSetoran As Decimal
        Dim commandPiutangSetB As MySqlCommand
        Dim readerPiutangSetB As MySqlDataReader


        Try
            CnPiutangSetBank.Open()
            xKdSales = ""
            ' Matches the trimmed combo text against trimmed names, and the first match wins. With
            ' duplicate names the first code is used. Text that matches no name leaves xKdSales
            ' empty, and then every salesperson is reported.
            If CboSales.Text <> "" Then
                For y As Integer = 0 To DtSales.Rows.Count - 1
                    If CboSales.Text.Trim = DtSales.Rows(y).Item(0).ToString.Trim Then
                        xKdSales = DtSales.Rows(y).Item(1).ToString
                        GoTo Lanjut
                    End If
                Next
            End If
Lanjut:
            ' An empty code selects the query without the penyetor filter. @penyetor is still
            ' added below, but that SQL never uses it.
            If xKdSales = "" Then
                xCmd = "select  a.`trno`,a.`trdate`,b.`name`,a.`penyetor`,a.`tgl_setor`,a.`setoran` "
                xCmd = xCmd & "from trhsbkfa a, master_sales b where a.`branch`=b.`branch` and a.`penyetor`=b.`code` and a.`branch`=@branch AND a.`tgl_setor` BETWEEN @tgl1 AND @tgl2 order by b.`name`,a.`trno`"
            Else
                xCmd = "select  a.`trno`,a.`trdate`,b.`name`,a.`penyetor`,a.`tgl_setor`,a.`setoran` "
                xCmd = xCmd & "from trhsbkfa a, master_sales b where a.`branch`=b.`branch` and a.`penyetor`=b.`code` and a.`branch`=@branch and a.`penyetor`=@penyetor AND a.`tgl_setor` BETWEEN @tgl1 AND @tgl2 order by b.`name`,a.`trno`"
            End If
            commandPiutangSetB = New MySqlCommand(xCmd, CnPiutangSetBank)
            commandPiutangSetB.Parameters.AddWithValue("@branch", strgbra)
            commandPiutangSetB.Parameters.AddWithValue("@penyetor", xKdSales)
            commandPiutangSetB.Parameters.AddWithValue("@tgl1", tgl1)
            commandPiutangSetB.Parameters.AddWithValue("@tgl2", Tgl2)
            readerPiutangSetB = commandPiutangSetB.ExecuteReader
            ' Clearing the table keeps repeated previews from piling rows on top of the last run.
            nr.Tables("DtSBank").Clear()
            While readerPiutangSetB.Read
                ' A NULL trno becomes 0, and the same number is also stored as text in column 2.
                no = If(IsDBNull(readerPiutangSetB("trno")) = True, 0, readerPiutangSetB.GetInt32("trno"))
                queryPiutangSetB = CStr(no)
                ' These dates are assigned without a NULL check. A NULL value throws, the Catch
                ' below handles it, and the rows added before it stay in the table.
                Xtgl = readerPiutangSetB("trdate")
                Xtgl1 = readerPiutangSetB("tgl_setor")
                XSales = IIf(IsDBNull(readerPiutangSetB("name")) = True, "", readerPiutangSetB("name"))
                xSetoran = If(IsDBNull(readerPiutangSetB("setoran")) = True, 0D, readerPiutangSetB.GetDecimal("setoran"))


                nRow = nr.Tables("DtSBank").NewRow
                nRow.Item(0) = XSales
                ' The period label uses the pickers' display text, not the yyyy-MM-dd form used in
                ' the query.
                nRow.Item(1) = "Periode : " & Me.DTPTgl1.Text & " s/d " & Me.DTPTgl2.Text
                nRow.Item(2) = queryPiutangSetB
                nRow.Item(3) = no
                nRow.Item(4) = Xtgl
                nRow.Item(5) = Xtgl1
                nRow.Item(6) = xSetoran
                nr.Tables("DtSBank").Rows.Add(nRow)
            End While
            readerPiutangSetB.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        CnPiutangSetBank.Close()
        ' The report is built and shown even after a query error, using whatever rows were loaded.
        RPTPiutangSetBank = New RPTSetoranBank
        Dim xPrinted As String
        ' Month, day, hour, minute and second are padded to two digits. For example, 9:05:07
        ' becomes "090507".
        xPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' The dataset must be attached before the parameter is set and the report is assigned to
        ' the viewer.
        RPTPiutangSetBank.SetDataSource(nr)
        RPTPiutangSetBank.SetParameterValue("strprinted", xPrinted)
        Me.CRptV.Visible = True
        ' Disposes the earlier report object when a different one replaces it, so each preview
        ' releases the last.
        If Me.CRptV.ReportSource IsNot RPTPiutangSetBank AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = RPTPiutangSetBank

        ' An intPrint of 1 shows the print and export buttons; any other value hides both.
        If intPrint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowExportButton = False
            Me.CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Changing the start date resets the end date to the same day, so the end date must be picked
    ''' after the start date or it is overwritten.
    ''' </summary>
    Private Sub DTPTgl1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        Me.DTPTgl2.Value = Me.DTPTgl1.Value
    End Sub
End Class
