' Loads the branch-filtered project and period lists into two DataTables that back the CboBra and
' CboPeriod dropdowns. It also reads the profit/loss and equity account codes from the GL setup
' and the company name from the main database. The Load and GotFocus handlers both run the
' "lapgl21" rights check and size the form to its MDI parent. The remaining handlers collapse or
' expand the filter panel, move keyboard focus between controls and close the form.
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmGLNeraca
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each time the form is activated, focus returns to the period selector.
    ''' </summary>
    Private Sub FrmGLNeraca_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmGLNeraca_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        Dim MdiFrmMain As FrmMain = MdiParent
        Dim cls As New NorneMexUser

        ' The rights check runs again on every focus change, using the same key as Load.
        cls.F_frmrights(strgrp, "lapgl21")

        ' Width is capped at 900 and height stays at 539, so a parent 800 wide gives an 800 by 539
        ' form.
        If MdiFrmMain.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(MdiFrmMain.Width, 539)
        End If

    End Sub

    Private Sub FrmGLNeraca_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim MdiFrmMain As FrmMain = MdiParent
        Dim cls As New NorneMexUser

        cls.F_frmrights(strgrp, "lapgl21")

        If MdiFrmMain.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(MdiFrmMain.Width, 539)
        End If

        ' Columns are filled below by position and hidden by index, so their order here must match
        ' those indexes.
        Dim CTAhun As DataColumn = New DataColumn()
        Dim CTAkode As DataColumn = New DataColumn()
        Dim CTAnama As DataColumn = New DataColumn()
        Dim CTAperiode As DataColumn = New DataColumn()
        Dim CTAtgl As DataColumn = New DataColumn()

        CTAhun.ColumnName = "Proyek/Cab"
        CTAkode.ColumnName = "Kode"
        CTAnama.ColumnName = "Periode"
        CTAperiode.ColumnName = "period"
        CTAtgl.ColumnName = "tgl"

        DtProyek.Columns.Add(CTAhun)
        DtProyek.Columns.Add(CTAkode)
        DtPeriod.Columns.Add(CTAnama)
        DtPeriod.Columns.Add(CTAperiode)
        DtPeriod.Columns.Add(CTAtgl)

        Dim Dr As MySqlDataReader
        Dim myConn As New MySqlConnection

        Dim month, year As Integer
        Dim newRow As DataRow

        ' All three queries on this GL connection are filtered by the same branch value, strgbra.
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Try
            myConn.Open()

            mySQL = "select `name`, `code` from `master_proyek` where cab=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dr = myCommand.ExecuteReader()

            While Dr.Read()
                newRow = DtProyek.NewRow()
                newRow(0) = IIf(IsDBNull(Dr.Item("name")), "", Dr.Item("name"))
                newRow(1) = IIf(IsDBNull(Dr.Item("code")), "", Dr.Item("code"))
                DtProyek.Rows.Add(newRow)
            End While
            Dr.Close()

            mySQL = "select `year`, `month`,date_format(date_to,'%e %M %Y') as date_to from `master_periode` where `status` IN ('C','O') and branch=@branch order by `year`, `month`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dr = myCommand.ExecuteReader()
            Dim TglIni As Integer = 0
            While Dr.Read()
                year = IIf(IsDBNull(Dr.Item("year")), 0, Dr.Item("year"))
                month = IIf(IsDBNull(Dr.Item("month")), 0, Dr.Item("month"))
                newRow = DtPeriod.NewRow()
                ' Each month takes three letters of the packed string, so month 3 starts at
                ' position 7 and gives "MAR". Two spaces separate it from the year.
                newRow(0) = CStr(year) + "  " + Mid("JANFEBMARAPRMEIJUNJULAGUSEPOKTNOVDES", (month - 1) * 3 + 1, 3)
                ' The hidden key is the year followed by a two-digit month, so month 3 of year Y
                ' becomes Y followed by "03".
                newRow(1) = CStr(year) + Microsoft.VisualBasic.Right("0" + CStr(month), 2)
                newRow(2) = IIf(IsDBNull(Dr.Item("date_to")), "", Dr.Item("date_to"))
                DtPeriod.Rows.Add(newRow)
            End While
            Dr.Close()

            mySQL = "select `rek_lr_thn_berjalan`,`rek_lr_thn_ditahan`,`kode_rek_equitas` from `master_setup1` where branch=@branch "
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dr = myCommand.ExecuteReader()
            ' If several setup rows match the branch, the last one read wins. If none match, the
            ' three codes keep their earlier values.
            While Dr.Read()
                Strlrthnberjalan = IIf(IsDBNull(Dr("rek_lr_thn_berjalan")) = True, "", Dr("rek_lr_thn_berjalan"))
                Strlrthnditahan = IIf(IsDBNull(Dr("rek_lr_thn_ditahan")) = True, "", Dr("rek_lr_thn_ditahan"))
                strkodeequitas = IIf(IsDBNull(Dr("kode_rek_equitas")) = True, "", Dr("kode_rek_equitas"))
                ' Hyphens are stripped from the two profit/loss codes only; the equity code is
                ' kept as stored.
                If Strlrthnberjalan <> "" Then
                    Strlrthnberjalan = Strlrthnberjalan.Replace("-", "")
                End If
                If Strlrthnditahan <> "" Then
                    Strlrthnditahan = Strlrthnditahan.Replace("-", "")
                End If
            End While
            Dr.Close()
        Catch ex As Exception
            ' An error is shown and the remaining GL queries are skipped, so the tables may hold
            ' only the rows read so far.
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        ' The connection is closed whether or not the queries succeeded.
        myConn.Close()

        ' The company name comes from a second database, reached with the same server credentials.
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            myConn.Open()

            mySQL = "select `name` from `master_company`  where `code`=@company "
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@company", strocom)
            Dr = myCommand.ExecuteReader()

            While Dr.Read()
                ' If several rows match, the last name read is kept; with no match, strcompany is
                ' left unchanged.
                strcompany = IIf(IsDBNull(Dr.Item("name")), "", Dr.Item("name"))
            End While
            Dr.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        myConn.Close()

        ' The lists are bound only after both databases have been read, so each dropdown opens
        ' with its full list.
        CboBra.DataSource = DtProyek
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 150
        ' Only the readable period text is shown; the yyyymm key and the end date stay in the row
        ' for later use.
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        ' The panel toggles between a collapsed height of 30 and an expanded height of 122. The
        ' report viewer's top padding moves with it, 44 or 130, so the viewer is never covered.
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

    Private Sub CboPeriod_KeyUp(sender As Object, e As KeyEventArgs)

        CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Releasing any key in the branch selector sends focus to the preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(sender As Object, e As KeyEventArgs) Handles CboBra.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        ' Closing here ends the form through the normal close path.
        Me.Close()
    End Sub

End Class
