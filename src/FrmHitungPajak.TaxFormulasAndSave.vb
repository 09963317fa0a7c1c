' Works out employee income tax and stores the monthly results for a branch and period. CekPKP
' reads the amount already taxed earlier in the year from krwn_pjk_byr. Hitung_pajak_kumulatif and
' hitung_pajak apply the rate rows in DtIuran, using index 1 as lower bound, 2 as upper bound, 3
' as rate percent and 4 as surcharge percent. hitung_pajak1 applies a fixed scale, and
' hitung_biaya_jabatan gives a capped 5% deduction. Psaved writes DtHasil back to the same table,
' whose column `11` is what CekPKP later sums for earlier months.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports LumenWorks.Framework.IO.Csv


Partial Public Class FrmHitungPajak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the sum of column `11` already saved for this employee in this branch's earlier
    ''' months of the same year. The first four characters of strperiod are the year and the last
    ''' two the month. No rows or a NULL sum give 0. A database error is passed on to the caller,
    ''' which shows it, so no tax is worked out as if nothing had been taxed before.
    ''' </summary>
    Public Function CekPKP(ByVal strnik As String, ByVal strperiod As String) As Decimal
        CekPKP = 0
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            mySQL = "select sum(`11`) as total from `krwn_pjk_byr` where `branch`=@branch and nik=@nik and `year`=@year and `month`<@month"
            ' Since nik is already fixed by the filter, the grouping leaves at most one row, so
            ' the loop below reads a single total at most.
            mySQL = mySQL & "  group by nik order by `nik`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myCommand.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(strperiod, 4))
            myCommand.Parameters.AddWithValue("@month", Microsoft.VisualBasic.Right(strperiod, 2))
            Dim exereader As MySqlDataReader = myCommand.ExecuteReader

            While exereader.Read
                CekPKP = IIf(IsDBNull(exereader("total")) = True, 0, exereader("total"))
            End While
            exereader.Close()
        Catch ex As Exception
            mycn.Close()
            Throw
        End Try
        mycn.Close()
    End Function
    ''' <summary>
    ''' Taxes a new amount pkpbruto on top of an amount pkp already taxed, so each slice lands in
    ''' the bracket where it falls in the running total. Rows are walked from the highest lower
    ''' bound down, and the part of pkpbruto above a bracket's lower bound is taxed there and
    ''' removed until nothing remains. Example with brackets 0–50,000,000 at 5% and
    ''' 50,000,000–250,000,000 at 15%: pkp 40,000,000 and pkpbruto 20,000,000 give 10,000,000 at 15%
    ''' (1,500,000), then 10,000,000 at 5% (500,000), total 2,000,000.
    ''' </summary>
    Public Function Hitung_pajak_kumulatif(ByVal pkpbruto As Integer, ByVal pkp As Decimal, ByVal strnpwp As String) As Decimal
        Hitung_pajak_kumulatif = 0
        Dim bts1 As Decimal
        Dim bts2 As Decimal
        Dim pkphasil As Integer
        Dim status As Integer
        For Each row As DataRow In DtIuran.Select("", "batas1 desc")
            bts1 = row.Item(1)
            bts2 = row.Item(2)
            ' An upper bound of -1 marks the open-ended top bracket and is replaced by a value
            ' above any expected total.
            If row.Item(2) = -1 Then
                bts2 = 99000000000
            End If
            If pkp + pkpbruto >= bts1 AndAlso pkp + pkpbruto <= bts2 Then
                ' When the earlier amount already reached this bracket, the whole remaining new
                ' amount belongs here and the walk ends.
                If pkp >= bts1 Then
                    ' pkphasil is an Integer, so each bracket's tax is rounded to a whole number
                    ' before being added.
                    pkphasil = pkpbruto * (row.Item(3) / 100)
                    ' An NPWP value shorter than five characters after trimming adds the row's
                    ' surcharge percent on top of the bracket tax.
                    If strnpwp.Trim.Length < 5 Then
                        pkphasil = pkphasil + (pkphasil * (row.Item(4) / 100))
                    End If
                    Hitung_pajak_kumulatif = Hitung_pajak_kumulatif + pkphasil
                    pkpbruto = 0
                Else
                    ' Only the slice above bts1 is taxed here; the remainder now ends exactly at
                    ' bts1 and is taxed by the next lower row, so bracket bounds must meet for
                    ' nothing to be skipped.
                    status = CInt(pkp + pkpbruto - bts1)
                    pkphasil = status * (row.Item(3) / 100)
                    If strnpwp.Trim.Length < 5 Then
                        pkphasil = pkphasil + (pkphasil * (row.Item(4) / 100))
                    End If
                    Hitung_pajak_kumulatif = Hitung_pajak_kumulatif + pkphasil
                    pkpbruto = pkpbruto - status
                End If
            End If
            If pkpbruto = 0 Then
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Returns 5% of g, rounded. The result is capped at 500,000 when m is "bulan", or at 500,000
    ''' per month over gm months when m is "tahun". Any other m leaves it uncapped. For example, g =
    ''' 12,000,000 with "tahun" and gm = 12 gives 600,000, below the 6,000,000 cap.
    ''' </summary>
    Public Function hitung_biaya_jabatan(ByVal g As Integer, ByVal m As String, ByVal gm As Integer) As Decimal
        'm=jns gaji,g=gaji,gm = jumlah gaji bulanan
        hitung_biaya_jabatan = Math.Round(g * 0.05)
        If m = "bulan" And hitung_biaya_jabatan > 500000 Then
            'gaji
            hitung_biaya_jabatan = 500000
        End If
        If m = "tahun" And hitung_biaya_jabatan > (gm * 500000) Then
            'gaji ark mp
            hitung_biaya_jabatan = gm * 500000
        End If
    End Function
    ''' <summary>
    ''' Applies up to four DtIuran rows in table order, so brackets must be stored lowest first. The
    ''' first row's width is its upper bound, the second and third rows use upper minus lower bound,
    ''' and the fourth takes whatever remains. For example, rows 0–50,000,000 at 5% and
    ''' 50,000,000–250,000,000 at 15% with pkp 60,000,000 give 2,500,000 plus 1,500,000, total
    ''' 4,000,000. Rows past the fourth are ignored, and an empty table returns 0.
    ''' </summary>
    Public Function hitung_pajak(ByVal pkp As Integer, ByVal strnpwp As String) As Decimal
        Dim status As Boolean = True
        Dim pkpsisa As Integer = pkp
        Dim strrow As DataRow
        Dim tarif As Decimal
        If DtIuran.Rows.Count > 0 Then
            Dim n_ As Integer = 1
            For Each strrow In DtIuran.Rows
                tarif = strrow(3)
                Dim pajak_npwp As Decimal = 0
                ' With a blank NPWP the rate itself is raised by the surcharge percent; for
                ' example, 5% with a 20% surcharge becomes 6%.
                If strrow(4) > 0 And tarif > 0 And strnpwp.Trim = "" Then
                    pajak_npwp = CDec(tarif * (strrow(4) / 100))
                    tarif = tarif + pajak_npwp
                End If
                If pkp > 0 And n_ = 1 Then
                    If pkpsisa > strrow(2) Then
                        hitung_pajak = hitung_pajak + ((strrow(2)) * (tarif / 100))
                        pkpsisa = pkpsisa - (strrow(2))
                    Else
                        hitung_pajak = hitung_pajak + pkpsisa * (tarif / 100)
                        Exit For
                    End If
                End If
                ' Later rows apply only once pkp reaches their lower bound, and a remainder that
                ' fits the bracket ends the loop.
                If pkp >= strrow(1) And n_ = 2 Then
                    If pkpsisa > (strrow(2) - strrow(1)) Then
                        hitung_pajak = hitung_pajak + ((strrow(2) - strrow(1)) * (tarif / 100))
                        pkpsisa = pkpsisa - ((strrow(2) - strrow(1)))
                    Else
                        hitung_pajak = hitung_pajak + pkpsisa * (tarif / 100)
                        Exit For
                    End If
                End If
                If pkp >= strrow(1) And n_ = 3 Then
                    If pkpsisa > (strrow(2) - strrow(1)) Then
                        hitung_pajak = hitung_pajak + ((strrow(2) - strrow(1)) * (tarif / 100))
                        pkpsisa = pkpsisa - ((strrow(2) - strrow(1)))
                    Else
                        hitung_pajak = hitung_pajak + pkpsisa * (tarif / 100)
                        Exit For
                    End If
                End If
                If pkp >= strrow(1) And n_ = 4 Then
                    hitung_pajak = hitung_pajak + pkpsisa * (tarif / 100)
                    Exit For
                End If
                n_ = n_ + 1

            Next
        End If

        hitung_pajak = Math.Round(hitung_pajak)
    End Function
    ''' <summary>
    ''' Applies a fixed 5%, 15%, 25% and 30% scale without DtIuran. Each added constant is the full
    ''' tax of the lower brackets: 2,500,000 is 5% of 50,000,000, 32,500,000 adds 15% of
    ''' 200,000,000, and 95,000,000 adds 25% of 250,000,000. For pkp 300,000,000: 50,000,000 × 25% +
    ''' 32,500,000 = 45,000,000. Zero or negative pkp returns 0.
    ''' </summary>
    Public Function hitung_pajak1(ByVal pkp As Integer) As Decimal
        Dim status As Boolean = True
        ' Checks run from the top bracket down, and status blocks the lower checks once one has
        ' matched.
        If pkp > 500000000 And status = True Then
            hitung_pajak1 = CDec(((pkp - 500000000) * 0.3) + 95000000)
            status = False
        End If
        If pkp > 250000000 And status = True Then
            hitung_pajak1 = CDec(((pkp - 250000000) * 0.25) + 32500000)
            status = False
        End If
        If pkp > 50000000 And status = True Then
            hitung_pajak1 = CDec(((pkp - 50000000) * 0.15) + 2500000)
            status = False
        End If
        If pkp > 0 And status = True Then
            hitung_pajak1 = CDec(pkp * 0.05)
        End If
        hitung_pajak1 = Math.Round(hitung_pajak1)
    End Function
    ''' <summary>
    ''' Replaces all saved rows of the current branch and the period chosen in CboPeriod with the
    ''' rows of DtHasil. This happens in one transaction, committed only after both the delete and
    ''' the insert succeed. An empty DtHasil deletes nothing.
    ''' </summary>
    Public Sub Psaved(ByVal strstat As String)
        If DtHasil.Rows.Count > 0 Then
            Dim strsql As String = ""
            Dim strrow As DataRow
            Dim rowparams As New List(Of MySqlParameter)
            Dim n_ As Integer = 0
            For Each strrow In DtHasil.Rows
                Dim strvalues As String = "(@usr,@grp,@branch,@year,@month"
                ' Each position in this list maps a DtHasil column to the insert columns after
                ' month: nik, st, `1` to `13`, jk, marital, jab, masa. Both lists must change
                ' together; for example, column 23 feeds `11`, the value CekPKP sums.
                For Each col As Integer In New Integer() {1, 10, 3, 4, 5, 6, 12, 7, 8, 15, 16, 22, 23, 26, 27, 18, 19, 21, 20}
                    ' Names carry the row and column index, like @r0c1, so each row's values stay
                    ' distinct within the single command.
                    Dim strparam As String = "@r" & n_ & "c" & col
                    Dim value As Object = strrow(col)
                    ' nik is stored without dashes and masa is stored trimmed.
                    If col = 1 Then value = strrow(1).ToString.Replace("-", "")
                    If col = 20 Then value = strrow(20).ToString.Trim
                    rowparams.Add(New MySqlParameter(strparam, value))
                    strvalues = strvalues & "," & strparam
                Next
                If strsql.Trim = "" Then
                    strsql = " VALUES " & strvalues & ")"
                Else
                    strsql = strsql & " ," & strvalues & ")"
                End If
                n_ = n_ + 1
            Next
            If strsql.Trim <> "" Then
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Dim trans As MySqlTransaction = Nothing
                Try
                    mycn.Open()
                    trans = mycn.BeginTransaction()
                    ' The delete and the multi-row insert run as one command, so saving a period
                    ' again replaces its rows rather than duplicating them.
                    strsql = "DELETE FROM `krwn_pjk_byr` WHERE `branch`=@branch AND `year`=@year AND `month`=@month;" & vbNewLine & " INSERT INTO `krwn_pjk_byr`(`user_edit`,`grpe`,`branch`,`year`,`month`,`nik`,`st`,`1`,`2`,`3`,`4`,`5`,`6`,`7`,`8`,`9`,`10`,`11`,`12`,`13`,`jk`,`marital`,`jab`,`masa`) " & strsql & ";"
                    myCommand = New MySqlCommand(strsql, mycn, trans)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    ' Year and month come from the first four and last two characters of
                    ' CboPeriod.Text, the same split CekPKP applies to strperiod.
                    myCommand.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
                    myCommand.Parameters.AddWithValue("@month", Microsoft.VisualBasic.Right(CboPeriod.Text, 2))
                    myCommand.Parameters.AddRange(rowparams.ToArray)
                    myCommand.ExecuteNonQuery()
                    trans.Commit()
                    MessageBox.Show("Data Telah disimpan")
                Catch ex As Exception
                    PRollback(trans)
                    MessageBox.Show("Error Code : " & ex.Message)
                End Try
                mycn.Close()
            End If
        End If
    End Sub
End Class
