' Loads one month of tax rows for the current branch into the DtHasil table and saves that table
' back as the branch's set for a year. Picking a period in CboPeriod calls Ppph, which reads
' krwn_pjk_byr joined with apk_pribadi, fills DtHasil and then reformats the ID column shown in
' GridPph. Psaved1 turns each DtHasil row into one parameterised VALUES group and replaces the
' krwn_pjk_byr1 rows for the branch and the year in DtpPeriod. Both methods share the form-level
' mycn and myCommand, opening and closing the connection on each call, and Psaved1 reads the
' DtHasil positions that Ppph fills.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Imports System.Data.DataRowState

Partial Public Class FrmHitungPajak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty DtHasil writes nothing, so the rows already stored for that year stay in place.
    ''' </summary>
    Public Sub Psaved1(ByVal strstat As String)
        If DtHasil.Rows.Count > 0 Then
            Dim mystrsql As String = ""
            Dim myParams As New List(Of MySqlParameter)
            For Each Dr As DataRow In DtHasil.Rows
                ' Each row yields 23 values in the order of the INSERT column list. The ID loses
                ' the dashes that Ppph's grid loop added, and Dr(12) feeds column 5 while Dr(7)
                ' feeds column 6.
                Dim rowValues As Object() = {strusr, strgrp, strgbra, DtpPeriod.Value.Year, Dr(1).ToString.Replace("-", ""), _
                    Dr(10).ToString, Dr(3), Dr(4), Dr(5), Dr(6), Dr(12), Dr(7), Dr(8), Dr(15), Dr(16), Dr(22), Dr(23), Dr(25), _
                    Dr(18).ToString, Dr(19).ToString, Dr(21).ToString, Dr(20).ToString.Trim, Dr(24)}
                Dim names As New List(Of String)
                For Each v As Object In rowValues
                    ' Names come from the running count across all rows, so they stay unique: the
                    ' second row's values get @v23 to @v45.
                    Dim pname As String = "@v" & myParams.Count
                    myParams.Add(New MySqlParameter(pname, v))
                    names.Add(pname)
                Next
                ' The first group starts with VALUES and later groups follow a comma, building one
                ' multi-row INSERT.
                If mystrsql.Trim = "" Then
                    mystrsql = " VALUES (" & String.Join(",", names) & ")"
                Else
                    mystrsql = mystrsql & " ,(" & String.Join(",", names) & ")"
                End If

            Next
            If mystrsql.Trim <> "" Then
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Dim myTrans As MySqlTransaction = Nothing
                Try
                    mycn.Open()
                    myTrans = mycn.BeginTransaction()
                    ' Replaces the branch's rows for the selected year. The DELETE and INSERT run
                    ' in one transaction, so a failing INSERT keeps the existing rows for that year.
                    mystrsql = "DELETE FROM `krwn_pjk_byr1` WHERE `branch`=@branch AND `year`=@year;" & vbCrLf _
                    & " INSERT INTO `krwn_pjk_byr1`(`user_edit`,`grpe`,`branch`,`year`,`nik`,`st`,`1`,`2`,`3`,`4`,`5`,`6`,`7`,`8`,`9`,`10`,`11`,`12`,`jk`,`marital`,`jab`,`masa`,`lama`) " & vbCrLf _
                    & mystrsql & ";"
                    myCommand = New MySqlCommand(mystrsql, mycn, myTrans)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@year", DtpPeriod.Value.Year)
                    ' The row parameters are added after @branch and @year, because the single
                    ' command text holds both the DELETE and the INSERT.
                    myCommand.Parameters.AddRange(myParams.ToArray)
                    myCommand.ExecuteNonQuery()
                    myTrans.Commit()
                    MessageBox.Show("Data Telah disimpan")
                Catch myerror As Exception
                    ' Rollback is skipped when the failure came before BeginTransaction, or when
                    ' the transaction no longer has a connection.
                    If myTrans IsNot Nothing AndAlso myTrans.Connection IsNot Nothing Then myTrans.Rollback()
                    MessageBox.Show("Error Code : " & myerror.Message)
                End Try
                mycn.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any non-blank selection reloads the table. The period text is read as a year followed by a
    ''' month.
    ''' </summary>
    Private Sub CboPeriod_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPeriod.RowSelected
        If Me.CboPeriod.Text.Trim <> "" Then
            Call Ppph(Me.CboPeriod.Text)
        End If
    End Sub

    Sub Ppph(ByVal strperiod As String)
        If strperiod = "" Then Exit Sub
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        DtHasil.Rows.Clear()
        Try
            mycn.Open()
            mySQL = "select a.`nik`,b.`namek`,b.`alamat`,b.`npwp`,a.`st`,a.`1`,a.`2`,a.`3`,a.`4`,a.`5`,a.`6`,a.`7`,a.`8`,a.`9`,a.`10`,a.`11`,a.`12`,a.`13`,a.`jk`,a.`marital`,a.`jab`,a.`masa`,a.`5`+a.`6` as totalpph from `krwn_pjk_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=@year and a.`month`=@month"
            mySQL = mySQL & "  order by totalpph DESC,a.`nik`,b.`namek`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' The period is split by position, so "202403" gives year "2024" and month "03". The
            ' middle characters are ignored, which means "2024-03" also works.
            myCommand.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Strings.Left(strperiod, 4))
            myCommand.Parameters.AddWithValue("@month", Microsoft.VisualBasic.Strings.Right(strperiod, 2))
            Dim mrd As MySqlDataReader
            mrd = myCommand.ExecuteReader
            Dim nrow As Integer = 0
            While mrd.Read
                nrow += 1
                Dim dr As DataRow = Me.DtHasil.NewRow
                ' The sequence number follows the query order, where rows with the highest sum of
                ' columns 5 and 6 come first.
                dr(0) = nrow
                dr(1) = IIf(IsDBNull(mrd.Item("nik")), "", mrd.Item("nik"))
                dr(2) = IIf(IsDBNull(mrd.Item("namek")), 0, mrd.Item("namek"))
                ' A null amount becomes 0, and any other value is read as a 32-bit integer.
                dr(3) = If(IsDBNull(mrd.Item("1")), 0, mrd.GetInt32("1"))
                dr(4) = If(IsDBNull(mrd.Item("2")), 0, mrd.GetInt32("2"))
                dr(5) = If(IsDBNull(mrd.Item("3")), 0, mrd.GetInt32("3"))
                dr(6) = If(IsDBNull(mrd.Item("4")), 0, mrd.GetInt32("4"))
                dr(7) = If(IsDBNull(mrd.Item("6")), 0, mrd.GetInt32("6"))
                dr(8) = If(IsDBNull(mrd.Item("7")), 0, mrd.GetInt32("7"))

                dr(12) = If(IsDBNull(mrd.Item("5")), 0, mrd.GetInt32("5"))
                dr(26) = If(IsDBNull(mrd.Item("12")), 0, mrd.GetInt32("12"))
                dr(27) = If(IsDBNull(mrd.Item("13")), 0, mrd.GetInt32("13"))
                ' The sum needs dr(12) and dr(26) to be set first. For example, 100, 200, 0, 0, 50
                ' and 30 give 380.
                dr(9) = dr(3) + dr(4) + dr(5) + dr(6) + dr(12) + dr(26)

                dr(10) = IIf(IsDBNull(mrd.Item("st")), "", mrd.Item("st"))
                dr(11) = IIf(IsDBNull(mrd.Item("npwp")), "", mrd.Item("npwp"))
                ' This is the sum of columns 6, 7 and 13. For example, 10, 20 and 5 give 35.
                dr(13) = dr(7) + dr(8) + dr(27)
                dr(15) = If(IsDBNull(mrd.Item("8")), 0, mrd.GetInt32("8"))
                dr(16) = If(IsDBNull(mrd.Item("9")), 0, mrd.GetInt32("9"))
                dr(17) = IIf(IsDBNull(mrd.Item("alamat")), "", mrd.Item("alamat"))
                dr(18) = IIf(IsDBNull(mrd.Item("jk")), "", mrd.Item("jk"))
                dr(19) = IIf(IsDBNull(mrd.Item("marital")), "", mrd.Item("marital"))
                dr(20) = IIf(IsDBNull(mrd.Item("masa")), "", mrd.Item("masa"))
                dr(21) = IIf(IsDBNull(mrd.Item("jab")), "", mrd.Item("jab"))
                ' Columns 10 and 11 are copied as read, without the integer conversion used for
                ' the other amounts.
                dr(22) = IIf(IsDBNull(mrd.Item("10")), 0, mrd.Item("10"))
                dr(23) = IIf(IsDBNull(mrd.Item("11")), 0, mrd.Item("11"))
                DtHasil.Rows.Add(dr)
            End While
            mrd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code : " & myerror.Message)
        End Try
        mycn.Close()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' The loop runs even when the query failed. It puts a dash before the last four characters
        ' of each ID, so "1234567890" becomes "123456-7890", and Psaved1 removes that dash again
        ' before saving.
        For Each row In Me.GridPph.Rows
            row.Cells.Item(1).Value = VB.Left(row.Cells.Item(1).Text.Trim, row.Cells.Item(1).Text.Trim.Length - 4) & "-" & VB.Right(row.Cells.Item(1).Text.Trim, 4)
        Next

    End Sub

End Class
