Imports MySql.Data.MySqlClient
''' <summary>
''' AR aging report: the open invoices of the branch up to the chosen date, one DtAging row each,
''' with the outstanding amount put in the age column of its invoice date (1, 2, 3, 4-7, 8-30 or
''' more than 30 days). RBtn1 to RBtn3 pick the layout RptARAging1 to RptARAging3.
''' </summary>
Public Class FrmARAging
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    Dim mySQL As String
    Dim myCommand As MySqlCommand
    Dim DtSales As New DataTable
    Dim strcompany As String = ""

    Private Sub FrmARAging_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CboSales.Focus()
    End Sub

    Private Sub FrmARAging_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        Dim mmdiMain As FrmMain = Me.MdiParent
        Dim otoritas As New NorneMexUser
        otoritas.F_frmrights(NorneMexMod.strgrp, "lappiutangaraging")
        If mmdiMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(mmdiMain.Width, 504)
        End If
    End Sub

    Private Sub FrmARAging_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim mmdiMain As FrmMain = Me.MdiParent
        Dim otoritas As New NorneMexUser
        otoritas.F_frmrights(NorneMexMod.strgrp, "lappiutangaraging")
        If mmdiMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(mmdiMain.Width, 504)
        End If
        DTPTgl1.Value = Now
        Dim DtColumn1 As New DataColumn
        Dim DtColumn2 As New DataColumn
        DtColumn1.Caption = "Kode"
        DtColumn2.Caption = "Nama"
        ' Column 0 holds the name the combo shows and column 1 the code.
        DtSales.Columns.Add(DtColumn2)
        DtSales.Columns.Add(DtColumn1)

        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim myReader As MySqlDataReader
        Dim brs As DataRow

        Try
            mycon.Open()

            mySQL = "select `name` from `master_company` where `code`=@com"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@com", NorneMexMod.strocom)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read
                strcompany = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
            Loop
            myReader.Close()

            mySQL = ("select name, code from master_sales where branch=@branch order by name")
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                brs = DtSales.NewRow
                brs.Item(0) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                brs.Item(1) = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                DtSales.Rows.Add(brs)
            End While
            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        mycon.Close()
        CboSales.DataSource = DtSales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 100
    End Sub

    Private Sub CboSales_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTgl1.Focus()
        End If
    End Sub

    Private Sub DTPTgl1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = Keys.Enter Then
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        Dim mycon As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim Ds1 As New DSKas
        Dim strperiode As String = "Per " & DTPTgl1.Value.ToString("dd-MM-yyyy")
        Try
            mycon.Open()
            ' An empty combo, or a text that matches no name, lists every salesperson.
            Dim cdsls As String = ""
            For i As Integer = 0 To DtSales.Rows.Count - 1
                If CboSales.Text.Trim <> "" And CboSales.Text.Trim = DtSales.Rows(i).Item(0).ToString.Trim Then
                    cdsls = DtSales.Rows(i).Item(1).ToString
                    Exit For
                End If
            Next
            Dim fno As String = NorneMexTra1.F_formcode("INV")

            ' Open invoices of the three party types, each named from its own master table.
            Dim strwhere As String = " and a.`branch`=c.`branch` and a.`cd_sales`=c.`code` and a.`tagihan`-a.`penerimaan`<>0 and a.`branch`=@branch and a.`trdate`<=@tgl"
            If cdsls <> "" Then
                strwhere = strwhere & " and a.`cd_sales`=@cdsls"
            End If
            Dim strsel As String = "select a.`trno`,a.`trdate`,a.`cd_cust`,b.`name`,c.`name` as `sales`,a.`tagihan`-a.`penerimaan` as `sisa` from `trhinvfa` a,"
            mySQL = strsel & " `master_customer` b,`master_sales` c where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='3'" & strwhere
            mySQL = mySQL & " UNION " & strsel & " `master_supplier` b,`master_sales` c where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='2'" & strwhere
            mySQL = mySQL & " UNION " & strsel & " `master_branch` b,`master_sales` c where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='1'" & strwhere
            mySQL = mySQL & " order by `sales`,`name`,`trno`"

            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@tgl", DTPTgl1.Value.ToString("yyyy-MM-dd"))
            myCommand.Parameters.AddWithValue("@cdsls", cdsls)
            Dim dr As MySqlDataReader = myCommand.ExecuteReader
            Dim barisk As DataRow
            Dim dtdoc As Date
            Dim sisa As Decimal
            Dim umur As Long

            Ds1.Tables("DtAging").Clear()
            Do While dr.Read
                dtdoc = dr.Item("trdate")
                sisa = IIf(IsDBNull(dr.Item("sisa")), 0, dr.Item("sisa"))
                barisk = Ds1.Tables("DtAging").NewRow
                barisk.Item("company") = strcompany
                barisk.Item("periode") = strperiode
                barisk.Item("trno") = fno & "." & CStr(dr.Item("trno"))
                barisk.Item("tgl") = dtdoc
                barisk.Item("sales") = IIf(IsDBNull(dr.Item("sales")), "", dr.Item("sales"))
                barisk.Item("pelanggan") = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                barisk.Item("cd_cust") = IIf(IsDBNull(dr.Item("cd_cust")), "", dr.Item("cd_cust"))
                barisk.Item("total") = sisa
                ' Age in days from the invoice date to the chosen date; same day counts as 1.
                umur = DateDiff(DateInterval.Day, dtdoc.Date, DTPTgl1.Value.Date)
                Select Case umur
                    Case Is <= 1
                        barisk.Item("h1") = sisa
                    Case 2
                        barisk.Item("h2") = sisa
                    Case 3
                        barisk.Item("h3") = sisa
                    Case 4 To 7
                        barisk.Item("h3.7") = sisa
                    Case 8 To 30
                        barisk.Item("h8.30") = sisa
                    Case Else
                        barisk.Item("h>30") = sisa
                End Select
                Ds1.Tables("DtAging").Rows.Add(barisk)
            Loop
            dr.Close()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        mycon.Close()

        Dim rptD As CrystalDecisions.CrystalReports.Engine.ReportClass
        If RBtn2.Checked = True Then
            rptD = New RptARAging2
        ElseIf RBtn3.Checked = True Then
            rptD = New RptARAging3
        Else
            rptD = New RptARAging1
        End If
        Dim prnby As String
        prnby = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & CStr(Now.Year) & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        rptD.SetDataSource(Ds1)
        rptD.SetParameterValue("strprinted", prnby)
        Me.CRptV.Visible = True
        If Me.CRptV.ReportSource IsNot rptD AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = rptD

        ' Print and export are shown only when intPrint is 1.
        If NorneMexMod.intPrint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowExportButton = False
            Me.CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
