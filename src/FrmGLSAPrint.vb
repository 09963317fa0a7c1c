' Fills two lookup tables on load and, on preview, builds a report from balance rows in the
' trhsafa table. On load, the form reads the account list and the period list from the GL
' database, and the period list feeds the period combo. The preview button reads rows for the
' current branch, a date range and the jenis_sa value chosen by the radio button. It copies them
' into the dtsaldo table of the shared DSGl1 dataset. That dataset becomes the data source of a
' new report shown in CRptV, and any previous report is disposed first.
Imports MySql.Data.MySqlClient

Public Class FrmGLSAPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim EMCorpuser1 As New NorneMexUser
    Dim DsSaldo As New DataSet
    Dim Dtperiod As New DataTable
    Dim dtrek As New DataTable
    Dim mycn As New MySqlConnection
    Dim mycn1 As New MySqlConnection

    Dim myCommand As MySqlCommand
    Dim mySQL As String
    Dim strperiod As String
    ''' <summary>
    ''' Read only when a preview is built: a value of 1 shows the viewer's print and export buttons,
    ''' and any other value hides them.
    ''' </summary>
    Public intfprint As Integer
    Public dtbra As DataTable
    Public strcd, strnm As String
    ''' <summary>
    ''' The typed dataset that the report is bound to, and its dtsaldo table is refilled on each
    ''' preview.
    ''' </summary>
    Public DSGl1 As New DSGLTrx

    Private Sub FrmGLSAPrint_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    Private Sub FrmGLSAPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim M1 As FrmMain = DirectCast(Me.MdiParent, FrmMain)

        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "gl1")

        ' Caps the form width at 900 and narrows it to the parent's width on smaller MDI windows,
        ' while the height stays fixed at 504.
        If M1.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(M1.Width, 504)
        End If
        Dim dcPeriod As New DataColumn
        Dim dcMonth As New DataColumn
        Dim dcTahBul As New DataColumn

        Dim dcRekSub As New DataColumn
        Dim dcNmSub As New DataColumn

        Dim dcRekSubAkun As New DataColumn
        Dim dcNmSubAkun As New DataColumn
        Dim dcRekSubAkunSub As New DataColumn
        Dim dcNmSubAkunSub As New DataColumn

        Dim intBul As Integer
        Dim intThn As Integer
        dcPeriod.Caption = "Periode"
        dcMonth.Caption = "Bulan"
        dcTahBul.Caption = "TahunBulan"

        Dtperiod.Columns.Add(dcPeriod)
        Dtperiod.Columns.Add(dcMonth)
        Dtperiod.Columns.Add(dcTahBul)

        dcRekSub.ColumnName = "account"
        dcNmSub.ColumnName = "name"

        dtrek.Columns.Add(dcRekSub)
        dtrek.Columns.Add(dcNmSub)

        ' This local connection is opened once and serves both lookup queries in turn, because
        ' each reader is closed before the next command runs on it. It is closed after the Try
        ' block, whether or not a query failed.
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Try
            With mycn
                .Open()
                mySQL = "select distinct `account`,`name` from `master_rek_sub2` order by `account`"
                myCommand = New MySqlCommand(mySQL, mycn)


                Dim myreader As MySqlDataReader
                myreader = myCommand.ExecuteReader

                Do While myreader.Read
                    Dim dr As DataRow

                    dr = dtrek.NewRow
                    ' Null account codes or names are stored as empty strings, so every row added
                    ' to dtrek has text in both columns.
                    dr(0) = IIf(IsDBNull(myreader("account")) = True, "", myreader("account"))
                    dr(1) = IIf(IsDBNull(myreader("name")) = True, "", myreader("name"))
                    dtrek.Rows.Add(dr)


                Loop

                myreader.Close()

                mySQL = "select `year`,`month` from `master_periode` order by `year`,`month`"
                myCommand = New MySqlCommand(mySQL, mycn)


                Dim myreader1 As MySqlDataReader
                myreader1 = myCommand.ExecuteReader

                Do While myreader1.Read
                    Dim dr As DataRow
                    dr = Dtperiod.NewRow
                    intBul = IIf(IsDBNull(myreader1.GetInt16("month")) = True, 0, myreader1.GetInt16("month"))
                    intThn = IIf(IsDBNull(myreader1.GetInt16("year")) = True, 0, myreader1.GetInt16("year"))

                    dr = Dtperiod.NewRow
                    ' Picks the month name from a string of fixed 9-character slots. For month 3,
                    ' the start is 9*(3-1)+1 = 19, which gives "Maret    ", so the display text is
                    ' the year, two spaces and the padded name.
                    dr(0) = intThn & Space(2) & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (9 * (intBul - 1)) + 1, 9)
                    dr(1) = intBul
                    dr(2) = intThn & intBul
                    Dtperiod.Rows.Add(dr)

                Loop

                myreader1.Close()

            End With
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
        CboPeriod.DataSource = Dtperiod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        ' Only the first period row is used to set the combo's text, then the loop exits. With no
        ' periods, the text is left unchanged.
        For i As Integer = 0 To Dtperiod.Rows.Count - 1
            CboPeriod.Text = Dtperiod.Rows(i)(0)
            Exit For
        Next
    End Sub

    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        ' Toggles the filter group box between collapsed (height 30) and expanded (height 122).
        ' The viewer's top padding moves with it so the report stays below the box.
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

    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        Dim mycn2 As New MySqlConnection
        Dim crptform As RptFrmGLSAPrint
        Dim strsql As String
        Dim strsql1 As String
        Dim StrSaldo As String
        Dim strprinted As String
        Dim periodA1, PeriodB1 As String
        Dim myCommand2 As MySqlCommand
        Dim myreader2 As MySqlDataReader
        Dim dr As DataRow

        ' The dates are sent as yyyy-MM-dd strings, and BETWEEN includes both end dates.
        periodA1 = DTPTglA.Value.ToString("yyyy-MM-dd")
        PeriodB1 = DTPTglB.Value.ToString("yyyy-MM-dd")
        strsql = ""
        strsql1 = ""
        strprinted = ""

        Me.Cursor = Cursors.WaitCursor
        mycn2 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        strsql = ""

        Try
            With mycn2

                .Open()

                ' Both queries are the same except for the jenis_sa filter: 1 when RBtnJns1 is
                ' checked, otherwise 2. The branch always comes from NorneMexMod.strgbra and not
                ' from any control on this form.
                If RBtnJns1.Checked = True Then
                    strsql = "select a.period,a.jenis_sa,a.norek,b.name,a.debet,a.kredit,a.branch from trhsafa a left join `master_rek_sub2` b on (a.`norek`=b.`account`) where "
                    strsql = strsql & "a.`branch`=@branch " & " and (a.`period` BETWEEN @periodA AND @periodB) and a.jenis_sa=1 "
                Else
                    strsql = "select a.period,a.jenis_sa,a.norek,b.name,a.debet,a.kredit,a.branch from trhsafa a left join `master_rek_sub2` b on (a.`norek`=b.`account`) where "
                    strsql = strsql & "a.`branch`=@branch " & " and (a.`period` BETWEEN @periodA AND @periodB) and a.jenis_sa=2 "
                End If

                myCommand2 = New MySqlCommand(strsql, mycn2)
                myCommand2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand2.Parameters.AddWithValue("@periodA", periodA1)
                myCommand2.Parameters.AddWithValue("@periodB", PeriodB1)

                myreader2 = myCommand2.ExecuteReader

                ' Cleared before reading so a repeated preview does not keep the previous rows.
                ' When reading then fails, no report is built from the rows left.
                DSGl1.Tables("dtsaldo").Rows.Clear()

                Do While myreader2.Read

                    If RBtnJns1.Checked = True Then
                        StrSaldo = "LAPORAN SALDO AWAL"
                    Else
                        StrSaldo = "LAPORAN SALDO ANGGARAN BULANAN"
                    End If

                    dr = DSGl1.Tables("dtsaldo").NewRow

                    ' Every row carries the same title and date-range text, so the report can
                    ' print them from any row.
                    dr(0) = StrSaldo
                    dr(1) = DTPTglA.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTglB.Value.ToString("dd-MM-yyyy")
                    dr(2) = IIf(IsDBNull(myreader2("jenis_sa")) = True, "", myreader2("jenis_sa"))
                    dr(3) = IIf(IsDBNull(myreader2("norek")) = True, "", myreader2("norek"))
                    dr(4) = IIf(IsDBNull(myreader2("name")) = True, "", myreader2("name"))
                    dr(5) = IIf(IsDBNull(myreader2("debet")) = True, "", myreader2("debet"))
                    dr(6) = IIf(IsDBNull(myreader2("kredit")) = True, "", myreader2("kredit"))
                    ' Rows whose debit is 0 get their account name indented by five spaces.
                    If dr(5) = 0 Then
                        dr(4) = Space(5) & dr(4)
                    End If
                    ' Splits the account code into groups of 3, 3, 2 and 4 characters, so
                    ' "123456789012" becomes "123-456-78-9012".
                    dr(3) = Microsoft.VisualBasic.Left(dr(3), 3) & "-" & Mid(dr(3), 4, 3) & "-" & Mid(dr(3), 7, 2) & "-" & Mid(dr(3), 9, 4)
                    dr(7) = IIf(IsDBNull(myreader2("branch")) = True, "", myreader2("branch"))
                    dr(10) = myreader2("period")


                    DSGl1.Tables("dtsaldo").Rows.Add(dr)
                Loop
                myreader2.Close()
            End With
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            mycn2.Close()
            ' On failure, the report already in the viewer is disposed and cleared, so results
            ' from an earlier preview are not left on screen.
            If CRptV.ReportSource IsNot Nothing AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn2.Close()
        crptform = New RptFrmGLSAPrint
        ' Hours, minutes and seconds are zero-padded, so 9:05:07 is stamped "090507".
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        crptform.SetDataSource(DSGl1)
        crptform.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The old report is disposed only when it is a different object from the new one, and this
        ' happens before the viewer takes the new report.
        If CRptV.ReportSource IsNot crptform AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = crptform
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

End Class
