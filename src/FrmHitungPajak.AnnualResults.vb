' Fills the shared DtHasil table with one yearly tax row per employee of branch strgbra, then
' adjusts how GridPph1 shows those rows. Ppph1 reads pre-built rows from krwn_pjk_byr1, while
' backupPpph1 sums monthly rows from krwn_pjk_byr and works out the month range itself. Both
' loaders use the form-level mycn, mySQL and myCommand, clear DtHasil first, and then renumber and
' reformat GridPph1.Rows straight away, so they rely on the grid showing DtHasil. The cell-button
' handler checks three signer text boxes before it calls Pprint.
Imports MySql.Data.MySqlClient

Partial Public Class FrmHitungPajak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the year given in strperiod. An empty period returns before DtHasil is cleared, so the
    ''' previous results stay on screen.
    ''' </summary>
    Sub Ppph1(ByVal strperiod As String)
        If strperiod = "" Then
            Exit Sub
        End If

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

        Dim no As Integer = 0
        ' Clearing first means a failed query leaves an empty table rather than a mix of old and
        ' new rows.
        DtHasil.Rows.Clear()
        Try
            mycn.Open()
            ' The join on both branch and nik keeps each row matched to the employee record of the
            ' same branch.
            mySQL = "select a.`lama`,a.`masa`,a.`nik`,b.`namek`,b.`alamat`,b.`npwp`,a.`st`,a.`1`,a.`2`,a.`3`,a.`4`,a.`5`,a.`6`,a.`7`,a.`8`,a.`9`,a.`10`,a.`11`,a.`12`,a.`jk`,a.`marital`,a.`jab` from `krwn_pjk_byr1` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=@year"
            mySQL = mySQL & " group by a.`nik`,a.`year` order by a.`nik`,a.`year`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@year", strperiod)
            Dim mydatar1 As MySqlDataReader = myCommand.ExecuteReader
            While mydatar1.Read
                no = no + 1
                Dim myrow As DataRow = DtHasil.NewRow
                myrow(0) = no
                myrow(1) = IIf(IsDBNull(mydatar1.Item("nik")), "", mydatar1.Item("nik"))
                myrow(2) = IIf(IsDBNull(mydatar1.Item("namek")), 0, mydatar1.Item("namek"))
                ' Numeric columns fall back to 0 when NULL, and text columns fall back to "" so
                ' that later string handling and sums never see DBNull.
                myrow(3) = If(IsDBNull(mydatar1.Item("1")), 0, mydatar1.GetInt32("1"))
                myrow(4) = If(IsDBNull(mydatar1.Item("2")), 0, mydatar1.GetInt32("2"))
                myrow(5) = If(IsDBNull(mydatar1.Item("3")), 0, mydatar1.GetInt32("3"))
                myrow(6) = If(IsDBNull(mydatar1.Item("4")), 0, mydatar1.GetInt32("4"))

                myrow(7) = If(IsDBNull(mydatar1.Item("6")), 0, mydatar1.GetInt32("6"))
                myrow(8) = If(IsDBNull(mydatar1.Item("7")), 0, mydatar1.GetInt32("7"))
                ' Source column 5 is stored at index 12, not in sequence, because index 9 below
                ' adds it to columns 1–4.
                myrow(12) = If(IsDBNull(mydatar1.Item("5")), 0, mydatar1.GetInt32("5"))

                ' For example, values 100, 200, 300, 400 in columns 1–4 and 50 in column 5 give
                ' 1050 at index 9.
                myrow(9) = myrow(3) + myrow(4) + myrow(5) + myrow(6) + myrow(12)
                myrow(10) = IIf(IsDBNull(mydatar1.Item("st")), "", mydatar1.Item("st"))
                myrow(11) = IIf(IsDBNull(mydatar1.Item("npwp")), "", mydatar1.Item("npwp"))
                ' Index 13 holds the sum of source columns 6 and 7. The grid's ascending sort
                ' indicator is set on this column after loading.
                myrow(13) = myrow(7) + myrow(8)

                myrow(15) = If(IsDBNull(mydatar1.Item("8")), 0, mydatar1.GetInt32("8"))
                myrow(16) = If(IsDBNull(mydatar1.Item("9")), 0, mydatar1.GetInt32("9"))
                myrow(17) = IIf(IsDBNull(mydatar1.Item("alamat")), "", mydatar1.Item("alamat"))
                myrow(18) = IIf(IsDBNull(mydatar1.Item("jk")), "", mydatar1.Item("jk"))
                myrow(19) = IIf(IsDBNull(mydatar1.Item("marital")), "", mydatar1.Item("marital"))
                myrow(20) = IIf(IsDBNull(mydatar1.Item("masa")), "", mydatar1.Item("masa"))
                myrow(21) = IIf(IsDBNull(mydatar1.Item("jab")), "", mydatar1.Item("jab"))

                myrow(22) = IIf(IsDBNull(mydatar1.Item("10")), 0, mydatar1.Item("10"))
                myrow(23) = IIf(IsDBNull(mydatar1.Item("11")), 0, mydatar1.Item("11"))

                myrow(24) = IIf(IsDBNull(mydatar1.Item("lama")), 0, mydatar1.Item("lama"))
                myrow(25) = IIf(IsDBNull(mydatar1.Item("12")), 0, mydatar1.Item("12"))

                DtHasil.Rows.Add(myrow)

            End While
            mydatar1.Close()
        Catch myerror As Exception
            ' The error is only reported. The connection close and the grid pass below still run
            ' on whatever rows were added before the failure.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        ' The sort is applied before renumbering, so the sequence numbers in cell 0 follow the
        ' sorted display order and not the query order.
        GridPph1.DisplayLayout.Bands(0).Columns(13).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        no = 0
        For Each row In GridPph1.Rows
            no = no + 1
            row.Cells(0).Value = no
            ' Inserts a hyphen before the last four characters of the trimmed cell-1 text, so
            ' "1234567890" becomes "123456-7890".
            row.Cells(1).Value = Microsoft.VisualBasic.Left(row.Cells(1).Text.Trim, row.Cells(1).Text.Trim.Length - 4) & "-" & Microsoft.VisualBasic.Right(row.Cells(1).Text.Trim, 4)
        Next
    End Sub

    ''' <summary>
    ''' Builds the same DtHasil layout as Ppph1 by aggregating monthly rows. Only the first four
    ''' characters of strperiod are used, as the year.
    ''' </summary>
    Public Sub backupPpph1(ByVal strperiod As String)
        If strperiod = "" Then
            Exit Sub
        End If
        Dim RichTextBox1 As New RichTextBox
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim myreader As MySqlDataReader
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim no As Integer = 0
        DtHasil.Rows.Clear()
        Try
            mycn.Open()
            ' The query groups by nik and year, so each employee gives one row. jlhbln counts that
            ' employee's monthly rows, prd lists their months joined by commas, and columns 1–11
            ' are summed.
            mySQL = "select count(a.`nik`) as jlhbln,group_concat(a.`month`) as prd,a.`nik`,b.`namek`,b.`alamat`,b.`npwp`,a.`st`,sum(a.`1`) as `1`,sum(a.`2`) as `2`,sum(a.`3`) as `3`,sum(a.`4`) as `4`,sum(a.`5`) as `5`,sum(a.`6`) as `6`,sum(a.`7`) as `7`,sum(a.`8`) as `8`,sum(a.`9`) as `9`,sum(a.`10`) as `10`,sum(a.`11`) as `11`,a.`jk`,a.`marital`,a.`jab`,a.`masa` from `krwn_pjk_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=@year"
            mySQL = mySQL & " group by a.`nik`,a.`year` order by a.`nik`,a.`year`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(strperiod, 4))
            myreader = myCommand.ExecuteReader
            While myreader.Read
                ' The RichTextBox only holds the month list as text before it is trimmed and
                ' split.
                RichTextBox1.Text = IIf(IsDBNull(myreader.GetString("prd")), "", myreader.GetString("prd"))
                Dim bln As String = RichTextBox1.Text.Trim

                ' The month list is split on commas so the lowest and highest month can be found.
                Dim str() As String = bln.Split(",")
                If str.Length > 0 Then
                    Dim min As Integer = 0
                    Dim max As Integer = 0

                    ' A single pass keeps the smallest and largest month number. The first element
                    ' seeds both values.
                    For i As Integer = 0 To str.Length - 1
                        If i = 0 Then
                            min = Integer.Parse(str(i))
                            max = Integer.Parse(str(i))
                        Else
                            If Integer.Parse(str(i)) < min Then
                                min = Integer.Parse(str(i))
                            End If

                            If Integer.Parse(str(i)) > max Then
                                max = Integer.Parse(str(i))
                            End If
                        End If
                    Next
                    ' Each bound is zero-padded to two digits and the two are joined. Months
                    ' "3,1,12" give min 1 and max 12, so "0" & "1" becomes "01", "0" & "12" keeps
                    ' "12", and the result is "0112".
                    bln = Microsoft.VisualBasic.Right(0 & min.ToString.Trim, 2) & Microsoft.VisualBasic.Right(0 & max.ToString.Trim, 2)
                Else
                    bln = str(0)
                End If

                no = no + 1
                Dim myrow As DataRow = DtHasil.NewRow
                myrow(0) = no
                myrow(1) = IIf(IsDBNull(myreader.Item("nik")), "", myreader.Item("nik"))
                myrow(2) = IIf(IsDBNull(myreader.Item("namek")), 0, myreader.Item("namek"))

                myrow(3) = If(IsDBNull(myreader.Item("1")), 0, myreader.GetInt32("1"))
                myrow(4) = If(IsDBNull(myreader.Item("2")), 0, myreader.GetInt32("2"))
                myrow(5) = If(IsDBNull(myreader.Item("3")), 0, myreader.GetInt32("3"))
                myrow(6) = If(IsDBNull(myreader.Item("4")), 0, myreader.GetInt32("4"))
                myrow(7) = If(IsDBNull(myreader.Item("6")), 0, myreader.GetInt32("6"))
                myrow(8) = If(IsDBNull(myreader.Item("7")), 0, myreader.GetInt32("7"))
                myrow(12) = If(IsDBNull(myreader.Item("5")), 0, myreader.GetInt32("5"))
                ' Uses the same index mapping and sum as Ppph1, but with summed values, so index 9
                ' is the year total of columns 1–5.
                myrow(9) = myrow(3) + myrow(4) + myrow(5) + myrow(6) + myrow(12)
                myrow(10) = IIf(IsDBNull(myreader.Item("st")), "", myreader.Item("st"))
                myrow(11) = IIf(IsDBNull(myreader.Item("npwp")), "", myreader.Item("npwp"))
                myrow(13) = myrow(7) + myrow(8)
                myrow(15) = If(IsDBNull(myreader.Item("8")), 0, myreader.GetInt32("8"))
                myrow(16) = If(IsDBNull(myreader.Item("9")), 0, myreader.GetInt32("9"))

                myrow(17) = IIf(IsDBNull(myreader.Item("alamat")), "", myreader.Item("alamat"))
                myrow(18) = IIf(IsDBNull(myreader.Item("jk")), "", myreader.Item("jk"))
                myrow(19) = IIf(IsDBNull(myreader.Item("marital")), "", myreader.Item("marital"))
                ' Index 20 gets the computed month range, whereas Ppph1 copies masa into this
                ' index.
                myrow(20) = bln
                myrow(21) = IIf(IsDBNull(myreader.Item("jab")), "", myreader.Item("jab"))
                myrow(22) = IIf(IsDBNull(myreader.Item("10")), 0, myreader.Item("10"))
                myrow(23) = IIf(IsDBNull(myreader.Item("11")), 0, myreader.Item("11"))
                ' Index 24 gets the number of monthly rows found. Ppph1 fills this index from lama
                ' and also sets index 25, which is left empty here.
                myrow(24) = IIf(IsDBNull(myreader.Item("jlhbln")), 0, myreader.Item("jlhbln"))
                DtHasil.Rows.Add(myrow)
            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        ' Runs the same sort, renumbering and hyphen formatting as Ppph1, so both loaders leave
        ' the grid looking alike.
        GridPph1.DisplayLayout.Bands(0).Columns(13).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        no = 0
        For Each row In GridPph1.Rows
            no = no + 1
            row.Cells(0).Value = no
            row.Cells(1).Value = Microsoft.VisualBasic.Left(row.Cells(1).Text.Trim, row.Cells(1).Text.Trim.Length - 4) & "-" & Microsoft.VisualBasic.Right(row.Cells(1).Text.Trim, 4)
        Next
    End Sub


    Private Sub GridPph1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridPph1.ClickCellButton
        ' Only the button in column 14 reacts. Clicks on any other column's buttons are ignored.
        If e.Cell.Column.Index = 14 Then
            ' Nama, NPWP and Tempat Ttd must all be filled in, ignoring surrounding spaces. If any
            ' is blank, the user sees a message and Pprint is not called.
            If TBoxPNama.Text.Trim = "" Or TBoxPnpwp.Text.Trim = "" Or TBoxPtempat.Text.Trim = "" Then
                MessageBox.Show("Data untuk print form A1 harus diinput dulu (Nama, NPWP, Tempat Ttd)")
                Exit Sub
            End If
            Pprint()
        End If
    End Sub
End Class
