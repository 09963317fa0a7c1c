' Compares each invoice's header total with the sums of its detail lines, and handles two form
' events: settling receivables in the GrdAR grid and revalidating the chosen sales entry. ChkGt
' opens its own MySQL connection and runs three per-invoice aggregate queries for branch strgbra.
' It merges their results into a DataTable keyed by trno, then lists invoices whose header total
' and summed details differ by more than 5. BtnLunas_Click rewrites the amount cells of each grid
' row and then calls phitung1. CBoxServer_TextChanged uses DtSales and FTampil1 when the
' form-level boobaru flag is set.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Shared
Imports System.Data.DataRow
Imports Infragistics.Win
Imports Infragistics.Documents.Excel
Imports MySql.Data.MySqlClient
Partial Public Class FrmPenerimaan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one row per invoice with columns total (header tagihan), fisik, sev and sevu (three
    ''' detail sums). It connects with the global server, user, password and database values, and
    ''' shows the wait cursor until the check ends.
    ''' </summary>
    Public Sub ChkGt()
        Cursor = Cursors.WaitCursor
        Dim myConn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim NorneMex1 = New NorneMex
        Dim trno As Long
        Dim boobaru As Boolean
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DTChkGt As New DataTable
        Dim co10gt As New DataColumn
        Dim co20gt As New DataColumn
        Dim co30gt As New DataColumn
        Dim co40gt As New DataColumn
        Dim co50gt As New DataColumn
        Dim Colgt(1) As DataColumn
        Dim RowArrgt() As DataRow
        co10gt.Caption = "trno"
        co10gt.ColumnName = "trno"
        co10gt.DataType = System.Type.GetType("System.Int64")
        co10gt.DefaultValue = 0

        co20gt.Caption = "total"
        co20gt.ColumnName = "total"
        co20gt.DataType = System.Type.GetType("System.Decimal")

        co30gt.Caption = "fisik"
        co30gt.ColumnName = "fisik"
        co30gt.DataType = System.Type.GetType("System.Decimal")

        co40gt.Caption = "sev"
        co40gt.ColumnName = "sev"
        co40gt.DataType = System.Type.GetType("System.Decimal")

        co50gt.Caption = "sevu"
        co50gt.ColumnName = "sevu"
        co50gt.DataType = System.Type.GetType("System.Decimal")

        DTChkGt.Columns.Add(co10gt)
        DTChkGt.Columns.Add(co20gt)
        DTChkGt.Columns.Add(co30gt)
        DTChkGt.Columns.Add(co40gt)
        DTChkGt.Columns.Add(co50gt)

        ' The primary key on trno lets Select locate an invoice, and makes Rows.Add throw a
        ' ConstraintException if the same trno is added twice.
        Colgt(0) = DTChkGt.Columns("trno")
        DTChkGt.PrimaryKey = Colgt
        Try
            myConn.Open()
            Dim MyReadergt As MySqlDataReader
            Dim Sqlgt As String
            Dim rowbrggt1, rowbrggt2, rowbrggt3 As DataRow

            DTChkGt.Rows.Clear()
            ' The left join keeps invoices that have no trdinvfc lines; their total3 is NULL and
            ' is stored as 0. With branch fixed and grouping by branch and trno, each trno comes
            ' back once, so the inserts below cannot collide.
            Sqlgt = "select a.`trno`,a.`tagihan`,sum((d.`qty`*d.`price`)-d.`disca`) as `total3`"
            Sqlgt = Sqlgt & " from `trhinvfa` a left join `trdinvfc` d on (a.`branch`=d.`branch` and a.`trno`=d.`trno`)"
            Sqlgt = Sqlgt & " where a.`branch`=@branch and a.`type`<>'014' group by a.`branch`,a.`trno` order by a.`branch`,a.`trno`"
            cmd = New MySqlCommand(Sqlgt, myConn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            MyReadergt = cmd.ExecuteReader
            Do While MyReadergt.Read
                rowbrggt1 = DTChkGt.NewRow
                rowbrggt1(0) = IIf(IsDBNull(MyReadergt.Item("trno")), 0, MyReadergt.Item("trno"))
                rowbrggt1(1) = IIf(IsDBNull(MyReadergt.Item("tagihan")), 0, MyReadergt.Item("tagihan"))
                rowbrggt1(2) = 0
                rowbrggt1(3) = 0
                rowbrggt1(4) = IIf(IsDBNull(MyReadergt.Item("total3")), 0, MyReadergt.Item("total3"))
                DTChkGt.Rows.Add(rowbrggt1)
            Loop
            MyReadergt.Close()


            ' The trdinvfa sum goes into fisik (index 2). A new row is created only for a trno the
            ' first query did not return.
            Sqlgt = "select a.`trno`,a.`tagihan`,sum((b.`qty`*b.`price`)-b.`disca`) as `total1`"
            Sqlgt = Sqlgt & " from `trhinvfa` a left join `trdinvfa` b on (a.`branch`=b.`branch` and a.`trno`=b.`trno`)"
            Sqlgt = Sqlgt & " where a.`branch`=@branch and a.`type`<>'014' group by a.`branch`,a.`trno` order by a.`branch`,a.`trno`"
            cmd = New MySqlCommand(Sqlgt, myConn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            MyReadergt = cmd.ExecuteReader
            Do While MyReadergt.Read
                trno = IIf(IsDBNull(MyReadergt.Item("trno")), 0, MyReadergt.Item("trno"))
                boobaru = False
                ' Because trno is the key, this returns at most one row, so the loop updates a
                ' single row and exits.
                RowArrgt = DTChkGt.Select("trno=" & trno, "trno")
                For Each nRowgt In RowArrgt
                    rowbrggt2 = nRowgt
                    rowbrggt2(2) = rowbrggt2(2) + IIf(IsDBNull(MyReadergt.Item("total1")), 0, MyReadergt.Item("total1"))
                    boobaru = True
                    Exit For
                Next
                If boobaru = False Then
                    rowbrggt1 = DTChkGt.NewRow
                    rowbrggt1(0) = trno
                    rowbrggt1(1) = IIf(IsDBNull(MyReadergt.Item("tagihan")), 0, MyReadergt.Item("tagihan"))
                    rowbrggt1(2) = IIf(IsDBNull(MyReadergt.Item("total1")), 0, MyReadergt.Item("total1"))
                    rowbrggt1(3) = 0
                    rowbrggt1(4) = 0
                    DTChkGt.Rows.Add(rowbrggt1)
                End If
            Loop
            MyReadergt.Close()

            ' The summed bayar of trdinvfb goes into sev (index 3), with the same match-or-insert
            ' merge as above.
            Sqlgt = "select a.`trno`,a.`tagihan`,sum(c.`bayar`) as `total2` "
            Sqlgt = Sqlgt & " from `trhinvfa` a left join `trdinvfb` c on (a.`branch`=c.`branch` and a.`trno`=c.`trno`)"
            Sqlgt = Sqlgt & " where a.`branch`=@branch and a.`type`<>'014'  group by a.`branch`,a.`trno` order by a.`branch`,a.`trno`"
            cmd = New MySqlCommand(Sqlgt, myConn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            MyReadergt = cmd.ExecuteReader
            Do While MyReadergt.Read
                trno = IIf(IsDBNull(MyReadergt.Item("trno")), 0, MyReadergt.Item("trno"))
                boobaru = False
                RowArrgt = DTChkGt.Select("trno=" & trno, "trno")
                For Each nRowgt2 In RowArrgt
                    rowbrggt3 = nRowgt2
                    rowbrggt3(3) = rowbrggt3(3) + IIf(IsDBNull(MyReadergt.Item("total2")), 0, MyReadergt.Item("total2"))
                    boobaru = True
                    Exit For
                Next
                If boobaru = False Then
                    rowbrggt2 = DTChkGt.NewRow
                    rowbrggt2(0) = trno
                    rowbrggt2(1) = IIf(IsDBNull(MyReadergt.Item("tagihan")), 0, MyReadergt.Item("tagihan"))
                    rowbrggt2(2) = 0
                    rowbrggt2(3) = IIf(IsDBNull(MyReadergt.Item("total2")), 0, MyReadergt.Item("total2"))
                    rowbrggt2(4) = 0
                    DTChkGt.Rows.Add(rowbrggt2)
                End If
            Loop
            MyReadergt.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        myConn.Close()
        myConn.Dispose()
        Dim STRGRPP As String
        STRGRPP = ""
        If DTChkGt.Rows.Count > 0 Then
            For Each Rowgt As DataRow In DTChkGt.Rows
                ' Differences of 5 or less count as rounding and are ignored. Example: total 100
                ' against details 60+30+7=97 gives a difference of 3, which is skipped; against
                ' 60+30+0=90 it gives 10, which is reported.
                If Rowgt(1) <> (Rowgt(2) + Rowgt(3) + Rowgt(4)) And (Rowgt(1) - (Rowgt(2) + Rowgt(3) + Rowgt(4)) > 5 Or (Rowgt(2) + Rowgt(3) + Rowgt(4)) - Rowgt(1) > 5) Then
                    If STRGRPP = "" Then
                        ' Entries read "trno = difference", with two decimals and digit grouping.
                        ' The difference is positive when the header exceeds the detail sums.
                        STRGRPP = Rowgt(0) & " = " & (FormatNumber(Rowgt(1) - (Rowgt(2) + Rowgt(3) + Rowgt(4)), 2, , , TriState.True))
                    Else
                        STRGRPP = STRGRPP & "; " & Rowgt(0) & " = " & (FormatNumber(Rowgt(1) - (Rowgt(2) + Rowgt(3) + Rowgt(4)), 2, , , TriState.True))
                    End If
                End If
            Next
            Me.Cursor = Cursors.Default
            If STRGRPP.Trim <> "" Then
                MessageBox.Show("Daftar No. Invoice yang salah Grand Total : " & vbCrLf & STRGRPP)
            End If
        End If
        DTChkGt.Clear()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Does nothing when DTAR is empty. Per grid row, cell 19 selects the target column: "T" writes
    ''' to cell 4, "E" to cell 16. Cell 18 always ends as cell 4 plus cell 16.
    ''' </summary>
    Private Sub BtnLunas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLunas.Click

        If DTAR.Rows.Count > 0 Then
            ' gantirnd turns false when item 18 of DTAR's first row is positive. If reading it
            ' throws, the empty Catch leaves it true.
            Dim gantirnd As Boolean = True
            Try
                If DTAR.Rows(0).Item(18) > 0 Then
                    gantirnd = False
                End If
            Catch ex As Exception

            End Try

            For Each cNrow As UltraGridRow In GrdAR.Rows
                ' Setting cell 6 here, during an edit whose OldStrdst is not "006", makes the
                ' ElseIf below handle this same row in this iteration.
                If cNrow.Cells(5).Value = 0 Then
                    If intEdit = 1 And (OldStrdst <> "006") Then
                        cNrow.Cells(6).Value = 1
                    End If

                End If
                ' Cell 5 = 1: the amount in cell 3 is copied into the target column. When gantirnd
                ' is false, both target columns are zeroed instead.
                If cNrow.Cells(5).Value = 1 Then
                    If gantirnd = True Then
                        If cNrow.Cells(19).Text = "T" Then
                            cNrow.Cells(4).Value = cNrow.Cells(3).Value
                        End If
                        If cNrow.Cells(19).Text = "E" Then
                            cNrow.Cells(16).Value = cNrow.Cells(3).Value
                        End If
                    Else
                        cNrow.Cells(4).Value = 0
                        cNrow.Cells(16).Value = 0
                    End If
                    cNrow.Cells(18).Value = cNrow.Cells(4).Value + cNrow.Cells(16).Value
                ElseIf cNrow.Cells(6).Value = 1 Then
                    If gantirnd = True Then
                        If cNrow.Cells(19).Text = "T" Then
                            ' Example for a "T" row: cell 3 = 50, cell 4 = 20, cell 8 = 10. Since
                            ' 20 < 60, cell 4 becomes 70 and cell 3 becomes 0. Otherwise cell 8 is
                            ' added back to cell 3 and both targets are cleared.
                            If cNrow.Cells(4).Value < (cNrow.Cells(3).Value + cNrow.Cells(8).Value) Then
                                cNrow.Cells(4).Value = cNrow.Cells(4).Value + cNrow.Cells(3).Value
                                cNrow.Cells(3).Value = 0
                            Else
                                cNrow.Cells(4).Value = 0
                                cNrow.Cells(16).Value = 0
                                cNrow.Cells(3).Value = cNrow.Cells(3).Value + cNrow.Cells(8).Value
                            End If
                        End If
                        If cNrow.Cells(19).Text = "E" Then
                            ' Same rule as the "T" branch, with cell 16 as the target and cell 17
                            ' as the amount added back to cell 3.
                            If cNrow.Cells(16).Value < (cNrow.Cells(3).Value + cNrow.Cells(17).Value) Then
                                cNrow.Cells(16).Value = cNrow.Cells(16).Value + cNrow.Cells(3).Value
                                cNrow.Cells(3).Value = 0
                            Else
                                cNrow.Cells(4).Value = 0
                                cNrow.Cells(16).Value = 0
                                cNrow.Cells(3).Value = cNrow.Cells(3).Value + cNrow.Cells(17).Value
                            End If
                        End If
                    Else
                        cNrow.Cells(4).Value = 0
                        cNrow.Cells(16).Value = 0
                        ' Without gantirnd, both target columns are cleared and cells 8 and 17 are
                        ' both added back to cell 3.
                        cNrow.Cells(3).Value = cNrow.Cells(3).Value + (cNrow.Cells(8).Value + cNrow.Cells(17).Value)
                    End If
                    cNrow.Cells(18).Value = cNrow.Cells(4).Value + cNrow.Cells(16).Value
                End If
            Next

            ' Called only after every row is rewritten, so it sees the final cell values.
            phitung1()
        End If
    End Sub

    ''' <summary>
    ''' Runs only for non-empty text. When boobaru is set, the sales entry named in CboSales must
    ''' resolve through DtSales to a non-empty value that FTampil1 accepts. Otherwise the form is
    ''' cleared and focus returns to CboSales.
    ''' </summary>
    Private Sub CBoxServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxServer.TextChanged
        Try
            If CBoxServer.Text <> "" Then
                If boobaru = True Then
                    Dim strnored As String = ""
                    ' Takes column 1 of the first DtSales row whose column 0 matches the CboSales
                    ' text after trimming.
                    For Each Rowptk As DataRow In DtSales.Rows
                        If Rowptk(0).ToString.Trim = CboSales.Text.Trim Then
                            strnored = Rowptk(1)
                            Exit For
                        End If
                    Next
                    If strnored.Trim <> "" Then
                        If FTampil1(strnored.Trim) = False Then
                            Pclear()
                            CboSales.Focus()
                            Exit Sub
                        End If
                    Else
                        Pclear()
                        CboSales.Focus()
                        Exit Sub
                    End If
                End If
                ' Reached only when validation passes or boobaru is false. Any exception in this
                ' handler is swallowed silently.
                TBoxRem.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
