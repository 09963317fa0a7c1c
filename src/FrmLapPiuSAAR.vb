' Fills a sales-person picker and builds a receivables report for the current branch. On load, the
' form reads that branch's sales people into DtSales and binds the table to CboSales. The preview
' button turns the chosen name back into a sales code through DtSales. It then runs two queries
' that fill the DtSaldoAwalAr table of a DSKas dataset: the first query gives invoice rows and the
' second gives the payments attached to them. The filled dataset feeds an RPTSaldoAwalAR report
' shown in CRptV.
Imports MySql.Data.MySqlClient
Public Class FrmLapPiuSAAR
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Holds the sales people loaded in Load, with the name in column 0 and the code in column 1.
    ''' BtnPreview_Click searches it by name, so it must be filled before a preview.
    ''' </summary>
    Dim DtSales As New DataTable

    Private Sub FrmLapPiuSAAR_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CboSales.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the rights check and the sizing from Load each time the form gets focus. The width
    ''' is capped at 900: a parent 1200 wide gives 900, and a parent 800 wide gives 800. The height
    ''' is always 504.
    ''' </summary>
    Private Sub FrmLapPiuSAAR_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        Dim mmdiMain As FrmMain = Me.MdiParent
        Dim otoritas As New NorneMexUser
        otoritas.F_frmrights(NorneMexMod.strgrp, "lappiutangsaar")
        If mmdiMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(mmdiMain.Width, 504)
        End If
    End Sub

    Private Sub FrmLapPiuSAAR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim mmdiMain As FrmMain = Me.MdiParent
        Dim otoritas As New NorneMexUser
        otoritas.F_frmrights(NorneMexMod.strgrp, "lappiutangsaar")
        If mmdiMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(mmdiMain.Width, 504)
        End If
        Dim DtColumn1 As New DataColumn
        Dim DtColumn2 As New DataColumn
        DtColumn1.Caption = "Kode"
        DtColumn2.Caption = "Nama"

        ' The name column is added first, so index 0 is the name and index 1 is the code. The row
        ' fill below, the column widths and the lookup in BtnPreview_Click all depend on this
        ' order.
        DtSales.Columns.Add(DtColumn2)
        DtSales.Columns.Add(DtColumn1)


        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim loopstat As Short
        Dim myReader As MySqlDataReader
        Dim id As String
        Dim nama As String
        Dim brs As DataRow
        loopstat = 0

        Try
            mycon.Open()

            mySQL = ("select name, code from master_sales where branch=@branch order by name")
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myReader = myCommand.ExecuteReader

            ' Null codes or names become empty strings. If the query fails, the message is shown
            ' and the combo is still bound to any rows read so far.
            While myReader.Read
                id = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                nama = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                brs = DtSales.NewRow
                brs.Item(0) = nama
                brs.Item(1) = id
                DtSales.Rows.Add(brs)
            End While
            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        mycon.Close()
        CboSales.DataSource = DtSales
        ' Gives the wider column to the name (index 0) and the narrower one to the code.
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 100
    End Sub


    Private Sub CboSales_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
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

        Dim jns As Integer
        ' RBtn1 to RBtn3 map to 1 to 3. A value of 3 means no jenis filter is applied to either
        ' query.
        If RBtn1.Checked = True Then
            jns = 1
        End If
        If RBtn2.Checked = True Then
            jns = 2
        End If
        If RBtn3.Checked = True Then
            jns = 3
        End If
        Dim mySQL As String = ""

        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim Ds1 As New DSKas
        Try
            mycon.Open()
            Dim cdsls As String = ""
            ' Finds the code by exact trimmed name match against DtSales column 0, taking the
            ' first match. An empty or unmatched entry leaves cdsls empty, which means all sales
            ' people.
            If CboSales.Text <> "" Then
                Dim i As Integer
                For i = 0 To DtSales.Rows.Count - 1
                    If CboSales.Text.Trim = DtSales.Rows(i).Item(0).ToString.Trim Then
                        cdsls = DtSales.Rows(i).Item(1).ToString
                        Exit For
                    End If
                Next
            End If
            ' fno1 and fno2 are prefixes for invoice and payment numbers. For example, trno 15 is
            ' shown as fno1 & ".15".
            Dim fno1 As String = NorneMexTra1.F_formcode("APA")
            Dim fno2 As String = NorneMexTra1.F_formcode("APN")

            mySQL = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`penerimaan`,a.`cd_sales`,c.`name`"
            mySQL = mySQL + "from trharsafa a,master_sales c where a.`branch`=c.`branch` AND a.`cd_sales`=c.`code` AND a.`branch`=@branch "
            If cdsls <> "" Then
                mySQL = mySQL + " AND  a.`cd_sales`=@cdsls "
            End If
            If jns <> 3 Then
                ' jns is appended as a literal. For example, RBtn2 adds " AND a.`jenis`=2".
                mySQL = mySQL + " AND a.`jenis`=" & jns
            End If
            mySQL = mySQL + " order by a.`trno`"

            Dim myCm As New MySqlCommand(mySQL, mycon)
            myCm.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' @cdsls is always bound, even when the filter above was not added to the text.
            myCm.Parameters.AddWithValue("@cdsls", cdsls)
            Dim dr As MySqlDataReader = myCm.ExecuteReader
            Dim nodoc As Integer
            Dim notrans As String
            Dim docno As String
            Dim namasls As String
            Dim dtdoc As Date
            Dim dtbayar As Date
            Dim tagih, bayar, jumtagih As Decimal
            Dim adadet As Boolean

            adadet = False

            ' Clears rows from an earlier run before the table is refilled.
            Ds1.Tables("DtSaldoAwalAr").Clear()
            Dim ihit As Integer
            Dim barisk As DataRow

            ' The first pass adds one row per invoice. Columns 4 and 5 (payment date and amount)
            ' are left unset. Column 6 holds tagihan minus penerimaan, so 1000 and 400 give 600.
            ' Column 7 keeps the raw trno as the key for matching, and an empty column 8 marks
            ' that no payment is attached yet.
            Do While dr.Read
                nodoc = iif(IsDBNull(dr.GetInt32("trno")) = True, 0, dr.GetInt32("trno"))
                notrans = fno1 & "." & CStr(nodoc)
                dtdoc = dr.Item("trdate")
                namasls = iif(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                tagih = If(IsDBNull(dr.Item("tagihan")) = True, 0D, dr.GetDecimal("tagihan"))
                bayar = If(IsDBNull(dr.Item("penerimaan")) = True, 0D, dr.GetDecimal("penerimaan"))

                barisk = Ds1.Tables("DtSaldoAwalAr").NewRow
                barisk.Item(0) = notrans
                barisk.Item(1) = dtdoc
                barisk.Item(2) = namasls
                barisk.Item(3) = tagih
                barisk.Item(6) = tagih - bayar
                barisk.Item(7) = nodoc
                barisk.Item(8) = ""
                barisk.Item(9) = jns

                Ds1.Tables("DtSaldoAwalAr").Rows.Add(barisk)
            Loop
            dr.Close()
            mySQL = "select ab.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan`,a.`penerimaan`,a.`cd_sales`,c.`name`,b.`trno` as `nobayar`,ab.`trdate` as `dt_bayar`,b.`pembayaran` as `bayar`"
            ' Joins each payment detail line (trdarfa) to its header (trharfa) by trno and to the
            ' invoice by inv_no. The join keeps everything within one branch.
            mySQL = mySQL + "from trharsafa a,trharfa ab,trdarfa b,master_sales c where a.`branch`=b.`branch` AND ab.`branch`=b.`branch` AND a.`branch`=c.`branch` AND ab.`trno`=b.`trno` AND a.`trno`=b.`inv_no` AND  a.`cd_sales`=c.`code` AND a.`branch`=@branch "
            If cdsls <> "" Then
                mySQL = mySQL + " AND  a.`cd_sales`=@cdsls "
            End If
            If jns <> 3 Then
                mySQL = mySQL + " AND a.`jenis`=" & jns
            End If
            ' Keeps only detail lines whose inv_cons equals the invoice prefix fno1. Sorting by
            ' invoice and then by payment number decides the order in which payments fill rows.
            mySQL = mySQL + " and b.`inv_cons`=@invcons order by a.`trno`,b.`trno`"

            myCm = New MySqlCommand(mySQL, mycon)
            myCm.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCm.Parameters.AddWithValue("@cdsls", cdsls)
            myCm.Parameters.AddWithValue("@invcons", fno1)
            dr = myCm.ExecuteReader
            ' Each payment line goes into the first row for the same invoice that still has an
            ' empty column 8. If there is none, a new row repeats the invoice data. For example,
            ' invoice 15 with payments 7 and 9 fills the first-pass row with 7 and adds a second
            ' row for 9. Each payment scans the whole table.
            Do While dr.Read
                nodoc = iif(IsDBNull(dr.GetInt32("trno")) = True, 0, dr.GetInt32("trno"))
                notrans = fno1 & "." & CStr(nodoc)
                docno = fno2 & "." & iif(IsDBNull(dr.Item("nobayar")) = True, "", dr.Item("nobayar"))
                dtdoc = dr.Item("trdate")
                dtbayar = dr.Item("dt_bayar")
                namasls = iif(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                tagih = If(IsDBNull(dr.Item("tagihan")) = True, 0D, dr.GetDecimal("tagihan"))
                bayar = If(IsDBNull(dr.Item("penerimaan")) = True, 0D, dr.GetDecimal("penerimaan"))
                jumtagih = iif(IsDBNull(dr.GetDecimal("bayar")) = True, 0, dr.GetDecimal("bayar"))
                adadet = False
                For ihit = 0 To Ds1.Tables("DtSaldoAwalAr").Rows.Count - 1

                    If Ds1.Tables("DtSaldoAwalAr").Rows(ihit).Item(7).ToString.Trim = nodoc.ToString.Trim AndAlso _
                     Ds1.Tables("DtSaldoAwalAr").Rows(ihit).Item(8).ToString.Trim = "" Then

                        Ds1.Tables("DtSaldoAwalAr").Rows(ihit).Item(8) = docno
                        Ds1.Tables("DtSaldoAwalAr").Rows(ihit).Item(4) = dtbayar
                        Ds1.Tables("DtSaldoAwalAr").Rows(ihit).Item(5) = jumtagih
                        adadet = True
                        Exit For
                    End If
                Next

                ' No free row exists for this invoice, so a full row is added. It carries the same
                ' outstanding value in column 6 as the invoice's first row.
                If adadet = False Then
                    barisk = Ds1.Tables("DtSaldoAwalAr").NewRow
                    barisk.Item(0) = notrans
                    barisk.Item(1) = dtdoc
                    barisk.Item(2) = namasls
                    barisk.Item(3) = tagih
                    barisk.Item(4) = dtbayar
                    barisk.Item(5) = jumtagih
                    barisk.Item(6) = tagih - bayar
                    barisk.Item(7) = nodoc
                    barisk.Item(8) = docno
                    barisk.Item(9) = jns

                    Ds1.Tables("DtSaldoAwalAr").Rows.Add(barisk)
                End If

            Loop
            dr.Close()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)

        End Try
        ' Runs after the Try block, so the connection is closed even when a query fails. The
        ' report is still shown with whatever rows were filled.
        mycon.Close()
        Dim rptD As New RPTSaldoAwalAR
        Dim prnby As String
        ' The month, day and time parts are padded to two digits, e.g. month 3 becomes "03"
        ' and 9:05:03 becomes "090503".
        prnby = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & CStr(Now.Year) & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        rptD.SetDataSource(Ds1)
        ' The report receives the printed-by text through its strprinted parameter.
        rptD.SetParameterValue("strprinted", prnby)
        Me.CRptV.Visible = True
        ' Disposes the previous report before it is replaced, so repeated previews do not keep old
        ' report objects alive. It skips disposal when the source is already this report.
        If Me.CRptV.ReportSource IsNot rptD AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = rptD

        ' Print and export buttons are shown only when intPrint is 1. Any other value hides both
        ' buttons.
        If NorneMexMod.intPrint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowExportButton = False
            Me.CRptV.ShowPrintButton = False
        End If
        ' Restores the cursor set at the start of the preview.
        Me.Cursor = Cursors.Default
    End Sub

End Class
