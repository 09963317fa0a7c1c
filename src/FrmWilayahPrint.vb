' Builds a printable area listing for the current branch and shows it in an embedded report
' viewer. The preview handler opens a MySQL connection through NorneMex1.F_con, reads the company
' and branch names, and loads one query's rows into the DtWilayah table of a DSMaster dataset. One
' of two report layouts is then bound to that dataset, depending on which radio button is checked.
' The intfprint field, set before the preview runs, decides whether the viewer offers printing.
Imports MySql.Data.MySqlClient
Public Class FrmWilayahPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' When set to 1, the viewer shows its print button. Any other value, including the default 0,
    ''' hides it, so the form is preview-only.
    ''' </summary>
    Public intfprint As Integer
    Private Sub FrmWilayahPrint_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        BtnPreview.Focus()
    End Sub
    ''' <summary>
    ''' The cast assumes the form is hosted as an MDI child of FrmMain. The width follows the parent
    ''' but is capped at 900: a 1200-wide parent gives 900, and an 800-wide parent gives 800. The
    ''' height is always 504.
    ''' </summary>
    Private Sub FrmWilayahPrint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim x As FrmMain = Me.MdiParent

        If x.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(x.Width, 504)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the options box between collapsed (30) and expanded (122). The viewer's top padding
    ''' moves with it (44 or 130) so the report stays below the box.
    ''' </summary>
    Private Sub Lblmin_Click(sender As System.Object, e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub


    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        Dim sqlConn1 As New MySqlConnection
        Dim sqlCmd As MySqlCommand
        Dim sqlDR As MySqlDataReader
        Dim DsMaster1 As New DSMaster
        Dim dtrow1 As DataRow

        Me.Cursor = Cursors.WaitCursor
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If

        Dim StrMySQL As String = ""

        Dim Branch_Name As String
        Dim Cmp_Name As String

        Dim report As String

        ' F_con builds the connection from module-level server, user, password and database
        ' values. It is opened inside the Try so a connection failure reaches the message box.
        sqlConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DsPos1 As New DSPOS
        Try
            sqlConn1.Open()

            Cmp_Name = ""
            Branch_Name = ""
            StrMySQL = "select `name` from `master_company`  where `code`=@code "
            sqlCmd = New MySqlCommand(StrMySQL, sqlConn1)
            sqlCmd.Parameters.AddWithValue("@code", strocom)
            sqlDR = sqlCmd.ExecuteReader
            ' If several rows match, the last one wins. If none match, the name stays "".
            Do While sqlDR.Read
                Cmp_Name = IIf(IsDBNull(sqlDR("name")) = True, "", sqlDR("name"))
            Loop
            sqlDR.Close()

            ' The same branch value is bound to both the code and branch columns, so only a row
            ' whose code equals its branch is matched.
            StrMySQL = "select `name` from `master_branch` where `code`=@branch and `branch`=@branch"
            sqlCmd = New MySqlCommand(StrMySQL, sqlConn1)
            sqlCmd.Parameters.AddWithValue("@branch", strgbra)
            sqlDR = sqlCmd.ExecuteReader
            Do While sqlDR.Read
                Branch_Name = IIf(IsDBNull(sqlDR("name")) = True, "", sqlDR("name"))
            Loop
            sqlDR.Close()


            ' RBtn1 lists the area rows directly. RBtn2 joins cluster rows to areas on subcluster
            ' and branch, ordered by reps, then cluster, then subcluster.
            If RBtn1.Checked = True Then
                StrMySQL = "select `code`,`name`,`Remarks`,`code1`,`subcluster` from master_wilayah where `branch`=@branch order by `code`"
            End If
            If RBtn2.Checked = True Then
                StrMySQL = "select a.`area`,a.`sales_area`,a.`jenis_cluster`,a.`cluster`,a.`cmo`,a.`subcluster`,a.`sales`,b.`name`,b.`code` from `master_wilayah_cluster` a,`master_wilayah` b where a.`subcluster`=b.`subcluster` and  a.`branch`=b.`branch` and a.`branch`=@branch order by a.`reps`,a.`cluster`,a.`subcluster`"
            End If


            sqlCmd = New MySqlCommand(StrMySQL, sqlConn1)
            sqlCmd.Parameters.AddWithValue("@branch", strgbra)
            sqlDR = sqlCmd.ExecuteReader

            ' Clearing the table first means a repeated preview does not append to rows from the
            ' previous run.
            DsMaster1.Tables("DtWilayah").Clear()
            Dim sales_area, name_cmo, area, name_area, name_sales As String
            Dim cluster, jenis_cluster, code1, code, subcluster1 As String
            Dim remarks As String

            ' Every field is reset to "" on each row. Columns that the active query does not
            ' supply are therefore written as empty strings rather than values left over from the
            ' previous row.
            Do While sqlDR.Read
                code = ""
                name_area = ""
                remarks = ""
                code1 = ""
                subcluster1 = ""
                area = ""
                cluster = ""
                jenis_cluster = ""
                name_cmo = ""
                name_sales = ""
                sales_area = ""

                If RBtn1.Checked = True Then
                    code = IIf(IsDBNull(sqlDR("code")) = True, "", sqlDR("code"))
                    name_area = IIf(IsDBNull(sqlDR("name")) = True, "", sqlDR("name"))
                    remarks = IIf(IsDBNull(sqlDR("remarks")) = True, "", sqlDR("remarks"))
                    code1 = IIf(IsDBNull(sqlDR("code1")) = True, "", sqlDR("code1"))
                    subcluster1 = IIf(IsDBNull(sqlDR("subcluster")) = True, "", sqlDR("subcluster"))
                End If
                If RBtn2.Checked = True Then
                   sales_area = IIf(IsDBNull(sqlDR("sales_area")) = True, "", sqlDR("sales_area"))
                   area = IIf(IsDBNull(sqlDR("area")) = True, "", sqlDR("area"))
                   name_area = IIf(IsDBNull(sqlDR("name")) = True, "", sqlDR("name"))
                   name_sales = IIf(IsDBNull(sqlDR("sales")) = True, "", sqlDR("sales"))
                   cluster = IIf(IsDBNull(sqlDR("cluster")) = True, "", sqlDR("cluster"))
                   jenis_cluster = IIf(IsDBNull(sqlDR("jenis_cluster")) = True, "", sqlDR("jenis_cluster"))
                   name_cmo = IIf(IsDBNull(sqlDR("cmo")) = True, "", sqlDR("cmo"))
                   code1 = IIf(IsDBNull(sqlDR("code")) = True, "", sqlDR("code"))
                   subcluster1 = IIf(IsDBNull(sqlDR("subcluster")) = True, "", sqlDR("subcluster"))

                   ' Numeric cluster types become labels; for example, "2" becomes "Non Binaan".
                   ' Any other value, including "", passes through unchanged.
                   Select Case jenis_cluster
                       Case "1"
                           jenis_cluster = "Exclusive"
                       Case "2"
                           jenis_cluster = "Non Binaan"
                       Case "3"
                           jenis_cluster = "Binaan"
                   End Select

                End If

                ' Values are stored by position, so indices 0–12 must stay in step with the column
                ' order of DtWilayah in DSMaster and with the fields the reports read.
                dtrow1 = DsMaster1.Tables("DtWilayah").NewRow
                dtrow1.Item(0) = Cmp_Name
                dtrow1.Item(1) = Branch_Name
                dtrow1.Item(2) = code
                dtrow1.Item(3) = name_area
                dtrow1.Item(4) = remarks
                dtrow1.Item(5) = code1
                dtrow1.Item(6) = name_sales
                dtrow1.Item(7) = area
                dtrow1.Item(8) = cluster
                dtrow1.Item(9) = name_cmo
                dtrow1.Item(10) = subcluster1
                dtrow1.Item(11) = jenis_cluster
                dtrow1.Item(12) = sales_area
                DsMaster1.Tables("DtWilayah").Rows.Add(dtrow1)
            Loop

            sqlDR.Close()

        Catch ex As Exception
            ' After an error, execution continues. The connection is closed and the report is
            ' still bound to whatever rows were loaded before the failure.
            MessageBox.Show("Error code " & ex.Message)
        End Try
        sqlConn1.Close()

        If RBtn1.Checked = True Then
            ' The "strprinted" parameter receives the user name in upper case, then a date stamp,
            ' then a time stamp. For example, user "admin" on 2 March 2024 at 9:05:07 gives
            ' "Printed by: ADMIN\20240302\090507".
            Dim FrmRpt As New RptFrmWilayah1
            ' The date and time parts are zero-padded. For example, 9:05:07 is written as
            ' "090507".
            report = "Printed by: " & strusr.ToUpper().Trim() & "\" & Now.Year & (Strings.Right("00" & Now.Month, 2)) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

            FrmRpt.SetDataSource(DsMaster1)
            FrmRpt.SetParameterValue("strprinted", report)
            CRptV.Visible = True
            ' Disposes the previously shown report document before replacing it, so repeated
            ' previews do not keep old report objects alive. The identity check avoids disposing
            ' the report that is about to be assigned.
            If CRptV.ReportSource IsNot FrmRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = FrmRpt
        End If
        If RBtn2.Checked = True Then
            ' This branch mirrors the RBtn2 data path, binding the same dataset to the cluster
            ' layout with the same "strprinted" stamp.
            Dim FrmRpt As New RptFrmWilayah2
            report = "Printed by: " & strusr.ToUpper().Trim() & "\" & Now.Year & (Strings.Right("00" & Now.Month, 2)) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

            FrmRpt.SetDataSource(DsMaster1)
            FrmRpt.SetParameterValue("strprinted", report)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot FrmRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = FrmRpt
        End If

        Me.Cursor = Cursors.Default
    End Sub

End Class
