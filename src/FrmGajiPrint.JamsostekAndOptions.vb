' Builds a JHT contribution list per employee for the chosen branch and payroll period, and
' switches the period, year and department controls to match the selected report option.
' LapJamsostek first reads the branch's JHT component code from master_setup. It then sums
' krwn_sal_byr rows for that component, joined to apk_pribadi for names, and writes the result
' into the "dtjht" table of DSPayroll1. The radio-button handlers decide which pickers are
' visible. Only RBtn6 exposes CBoxJamsostekYear, whose checked state makes LapJamsostek drop the
' month filter and total the whole year.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmGajiPrint
    Inherits System.Windows.Forms.Form

    Public Sub LapJamsostek()
        Dim dbcon As New MySqlConnection

        Dim qr As String
        Dim cab As String
        Dim hnya As String
        Cursor = Cursors.WaitCursor
        Dim tahun As Integer
        Dim bulan As Integer
        Dim checking As Integer
        qr = ""
        cab = ""
        hnya = ""
        tahun = 0
        bulan = 0
        checking = 0
        ' If no branch row is active, the exception is swallowed and both queries run with an
        ' empty branch value.
        Try
            cab = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            ' The year is the first four characters of column 0 of the active period row, and the
            ' month is column 3. If either read fails, the value stays 0 and is concatenated into
            ' the SQL as 0.
            tahun = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            bulan = CboPeriod.ActiveRow.Cells(3).Value
        Catch ex As Exception
        End Try
        dbcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' Rows are cleared before the connection opens, so a failed or aborted run leaves the
        ' table empty rather than stale.
        DSPayroll1.Tables("dtjht").Rows.Clear()
        Try
            dbcon.Open()
            Dim dacomm As MySqlCommand
            Dim drd As MySqlDataReader
            Dim drw As DataRow
            Dim tmpcmp As String

            tmpcmp = ""
            qr = "SELECT `kom_jht` from `master_setup` where `branch`=@branch limit 1"
            dacomm = New MySqlCommand(qr, dbcon)
            dacomm.Parameters.AddWithValue("@branch", cab)
            drd = dacomm.ExecuteReader
            While drd.Read
                tmpcmp = IIf(IsDBNull(drd.Item("kom_jht")) = True, "", drd.Item("kom_jht"))
            End While
            drd.Close()

            ' A missing setup row or a NULL kom_jht leaves tmpcmp empty, and the report stops here
            ' with a message.
            If tmpcmp = "" Then
                dbcon.Close()
                MessageBox.Show("Database belum di seting JHTnya")
                Exit Sub
            End If

            ' Year and month are integers concatenated directly into the text, while the component
            ' and branch go in as parameters. Rows are grouped per nik, name and component, so
            ' each employee yields one summed row.
            qr = "select a.`nik`,sum(a.`total`) as `total`,b.`namek`," & _
            "a.`kom_faktor`,sum(a.`total_gaji_jht`) as `total_gaji_jht` from " & _
            "`krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and " & _
            "a.`nik`=b.`nik` and a.`cd_kom`=@kom and a.`branch`=@branch and " & _
            "a.`year`=" & tahun & " AND a.`month`=" & bulan & _
            " group by a.`nik`,b.`namek`,a.`cd_kom` order by b.`namek`,a.`cd_kom`"

            ' The yearly variant is identical except for the month condition, so it sums all
            ' months of the year.
            If CBoxJamsostekYear.Checked Then
                qr = "select a.`nik`,sum(a.`total`) as `total`,b.`namek`," & _
              "a.`kom_faktor`,sum(a.`total_gaji_jht`) as `total_gaji_jht` from " & _
              "`krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and " & _
              "a.`nik`=b.`nik` and a.`cd_kom`=@kom and a.`branch`=@branch and " & _
              "a.`year`=" & tahun & _
              " group by a.`nik`,b.`namek`,a.`cd_kom` order by b.`namek`,a.`cd_kom`"
            End If

            dacomm = New MySqlCommand(qr, dbcon)
            dacomm.Parameters.AddWithValue("@kom", tmpcmp)
            dacomm.Parameters.AddWithValue("@branch", cab)
            drd = dacomm.ExecuteReader
            While drd.Read
                drw = DSPayroll1.Tables("dtjht").NewRow
                drw(0) = IIf(IsDBNull(drd.Item("nik")) = True, "", drd.Item("nik"))
                ' The ID is left-padded to 10 characters, then a hyphen is inserted before the
                ' last four and the padding is trimmed. For example, "12345678" becomes "
                ' 12345678", then "  1234-5678", then "1234-5678".
                drw.Item(0) = Microsoft.VisualBasic.Right(Space(10) & drw.Item(0), 10)
                drw.Item(0) = (Microsoft.VisualBasic.Left(drw.Item(0), drw(0).ToString.Length - 4) & "-" & Microsoft.VisualBasic.Right(drw.Item(0), 4)).Trim
                drw(1) = IIf(IsDBNull(drd.Item("namek")) = True, "", drd.Item("namek"))
                drw(2) = IIf(IsDBNull(drd.Item("total")) = True, 0, drd.Item("total"))
                drw.Item(6) = IIf(IsDBNull(drd.Item("total_gaji_jht")) = True, 0, drd.Item("total_gaji_jht"))
                ' Columns 3, 4 and 5 are 3.7%, 0.24% and 0.3% of the JHT salary base in column 6.
                ' For a base of 5,000,000 they are 185,000, 12,000 and 15,000. A zero base leaves
                ' them unset.
                If drw.Item(6) > 0 Then
                    drw.Item(3) = drw.Item(6) * 0.037
                    drw.Item(4) = drw.Item(6) * 0.0024
                    drw.Item(5) = drw.Item(6) * 0.003
                End If
                DSPayroll1.Tables("dtjht").Rows.Add(drw)
            End While
            drd.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        dbcon.Close()
    End Sub

    ''' <summary>
    ''' Only this option shows the second period picker, giving a from–to range.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        If RBtn1.Checked = True Then
            Label1.Visible = True
            CboPeriod1.Visible = True
            Label3.Text = "Dari Periode "
            TBoxTahun.Visible = False
        End If
    End Sub

    Private Sub RBtn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        If RBtn2.Checked = True Then
            Label1.Visible = False
            CboPeriod1.Visible = False
            Label3.Text = "Dari Periode "
            TBoxTahun.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Checking this option hides both period pickers. Unchecking it restores CboPeriod, and
    ''' restores CboPeriod1 only if RBtn1 is the current choice.
    ''' </summary>
    Private Sub RBtn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn3.CheckedChanged
        If RBtn3.Checked = True Then
            Label3.Visible = False
            CboPeriod.Visible = False
            Label1.Visible = False
            CboPeriod1.Visible = False
            Label3.Text = "Dari Periode "
            TBoxTahun.Visible = False
        Else
            Label3.Visible = True
            CboPeriod.Visible = True
            Label1.Visible = False
            CboPeriod1.Visible = False

            If RBtn1.Checked = True Then
                Label1.Visible = True
                CboPeriod1.Visible = True
            End If

        End If
    End Sub

    Private Sub RBtn4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn4.CheckedChanged
        If RBtn4.Checked = True Then
            Label1.Visible = False
            CboPeriod1.Visible = False
            Label3.Text = "Dari Periode "
            TBoxTahun.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copying the text keeps the end period equal to the start until the user changes it.
    ''' </summary>
    Private Sub CboPeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboPeriod.ValueChanged
        CboPeriod1.Text = CboPeriod.Text
    End Sub

    ''' <summary>
    ''' This handler runs on Click rather than CheckedChanged. It swaps the period pickers for a
    ''' year box preset to the current year and hides the department filter.
    ''' </summary>
    Private Sub RBtn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn5.Click
        If RBtn5.Checked = True Then
            Label3.Visible = True
            CboPeriod.Visible = False
            Label1.Visible = False
            CboPeriod1.Visible = False
            Label5.Visible = False
            CBoDep.Visible = False
            Label3.Text = "Tahun"
            TBoxTahun.Visible = True
            TBoxTahun.Text = Now.Year
        End If
    End Sub

    ''' <summary>
    ''' Leaving this option hides the year checkbox again.
    ''' </summary>
    Private Sub RBtn6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn6.CheckedChanged
        If RBtn6.Checked = True Then
            Label1.Visible = False
            CboPeriod1.Visible = False
            CboPeriod.Visible = True
            Label3.Text = "Dari Periode "
            TBoxTahun.Visible = False
            Label5.Visible = False
            CBoDep.Visible = False
            CBoxJamsostekYear.Visible = True
        Else
            CBoxJamsostekYear.Visible = False
        End If

    End Sub
End Class
