' Prepares a calculation form for the current branch. On load it checks rights and builds two
' in-memory tables. DtPeriodeHitung is filled with salary periods for the current and previous
' year from the personnel database. DtTarget is filled with per-line threshold values from the
' main database. Then the periods are bound to CboPeriod. The toolbar dispatches clear, save,
' delete and close by tool index. BtnHit passes the selected period's start and end dates to
' Phitung.
Imports MySql.Data.MySqlClient
Partial Public Class FrmHitPrestasi
    Inherits System.Windows.Forms.Form

    Private Sub FrmHitPrestasi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Rights are re-applied each time the form regains focus, using the same key as on load.
        F_frmrights(strgrp, "penjualan54")
    End Sub

    Private Sub FrmHitPrestasi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        F_frmrights(strgrp, "penjualan54")
        ' Tools 1 to 3 start disabled. Only tool 3 is re-enabled below, and only when intPrint is
        ' 1.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        TBarM.Tools(3).SharedProps.Enabled = False
        ' With As New, each of the nine variables gets its own DataColumn instance.
        Dim Col1, Col2, Col3, Col4, Col5, col6, col7, col8, col9 As New DataColumn
        col1.ColumnName = "line"
        col1.DataType = System.Type.GetType("System.Int32")
        col2.ColumnName = "bobot"
        col2.DataType = System.Type.GetType("System.Decimal")
        col3.ColumnName = "perunggu"
        col3.DataType = System.Type.GetType("System.Decimal")
        col4.ColumnName = "perak"
        col4.DataType = System.Type.GetType("System.Decimal")
        col5.ColumnName = "emas"
        col5.DataType = System.Type.GetType("System.Decimal")
        col6.ColumnName = "platinum"
        col6.DataType = System.Type.GetType("System.Decimal")

        ' Column order must stay as is, because the target loop below fills these columns by
        ' position 0 to 5.
        DtTarget.Columns.Add(col1) : DtTarget.Columns.Add(col2) : DtTarget.Columns.Add(col3)
        DtTarget.Columns.Add(col4) : DtTarget.Columns.Add(col5) : DtTarget.Columns.Add(col6)

        ' Periode has no DataType, so it defaults to String. It holds the year followed by a
        ' two-digit month.
        col7.ColumnName = "Periode" : col8.ColumnName = "Tgl1" : col9.ColumnName = "Tgl2"
        col8.DataType = System.Type.GetType("System.DateTime")
        col9.DataType = System.Type.GetType("System.DateTime")

        DtPeriodeHitung.Columns.Add(col7)
        DtPeriodeHitung.Columns.Add(col8)
        DtPeriodeHitung.Columns.Add(col9)

        If intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        End If

        Dim MySQLConn As New MySqlConnection
        Dim str, ts As String
        Dim dr As MySqlDataReader
        Dim row As DataRow
        Dim row2 As DataRow
        ' The period query covers only the current year (Y1) and the previous one (Y2).
        Dim Y1, Y2 As Integer
        MySQLConn = F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Y1 = Now.Year
        Y2 = Y1 - 1
        Try
            MySQLConn.Open()

            mySQL = "select `year`,`month`,`date_from`,`date_to` from master_periode_salary WHERE `branch`=@branch and (year=@y1 or year=@y2) order by `year`,`month`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, MySQLConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@y1", Y1)
            myCommand.Parameters.AddWithValue("@y2", Y2)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                ts = IIf(IsDBNull(dr.Item("year")) = True, "", dr.Item("year"))
                str = IIf(IsDBNull(dr.Item("month")) = True, "", dr.Item("month"))
                row = DtPeriodeHitung.NewRow()
                ' Right("00" & month, 2) zero-pads the month. For example, month 3 becomes "003"
                ' and then "03", so the key is the year followed by 03 and sorts in order.
                row.Item(0) = ts & Strings.Right("00" & str, 2)
                row.Item(1) = dr.Item("date_from")
                row.Item(2) = dr.Item("date_to")
                DtPeriodeHitung.Rows.Add(row)
            Loop
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Close runs after the Try block, so the connection is closed even when the query failed.
        MySQLConn.Close()

        MySQLConn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MySQLConn.Open()
            mySQL = "select `line`,`bobot`,`perunggu`,`perak`,`emas`,`platinum` from mu_target where branch=@branch"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, MySQLConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                row2 = DtTarget.NewRow()
                ' Null columns become 0, so DtTarget never holds DBNull.
                row2.Item(0) = IIf(IsDBNull(dr.Item("line")) = True, 0, dr.Item("line"))
                row2.Item(1) = IIf(IsDBNull(dr.Item("bobot")) = True, 0, dr.Item("bobot"))
                row2.Item(2) = IIf(IsDBNull(dr.Item("perunggu")) = True, 0, dr.Item("perunggu"))
                row2.Item(3) = IIf(IsDBNull(dr.Item("perak")) = True, 0, dr.Item("perak"))
                row2.Item(4) = IIf(IsDBNull(dr.Item("emas")) = True, 0, dr.Item("emas"))
                row2.Item(5) = IIf(IsDBNull(dr.Item("platinum")) = True, 0, dr.Item("platinum"))
                DtTarget.Rows.Add(row2)
            Loop
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySQLConn.Close()
        ' Binding happens after both loads. Cells 1 and 2 of the active row are the Tgl1 and Tgl2
        ' columns that BtnHit reads.
        Me.CboPeriod.DataSource = DtPeriodeHitung
        BtnHit.Visible = True
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Index 3 has no action here. Index 4 closes the form.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved()
            Case 2
                PDelete()
            Case 3

            Case 4
                Me.Close()
        End Select
    End Sub

    Private Sub BtnHit_Click(sender As Object, e As EventArgs) Handles BtnHit.Click
        ' An empty period text skips the calculation. Otherwise the active row's Tgl1 and Tgl2
        ' become Phitung's start and end dates.
        If CboPeriod.Text <> "" Then
            Phitung(CDate(CboPeriod.ActiveRow.Cells(1).Value), CDate(CboPeriod.ActiveRow.Cells(2).Value))
        End If
    End Sub

    ''' <summary>
    ''' Only user input and DtSales are reset. DtPeriodeHitung and DtTarget keep their loaded rows.
    ''' </summary>
    Public Sub PClear()
        CboPeriod.Text = ""
        TBoxFIle.Text = ""
        DtSales.Rows.Clear()
    End Sub

    Public Sub PDelete()
        Dim MySQLConn As New MySqlConnection
        Dim str As String

        MySQLConn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MySQLConn.Open()
            ' The delete is keyed on the branch and the combo's current text, so it removes
            ' whatever rows match that exact text.
            str = "Delete FROM `mu_hit_prestasi` where branch=@branch and periode=@periode;"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(str, MySQLConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@periode", CboPeriod.Text)
            myCommand.ExecuteNonQuery()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySQLConn.Close()
        ' PClear runs even when the delete failed, because it sits outside the Try block.
        PClear()
    End Sub

End Class
