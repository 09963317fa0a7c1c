' Builds the lookup data for a report form and hands the chosen options to one of two report
' routines. On load it sizes the form inside its parent and fills two DataTables from the GL
' database: projects for the branch in strgbra, and open or closed periods with a year row before
' each year's months. It also reads three formula strings, two account codes and the company name
' into shared fields. Then it binds the tables to the two combos. Load must finish before Preview,
' because PSumm and PDetail run on those fields and on the combo selections.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGLRugiLaba
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated runs every time the form comes back to the front, so focus always returns to the
    ''' period combo.
    ''' </summary>
    Private Sub FrmGLRugiLaba_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmGLRugiLaba_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' The form must be shown as an MDI child of FrmMain; otherwise frmParent is Nothing and
        ' reading its Width throws.
        Dim frmParent As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim NorneMexUser As NorneMexUser = New NorneMexUser()


        NorneMexUser.F_frmrights(strgrp, "lapgl31")

        ' The width is capped at 900 and the height is fixed at 539: a parent 1024 wide gives 900,
        ' a parent 800 wide gives 800.
        If frmParent.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 539)
        Else
            Me.Size = New System.Drawing.Size(frmParent.Width, 539)
        End If
    End Sub


    Private Sub FrmGLRugiLaba_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frmParent As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim NorneMexUser As NorneMexUser = New NorneMexUser()

        NorneMexUser.F_frmrights(strgrp, "lapgl31")

        If frmParent.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 539)
        Else
            Me.Size = New System.Drawing.Size(frmParent.Width, 539)
        End If

        Dim iYear, iMon As Integer

        ' The column order matters, because the row fill below and the combo layout both address
        ' columns by index (0, 1, 2).
        Dim datCol As New DataColumn
        Dim datCol1 As New DataColumn
        Dim datCol2 As New DataColumn
        Dim datCol3 As New DataColumn
        Dim datCol4 As New DataColumn

        datCol.ColumnName = "Proyek/Cab"
        datCol1.ColumnName = "Kode"
        datCol2.ColumnName = "Periode"
        datCol3.ColumnName = "period"
        datCol4.ColumnName = "tgl"

        DtProyek.Columns.Add(datCol)
        DtProyek.Columns.Add(datCol1)
        DtPeriod.Columns.Add(datCol2)
        DtPeriod.Columns.Add(datCol3)
        DtPeriod.Columns.Add(datCol4)

        Dim SqlConnectionSetup As New MySqlConnection
        SqlConnectionSetup = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim MysqlDataReadersetup As MySqlDataReader
        ' If any query fails, a message is shown and the remaining GL queries are skipped, so the
        ' tables may be only partly filled; the connection is still closed after the Try.
        Try
            SqlConnectionSetup.Open()

            mySQL = "select `name`, `code` from `master_proyek` where cab=@cab order by `name`"
            myCommand = New MySqlCommand(mySQL, SqlConnectionSetup)
            myCommand.Parameters.AddWithValue("@cab", strgbra)
            MysqlDataReadersetup = myCommand.ExecuteReader()

            Dim datrow As DataRow
            While MysqlDataReadersetup.Read
                datrow = DtProyek.NewRow
                ' A null name or code is stored as an empty string, so the combo never shows
                ' DBNull.
                datrow(0) = IIf(IsDBNull(MysqlDataReadersetup.Item("name")), "", MysqlDataReadersetup.Item("name"))
                datrow(1) = IIf(IsDBNull(MysqlDataReadersetup.Item("code")), "", MysqlDataReadersetup.Item("code"))
                DtProyek.Rows.Add(datrow)
            End While
            MysqlDataReadersetup.Close()

            mySQL = "select `rumus_rlkotor`,`rumus_rlusaha`,`rumus_rlpbersih`  from `master_setup` "
            myCommand = New MySqlCommand(mySQL, SqlConnectionSetup)
            MysqlDataReadersetup = myCommand.ExecuteReader()
            ' Each row overwrites the three formula fields, so the last row read wins; if there
            ' are no rows, the fields keep whatever values they held before.
            While MysqlDataReadersetup.Read
                StrRumusKotor = IIf(IsDBNull(MysqlDataReadersetup.Item("rumus_rlkotor")), "", MysqlDataReadersetup.Item("rumus_rlkotor"))
                StrRumusUsaha = IIf(IsDBNull(MysqlDataReadersetup.Item("rumus_rlusaha")), "", MysqlDataReadersetup.Item("rumus_rlusaha"))
                StrRumusBersih = IIf(IsDBNull(MysqlDataReadersetup.Item("rumus_rlpbersih")), "", MysqlDataReadersetup.Item("rumus_rlpbersih"))
            End While
            MysqlDataReadersetup.Close()

            mySQL = "select `rek_lr_thn_berjalan`,`rek_lr_thn_ditahan` from `master_setup1` where branch=@branch "
            myCommand = New MySqlCommand(mySQL, SqlConnectionSetup)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MysqlDataReadersetup = myCommand.ExecuteReader()
            While MysqlDataReadersetup.Read
                Strlrthnberjalan = IIf(IsDBNull(MysqlDataReadersetup.Item("rek_lr_thn_berjalan")), "", MysqlDataReadersetup.Item("rek_lr_thn_berjalan"))
                Strlrthnditahan = IIf(IsDBNull(MysqlDataReadersetup.Item("rek_lr_thn_ditahan")), "", MysqlDataReadersetup.Item("rek_lr_thn_ditahan"))
                ' Dashes are removed from the account codes, so "3-100" becomes "3100".
                If Strlrthnberjalan <> "" Then
                    Strlrthnberjalan = Strlrthnberjalan.Replace("-", "")
                End If
                If Strlrthnditahan <> "" Then
                    Strlrthnditahan = Strlrthnditahan.Replace("-", "")
                End If
            End While
            MysqlDataReadersetup.Close()

            mySQL = "select `year`, `month`,date_format(date_to,'%e %M %Y') as date_to from `master_periode` where `status` IN ('C','O') and branch=@branch order by `year`, `month`"

            myCommand = New MySqlCommand(mySQL, SqlConnectionSetup)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MysqlDataReadersetup = myCommand.ExecuteReader()
            iYear = 0
            Dim iscount As Integer
            Dim datrowss As DataRow
            While MysqlDataReadersetup.Read
                ' Despite its name, iMon holds the year, and iYear remembers the previous row's
                ' year.
                iMon = IIf(IsDBNull(MysqlDataReadersetup.Item("year")), 0, MysqlDataReadersetup.Item("year"))
                iscount = IIf(IsDBNull(MysqlDataReadersetup.Item("month")), 0, MysqlDataReadersetup.Item("month"))
                ' Because the rows are ordered by year, a new year is seen once; it adds a
                ' year-level row whose code is just the year and whose date is 31 December of that
                ' year.
                If iMon <> iYear Then
                    iYear = iMon
                    datrowss = DtPeriod.NewRow
                    datrowss(0) = iMon
                    datrowss(1) = iMon
                    datrowss(2) = "31 December " & iMon
                    DtPeriod.Rows.Add(datrowss)
                End If
                datrowss = DtPeriod.NewRow
                ' Month m selects three letters at offset (m-1)*3+1, so month 3 gives offset 7,
                ' "MAR", shown as "Y  MAR". The month must be between 1 and 12 for this to yield a
                ' name.
                datrowss(0) = iMon & "  " & Mid("JANFEBMARAPRMEIJUNJULAGUSEPOKTNOVDES", (iscount - 1) * 3 + 1, 3)
                ' The period code is the year followed by a two-digit month: Right("0"&3,2) gives
                ' "03" and Right("011",2) gives "11".
                datrowss(1) = iMon & Microsoft.VisualBasic.Right("0" & iscount, 2)
                ' The date column uses the query's format, with the day unpadded, the full month
                ' name and a four-digit year, matching the year rows' "31 December Y".
                datrowss(2) = IIf(IsDBNull(MysqlDataReadersetup.Item("date_to")), "", MysqlDataReadersetup.Item("date_to"))
                DtPeriod.Rows.Add(datrowss)
            End While
            MysqlDataReadersetup.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        SqlConnectionSetup.Close()

        ' The company name comes from the main database on a separate connection; the last
        ' matching row wins, and strcnm is left unchanged if no row matches.
        SqlConnectionSetup = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            SqlConnectionSetup.Open()
            mySQL = "select `name` from master_company where `code`=@code"
            myCommand = New MySqlCommand(mySQL, SqlConnectionSetup)
            myCommand.Parameters.AddWithValue("@code", strocom)
            MysqlDataReadersetup = myCommand.ExecuteReader()
            While MysqlDataReadersetup.Read
                strcnm = IIf(IsDBNull(MysqlDataReadersetup.Item("name")), "", MysqlDataReadersetup.Item("name"))
            End While
            MysqlDataReadersetup.Close()
        Catch myerror1 As Exception
            MessageBox.Show("Error Code " & myerror1.Message)
        End Try
        SqlConnectionSetup.Close()

        ' The combos are bound only after both tables are filled. The period combo hides the code
        ' and date columns and shows only the display text.
        Me.CboBra.DataSource = DtProyek
        Me.CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        Me.CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        Me.CboPeriod.DataSource = DtPeriod
        Me.CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 150
        Me.CboPeriod.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Me.CboPeriod.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the criteria panel between collapsed (height 30) and expanded (height 122), and
        ' moves the report viewer's top padding so the panel does not cover it; the label shows
        ' the action the next click will take.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Me.CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Releasing any key in the branch combo moves focus to Preview, so the user can run the report
    ''' from the keyboard.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        Me.BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' The two checks are independent, so if neither radio button is checked, Preview does
        ' nothing.
        If Me.Rbtn1.Checked = True Then
            PSumm()
        End If
        If Me.RBtn2.Checked = True Then
            PDetail()
        End If

    End Sub

End Class
