' Builds a one-day report of `sdb_sms` rows for one branch and shows it in the report viewer. On
' load, the form fills DtBra with the branches linked to the user's group and preselects the
' default branch. The branch picker is shown only when more than one branch comes back. Preview
' turns the chosen branch name back into its code, or keeps the default, and passes it to
' Ptampil1. Ptampil1 reloads the dtminta table of DSApiSD1 and binds it to a new Rptmintadep.
' DtBra and DSApiSD1 live on the form, so they persist between previews.
Imports MySql.Data.MySqlClient

Public Class FrmApiSDRekap
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL As String
    Dim strcompany As String
    Dim strperiod As String
    ''' <summary>
    ''' mySQL and myCommand are shared by Load and Ptampil1, and each call overwrites them.
    ''' </summary>
    Dim myCommand As MySqlCommand
    Public DSApiSD1 As New DSApiSD
    ''' <summary>
    ''' Column position matters: index 0 holds the branch name and index 1 the code, and Load, the
    ''' combo widths and the preview lookup all rely on that order.
    ''' </summary>
    Public DtBra As New DataTable
    ''' <summary>
    ''' Re-checks rights for "apisd3" and sets the width to the MDI parent's width, capped at 900;
    ''' the height is always 504.
    ''' </summary>
    Private Sub FrmApiSDRekap_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim NorneMexUser1 As New NorneMexUser
        Dim frmMain As FrmMain = Me.MdiParent
        NorneMexUser1.F_frmrights(NorneMexMod.strgrp, "apisd3")
        'sesuaikan dengan besar form menyesuaikan parent
        If frmMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(frmMain.Width, 504)
        End If
    End Sub

    Private Sub FrmApiSDRekap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim NorneMexUser1 As New NorneMexUser
        NorneMexUser1.F_frmrights(NorneMexMod.strgrp, "apisd3")
        Dim sgab As Integer
        'sesuaikan dengan besar form menyesuaikan parent
        If Me.ParentForm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Me.ParentForm.Width, 504)
        End If

        'fungsi ini digunakan untuk cek apakah data yang return hanya satu ?
        'jika iya di select otomatis kalau tidak tampilkan cbo nya
        'buat dulu datatable untuk menampung data dan datasource cbo

        Dim dtcolumnkode As New DataColumn
        Dim dtcolumnnama As New DataColumn

        dtcolumnkode.Caption = "Kode"
        dtcolumnnama.Caption = "Nama"

        ' Name is added before code, which fixes the 0 = name, 1 = code layout; the columns only
        ' get captions, not names.
        DtBra.Columns.Add(dtcolumnnama)
        DtBra.Columns.Add(dtcolumnkode)
        Dim MycommandErr As MySqlConnection = New MySqlConnection
        'buka koneksi
        MycommandErr = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Try
            'exec jika success

            MycommandErr.Open()
            'buat perintah sql dan tampungankan ke mycommandmaster nantinya jika dipanggil di readermaster reader
            'bisa di browse semua untuk data yang didapat
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, MycommandErr)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            ' The query groups by branch, so each branch appears once, and sgab counts the rows
            ' read.
            Dim readermaster As MySqlDataReader = myCommand.ExecuteReader
            'sukses masukan ke datatable wilayah agar bisa di tamapilkan di cboleft
            Do While readermaster.Read
                Dim Row As DataRow = DtBra.NewRow()
                ' DBNull becomes an empty string, so no DtBra cell holds DBNull.
                Row(0) = IIf(IsDBNull(readermaster.Item("name")) = True, "", readermaster.Item("name"))
                Row(1) = IIf(IsDBNull(readermaster.Item("branch")) = True, "", readermaster.Item("branch"))
                DtBra.Rows.Add(Row) 'source dimanan 
                sgab += 1
            Loop
            readermaster.Close()
        Catch ex As Exception

            '=================jika blum di proses lkukan di bawah ini
            MessageBox.Show("Error Code " & ex.Message)

        End Try

        ' The connection is closed even after an error; if the query failed, DtBra may be empty,
        ' sgab stays 0 and the picker is hidden.
        MycommandErr.Close()
        'tampilkan di ultracombo
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        'ikuti dengan yang sudah di default lakukan pencocokan
        For i As Integer = 0 To DtBra.Rows.Count - 1
            ' Matches the default branch code against column 1 after trimming both sides; with no
            ' match, CboBra.Text is left unchanged.
            If NorneMexMod.strgbra.Trim = DtBra.Rows(i)(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i)(0)
                Exit For
            End If
        Next

        ' With zero or one branch the picker stays hidden, and the preview falls back to
        ' NorneMexMod.strgbra.
        If sgab > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Toggles the group box between collapsed (30) and expanded (122) and moves the viewer's top
    ''' padding to match (44 or 130), so the report stays below the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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

    ''' <summary>
    ''' Moves focus on to the date picker.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dtp1.Focus()
    End Sub
    ''' <summary>
    ''' Moves focus on to the preview button.
    ''' </summary>
    Private Sub DTP2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim Myconerr As New MySqlConnection
        Cursor = Cursors.WaitCursor
        'lakukan penerapan cocokan cbonya

        Dim SRTcabang As String = NorneMexMod.strgbra
        ' A visible picker with empty text stops the preview; the cursor is reset before leaving,
        ' because the wait cursor was already set.
        If CboBra.Visible And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Cursor = Cursors.Default
            Exit Sub
        ElseIf CboBra.Visible Then

            ' Maps the displayed name back to its code using the first trimmed match; if no name
            ' matches, SRTcabang keeps the default strgbra.
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    SRTcabang = row(1)
                    Exit For
                End If
            Next
        End If
        Ptampil1(SRTcabang)
        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Reads one branch's rows for the Dtp1 date into dtminta, then builds the report and passes it
    ''' to CRptV.
    ''' </summary>
    Sub Ptampil1(ByVal strbra As String)
        Dim Myconerr As New MySqlConnection
        Dim Myrd As MySqlDataReader
        Dim strhp As String
        Dim strnama As String = ""
        Myconerr = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)


        Dim Crp As Rptmintadep
        'tampil begini
        strhp = Dtp1.Value.ToString("yyyyMMdd")
        ' The query uses the yyyyMMdd string while the report shows dd-MM-yyyy; for example, the
        ' same day gives "20240305" for the query and "05-03-2024" for the period.
        strperiod = Dtp1.Value.ToString("dd-MM-yyyy")
        ' Rows are cleared first so previews don't pile up; if the query fails, the report shows
        ' an empty table.
        DSApiSD1.Tables("dtminta").Rows.Clear()

        Try
            Myconerr.Open()

            mySQL = "select tgl,`jenis`,`nm_sls`,`hp`,`sd`,`rs`,`namars`,`m1`,`m2`,`m5`,`m10`,`m12`,`m25`,`m50`,`m100`,saldo,`h1`,`h2`,`h5`,`h10`,`h12`,`h25`,`h50`,`h100`,total from `sdb_sms` where branch=@branch and `tgl`=@tgl"
            myCommand = New MySqlCommand(mySQL, Myconerr)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            myCommand.Parameters.AddWithValue("@tgl", Dtp1.Value.ToString("yyyyMMdd"))
            Myrd = myCommand.ExecuteReader

            Do While Myrd.Read

                Dim Row As DataRow = DSApiSD1.Tables("dtminta").NewRow()
                ' tgl is copied raw, unlike the other fields, so a DBNull passes through. Numeric
                ' fields default to 0 and text fields to "".
                Row(0) = Myrd.Item("tgl")
                Row(1) = IIf(IsDBNull(Myrd.Item("hp")) = True, "", Myrd.Item("hp"))
                Row(2) = IIf(IsDBNull(Myrd.Item("nm_sls")) = True, "", Myrd.Item("nm_sls"))
                Row(6) = IIf(IsDBNull(Myrd.Item("rs")) = True, "", Myrd.Item("rs"))
                Row(7) = IIf(IsDBNull(Myrd.Item("namars")) = True, "", Myrd.Item("namars"))
                Row(10) = IIf(IsDBNull(Myrd.Item("m2")) = True, 0, Myrd.Item("m2"))
                Row(11) = IIf(IsDBNull(Myrd.Item("m5")) = True, 0, Myrd.Item("m5"))
                Row(12) = IIf(IsDBNull(Myrd.Item("m10")) = True, 0, Myrd.Item("m10"))
                ' Row positions don't follow the query order: m12 goes to 22, h12 to 23, m1 to 24,
                ' saldo to 25, h1 to 26 and total to 27. Positions 3–5, 8 and 9 are not set by
                ' this loop.
                Row(22) = IIf(IsDBNull(Myrd.Item("m12")) = True, 0, Myrd.Item("m12"))
                Row(13) = IIf(IsDBNull(Myrd.Item("m25")) = True, 0, Myrd.Item("m25"))
                Row(14) = IIf(IsDBNull(Myrd.Item("m50")) = True, 0, Myrd.Item("m50"))
                Row(15) = IIf(IsDBNull(Myrd.Item("m100")) = True, 0, Myrd.Item("m100"))


                Row(16) = IIf(IsDBNull(Myrd.Item("h2")) = True, 0, Myrd.Item("h2"))
                Row(17) = IIf(IsDBNull(Myrd.Item("h5")) = True, 0, Myrd.Item("h5"))
                Row(18) = IIf(IsDBNull(Myrd.Item("h10")) = True, 0, Myrd.Item("h10"))
                Row(23) = IIf(IsDBNull(Myrd.Item("h12")) = True, 0, Myrd.Item("h12"))
                Row(19) = IIf(IsDBNull(Myrd.Item("h25")) = True, 0, Myrd.Item("h25"))
                Row(20) = IIf(IsDBNull(Myrd.Item("h50")) = True, 0, Myrd.Item("h50"))
                Row(21) = IIf(IsDBNull(Myrd.Item("h100")) = True, 0, Myrd.Item("h100"))


                Row(24) = IIf(IsDBNull(Myrd.Item("m1")) = True, 0, Myrd.Item("m1"))
                Row(25) = IIf(IsDBNull(Myrd.Item("saldo")) = True, 0, Myrd.Item("saldo"))
                Row(26) = IIf(IsDBNull(Myrd.Item("h1")) = True, 0, Myrd.Item("h1"))
                Row(27) = IIf(IsDBNull(Myrd.Item("total")) = True, 0, Myrd.Item("total"))
                DSApiSD1.Tables("dtminta").Rows.Add(Row)
            Loop


            Myrd.Close()

        Catch ex As Exception
            ' =================jika blum di proses lkukan di bawah ini
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Myconerr.Close()
        '===============================report================================================
        Crp = New Rptmintadep
        Dim strprintedby As String

        ' Builds user\yyyyMMdd\HHmmss by left-padding each part with Right("00" & n, 2); month 3
        ' gives "003" and then "03", and hour 14 gives "0014" and then "14".
        strprintedby = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        '======================================================================================

        'CRPT proses di bawah ini

        Crp.SetDataSource(Me.DSApiSD1)
        Crp.SetParameterValue("strprinted", strprintedby)
        Crp.SetParameterValue("strperiod", strperiod)
        ' Passes the combo text as the branch label; when the picker is hidden, this is the name
        ' Load set for the default branch.
        Crp.SetParameterValue("strcab", CboBra.Text)
        CRptV.Visible = True
        ' Disposes the previous report document before replacing it, but only when it is a
        ' different, disposable object, so repeated previews don't keep old reports open.
        If CRptV.ReportSource IsNot Crp AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Crp

        'modul untuk setting apakah seorang user boleh export data dan print dari system
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If


    End Sub

End Class
