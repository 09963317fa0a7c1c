' Loads one week's incentive data for the current branch into the form, and builds the week code
' that selects it. Choosing a start date in DtpFr1 builds the code in TBoxNo from the year, the
' month and GetWeekOfMonth, then calls Ptampil. Pressing Enter in TBoxNo calls Ptampil directly
' with whatever code was typed. Ptampil fills DtSales, DtJual and DtHit from three detail tables,
' and fills the date pickers and total from a header table. Whether any DtSales row came back then
' sets BooBaru and decides whether BtnHit or toolbar tool 2 is offered.
Imports MySql.Data.MySqlClient

Partial Public Class FrmHitInsentif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs four queries on one connection, each filtered by strgbra and the week code in
    ''' TBoxNo.Text, and closes each reader before the next command starts.
    ''' </summary>
    Public Sub Ptampil()
        Dim MyConn2 As MySqlConnection
        Dim SqlRes As MySqlDataReader
        Dim i As Integer
        Dim com As MySqlCommand
        Dim DtRow As DataRow
        Me.Cursor = Cursors.WaitCursor
        Dim BoolDapat As Boolean
        MyConn2 = New MySqlConnection
        ' Becomes True only when trdinsfa returns at least one row; the other three queries do not
        ' affect it.
        BoolDapat = False
        MyConn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' The tables are cleared before the Try, so a failed query leaves them empty or partly
        ' filled, never holding the previous week's rows.
        DtJual.Rows.Clear()
        DtHit.Rows.Clear()
        DtSales.Rows.Clear()
        Try
            Dim sSql As String
            Dim myReader As MySqlDataReader
            MyConn2.Open()
            sSql = "SELECT DISTINCT `sales`,`insentif_bayar`,`insentif_jual`,`point_final`,`point_total`,`point_1`,`point_2`,`point_3`,`point_4`,`point_5`,`point_6`,`point_7`,`point_8`,`point_9` FROM `trdinsfa` where branch=@branch and week=@week"
            Dim myCommand As New MySqlCommand(sSql, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@week", TBoxNo.Text)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                BoolDapat = True
                ' Null columns become "" for text and 0 for numbers. The DtSales column order
                ' differs from the SELECT order: point_9 goes to column 9, both incentive amounts
                ' to 10 and 11, point_7 to 12 and point_8 to 13.
                DtRow = DtSales.NewRow
                DtRow.Item(0) = IIf(IsDBNull(myReader("sales")) = True, "", myReader("sales"))
                DtRow.Item(1) = IIf(IsDBNull(myReader("point_final")) = True, 0, myReader("point_final"))
                DtRow.Item(2) = IIf(IsDBNull(myReader("point_total")) = True, 0, myReader("point_total"))
                DtRow.Item(3) = IIf(IsDBNull(myReader("point_1")) = True, 0, myReader("point_1"))
                DtRow.Item(4) = IIf(IsDBNull(myReader("point_2")) = True, 0, myReader("point_2"))
                DtRow.Item(5) = IIf(IsDBNull(myReader("point_3")) = True, 0, myReader("point_3"))
                DtRow.Item(6) = IIf(IsDBNull(myReader("point_4")) = True, 0, myReader("point_4"))
                DtRow.Item(7) = IIf(IsDBNull(myReader("point_5")) = True, 0, myReader("point_5"))
                DtRow.Item(8) = IIf(IsDBNull(myReader("point_6")) = True, 0, myReader("point_6"))
                DtRow.Item(12) = IIf(IsDBNull(myReader("point_7")) = True, 0, myReader("point_7"))
                DtRow.Item(10) = IIf(IsDBNull(myReader("insentif_jual")) = True, 0, myReader("insentif_jual"))
                DtRow.Item(11) = IIf(IsDBNull(myReader("insentif_bayar")) = True, 0, myReader("insentif_bayar"))
                DtRow.Item(13) = IIf(IsDBNull(myReader("point_8")) = True, 0, myReader("point_8"))
                DtRow.Item(9) = IIf(IsDBNull(myReader("point_9")) = True, 0, myReader("point_9"))
                DtSales.Rows.Add(DtRow)
            Loop
            myReader.Close()

            sSql = "SELECT DISTINCT `week`,`sales`,`product`,`insentif`,`jual`,`total`,`tl` FROM `trdinsfb` WHERE branch=@branch and week=@week"

            myCommand = New MySqlCommand(sSql, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@week", TBoxNo.Text)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                DtRow = DtJual.NewRow
                DtRow.Item(0) = IIf(IsDBNull(myReader("sales")) = True, "", myReader("sales"))
                DtRow.Item(1) = IIf(IsDBNull(myReader("product")) = True, "", myReader("product"))
                DtRow.Item(2) = IIf(IsDBNull(myReader("insentif")) = True, 0, myReader("insentif"))
                DtRow.Item(3) = IIf(IsDBNull(myReader("jual")) = True, 0, myReader("jual"))
                DtRow.Item(4) = IIf(IsDBNull(myReader("total")) = True, 0, myReader("total"))
                DtRow.Item(5) = IIf(IsDBNull(myReader("tl")) = True, "", myReader("tl"))
                DtJual.Rows.Add(DtRow)
            Loop
            myReader.Close()


            sSql = "SELECT DISTINCT `week`,`sales`,`jrs_ot`,`jkm_ot`,`to_ot`,`jrs_ao`,`jkm_ao`,`to_ao`,`tokm_ao`,`jo_sp`,`jo_vf`,`jpos`,`jpro`,`jhdr`,`jhari` FROM `trdinsfc` WHERE branch=@branch and week=@week"

            myCommand = New MySqlCommand(sSql, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@week", TBoxNo.Text)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                DtRow = DtHit.NewRow
                ' DtHit keeps the sales code in its last column (13), unlike DtJual and DtSales,
                ' which hold it in column 0.
                DtRow.Item(0) = IIf(IsDBNull(myReader("jrs_ot")) = True, 0, myReader("jrs_ot"))
                DtRow.Item(1) = IIf(IsDBNull(myReader("jkm_ot")) = True, 0, myReader("jkm_ot"))
                DtRow.Item(2) = IIf(IsDBNull(myReader("to_ot")) = True, 0, myReader("to_ot"))
                DtRow.Item(3) = IIf(IsDBNull(myReader("jrs_ao")) = True, 0, myReader("jrs_ao"))
                DtRow.Item(4) = IIf(IsDBNull(myReader("jkm_ao")) = True, 0, myReader("jkm_ao"))
                DtRow.Item(5) = IIf(IsDBNull(myReader("to_ao")) = True, 0, myReader("to_ao"))
                DtRow.Item(6) = IIf(IsDBNull(myReader("tokm_ao")) = True, 0, myReader("tokm_ao"))
                DtRow.Item(7) = IIf(IsDBNull(myReader("jo_sp")) = True, 0, myReader("jo_sp"))
                DtRow.Item(8) = IIf(IsDBNull(myReader("jo_vf")) = True, 0, myReader("jo_vf"))
                DtRow.Item(9) = IIf(IsDBNull(myReader("jpos")) = True, 0, myReader("jpos"))
                DtRow.Item(10) = IIf(IsDBNull(myReader("jhdr")) = True, 0, myReader("jhdr"))
                DtRow.Item(11) = IIf(IsDBNull(myReader("jpro")) = True, 0, myReader("jpro"))
                DtRow.Item(12) = IIf(IsDBNull(myReader("jhari")) = True, 0, myReader("jhari"))
                DtRow.Item(13) = IIf(IsDBNull(myReader("sales")) = True, "", myReader("sales"))
                DtHit.Rows.Add(DtRow)
            Loop
            myReader.Close()

            sSql = "SELECT DISTINCT `trdate1`,`trdate2`,`total` FROM `trhinsfa` where branch=@branch and week=@week"
            myCommand = New MySqlCommand(sSql, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@week", TBoxNo.Text)
            myReader = myCommand.ExecuteReader()
            ' If the header query returns several rows, the last one read sets the pickers and
            ' total; null dates fall back to the current time.
            Do While myReader.Read
                ' Setting DtpFr1.Value raises DtpFr1_ValueChanged whenever the date actually
                ' changes, and that handler rebuilds TBoxNo.Text and calls Ptampil again.
                DtpFr1.Value = IIf(IsDBNull(myReader("trdate1")) = True, Now, myReader("trdate1"))
                DtpFr2.Value = IIf(IsDBNull(myReader("trdate2")) = True, Now, myReader("trdate2"))
                TboxTotal.Value = IIf(IsDBNull(myReader("total")) = True, 0, myReader("total"))
            Loop
            myReader.Close()
        Catch myerror As Exception
            ' Any database error is reported to the user and not rethrown, so the flag handling
            ' below still runs.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConn2.Close()
        ' A week that already has sales rows is treated as existing: calculation is hidden, and
        ' tool 2 is enabled only when intDelete is 1. A week with no rows is treated as new: tool
        ' 2 is disabled, and BtnHit is shown only when intCreate is 1.
        If BoolDapat = True Then
            BooBaru = False
            BtnHit.Visible = False
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        Else
            BooBaru = True
            TBarM.Tools(2).SharedProps.Enabled = False
            If intCreate = 1 Then
                BtnHit.Visible = True
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Numbers the weeks of a month with Sunday as the first day, so week 1 runs from day 1 to the
    ''' first Saturday. For a month that starts on Wednesday (DayOfWeek 3), week 1 is days 1–4, week
    ''' 2 is days 5–11, week 3 is days 12–18 and week 4 is days 19–25. Every later day returns 5,
    ''' including days that fall in a sixth calendar row. Any exception returns 0.
    ''' </summary>
    Public Function GetWeekOfMonth(ByVal xYear As Integer, ByVal xMonth As Integer, ByVal xDay As Integer) As Integer
        Try

            Dim xDates() As Integer = New Integer() {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31, 0}
            Dim xDateSerial As Date
            Dim xDayCount As Integer
            Dim xDayOfWeek As DayOfWeek
            Dim xWeek As Integer

            Dim xWk1St As String
            Dim xWk2ND As String
            Dim xWk3RD As String
            Dim xWk4TH As String
            Dim xWKLAST As String

            Dim xWeek1() As String
            Dim xWeek2() As String
            Dim xWeek3() As String
            Dim xWeek4() As String
            Dim xWeek5() As String


            xDateSerial = DateSerial(xYear, xMonth, 1)

            ' February gets 29 days under the Gregorian rule: divisible by 4 and not by 100, or
            ' divisible by 400.
            xDayCount = xDates(xMonth)
            If xMonth = 2 Then
                If (xYear Mod 4 = 0) And (xYear Mod 100 <> 0) Or (xYear Mod 400 = 0) Then
                    xDayCount = xDayCount + 1
                End If
            End If

            xDayOfWeek = xDateSerial.DayOfWeek
            ' Sunday is 0 and Saturday is 6, so 7 - xWeek is the day number of the first Saturday.
            ' A month starting on Saturday has a one-day week 1.
            xWeek = xDayOfWeek

            ' Each range is built as "start,end" text and split again below. Each later week adds
            ' 7 to the previous end.
            xWk1St = 1 & "," & 7 - xWeek
            xWk2ND = 7 - xWeek + 1 & "," & 7 - xWeek + 1 + 6
            xWk3RD = 7 - xWeek + 1 + 6 + 1 & "," & 7 - xWeek + 1 + 6 + 6 + 1
            xWk4TH = 7 - xWeek + 1 + 6 + 6 + 1 + 1 & "," & 7 - xWeek + 1 + 6 + 6 + 6 + 1 + 1
            xWKLAST = 7 - xWeek + 1 + 6 + 6 + 6 + 1 + 1 + 1 & "," & xDayCount

            xWeek1 = xWk1St.Split(",".ToCharArray)
            xWeek2 = xWk2ND.Split(",".ToCharArray)
            xWeek3 = xWk3RD.Split(",".ToCharArray)
            xWeek4 = xWk4TH.Split(",".ToCharArray)
            xWeek5 = xWKLAST.Split(",".ToCharArray)

            ' Each string end is converted to a number for the comparison, and the ranges are
            ' tested in order. Only the end of each range matters.
            If xDay <= xWeek1(1) Then
                Return (1)
            ElseIf xDay <= xWeek2(1) Then
                Return (2)
            ElseIf xDay <= xWeek3(1) Then
                Return (3)
            ElseIf xDay <= xWeek4(1) Then
                Return (4)
            Else
                Return (5)
            End If
        Catch ex As Exception
            Return (0)
        End Try
    End Function

    Private Sub DtpFr1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpFr1.ValueChanged
        Try
            ' Builds the week code as yyyyMM plus a two-digit week: week 3 gives "003", and Right
            ' keeps "03".
            TBoxNo.Text = DtpFr1.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("00" & GetWeekOfMonth(DtpFr1.Value.Year, DtpFr1.Value.Month, DtpFr1.Value.Day), 2)
            ' The end picker is always reset to five days after the start, even when a loaded
            ' header sets it again afterwards.
            DtpFr2.Value = DtpFr1.Value.AddDays(5)
            ' Errors from the date change are swallowed, so a failure leaves TBoxNo and the tables
            ' as they were when it happened.
            If TBoxNo.Text.Trim <> "" Then Ptampil()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TBoxNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        ' Lets a week code be typed by hand and loaded with Enter, without going through the date
        ' pickers.
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then Ptampil()
        End If
    End Sub
End Class
