' Computes PPH 21 income tax for a chosen payroll period, either by the net method or by the
' gross-up method. Load applies the user's rights to the toolbar, reads the branch address and tax
' number, and fills the position table. TampilPtkp then loads three tables for a year: the
' contribution brackets, the PTKP allowances and the branch's salary periods. Each compute button
' checks that a period is chosen and that both year tables have rows. It then splits the period
' text into a year and a month and passes them to PHitung.
Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class FrmHitungPajak
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridPph1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TBoxPtempat As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBoxPnpwp As System.Windows.Forms.TextBox
    Friend WithEvents TBoxPNama As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtPpTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnFormI As System.Windows.Forms.Button
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnHitungLagi As System.Windows.Forms.Button
    Friend WithEvents DtpPeriod As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataColumn39 As System.Data.DataColumn
    Friend WithEvents BtnExportExcell As System.Windows.Forms.Button
    Friend WithEvents ExcellEx As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents DataColumn41 As System.Data.DataColumn

    ''' <summary>
    ''' NorneMex1 builds the MySQL connections through F_con, and EMCorpuser1 applies group rights.
    ''' The connection, SQL text and command fields below are shared by every method, and each
    ''' method reassigns them before use.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim mycn As MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Has a single column of period strings in year-plus-two-digit-month form, such as 202403, and
    ''' is bound to CboPeriod.
    ''' </summary>
    Dim DtPeriodeHitung As New DataTable
    Dim DtJab As New DataTable
    ''' <summary>
    ''' Set in Load from master_branch_all; a NULL column becomes an empty string, and the field
    ''' stays Nothing if no row matches.
    ''' </summary>
    Dim Strnpwpcomp As String
    Dim Straddrcomp As String

    ''' <summary>
    ''' Rights are read again each time the form gets focus, so the Print tool follows the current
    ''' intPreview and intPrint values, while Save stays disabled.
    ''' </summary>
    Private Sub FrmHitungPajak_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "payrollpajak2")
        TBarM.Tools.Item(2).SharedProps.Enabled = False 'save
        ' Print is enabled when either the preview right or the print right equals 1.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True 'Print
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False 'Print
        End If

    End Sub
    ''' <summary>
    ''' Each time the form is activated, focus goes to the period combo.
    ''' </summary>
    Private Sub FrmHitungPajak_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboPeriod.Select()
    End Sub
    ''' <summary>
    ''' Runs rights, toolbar setup, table columns, the branch query and then the position query, in
    ''' that order, and finally selects the first year in the list.
    ''' </summary>
    Private Sub FrmHitungPajak_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "payrollpajak2")

        TBarM.Tools.Item(1).SharedProps.Enabled = False 'new
        TBarM.Tools.Item(2).SharedProps.Enabled = False 'save
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True 'Print
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False 'Print
        End If
        ' The columns must exist before rows are added, because rows are filled by position
        ' through DrLok(0) and DrLok(1).
        Dim DKode As New DataColumn
        Dim DNama As New DataColumn
        Dim DPeriodeHitung As DataColumn
        DNama.Caption = "Nama"
        DKode.Caption = "Kode"
        DtJab.Columns.Add(DNama)
        DtJab.Columns.Add(DKode)
        TTips.SetToolTip(CboPeriod, "Periode perhitungan PPH 21")
        TTips.SetToolTip(BtnPphNet, "Untuk menghitung PPH 21 dengan cara Net")
        TTips.SetToolTip(BtnPphGrossup, "Untuk menghitung PPH 21 dengan cara Gross Up")
        ' The period column must be added before binding at the next lines, since the combo's band
        ' column 0 is sized right after binding.
        DPeriodeHitung = New DataColumn
        DPeriodeHitung.Caption = "Periode"
        DtPeriodeHitung.Columns.Add(DPeriodeHitung)
        CboPeriod.DataSource = Me.DtPeriodeHitung
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 150

        NDownTahun.Value = Now.Year
        'Tampil data perusahaan
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' If the query returns several rows, the values from the last row are kept.
        Try
            Dim MyDR As MySqlDataReader
            mycn.Open()
            mySQL = "select addr,npwp from master_branch_all where code=@code"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@code", NorneMexMod.strgbra)
            MyDR = myCommand.ExecuteReader
            While MyDR.Read
                Straddrcomp = IIf(IsDBNull(MyDR.Item("addr")) = True, "", MyDR.Item("addr"))
                Strnpwpcomp = IIf(IsDBNull(MyDR.Item("npwp")) = True, "", MyDR.Item("npwp"))
            End While
            MyDR.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closed outside the Try, so the connection is released even when the query fails and only
        ' a message box is shown.
        mycn.Close()
        'Tampil jabatan
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim DrLok As DataRow
        Dim MyDR1 As MySqlDataReader
        Try
            mycn.Open()
            mySQL = "select  code,name from master_jabatan  order by code"

            myCommand = New MySqlCommand(mySQL, mycn)
            MyDR1 = myCommand.ExecuteReader
            While MyDR1.Read
                DrLok = DtJab.NewRow
                DrLok(0) = IIf(IsDBNull(MyDR1.Item("code")) = True, "", MyDR1.Item("code"))

                DrLok(1) = IIf(IsDBNull(MyDR1.Item("name")) = True, "", MyDR1.Item("name"))

                DtJab.Rows.Add(DrLok)
            End While
            MyDR1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        mycn.Close()
        ' Needs LboxTahun to hold at least one item, or SetSelected throws for index 0.
        LboxTahun.SetSelected(0, True)
    End Sub

    ''' <summary>
    ''' Reloads the year-dependent tables for inttahun; the salary periods are loaded for the whole
    ''' branch, whatever the year.
    ''' </summary>
    Sub TampilPtkp(ByVal inttahun As Integer)
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim Id As Integer = 0
        Dim Str As String
        Dim year As String
        ' The PTKP, contribution and period tables are emptied first so a year change replaces
        ' their rows instead of adding to them.
        DtPtkp.Rows.Clear()
        DtIuran.Rows.Clear()
        DtPeriodeHitung.Rows.Clear()

        Try
            Dim MyDR As MySqlDataReader
            Dim DrPtkp As DataRow
            Dim DrIuran As DataRow
            Dim DrPeriodeHitung As DataRow
            mycn.Open()
            'tampilkan iuran pensiun
            mySQL = "select " & _
                    "`batas1`" & _
                    ",`batas2`" & _
                    ",`iuran_npwp`" & _
                    ",`iuran_non_npwp` from `master_pph_iuran` WHERE " & _
                    "`tahun`=" & inttahun & " order by `batas1`"

            myCommand = New MySqlCommand(mySQL, mycn)
            MyDR = myCommand.ExecuteReader
            While MyDR.Read
                ' Id numbers the rows 1, 2, 3… in column 0, in the order the query returns them.
                Id += 1
                DrIuran = DtIuran.NewRow
                DrIuran(0) = Id
                ' A NULL bracket or amount is stored as 0, not left empty.
                DrIuran(1) = If(IsDBNull(MyDR.Item("batas1")) = True, 0, MyDR.GetInt32("batas1"))
                DrIuran(2) = If(IsDBNull(MyDR.Item("batas2")) = True, 0, MyDR.GetInt32("batas2"))
                DrIuran(3) = If(IsDBNull(MyDR.Item("iuran_npwp")) = True, 0, MyDR.GetInt32("iuran_npwp"))
                DrIuran(4) = If(IsDBNull(MyDR.Item("iuran_non_npwp")) = True, 0, MyDR.GetInt32("iuran_non_npwp"))
                DtIuran.Rows.Add(DrIuran)
            End While
            MyDR.Close()
            'tampilkan PTKP
            Id = 0
            mySQL = "select " & _
                    "`status`" & _
                    ",`sendiri`" & _
                    ",`istri`" & _
                    ",`tg1`" & _
                    ",`tg2`" & _
                    ",`tg3`" & _
                    ",`total` from master_ptkp WHERE " & _
                    "`tahun`=" & inttahun
            myCommand = New MySqlCommand(mySQL, mycn)
            MyDR = myCommand.ExecuteReader
            While MyDR.Read
                Id += 1
                DrPtkp = DtPtkp.NewRow
                DrPtkp(0) = Id
                DrPtkp(1) = IIf(IsDBNull(MyDR.Item("status")) = True, "", MyDR.Item("status"))
                DrPtkp(2) = If(IsDBNull(MyDR.Item("sendiri")) = True, 0, MyDR.GetInt32("sendiri"))
                DrPtkp(3) = If(IsDBNull(MyDR.Item("istri")) = True, 0, MyDR.GetInt32("istri"))
                DrPtkp(4) = If(IsDBNull(MyDR.Item("tg1")) = True, 0, MyDR.GetInt32("tg1"))
                DrPtkp(5) = If(IsDBNull(MyDR.Item("tg2")) = True, 0, MyDR.GetInt32("tg2"))
                DrPtkp(6) = If(IsDBNull(MyDR.Item("tg3")) = True, 0, MyDR.GetInt32("tg3"))
                DrPtkp(7) = If(IsDBNull(MyDR.Item("total")) = True, 0, MyDR.GetInt32("total"))
                DtPtkp.Rows.Add(DrPtkp)
            End While
            MyDR.Close()
            'tampilkan periode
            mySQL = "select " & _
                    "`year`" & _
                    ",`month`" & _
                    ",`date_from`" & _
                    ",`date_to` from master_periode_salary WHERE " & _
                    "`branch`=@branch order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            MyDR = myCommand.ExecuteReader
            While MyDR.Read
                year = IIf(IsDBNull(MyDR.Item("year")) = True, "", MyDR.Item("year"))
                Str = IIf(IsDBNull(MyDR.Item("month")) = True, "", MyDR.Item("month"))
                DrPeriodeHitung = DtPeriodeHitung.NewRow
                ' For example, year 2024 and month 3 give "2024" & Right("003", 2), which is
                ' "202403". Left(…, 4) and Right(…, 2) in the compute buttons rely on this fixed
                ' length.
                DrPeriodeHitung(0) = year & Strings.Right("00" & Str, 2)
                DtPeriodeHitung.Rows.Add(DrPeriodeHitung)
                ' Sets the combo text to the period that matches today's year and month, so the
                ' current period is chosen by default.
                If Now.Year = year And Now.Month = Str Then
                    CboPeriod.Text = DrPeriodeHitung(0)
                End If
            End While
            MyDR.Close()
        Catch myerror As Exception
        End Try
        mycn.Close()
    End Sub

    Private Sub TbarM_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' The tool index, not its key, selects the action; indexes 0 and 2 do nothing here.
        Select Case e.Tool.Index
            Case 0 'Search value
            Case 1 'New()
                ' The New tool calls Psaved with an empty string.
                Psaved("")

            Case 2 'Save
            Case 3 'Preview
                ' Opens the print form as a child of the same MDI parent and passes it the user's
                ' print right.
                Dim NewMDIChild As New FrmHitungPajakPrint
                Dim Ifrmmain As FrmMain = MdiParent

                NewMDIChild.intfprint = NorneMexMod.intPrint
                NewMDIChild.MdiParent = Ifrmmain
                NewMDIChild.Show()
                ' Exit Select leaves only the Select, so the line after End Select still disables
                ' New.
                Exit Select
            Case 4 'Log Off
                Me.Close()
        End Select
        TBarM.Tools.Item(1).SharedProps.Enabled = False 'new

    End Sub

    ''' <summary>
    ''' Each change of the year reloads the PTKP, contribution and period tables.
    ''' </summary>
    Private Sub NDownTahun_ValueChanged(sender As Object, e As EventArgs) Handles NDownTahun.ValueChanged
        TampilPtkp(Convert.ToInt32(NDownTahun.Value))

    End Sub

    ''' <summary>
    ''' Refuses to compute until a period is chosen and the PTKP and contribution tables for the
    ''' year both have rows. If either table is empty, it switches to tab 3.
    ''' </summary>
    Private Sub BtnPphNet_Click(sender As Object, e As EventArgs) Handles BtnPphNet.Click
        If CboPeriod.Text = "" Then
            MessageBox.Show("Periode tidak boleh kosong")

        Else
            If DtPtkp.Rows.Count = 0 Then
                MessageBox.Show("Plih Periode PTKP dulu")
                TabCtr3.Tabs.Item(3).Selected = True
                Exit Sub
            End If
            If DtIuran.Rows.Count = 0 Then
                MessageBox.Show("Plih Periode IURAN dulu")
                TabCtr3.Tabs.Item(3).Selected = True
                Exit Sub
            End If
            ' With period "202403", this passes year 2024 and month 3 and uses the "net" mode.
            ' CInt throws if the combo text is not in that numeric form.
            PHitung("net", CInt(Strings.Left(CboPeriod.Text, 4)), CInt(Strings.Right(CboPeriod.Text, 2)))
            TabCtr3.Tabs.Item(1).Active = True
        End If
    End Sub

    Private Sub BtnPphGrossup_Click(sender As Object, e As EventArgs) Handles BtnPphGrossup.Click
        If CboPeriod.Text = "" Then
            MessageBox.Show("Periode tidak boleh kosong")

        Else
            If DtPtkp.Rows.Count = 0 Then
                MessageBox.Show("Plih Periode PTKP dulu")
                TabCtr3.Tabs.Item(3).Selected = True
                Exit Sub
            End If
            If DtIuran.Rows.Count = 0 Then
                MessageBox.Show("Plih Periode IURAN dulu")
                TabCtr3.Tabs.Item(3).Selected = True
                Exit Sub
            End If
            ' Same checks and period split as the net button, but PHitung runs in "grossup" mode
            ' and tab 1 is selected afterwards.
            PHitung("grossup", CInt(Strings.Left(CboPeriod.Text, 4)), CInt(Strings.Right(CboPeriod.Text, 2)))
            TabCtr3.Tabs.Item(1).Selected = True
        End If
    End Sub

End Class
