' Records top-up results on invoice grid rows and in MySQL, filters the invoice grid by
' salesperson, and locks or unlocks balance editing. Updatedatabase1 and the Sukses menu handler
' first change GridInv rows matched by invoice number (cell 1) and MSISDN (cell 3), then write the
' same change with one parameterised command. That command runs on a connection from
' NorneMex1.F_con, using form-level server, user, group and branch values. The two CboSales
' handlers hide rows whose cell 15 differs from the picker text.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form

    'Deklarasi

    Sub Updatedatabase1(ByVal intno As Integer, ByVal strmsisdn As String, ByVal strstatus As String, ByVal strkete As String, ByVal strnoref As String)
        Dim strTID As String = ""
        Dim XSQL As String = ""
        Dim dt1 As Date = Now
        Dim strhour As String = dt1.ToString("HHmm")
        Dim rowParams As New List(Of MySqlParameter)
        Dim intidx As Integer = 0
        ' Maps the one-letter status to the label shown in cell 7; any other code leaves strTID
        ' empty, so the matched rows get a blank status.
        Select Case strstatus
            Case "S"
                strTID = "Sukses"
            Case "P"
                strTID = "Pending"
            Case "G"
                strTID = "Gagal"
        End Select
        ' Each matching row adds its own UPDATE with indexed parameters, so two matches yield
        ' @dt0/@line0 and @dt1/@line1, while shared values such as @usr and @trno are bound once
        ' for the whole batch.
        For Each rowsd As UltraGridRow In GridInv.Rows
            If rowsd.Cells(1).Value = intno And rowsd.Cells(3).Text.Trim = strmsisdn.Trim Then

                rowsd.Cells(7).Value = strTID
                ' Appends the new note to the row's existing note instead of replacing it.
                rowsd.Cells(8).Value = rowsd.Cells(8).Text.Trim + " " + strkete
                ' HHmm gives e.g. "1405" for 14:05, with no separator.
                rowsd.Cells(9).Value = strhour
                rowsd.Cells(10).Value = Now.Date
                XSQL = XSQL & " Update `trdinvfb` set `user_update`=@usr,`grpu`=@grp,`hour_topup`=@hour," & _
                    "`dt_topup`=@dt" & intidx & ",`noref`=@noref,`Status_topup`=@status where `branch`=@branch" & _
                    " and trno=@trno and `to_MSISDN`=@msisdn and `line`=@line" & intidx & "; " & vbCrLf
                rowParams.Add(New MySqlParameter("@dt" & intidx, Now.ToString("yyyyMMdd")))
                ' The grid's line number in cell 6 narrows each UPDATE to a single detail line.
                rowParams.Add(New MySqlParameter("@line" & intidx, rowsd.Cells(6).Value))
                intidx += 1

            End If
        Next
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            conn.Open()
            ' The header update is always appended, so it runs even when no grid row matched and
            ' the detail part is empty; the batch ends with an explicit Commit.
            XSQL = XSQL & " Update `trhinvfa` set `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks" & _
                " where `branch`=@branch and trno=@trno; Commit;"

            If XSQL.Trim <> "" Then
                Dim query As New MySqlCommand(XSQL, conn)
                query.Parameters.AddWithValue("@usr", strusr)
                query.Parameters.AddWithValue("@grp", strgrp)
                query.Parameters.AddWithValue("@hour", strhour)
                query.Parameters.AddWithValue("@noref", strnoref)
                query.Parameters.AddWithValue("@status", strstatus)
                query.Parameters.AddWithValue("@branch", strgbra)
                query.Parameters.AddWithValue("@trno", intno)
                query.Parameters.AddWithValue("@msisdn", strmsisdn)
                ' The remarks column receives at most the first 200 characters of the note.
                query.Parameters.AddWithValue("@remarks", Strings.Left(strkete, 200))
                For Each prm As MySqlParameter In rowParams
                    query.Parameters.Add(prm)
                Next
                query.ExecuteNonQuery()
            End If

        Catch ex As Exception
            MessageBox.Show("Error Code: " & ex.Message)
        End Try
        conn.Close()
    End Sub
    'DisBut
    Sub DisBut()
        BtnSaldo.Enabled = False
        ' Column 11 becomes read-only together with BtnSaldo being disabled; EnaBut reverses both.
        GridInv.DisplayLayout.Bands(0).Columns(11).CellActivation = Activation.NoEdit
    End Sub
    'EnaBut
    Sub EnaBut()
        BtnSaldo.Enabled = True
        GridInv.DisplayLayout.Bands(0).Columns(11).CellActivation = Activation.AllowEdit
    End Sub
    'RTBoxSum
    Private Sub RTBoxSum_TextChanged(sender As Object, e As EventArgs) Handles RTBoxSum.TextChanged
        Try
            ' Every text change rewrites the summary file as plain text; any write error is
            ' discarded so editing continues.
            RTBoxSum.SaveFile(strfile_nm_sum, RichTextBoxStreamType.PlainText)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CboSales_KeyUp(sender As Object, e As KeyEventArgs) Handles CboSales.KeyUp
        ' Only Enter applies the filter: rows whose cell 15 differs case-insensitively from the
        ' picker text are hidden, and an empty picker shows every row again.
        If e.KeyCode = Keys.Enter Then
            'Filter
            Dim i As Integer = 0
            For Each row As UltraGridRow In GridInv.Rows
                If CboSales.Text.Trim <> "" Then
                    If CboSales.Text.Trim.ToLower <> row.Cells(15).Text.Trim.ToLower Then
                        row.Hidden = True
                    Else
                        row.Hidden = False
                    End If
                Else
                    row.Hidden = False
                End If
            Next
        End If
    End Sub

    Private Sub CboSales_RowSelected(sender As Object, e As RowSelectedEventArgs) Handles CboSales.RowSelected
        If GridInv.Rows.Count > 0 Then
            Dim i As Integer = 0
            For Each row As UltraGridRow In GridInv.Rows
                ' Unlike the Enter path, an empty picker leaves each row's visibility unchanged
                ' here.
                If CboSales.Text.Trim <> "" Then
                    If CboSales.Text.Trim.ToLower <> row.Cells(15).Text.Trim.ToLower Then
                        row.Hidden = True
                    Else
                        row.Hidden = False
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub SetSuksesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetSuksesToolStripMenuItem.Click
        ' The action needs an active row whose status text reads PENDING in any letter case.
        If GridInv.Rows.Count > 0 AndAlso GridInv.ActiveRow IsNot Nothing AndAlso GridInv.ActiveRow.Cells(7).Text.Trim.ToUpper = "PENDING" Then
            If MessageBox.Show("Anda yakin mau SUKSESIN Inv No. " & GridInv.ActiveRow.Cells(1).Value & " ?", "SUKSESIN No. Inv dari Status PENDING", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                ' Every pending grid row of the invoice with the active row's MSISDN turns Sukses,
                ' matching the database update.
                For Each rowsd As UltraGridRow In GridInv.Rows
                    If rowsd.Cells(1).Value = GridInv.ActiveRow.Cells(1).Value And rowsd.Cells(3).Text.Trim = GridInv.ActiveRow.Cells(3).Text.Trim And rowsd.Cells(7).Text.Trim.ToUpper = "PENDING" Then
                        rowsd.Cells(7).Value = "Sukses"
                    End If
                Next
                Dim conn As New MySqlConnection
                conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Try
                    conn.Open()
                    ' The WHERE clause repeats the pending check, so rows already in another
                    ' status stay untouched in the database, matching the grid loop above.
                    mySQL = " Update `trdinvfc` set `user_update`=@usr,`grpu`=@grp,`hour_topup`=@hour," & _
                        "`dt_topup`=@dt,`Status_topup`='S' where `branch`=@branch and trno=@trno and `to_MSISDN`=@msisdn and `Status_topup`='P' "
                    If mySQL.Trim <> "" Then
                        Dim query As New MySqlCommand(mySQL, conn)
                        query.Parameters.AddWithValue("@usr", strusr)
                        query.Parameters.AddWithValue("@grp", strgrp)
                        ' This handler stores the hour as HH:mm, e.g. "14:05", while
                        ' Updatedatabase1 stores HHmm.
                        query.Parameters.AddWithValue("@hour", Now.ToString("HH:mm"))
                        query.Parameters.AddWithValue("@dt", Now.ToString("yyyyMMdd"))
                        query.Parameters.AddWithValue("@branch", strgbra)
                        query.Parameters.AddWithValue("@trno", GridInv.ActiveRow.Cells(1).Value)
                        query.Parameters.AddWithValue("@msisdn", GridInv.ActiveRow.Cells(3).Text.Trim)
                        query.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error Code: " & ex.Message)
                End Try
                ' Closing sits outside the Try, so it runs after both success and a reported
                ' error.
                conn.Close()
            End If

        End If
    End Sub


End Class
