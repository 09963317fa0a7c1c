' Loads one of five chart-of-accounts listings from MySQL into the dtrek table of DSMaster1 and
' shows it in the CRptV viewer with a matching report. The checked radio button picks the query,
' which columns of dtrek get filled, and which report class is bound, so those three choices must
' stay in step. BtnPreview drives the whole path through Printmasuk. intfprint, set before
' preview, decides whether the viewer offers printing and export.
Imports MySql.Data.MySqlClient
Public Class FrmGLRekeningPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim myCommand As MySqlCommand
    Dim mySQL As String
    ''' <summary>
    ''' A value of 1 shows the viewer's print and export buttons and any other value hides them; it
    ''' is read only at the end of a successful Printmasuk.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Holds the dtrek rows that every report is bound to; it lives as long as the form, so each
    ''' preview clears and refills it.
    ''' </summary>
    Public DSMaster1 As New DSMaster
    Private Sub FrmGLRekeningPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

  
    ''' <summary>
    ''' The form is kept 504 high and at most 900 wide: a 1200-wide parent gives 900 x 504, an
    ''' 800-wide parent gives 800 x 504.
    ''' </summary>
    Private Sub FrmGLRekeningPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim aa As FrmMain = Me.MdiParent
        If aa.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(aa.Width, 504)
        End If
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' A height of exactly 30 counts as collapsed; each state sets the viewer's top padding so
        ' the report stays below the group box (30 with 44, 122 with 130).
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

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub Printmasuk()

        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strsql As String = ""
        ' The connection is built from the shared server, user, password and database values and
        ' is opened inside the Try, so a failed open goes to the error path too.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Try
            mycn.Open()
            ' Each option reads its own table; only the fifth joins all levels together.
            If RBtn1.Checked = True Then
                strsql = "select `code`,`name`,`jenis_rek`,`jenis_sal` from `master_tabel_rek` order by code"
            End If
            If RBtn2.Checked = True Then
                strsql = "select `code`,`name`,`jenis_sal` from `master_rek` order by code"
            End If
            If RBtn3.Checked = True Then
                strsql = "select `code`,`name` from `master_rek_sub` order by code"
            End If
            If RBtn4.Checked = True Then
                strsql = "select `code`,`name`,`kd_proyek` from `master_rek_sub2` order by code"
            End If
            If Rbtn5.Checked = True Then
                ' Left joins keep every master_rek_sub2 row even when a parent level has no match;
                ' the missing names come back as nulls and are turned into empty strings when the
                ' rows are copied.
                strsql = "select a.`kd_tbl_rek`,a1.`name` as nmtbl,a.`kd_rek`,a2.`name` as nmrek,a.`sub_kd_rek`,a3.`name` as nmsrek,a.`kd_proyek`,a.`kd_proyek`,a.`code`,a.`name`,a.`account` from `master_rek_sub2` a left join `master_tabel_rek` a1 on(a.`kd_tbl_rek`=a1.code) "
                strsql = strsql & "  left join `master_rek` a2 on(a.`kd_tbl_rek`=a2.`kd_tbl_rek` and a.kd_rek=a2.code) "
                strsql = strsql & "  left join `master_rek_sub` a3 on(a.`kd_tbl_rek`=a3.`kd_tbl_rek` and a.kd_rek=a3.kd_rek and a.`sub_kd_rek`=a3.code) order by a.code"
            End If


            Dim myCommand As New MySqlCommand(strsql, mycn)

            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()
            Dim drmtr As DataRow
            ' Clearing first stops a second preview from adding its rows to those of the previous
            ' one.
            DSMaster1.Tables("dtrek").Rows.Clear()
            While myReader.Read
                ' Columns 0-1 hold the table-level code and name, 2-3 the account, 4-5 the
                ' sub-account, 6-7 the second sub level, 8 the account type or formatted account,
                ' 9 the balance type; each option fills only its own columns.
                drmtr = DSMaster1.Tables("dtrek").NewRow
                If RBtn1.Checked = True Then
                    ' Every field maps a database null to an empty string before it goes into the
                    ' row.
                    drmtr(0) = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    drmtr(1) = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    drmtr(8) = IIf(IsDBNull(myReader.Item("jenis_rek")) = True, "", myReader.Item("jenis_rek"))
                    drmtr(9) = IIf(IsDBNull(myReader.Item("jenis_sal")) = True, "", myReader.Item("jenis_sal"))

                End If

                If RBtn2.Checked = True Then
                    drmtr(2) = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    drmtr(3) = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    drmtr(9) = IIf(IsDBNull(myReader.Item("jenis_sal")) = True, "", myReader.Item("jenis_sal"))

                End If
                If RBtn3.Checked = True Then
                    drmtr(4) = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    drmtr(5) = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))


                End If

                If RBtn4.Checked = True Then
                    ' The project code and code are joined with a dash: "P1" and "001" give
                    ' "P1-001", and a null project gives "-001".
                    drmtr(6) = IIf(IsDBNull(myReader.Item("kd_proyek")) = True, "", myReader.Item("kd_proyek")) & "-" & IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    drmtr(7) = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))

                End If
                If Rbtn5.Checked = True Then
                    drmtr(0) = IIf(IsDBNull(myReader.Item("kd_tbl_rek")) = True, "", myReader.Item("kd_tbl_rek"))
                    drmtr(1) = IIf(IsDBNull(myReader.Item("nmtbl")) = True, "", myReader.Item("nmtbl"))
                    drmtr(2) = IIf(IsDBNull(myReader.Item("kd_rek")) = True, "", myReader.Item("kd_rek"))
                    drmtr(3) = IIf(IsDBNull(myReader.Item("nmrek")) = True, "", myReader.Item("nmrek"))
                    drmtr(4) = IIf(IsDBNull(myReader.Item("sub_kd_rek")) = True, "", myReader.Item("sub_kd_rek"))
                    drmtr(5) = IIf(IsDBNull(myReader.Item("nmsrek")) = True, "", myReader.Item("nmsrek"))
                    drmtr(6) = IIf(IsDBNull(myReader.Item("kd_proyek")) = True, "", myReader.Item("kd_proyek")) & "-" & IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    drmtr(7) = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    drmtr(8) = IIf(IsDBNull(myReader.Item("account")) = True, "", myReader.Item("account"))
                    ' The account is cut into 3-3-2-4 groups: "123456781234" becomes
                    ' "123-456-78-1234", while a short "12345" becomes "123-45--" and an empty one
                    ' "---".
                    drmtr(8) = Microsoft.VisualBasic.Left(CStr(drmtr(8)), 3) + "-" + Mid(CStr(drmtr(8)), 4, 3) + "-" + Mid(CStr(drmtr(8)), 7, 2) + "-" + Mid(CStr(drmtr(8)), 9, 4)
                End If


                DSMaster1.Tables("dtrek").Rows.Add(drmtr)

            End While
            ' On success the reader is closed here and the connection after the Try.
            myReader.Close()
        Catch ex As Exception
            ' The error is shown and the viewer is cleared, so no report is bound to whatever
            ' rows were loaded.
            MessageBox.Show("Error code " & ex.Message)
            mycn.Close()
            If CRptV.ReportSource IsNot Nothing AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        ' Month, day and the time parts are padded to two digits, so 9:05:30 prints as
        ' "090530".
        Dim sprint As String = "Printed by: " & Trim(strusr.ToUpper) & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' Each branch makes a new report, binds the whole dataset, passes the printed-by stamp as
        ' "strprinted", and disposes the report the viewer held before so repeated previews do not
        ' pile up report objects.
        If RBtn1.Checked = True Then
            Dim fr As New RptFrmGLRekeningPrint1
            fr.SetDataSource(DSMaster1)
            fr.SetParameterValue("strprinted", sprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot fr AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = fr
        End If
        If RBtn2.Checked = True Then
            Dim fr As New RptFrmGLRekeningPrint2
            fr.SetDataSource(DSMaster1)
            fr.SetParameterValue("strprinted", sprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot fr AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = fr
        End If
        If RBtn3.Checked = True Then
            Dim fr As New RptFrmGLRekeningPrint3
            fr.SetDataSource(DSMaster1)
            fr.SetParameterValue("strprinted", sprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot fr AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = fr
        End If
        If RBtn4.Checked = True Then
            Dim fr As New RptFrmGLRekeningPrint4
            fr.SetDataSource(DSMaster1)
            fr.SetParameterValue("strprinted", sprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot fr AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = fr
        End If
        If Rbtn5.Checked = True Then
            Dim fr As New RptFrmGLRekeningPrint4a
            fr.SetDataSource(DSMaster1)
            fr.SetParameterValue("strprinted", sprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot fr AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = fr
        End If

        ' The buttons are set after every successful load, so a change to intfprint takes effect
        ' on the next preview.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Every click runs a fresh query and rebuilds the report from the options checked at that
        ' moment.
        Printmasuk()
    End Sub
End Class
