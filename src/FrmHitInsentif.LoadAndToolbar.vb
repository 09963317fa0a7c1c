' Calculates sales incentives for one branch over a chosen date range, and handles the form's
' toolbar. On load, the form builds the columns of its in-memory lookup tables and fills them from
' MySQL for the current branch. Those tables are the sales list, the teams, the per-product
' incentives, the final-point tiers and the nine line targets. The toolbar sends clicks to clear,
' save, print or close. The calculate button clears the result tables and asks Phitung to fill
' them for the dates. For each row of DtSales it then adds up the point columns and finds the
' matching tier in Dtfinal. It applies that tier as a percentage to the sales person's summed
' DtJual amounts and keeps a running grand total. The calculation depends on Load having already
' built Dtfinal's columns and rows.
Imports MySql.Data.MySqlClient
Partial Public Class FrmHitInsentif
    Inherits System.Windows.Forms.Form

    Private Sub FrmHitInsentif_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Checks rights for the user's group against the form key, before the print and create
        ' flags are read below.
        Call NorneMexUser1.F_frmrights(NorneMexMod.strgrp, "penjualan41")
        ' Tools 1 and 2 (both go to PSaved) start disabled. Only a finished calculation in
        ' BtnHit_Click enables tool 1 again.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        TBarM.Tools(3).SharedProps.Enabled = False
        If NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        End If
        ' Columns are added by position, so later code reads them by index. In DtPoint, Column7 to
        ' Column12 are added after Column21 to Column28, so "program" is at index 8, not index 0.
        Dim column1 As New DataColumn
        Dim Column2 As New DataColumn
        Dim Column3 As New DataColumn
        Dim Column4 As New DataColumn
        Dim Column5 As New DataColumn
        Dim Column6 As New DataColumn
        Dim Column7 As New DataColumn
        Dim Column8 As New DataColumn
        Dim Column9 As New DataColumn
        Dim Column10 As New DataColumn
        Dim Column11 As New DataColumn
        Dim Column12 As New DataColumn
        Dim Column13 As New DataColumn
        Dim Column14 As New DataColumn
        Dim Column15 As New DataColumn
        Dim Column17 As New DataColumn
        Dim Column18 As New DataColumn
        Dim Column19 As New DataColumn
        Dim Column21 As New DataColumn
        Dim Column22 As New DataColumn
        Dim Column23 As New DataColumn
        Dim Column24 As New DataColumn
        Dim Column25 As New DataColumn
        Dim Column26 As New DataColumn
        Dim Column27 As New DataColumn
        Dim Column28 As New DataColumn

        column1.ColumnName = "team"
        Column2.ColumnName = "nama"
        Column3.ColumnName = "leader"

        DtTeam.Columns.Add(column1)
        DtTeam.Columns.Add(Column2)
        DtTeam.Columns.Add(Column3)

        Column4.ColumnName = "produk"
        Column5.ColumnName = "sales"
        Column5.DataType = System.Type.GetType("System.Decimal")
        Column6.ColumnName = "tl"
        Column6.DataType = System.Type.GetType("System.Decimal")

        Dtnilai.Columns.Add(Column4)
        Dtnilai.Columns.Add(Column5)
        Dtnilai.Columns.Add(Column6)

        Column21.ColumnName = "sales"
        Column22.ColumnName = "total_ot"
        Column22.DataType = System.Type.GetType("System.Int32")
        Column23.ColumnName = "total_ao"
        Column23.DataType = System.Type.GetType("System.Int32")
        Column24.ColumnName = "rs_ot"
        Column24.DataType = System.Type.GetType("System.Int32")

        Column25.ColumnName = "km_ot"
        Column25.DataType = System.Type.GetType("System.Int32")
        Column26.ColumnName = "rs_ao"
        Column26.DataType = System.Type.GetType("System.Int32")
        Column27.ColumnName = "km_ao"
        Column27.DataType = System.Type.GetType("System.Int32")
        Column28.ColumnName = "posmat"
        Column28.DataType = System.Type.GetType("System.Int32")
        Column7.ColumnName = "program"
        Column7.DataType = System.Type.GetType("System.Int32")
        Column8.ColumnName = "hadir"
        Column8.DataType = System.Type.GetType("System.Int32")
        Column9.ColumnName = "sp"
        Column9.DataType = System.Type.GetType("System.Int32")
        Column10.ColumnName = "vf"
        Column10.DataType = System.Type.GetType("System.Int32")
        Column11.ColumnName = "level"
        Column11.DataType = System.Type.GetType("System.Int32")
        Column12.ColumnName = "target_ktm_oa"
        Column12.DataType = System.Type.GetType("System.Int32")

        DtPoint.Columns.Add(Column21)
        DtPoint.Columns.Add(Column22)
        DtPoint.Columns.Add(Column23)
        DtPoint.Columns.Add(Column24)
        DtPoint.Columns.Add(Column25)
        DtPoint.Columns.Add(Column26)
        DtPoint.Columns.Add(Column27)
        DtPoint.Columns.Add(Column28)
        DtPoint.Columns.Add(Column7)
        DtPoint.Columns.Add(Column8)
        DtPoint.Columns.Add(Column9)
        DtPoint.Columns.Add(Column10)
        DtPoint.Columns.Add(Column11)
        DtPoint.Columns.Add(Column12)


        Column17.ColumnName = "dari"
        Column17.DataType = System.Type.GetType("System.Decimal")
        Column18.ColumnName = "sd"
        Column18.DataType = System.Type.GetType("System.Decimal")
        Column19.ColumnName = "final"
        Column19.DataType = System.Type.GetType("System.Decimal")

        Dtfinal.Columns.Add(Column17)
        Dtfinal.Columns.Add(Column18)
        Dtfinal.Columns.Add(Column19)

        Column13.ColumnName = "sales"
        Column14.ColumnName = "nama"
        Column15.ColumnName = "nik"

        DtSls.Columns.Add(Column13)
        DtSls.Columns.Add(Column14)
        DtSls.Columns.Add(Column15)

        ' Dec1 to Dec9 are reset so that any line with no row in master_target keeps a value of 0.
        Dec1 = 0
        Dec2 = 0
        Dec3 = 0
        Dec4 = 0
        Dec5 = 0
        Dec6 = 0
        Dec7 = 0
        Dec8 = 0
        Dec9 = 0
        Dim MyConn2 As MySqlConnection
        Dim RdrX As MySqlDataReader
        Dim dr, dr3, dr4 As DataRow
        Dim int_i As Integer

        MyConn2 = New MySqlConnection
        int_i = 0
        MyConn2 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' All six queries share one Try. If any query fails, the ones after it are skipped and a
        ' message is shown, while tables already filled keep their rows.
        Try
            MyConn2.Open()

            mySQL = "select `code`,`name`,`nik` from `master_sales`  where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            RdrX = myCommand.ExecuteReader
            While RdrX.Read
                dr = DtSls.NewRow()
                ' A null code becomes 0, while a null name or nik becomes an empty string.
                dr.Item(0) = IIf(IsDBNull(RdrX!code), 0, RdrX!code)
                dr.Item(1) = IIf(IsDBNull(RdrX!name), "", RdrX!name)
                dr.Item(2) = IIf(IsDBNull(RdrX!nik), "", RdrX!nik)
                DtSls.Rows.Add(dr)
            End While
            RdrX.Close()

            mySQL = "select `code`,`name`,`leader` from `master_sales_team`  where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            RdrX = myCommand.ExecuteReader
            While RdrX.Read
                dr = DtTeam.NewRow()
                dr.Item(0) = IIf(IsDBNull(RdrX!code), 0, RdrX!code)
                dr.Item(1) = IIf(IsDBNull(RdrX!name), "", RdrX!name)
                dr.Item(2) = IIf(IsDBNull(RdrX!leader), "", RdrX!leader)
                DtTeam.Rows.Add(dr)
            End While
            RdrX.Close()

            mySQL = "select `kode_sales`,`kode_tl`,`rs_aktif_ot_min`,`rs_aktif_ao_min`  from `master_setup`  where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            RdrX = myCommand.ExecuteReader
            ' If the branch has several setup rows, the last one read wins. If it has none, these
            ' four values keep whatever they held before.
            While RdrX.Read
                IntkdLvlSls = IIf(IsDBNull(RdrX!kode_sales), 0, RdrX!kode_sales)
                IntkdLvlTL = IIf(IsDBNull(RdrX!kode_tl), 0, RdrX!kode_tl)
                DecRsAktifTOMin = IIf(IsDBNull(RdrX!rs_aktif_ot_min), 0, RdrX!rs_aktif_ot_min)
                DecRsAktifAOMin = IIf(IsDBNull(RdrX!rs_aktif_ao_min), 0, RdrX!rs_aktif_ao_min)
            End While
            RdrX.Close()

            mySQL = "select `product`,`sales_insentif`,`tl_insentif`  from `master_product_insentif`  where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            RdrX = myCommand.ExecuteReader
            While RdrX.Read
                ' Dtnilai holds one row per product, with the sales and team-leader incentive
                ' amounts as decimals.
                dr3 = Dtnilai.NewRow()
                dr3.Item(0) = IIf(IsDBNull(RdrX!product), "", RdrX!product)
                dr3.Item(1) = IIf(IsDBNull(RdrX!sales_insentif), 0, RdrX!sales_insentif)
                dr3.Item(2) = IIf(IsDBNull(RdrX!tl_insentif), 0, RdrX!tl_insentif)

                Dtnilai.Rows.Add(dr3)
            End While
            RdrX.Close()

            mySQL = "select `point1`,`point2`,`fin_point`  from `master_target_final`  where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            RdrX = myCommand.ExecuteReader
            While RdrX.Read
                ' Each Dtfinal row is a point range (dari to sd) and the percentage it pays
                ' (final). BtnHit_Click searches these rows in order of dari.
                dr4 = Dtfinal.NewRow()
                dr4.Item(0) = IIf(IsDBNull(RdrX!point1), 0, RdrX!point1)
                dr4.Item(1) = IIf(IsDBNull(RdrX!point2), 0, RdrX!point2)
                dr4.Item(2) = IIf(IsDBNull(RdrX!fin_point), 0, RdrX!fin_point)
                Dtfinal.Rows.Add(dr4)
            End While
            RdrX.Close()

            mySQL = "select `line`,`sales_point`  from `master_target`  where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            RdrX = myCommand.ExecuteReader
            While RdrX.Read

                ' A line value from 1 to 9 picks which of Dec1 to Dec9 gets the sales point. Any
                ' other line value, or a null one, is ignored. A repeated line overwrites the
                ' earlier one.
                Select Case IIf(IsDBNull(RdrX!line), 0, RdrX!line)
                    Case 1
                        Dec1 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 2
                        Dec2 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 3
                        Dec3 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 4
                        Dec4 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 5
                        Dec5 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 6
                        Dec6 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 7
                        Dec7 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 8
                        Dec8 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                    Case 9
                        Dec9 = IIf(IsDBNull(RdrX!sales_point), 0, RdrX!sales_point)
                End Select

            End While
            RdrX.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs both after success and after a caught error, so the connection is closed either
        ' way.
        MyConn2.Close()

        ' BooBaru is set True both here and in PClear. The calculate button is shown only when
        ' intCreate is 1.
        BooBaru = True
        If NorneMexMod.intCreate = 1 Then
            BtnHit.Visible = True
        Else
            BtnHit.Visible = False
        End If

    End Sub

    Private Sub TbarM_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' The tool index picks the action: 0 clears, 1 and 2 call PSaved (with "" and "D"), 3
        ' opens printing, and 4 closes the form.
        Select Case e.Tool.Index
            Case 0
                Call PClear()
            Case 1
                Call PSaved("")
            Case 2
                Call PSaved("D")
            Case 3
                ' Each click opens a new print form as an MDI child of this form's parent. The
                ' CType conversion needs that parent to be a FrmMain.
                Dim MdiChild As New FrmHitInsentifPrint
                MdiChild.MdiParent = CType(Me.MdiParent, FrmMain)
                MdiChild.Show()

            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets the inputs and clears the result tables DtJual, DtHit and DtSales. The lookup tables
    ''' loaded at startup are kept, and so is DtPoint.
    ''' </summary>
    Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        TBoxNo.Text = ""
        DtpFr1.Value = Now
        DtpFr2.Value = Now

        TboxTotal.Value = 0

        DtJual.Rows.Clear()
        DtHit.Rows.Clear()
        DtSales.Rows.Clear()

        BooBaru = True
        If NorneMexMod.intCreate = 1 Then
            BtnHit.Visible = True

        End If
        TBoxNo.Focus()

    End Sub


    Private Sub BtnHit_Click(sender As System.Object, e As System.EventArgs) Handles BtnHit.Click
        ' Rdrow walks DtSales, RdRow2 walks the matching Dtfinal tiers, and RdRowp walks the
        ' DtJual rows of one sales person.
        Dim Rdrow, RdRow2, RdRowp As DataRow
        Dim decjml As Decimal

        Me.Cursor = Cursors.WaitCursor
        DtJual.Rows.Clear()
        DtHit.Rows.Clear()
        DtSales.Rows.Clear()
        ' Every result table is emptied so that Phitung refills them from scratch for the selected
        ' dates.
        DtPoint.Rows.Clear()

        ' Phitung receives the main database name and both dates. This loop needs it to have
        ' filled DtSales and DtJual.
        Call Phitung(NorneMexMod.StrdbMain, DtpFr1.Value, DtpFr2.Value)

        TboxTotal.Value = 0

        decjml = 0
        For Each Rdrow In DtSales.Rows
            ' Adds up the point columns 3–9, 12 and 13 and rounds the sum up to a whole number.
            ' Columns 10 and 11 are skipped because they are written below. For example, a sum of
            ' 73.2 becomes 74.
            Rdrow(2) = Math.Ceiling(Rdrow(3) + Rdrow(4) + Rdrow(5) + Rdrow(6) + Rdrow(7) + Rdrow(8) + Rdrow(9) + Rdrow(12) + Rdrow(13))
            Rdrow(1) = 0
            ' Tiers with dari at or below the points are sorted by dari, and the first one whose
            ' sd is at or above the points wins. Example: with tiers 0–50 paying 0 and 51–100
            ' paying 5, a score of 74 fails the first check (74 > 50) and takes 5. If no tier
            ' matches, column 1 stays 0.
            For Each RdRow2 In Dtfinal.[Select]("dari<=" & Rdrow(2), "dari,sd")
                If Rdrow(2) <= RdRow2(1) Then
                    Rdrow(1) = RdRow2(2)
                    Exit For
                End If
            Next

            decjml = 0
            ' Single quotes in the sales code are doubled so the code can sit inside the quoted
            ' DataTable filter expression.
            For Each RdRowp In DtJual.[Select]("sales='" & Rdrow(0).ToString.Replace("'", "''") & "'", "sales")
                ' Column 4 of each of this person's DtJual rows is added up to get the base amount
                ' in column 10.
                decjml = decjml + RdRowp(4)
            Next
            Rdrow(10) = decjml

            Rdrow(11) = 0
            If Rdrow(1) > 0 Then
                ' Column 1 is a percentage. For example, a base of 2,000,000 at tier 5 gives
                ' 2,000,000 × 5 / 100 = 100,000. A tier of 0 leaves the incentive at 0.
                Rdrow(11) = decjml * (Rdrow(1) / 100)
            End If
            TboxTotal.Value = TboxTotal.Value + Rdrow(11)
        Next


        Me.Cursor = Cursors.Default
        ' Tool 1 (save) becomes available only after a calculation has filled the tables.
        TBarM.Tools(1).SharedProps.Enabled = True
    End Sub


End Class
