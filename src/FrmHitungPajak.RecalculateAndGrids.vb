' Rebuilds a yearly per-employee tax summary in DtHasil. It first reads monthly records for the
' current branch and the selected year from MySQL, one aggregated row per employee, through the
' form's shared mycn, mySQL and myCommand. It then recomputes the tax columns for employees with
' other than twelve months, calling hitung_pajak and hitung_biaya_jabatan in loops until the tax
' stops rising, and afterwards calls Psaved1. Other handlers pass a newly chosen year to Ppph1,
' export GridPph1 to an Excel file, and stripe the grids' rows.
Imports MySql.Data.MySqlClient
Partial Public Class FrmHitungPajak
    Inherits System.Windows.Forms.Form

    Private Sub BtnHitungLagi_Click(sender As System.Object, e As System.EventArgs) Handles BtnHitungLagi.Click
        ' Confirmation is asked only when results already exist; answering No leaves DtHasil
        ' untouched.
        If DtHasil.Rows.Count > 0 Then
            If MessageBox.Show("Anda yakin mau dihitung ulang ??", Me.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                Exit Sub
            End If
        End If
        ' The RichTextBox only holds the month list text and is never shown.
        Dim rts As New RichTextBox

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim cnt As Integer

        cnt = 0

        ' Rows are cleared before the connection opens, so a failed query leaves the table empty
        ' rather than stale.
        DtHasil.Rows.Clear()
        Try
            mycn.Open()
            ' Groups by nik and year into one row per employee: jlhbln counts the monthly records,
            ' prd lists their month numbers separated by commas, and columns 1 to 11 are summed
            ' over the year; name, address and npwp come from the join with apk_pribadi on branch
            ' and nik.
            mySQL = "select count(a.`nik`) as jlhbln,group_concat(a.`month`) as prd,a.`nik`,b.`namek`,b.`alamat`,b.`npwp`,a.`st`," & _
                    "sum(a.`1`) as `1`,sum(a.`2`) as `2`,sum(a.`3`) as `3`,sum(a.`4`) as `4`,sum(a.`5`) as `5`,sum(a.`6`) as `6`,sum(a.`7`) as `7`," & _
                    "sum(a.`8`) as `8`,sum(a.`9`) as `9`,sum(a.`10`) as `10`,sum(a.`11`) as `11`,a.`jk`,a.`marital`,a.`jab`,a.`masa` " & _
                    "from `krwn_pjk_byr` a, `apk_pribadi` b " & _
                    "where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=@year"
            mySQL = mySQL & " group by a.`nik`,a.`year` order by a.`nik`,a.`year`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@year", DtpPeriod.Value.Year)
            Dim RowP As DataRow
            Dim Bln() As String
            Dim sumber As String
            Dim smonth As Integer
            Dim emonth As Integer
            Dim idx As Integer
            Dim rs1 As MySqlDataReader
            rs1 = myCommand.ExecuteReader()
            While rs1.Read()
                rts.Text = IIf(IsDBNull(rs1.GetString("prd")), "", rs1.GetString("prd"))
                sumber = rts.Text.Trim
                ' Split always returns at least one element, so the loop below sets both bounds
                ' from the first entry.
                Bln = sumber.Split(",")
                If Bln.Length > 0 Then
                    smonth = 0
                    emonth = 0
                    For idx = 0 To Bln.Length - 1
                        If idx = 0 Then
                            smonth = Int32.Parse(Bln(idx))
                            emonth = Int32.Parse(Bln(idx))
                        Else
                            If Int32.Parse(Bln(idx)) < smonth Then
                                smonth = Int32.Parse(Bln(idx))
                            End If
                            If Int32.Parse(Bln(idx)) > emonth Then
                                emonth = Int32.Parse(Bln(idx))
                            End If
                        End If
                    Next
                    sumber = Microsoft.VisualBasic.Right("0" & smonth.ToString.Trim, 2) & Microsoft.VisualBasic.Right("0" & emonth.ToString.Trim, 2)
                Else
                    sumber = Bln(0)
                End If
                cnt += 1
                RowP = Me.DtHasil.NewRow()
                RowP(0) = cnt
                RowP(1) = IIf(IsDBNull(rs1("nik")), "", rs1("nik"))
                RowP(2) = IIf(IsDBNull(rs1("namek")), 0, rs1("namek"))
                ' The source columns are not mapped in order: column 5 goes to RowP(12), column 6
                ' to RowP(7) and column 7 to RowP(8).
                RowP(3) = If(IsDBNull(rs1.Item("1")), 0, rs1.GetInt32("1"))
                RowP(4) = If(IsDBNull(rs1.Item("2")), 0, rs1.GetInt32("2"))
                RowP(5) = If(IsDBNull(rs1.Item("3")), 0, rs1.GetInt32("3"))
                RowP(6) = If(IsDBNull(rs1.Item("4")), 0, rs1.GetInt32("4"))
                RowP(7) = If(IsDBNull(rs1.Item("6")), 0, rs1.GetInt32("6"))
                RowP(8) = If(IsDBNull(rs1.Item("7")), 0, rs1.GetInt32("7"))
                RowP(12) = If(IsDBNull(rs1.Item("5")), 0, rs1.GetInt32("5"))
                ' RowP(9) totals columns 1 to 5 of the query; RowP(13) totals columns 6 and 7.
                RowP(9) = RowP(3) + RowP(4) + RowP(5) + RowP(6) + RowP(12)
                RowP(10) = IIf(IsDBNull(rs1("st")), "", rs1("st"))
                RowP(11) = IIf(IsDBNull(rs1("npwp")), "", rs1("npwp"))
                RowP(13) = RowP(7) + RowP(8)
                RowP(15) = If(IsDBNull(rs1.Item("8")), 0, rs1.GetInt32("8"))
                RowP(16) = If(IsDBNull(rs1.Item("9")), 0, rs1.GetInt32("9"))
                RowP(17) = IIf(IsDBNull(rs1("alamat")), "", rs1("alamat"))
                RowP(18) = IIf(IsDBNull(rs1("jk")), "", rs1("jk"))
                RowP(19) = IIf(IsDBNull(rs1("marital")), "", rs1("marital"))
                RowP(20) = sumber
                RowP(21) = IIf(IsDBNull(rs1("jab")), "", rs1("jab"))
                RowP(22) = IIf(IsDBNull(rs1("10")), 0, rs1("10"))
                RowP(23) = IIf(IsDBNull(rs1("11")), 0, rs1("11"))
                RowP(24) = IIf(IsDBNull(rs1("jlhbln")), 0, rs1("jlhbln"))
                ' RowP(25) copies RowP(13) here and is not touched by the recalculation below.
                RowP(25) = RowP(13)
                DtHasil.Rows.Add(RowP)
            End While
            rs1.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Closing sits outside the Try so it runs after both success and error.
        mycn.Close()
        Try
            Dim lvl As String = "tahun"
            Dim pjkS As Integer
            Dim Masa As Integer
            Dim penSetahun As Integer
            Dim penDbayar As Integer
            Dim penDsetahun As Integer
            Dim penDkurang As Integer
            Dim bjb As Integer
            Dim bjbTotal As Integer
            Dim bjbAkhir As Integer
            Dim peng As String
            Dim Pjk As Integer
            Dim pjkBaru As Integer
            Dim penTotal As Integer
            Dim sdh As Integer
            Dim blm As Integer
            Dim penSatahun As Integer
            Dim pjkT As Integer
            Dim pjkA As Integer
            Dim pjkTotal As Integer
            Dim pjkAkhir As Integer
            For Each rw As DataRow In DtHasil.Rows
                ' Only employees whose month count is not 12 are recomputed; full-year rows keep
                ' the database sums. The derived columns are zeroed and RowP(9) is rebuilt without
                ' column 12, which is refilled below.
                If rw(24) <> 12 Then
                    rw(7) = 0
                    rw(8) = 0
                    rw(9) = rw(3) + rw(4) + rw(5) + rw(6)
                    rw(12) = 0
                    rw(13) = 0
                    rw(15) = 0
                    rw(16) = 0
                    rw(22) = 0
                    rw(23) = 0
                    Masa = rw(24)
                    sdh = rw(6)
                    ' sdh is left out of the base here and only comes in at the second pass.
                    ' Without this it would be taxed in both passes.
                    penSetahun = rw(3) + rw(4) + rw(5)
                    peng = rw(11)
                    ' With no positive base the row keeps the zeroed values set above.
                    If penSetahun > 0 Then
                        Dim rwP() As DataRow
                        penDsetahun = 0
                        penDbayar = 0
                        pjkTotal = 0
                        pjkS = 0
                        ' Quotes in the status are doubled for the filter syntax; if several
                        ' DtPtkp rows match, the last one's column 7 is used, and none leaves
                        ' penDsetahun at 0.
                        rwP = DtPtkp.Select("status='" & rw(10).ToString.Trim.Replace("'", "''") & "'", "status")
                        For Each rwPt As DataRow In rwP
                            penDsetahun = rwPt(7)
                        Next
                        pjkT = penSetahun
                        bjb = hitung_biaya_jabatan(pjkT, "tahun", Masa)
                        penSatahun = pjkT - bjb - penDsetahun
                        blm = 1
                        ' The tax is added back onto the base and recomputed until it stops
                        ' increasing; for example a first tax of 100 raises the base by 100, and
                        ' if the new tax is 105 then blm is 5 and the loop repeats from that taxed
                        ' base, ending once pjkBaru is no higher than Pjk.
                        While blm > 0
                            Pjk = hitung_pajak(penSatahun, peng)
                            penTotal = pjkT + Pjk
                            bjb = hitung_biaya_jabatan(penTotal, "tahun", Masa)
                            penSatahun = penTotal - bjb - penDsetahun
                            pjkBaru = hitung_pajak(penSatahun, peng)
                            blm = pjkBaru - Pjk
                        End While
                        penDbayar = pjkBaru
                        pjkA = penDbayar
                        rw(12) = pjkA
                        rw(15) = bjb
                        rw(23) = Math.Max(0, penSatahun)
                        ' The second pass repeats the same loop with sdh included, so the
                        ' difference between the two results is the tax caused by sdh alone.
                        If sdh > 0 Then
                            bjbTotal = hitung_biaya_jabatan(pjkT + sdh, "tahun", Masa)
                            penDkurang = pjkT + sdh - bjbTotal - penDsetahun
                            blm = 1
                            While blm > 0
                                Pjk = hitung_pajak(penDkurang, peng)
                                penTotal = pjkT + sdh + Pjk
                                bjbTotal = hitung_biaya_jabatan(penTotal, "tahun", Masa)
                                penDkurang = penTotal - bjbTotal - penDsetahun
                                pjkBaru = hitung_pajak(penDkurang, peng)
                                blm = pjkBaru - Pjk
                            End While
                            pjkTotal = pjkBaru
                            ' pjkS is added to column 12, and column 9 then includes the whole
                            ' tax, giving the grossed-up total.
                            pjkS = pjkTotal - penDbayar
                            pjkAkhir = pjkTotal
                            rw(12) = rw(12) + pjkS
                            rw(9) = rw(9) + rw(12)
                            ' The allowance is recomputed on the total without sdh; column 16
                            ' keeps the part of the full allowance that sdh adds.
                            bjbAkhir = hitung_biaya_jabatan(rw(9) - sdh, "tahun", Masa)
                            rw(15) = bjbAkhir
                            rw(16) = bjbTotal - bjbAkhir
                            rw(23) = Math.Max(0, penDkurang)
                        End If

                        rw(7) = penDbayar
                        rw(22) = penDsetahun
                        rw(8) = pjkS
                        rw(13) = rw(7) + rw(8)
                    End If
                End If
            Next
            ' Psaved1 runs only after every row is updated; an error in any row skips it through
            ' the Catch below.
            Psaved1("")
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

    End Sub

    Private Sub DtpPeriod_ValueChanged(sender As Object, e As System.EventArgs) Handles DtpPeriod.ValueChanged
        ' Each date change passes only the year on to Ppph1.
        Ppph1(DtpPeriod.Value.Year)
    End Sub

    Private Sub BtnExportExcell_Click(sender As System.Object, e As System.EventArgs) Handles BtnExportExcell.Click
        ' Nothing is exported when GridPph1 has no rows.
        If GridPph1.Rows.Count > 0 Then
            Dim namaFile As String
            ' The file name depends only on the branch, so each export for the same branch
            ' overwrites the previous file at the root of drive C.
            namaFile = "C:\PPH21Tahun_" & strgbra & ".xls"
            Try
                ExcellEx.Export(GridPph1, namaFile)
                MessageBox.Show("Data telah di Export ke Excell ( " & namaFile & " )")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub GrdIuran_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdIuran.InitializeRow
        ' Odd-indexed rows get LightYellow as the second colour, giving alternate striped rows;
        ' even rows keep the grid's default look.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor2 = Color.LightYellow
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    ''' <summary>
    ''' Same striping rule as the GrdIuran handler, applied to GrdPtkp.
    ''' </summary>
    Private Sub GrdPtkp_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdPtkp.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor2 = Color.LightYellow
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    ''' <summary>
    ''' Same striping rule, applied to GridPph.
    ''' </summary>
    Private Sub GridPph_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridPph.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor2 = Color.LightYellow
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    ''' <summary>
    ''' Same striping rule, applied to GridPph1, the grid that gets exported.
    ''' </summary>
    Private Sub GridPph1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridPph1.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor2 = Color.LightYellow
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

End Class
