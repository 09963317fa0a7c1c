' Reads per-salesperson totals from the first sheet of the Excel workbook named in TBoxFIle and
' adds them into column 19 of the matching DtSales rows. It then scores each row against the first
' DtTarget row whose line is 8. Column 0 of that target row picks which DtSales columns are read
' and written, column 1 is a weight, and columns 2 to 5 are the thresholds for the four tiers. The
' score in column 1 is then mapped, together with the current tier in column 10, to a new tier in
' column 11. Any failure while reading the workbook restores the cursor, shows the error and
' leaves without scoring.
Partial Public Class FrmHitPrestasi
    Inherits System.Windows.Forms.Form

    Public Sub PAmbil()
        Me.Cursor = Cursors.WaitCursor
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim Conn As New System.Data.OleDb.OleDbConnection
        Conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TBoxFIle.Text.Trim & ";Extended Properties=""Excel 8.0;"""
        Dim sqlExcel As String
        Dim Rd1 As System.Data.OleDb.OleDbDataReader
        Dim drow As DataRow
        Dim ex As Exception
        Dim Xstr As String
        Dim nilai As Decimal

        ' Clearing columns 9 and 19 first makes a repeated import replace the earlier totals
        ' instead of adding to them.
        For Each row In DtSales.Rows
            row(9) = 0
            row(19) = 0
        Next

        Try
            Conn.Open()
            sqlExcel = "SELECT `sales`,`total` FROM [Sheet1$]"
            cmd = New System.Data.OleDb.OleDbCommand(sqlExcel, Conn)
            cmd.CommandTimeout = 10000
            Rd1 = cmd.ExecuteReader()
            Dim ArrStr() As String
            While (Rd1.Read() = True)
                ' Only the text before the first dash is kept as the key, so "S01 - Name" matches
                ' a sales value of "S01". An empty cell gives "", and that row is skipped.
                ArrStr = IIf(IsDBNull(Rd1("sales")), "", Rd1("sales")).ToString.Split("-")
                Xstr = ArrStr(0).Trim
                nilai = IIf(IsDBNull(Rd1("total")), 0, Rd1("total"))
                If Xstr <> "" Then
                    ' Single quotes are doubled so the key can sit inside the DataTable filter
                    ' literal.
                    Dim drow1() As DataRow = DtSales.Select("sales='" & Xstr.Trim.Replace("'", "''") & "'", "sales")
                    For Each drow In drow1
                        ' Only the first matching row gets the total. Several workbook rows with
                        ' the same key all add into that one row.
                        drow(19) += nilai
                        Exit For
                    Next
                End If
            End While
            Rd1.Close()

        Catch ex
            Conn.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Conn.Close()
        Dim scolom As String = ""

        For Each row In DtSales.Rows

            For Each rowA In DtTarget.Select("line=8", "line")
                Dim nPanggil As Decimal = 0
                Select Case row(10).ToString.Trim.ToLower
                    Case "perunggu"
                        ' A value above the threshold gives a ratio of 1. Otherwise the ratio is
                        ' value / threshold, or 0 when the threshold is not positive. For example,
                        ' a value of 150 against a threshold of 200 with a weight of 20 gives 150
                        ' / 200 × 20 = 15.
                        If row(11 + rowA(0)) > rowA(2) Then
                            nPanggil = 1
                        Else
                            If rowA(2) > 0 Then
                                nPanggil = row(11 + rowA(0)) / rowA(2)
                            Else
                                nPanggil = 0
                            End If
                        End If
                        nPanggil = rowA(1) * nPanggil
                    Case "perak"
                        If row(11 + rowA(0)) > rowA(3) Then
                            nPanggil = 1
                        Else
                            If rowA(3) > 0 Then
                                nPanggil = row(11 + rowA(0)) / rowA(3)
                            Else
                                nPanggil = 0
                            End If
                        End If
                        nPanggil = rowA(1) * nPanggil
                    Case "emas"
                        If row(11 + rowA(0)) > rowA(4) Then
                            nPanggil = 1
                        Else
                            If rowA(4) > 0 Then
                                nPanggil = row(11 + rowA(0)) / rowA(4)
                            Else
                                nPanggil = 0
                            End If
                        End If
                        nPanggil = rowA(1) * nPanggil
                    Case "platinum"
                        If row(11 + rowA(0)) > rowA(5) Then
                            nPanggil = 1
                        Else
                            If rowA(5) > 0 Then
                                nPanggil = row(11 + rowA(0)) / rowA(5)
                            Else
                                nPanggil = 0
                            End If
                        End If
                        nPanggil = rowA(1) * nPanggil
                End Select
                ' If column 0 of the target row is 8, the value read was column 19, the imported
                ' total, and the result lands in column 9. Both columns are cleared at the start.
                ' A tier outside the four names writes 0 here.
                row(1 + rowA(0)) = nPanggil
                Exit For
            Next

            ' The score sums the eight component columns, including the one just written.
            row(1) = row(2) + row(3) + row(4) + row(5) + row(6) + row(7) + row(8) + row(9)

            ' Above 95 only bronze, silver and gold are promoted. A platinum row keeps its current
            ' tier in column 11.
            Select Case row(1)
                Case Is > 95
                    Select Case row(10).ToString.Trim.ToLower
                        Case "perunggu"
                            row(11) = "Perak"
                        Case "perak"
                            row(11) = "Emas"
                        Case "emas"
                            row(11) = "Platinum"
                        Case "platinum"
                            row(11) = row(10)
                    End Select
                ' A score from 75 to 95 keeps the current tier.
                Case 75 To 95
                    row(11) = row(10)
                ' This band and Case Else give the same result, so every score below 75 demotes by
                ' one tier, with Perunggu staying Perunggu. Fractions between 74 and 75 reach Case
                ' Else.
                Case 60 To 74
                    Select Case row(10).ToString.Trim.ToLower
                        Case "perunggu"
                            row(11) = "Perunggu"
                        Case "perak"
                            row(11) = "Perunggu"
                        Case "emas"
                            row(11) = "Perak"
                        Case "platinum"
                            row(11) = "Emas"
                    End Select
                Case Else
                    Select Case row(10).ToString.Trim.ToLower
                        Case "perunggu"
                            row(11) = "Perunggu"
                        Case "perak"
                            row(11) = "Perunggu"
                        Case "emas"
                            row(11) = "Perak"
                        Case "platinum"
                            row(11) = "Emas"
                    End Select
            End Select

        Next
        ' Tool index 1 on the toolbar is enabled only when intEdit is 1.
        If intEdit = 1 Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
