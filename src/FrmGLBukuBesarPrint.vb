' Builds a general-ledger (buku besar) report for the current branch over a date range, optionally
' narrowed to one project and one account. Load fills two lookup tables: the branch's projects,
' and the accounts those projects use. These feed the two combo boxes and are read again when
' previewing. BtnPreview_Click gathers opening balances, journal lines and bank lines from five
' queries into one DSGL table. It then walks the rows in sorted order to write a running balance
' and a project label on each, and hands the data set and three header parameters to the report
' viewer. A database error during the preview shows a message and leaves the viewer as it was.
Imports MySql.Data.MySqlClient
Public Class FrmGLBukuBesarPrint
    ''' <summary>
    ''' Supplies the connection through F_con, both for Load and for the preview.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Supplies the voucher-number prefixes through F_formcode during the preview.
    ''' </summary>
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL As String
    ''' <summary>
    ''' Comma-separated list of the branch's project codes, built in Load and used there as the
    ''' find_in_set argument of the account query.
    ''' </summary>
    Dim stracccab As String = ""
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Project name and code rows, bound to CboBra; the preview searches them by name, and the
    ''' balance pass searches them by Kode.
    ''' </summary>
    Dim DtProyek As New DataTable
    ''' <summary>
    ''' Account rows whose number is already dashed, bound to CBoRKode; the preview strips the
    ''' dashes from the combo text to get the raw account.
    ''' </summary>
    Dim DtReke As New DataTable

    ''' <summary>
    ''' Puts focus on the start date each time the form is activated, so typing begins with the
    ''' period.
    ''' </summary>
    Private Sub FrmGLBukuBesarPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTPTgl1.Focus()
    End Sub
    ''' <summary>
    ''' Repeats the rights check and sizing from Load each time the form gets focus, so the width
    ''' follows the MDI parent. Width is capped at 900: a parent 1280 wide gives 900 by 539, and one
    ''' 700 wide gives 700 by 539.
    ''' </summary>
    Private Sub FrmGLBukuBesarPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim frm As FrmMain = Me.MdiParent
        Dim dbs As New NorneMexUser
        dbs.F_frmrights(NorneMexMod.strgrp, "lapgl12")

        If frm.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(frm.Width, 539)
        End If
    End Sub

    Private Sub FrmGLBukuBesarPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frm As FrmMain = Me.MdiParent
        Dim dbs As New NorneMexUser
        dbs.F_frmrights(NorneMexMod.strgrp, "lapgl12")

        If frm.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(frm.Width, 539)
        End If

        Dim a1proy As New DataColumn
        Dim a2proy As New DataColumn
        Dim a1rek As New DataColumn
        Dim a2rek As New DataColumn

        Dim Row As DataRow
        Dim Rows As DataRow

        ' These column names matter: the balance pass filters DtProyek with "Kode='..'", so
        ' renaming Kode stops the project label from being filled.
        a1proy.ColumnName = "Proyek/Cab"
        a2proy.ColumnName = "Kode"
        DtProyek.Columns.Add(a1proy)
        DtProyek.Columns.Add(a2proy)

        a1rek.ColumnName = "No Rekening"
        a2rek.ColumnName = "Nama Rekening"
        DtReke.Columns.Add(a1rek)
        DtReke.Columns.Add(a2rek)

        ' The account grid is bound before it is filled; rows added to DtReke later in Load appear
        ' through the binding.
        CBoRKode.DataSource = DtReke
        CBoRKode.DisplayLayout.Bands(0).Columns(0).Width = 120
        CBoRKode.DisplayLayout.Bands(0).Columns(1).Width = 250

        Dim MyConn2 As New MySqlConnection
        Dim MyReader2 As MySqlDataReader

        ' The open happens inside Try so a failed connection shows the message; the Close after
        ' End Try runs in both cases.
        MyConn2 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Try
            MyConn2.Open()

            mySQL = "select `name`, `code` from `master_proyek` where cab=@cab order by `name`"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@cab", NorneMexMod.strgbra)

            MyReader2 = myCommand.ExecuteReader
            Do While MyReader2.Read
                ' A NULL name or code is stored as an empty string, so the combo and the later
                ' name and Kode lookups never meet DBNull.
                Row = DtProyek.NewRow
                Row(0) = IIf(IsDBNull(MyReader2.Item("name")) = True, "", MyReader2.Item("name"))
                Row(1) = IIf(IsDBNull(MyReader2.Item("code")) = True, "", MyReader2.Item("code"))
                DtProyek.Rows.Add(Row)
            Loop
            MyReader2.Close()

            ' Every code read is kept, comma separated, so the accounts of all the branch's
            ' projects are listed. If no row comes back, stracccab stays empty and the account
            ' list below stays empty.
            mySQL = "select distinct `code`  from `master_proyek` where `cab`=@cab"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@cab", NorneMexMod.strgbra)

            MyReader2 = myCommand.ExecuteReader
            Do While MyReader2.Read
                stracccab &= IIf(stracccab = "", "", ",") & IIf(IsDBNull(MyReader2.Item("code")) = True, "", MyReader2.Item("code"))
            Loop
            MyReader2.Close()


            ' find_in_set tests kd_proyek against each item of the list, so "01,02" returns
            ' accounts of project 01 or 02. Distinct keeps an account once even when several
            ' projects use it.
            mySQL = "select distinct `account`,`name` from `master_rek_sub2` where find_in_set(`kd_proyek`,@proyek) order by `account`"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@proyek", stracccab.Trim)

            MyReader2 = myCommand.ExecuteReader
            Do While MyReader2.Read
                Rows = DtReke.NewRow
                Rows(0) = IIf(IsDBNull(MyReader2.Item("account")) = True, "", MyReader2.Item("account"))
                ' The raw account digits are split 3-3-2-4 with dashes: "123456781234" becomes
                ' "123-456-78-1234". A shorter value gives empty parts, so "12345" becomes
                ' "123-45--".
                Rows(0) = Microsoft.VisualBasic.Left(Rows(0), 3) & "-" & Mid(Rows(0), 4, 3) & "-" & Mid(Rows(0), 7, 2) & "-" & Mid(Rows(0), 9, 4)
                Rows(1) = IIf(IsDBNull(MyReader2.Item("name")) = True, "", MyReader2.Item("name"))
                DtReke.Rows.Add(Rows)
            Loop
            MyReader2.Close()
        Catch myerror As Exception
            ' After an error the lists keep whatever rows were read before the failure.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConn2.Close()

        ' The project combo is bound after the reads, so it shows the full list.
        CboBra.DataSource = DtProyek
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (30) and expanded (122) heights. The viewer's
        ' top padding moves with it (44 or 130), so the report always starts below the panel.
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

    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        CboBra.Focus()
    End Sub
    ''' <summary>
    ''' Releasing any key in the project box moves focus to the preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        'Declare objects for the report arguments
        Dim objReport As RptFrmGLBukuBesarPrint
        Dim MyConn2 As New MySqlConnection
        Dim MyReader2 As MySqlDataReader
        Dim strProyek As String = ""
        Dim straccpro As String = ""
        Dim strcab As String = ""
        Dim strkry As String = ""
        Dim strkry2 As String = ""
        Dim strrekkol As String = ""
        Dim stracccsub2 As String = ""
        Dim strQuery2 As String
        Dim strstalbaw As String
        Dim grpsaldokol As Decimal
        Dim grssaldofin As Decimal
        Dim strprinted As String

        ' The account filter is the combo text with dashes removed, so "123-456-78-1234" is
        ' compared as "123456781234" against raw norek values. An empty box means all accounts.
        If CBoRKode.Text <> "" Then
            stracccsub2 = CBoRKode.Text.Replace("-", "")
        End If

        ' The project is found by matching its display name. With no match, straccpro stays empty,
        ' so no project filter is applied and the report header names no project.
        If CboBra.Text.Trim <> "" Then
            For Each ssp1 As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = ssp1.Item(0).ToString.Trim Then
                    straccpro = ssp1.Item(1)
                    Exit For
                End If
            Next
            ' Header text is the code, a dash and the shown name; for example, code 78 and name A
            ' give "78 - A".
            If straccpro <> "" Then strcab = straccpro & " - " & CboBra.Text
        End If

        MyConn2 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)

        ' A fresh DSGL is created on every preview, so rows never carry over from an earlier run.
        Dim DsBuBe As New DSGL
        Dim strJurTahunLalu As String
        Dim strJurKasBank As String
        Dim strJurMemorial As String
        Dim tglvch As Date

        Try

            MyConn2.Open()
            ' Journal voucher prefixes are read once before the queries: kind 1 uses JPB, kind 2
            ' uses JM and kind 3 uses JPJ.
            strJurKasBank = NorneMexTra1.F_formcode("JPB")
            strJurMemorial = NorneMexTra1.F_formcode("JM")
            strJurTahunLalu = NorneMexTra1.F_formcode("JPJ")

            Dim myCommand2 As MySqlCommand

            ' The two query texts differ only in the project condition. mid(norek,7,2) takes
            ' characters 7 and 8 of the raw account, so account 123456781234 belongs to project
            ' 78.
            If straccpro = "" Then

                strQuery2 = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `trhsafa` a " & _
                "left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and " & _
                " (a.`period` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") "
            Else
                strQuery2 = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `trhsafa` a " & _
                "left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) where  a.`branch`=@branch and " & _
                " (a.`period` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") and mid(a.`norek`,7,2)=@proyek "
            End If

            ' The account filter is appended before ORDER BY, which has to stay the last clause.
            If stracccsub2 <> "" Then
                strQuery2 &= " and a.`norek`=@norek"
            End If

            strQuery2 &= " order by a.`norek` "
            myCommand2 = New MySqlCommand(strQuery2, MyConn2)
            ' The timeout is in seconds and applies to each of the five commands separately.
            myCommand2.CommandTimeout = 10000
            myCommand2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' All three parameters are added to every command, whether or not the text refers to
            ' @proyek or @norek.
            myCommand2.Parameters.AddWithValue("@proyek", straccpro)
            myCommand2.Parameters.AddWithValue("@norek", stracccsub2)

            ' First source: opening rows from trhsafa, with the period as the row date.
            MyReader2 = myCommand2.ExecuteReader
            Dim TRow1 As DataRow
            Do While MyReader2.Read

                TRow1 = DsBuBe.Tables("DtJurTrx").NewRow
                TRow1.Item(0) = MyReader2.Item("period")
                ' Opening rows get transaction number 0, an empty voucher and the remark "Saldo
                ' Awal", which the balance pass uses to recognise them.
                TRow1.Item(1) = 0
                TRow1.Item(12) = ""
                TRow1.Item(2) = IIf(IsDBNull(MyReader2.Item("norek")) = True, "", MyReader2.Item("norek"))
                TRow1.Item(2) = Microsoft.VisualBasic.Left(TRow1.Item(2), 3) & "-" & Mid(TRow1.Item(2), 4, 3) & "-" & Mid(TRow1.Item(2), 7, 2) & "-" & Mid(TRow1.Item(2), 9, 4)
                TRow1.Item(3) = ""
                TRow1.Item(5) = IIf(IsDBNull(MyReader2.Item("namrek")) = True, "", MyReader2.Item("namrek"))
                TRow1.Item(4) = ""
                TRow1.Item(6) = ""
                TRow1.Item(7) = "Saldo Awal"
                ' A NULL amount becomes 0, so the balance pass always subtracts numbers.
                TRow1.Item(8) = IIf(IsDBNull(MyReader2.Item("debet")) = True, 0, MyReader2.Item("debet"))
                TRow1.Item(9) = IIf(IsDBNull(MyReader2.Item("kredit")) = True, 0, MyReader2.Item("kredit"))
                TRow1.Item(11) = ""
                ' jenis_sal comes from the parent account, matched on the first six digits in
                ' master_rek_sub. In the balance pass it decides which side raises the balance; an
                ' account with no parent match gets "".
                TRow1.Item(16) = IIf(IsDBNull(MyReader2.Item("jenis_sal")) = True, "", MyReader2.Item("jenis_sal"))
                Try
                    ' A date_edit that can't be read as a date, such as NULL, falls back to the
                    ' current time. The value is stored as a yyyyMMddHHmmss string.
                    tglvch = MyReader2.Item("date_edit")
                Catch ex As Exception
                    tglvch = Now
                End Try
                TRow1.Item(15) = tglvch.ToString("yyyyMMddHHmmss")

                DsBuBe.Tables("DtJurTrx").Rows.Add(TRow1)
            Loop
            MyReader2.Close()

            If straccpro = "" Then
                ' Second source: opening rows from saldo_rekening, built into the same shape. Rows
                ' from both tables are kept, so an account present in both gets two opening rows.
                strQuery2 = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from saldo_rekening a left join `master_rek_sub2` b on (a.`norek`=b.`account`) " & _
                "left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and " & _
                " (a.`period` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") "
            Else
                strQuery2 = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `saldo_rekening` a " & _
                "left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) where  a.`branch`=@branch and " & _
                " (a.`period` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") and mid(a.`norek`,7,2)=@proyek "
            End If

            If stracccsub2 <> "" Then
                strQuery2 &= " and a.`norek`=@norek"
            End If

            strQuery2 &= " order by a.`norek` "
            myCommand2 = New MySqlCommand(strQuery2, MyConn2)
            myCommand2.CommandTimeout = 10000
            myCommand2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand2.Parameters.AddWithValue("@proyek", straccpro)
            myCommand2.Parameters.AddWithValue("@norek", stracccsub2)

            MyReader2 = myCommand2.ExecuteReader
            Dim Row1 As DataRow
            Do While MyReader2.Read

                Row1 = DsBuBe.Tables("DtJurTrx").NewRow
                Row1.Item(0) = MyReader2.Item("period")
                Row1.Item(1) = 0
                Row1.Item(12) = ""
                Row1.Item(2) = IIf(IsDBNull(MyReader2.Item("norek")) = True, "", MyReader2.Item("norek"))
                Row1.Item(2) = Microsoft.VisualBasic.Left(Row1.Item(2), 3) & "-" & Mid(Row1.Item(2), 4, 3) & "-" & Mid(Row1.Item(2), 7, 2) & "-" & Mid(Row1.Item(2), 9, 4)
                Row1.Item(3) = ""
                Row1.Item(5) = IIf(IsDBNull(MyReader2.Item("namrek")) = True, "", MyReader2.Item("namrek"))
                Row1.Item(4) = ""
                Row1.Item(6) = ""
                Row1.Item(7) = "Saldo Awal"
                Row1.Item(8) = IIf(IsDBNull(MyReader2.Item("debet")) = True, 0, MyReader2.Item("debet"))
                Row1.Item(9) = IIf(IsDBNull(MyReader2.Item("kredit")) = True, 0, MyReader2.Item("kredit"))
                Row1.Item(11) = ""
                Row1.Item(16) = IIf(IsDBNull(MyReader2.Item("jenis_sal")) = True, "", MyReader2.Item("jenis_sal"))
                Try
                    tglvch = MyReader2.Item("date_edit")
                Catch ex As Exception
                    tglvch = Now
                End Try
                Row1.Item(15) = tglvch.ToString("yyyyMMddHHmmss")

                DsBuBe.Tables("DtJurTrx").Rows.Add(Row1)
            Loop
            MyReader2.Close()

            ' kas bank 
            If straccpro = "" Then
                ' Each trdjvfa line is paired with its trhjvfa header through branch and trno in
                ' the WHERE clause. Date, voucher kind, journal code and evidence number come from
                ' the header; account, amounts and remarks come from the line.
                strQuery2 = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjvfa` a,`trdjvfa` b " & _
                "left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strQuery2 &= " and a.`branch`=@branch and  (a.`trdate` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ")  "
            Else
                strQuery2 = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjvfa` a,`trdjvfa` b " & _
                "left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strQuery2 &= " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") and mid(b.`norek`,7,2)=@proyek "
            End If

            If stracccsub2 <> "" Then
                strQuery2 &= " and b.`norek`=@norek"
            End If

            ' This query orders by date and then account, but the balance pass sorts everything
            ' again.
            strQuery2 &= " order by a.`trdate`,b.`norek` "
            myCommand2 = New MySqlCommand(strQuery2, MyConn2)
            myCommand2.CommandTimeout = 10000
            myCommand2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand2.Parameters.AddWithValue("@proyek", straccpro)
            myCommand2.Parameters.AddWithValue("@norek", stracccsub2)

            MyReader2 = myCommand2.ExecuteReader
            Dim Row2 As DataRow
            Dim strjenjur As String
            Do While MyReader2.Read

                Row2 = DsBuBe.Tables("DtJurTrx").NewRow
                Row2.Item(0) = MyReader2.Item("trdate")
                Row2.Item(1) = IIf(IsDBNull(MyReader2.Item("trno")) = True, 0, MyReader2.Item("trno"))
                strjenjur = IIf(IsDBNull(MyReader2.Item("jenis_jurnal")) = True, "", MyReader2.Item("jenis_jurnal"))
                ' The voucher label is prefix, dot, transaction number: kind "2" with trno 57
                ' gives the JM prefix followed by ".57". Any other kind leaves column 12 unset.
                Select Case strjenjur
                    Case "1"
                        Row2.Item(12) = strJurKasBank & "." & Row2.Item(1)
                    Case "2"
                        Row2.Item(12) = strJurMemorial & "." & Row2.Item(1)
                    Case "3"
                        Row2.Item(12) = strJurTahunLalu & "." & Row2.Item(1)
                End Select

                Row2.Item(2) = IIf(IsDBNull(MyReader2.Item("norek")) = True, "", MyReader2.Item("norek"))
                Row2.Item(2) = Microsoft.VisualBasic.Left(Row2.Item(2), 3) & "-" & Mid(Row2.Item(2), 4, 3) & "-" & Mid(Row2.Item(2), 7, 2) & "-" & Mid(Row2.Item(2), 9, 4)
                Row2.Item(4) = IIf(IsDBNull(MyReader2.Item("kd_jurnal")) = True, "", MyReader2.Item("kd_jurnal"))
                Row2.Item(5) = IIf(IsDBNull(MyReader2.Item("namrek")) = True, "", MyReader2.Item("namrek"))
                Row2.Item(6) = IIf(IsDBNull(MyReader2.Item("no_bukti")) = True, "", MyReader2.Item("no_bukti"))
                Row2.Item(7) = IIf(IsDBNull(MyReader2.Item("Remarks")) = True, "", MyReader2.Item("Remarks"))
                Row2.Item(8) = IIf(IsDBNull(MyReader2.Item("debet")) = True, 0, MyReader2.Item("debet"))
                Row2.Item(9) = IIf(IsDBNull(MyReader2.Item("kredit")) = True, 0, MyReader2.Item("kredit"))
                Row2.Item(11) = IIf(IsDBNull(MyReader2.Item("noref")) = True, "", MyReader2.Item("noref"))
                Row2.Item(16) = IIf(IsDBNull(MyReader2.Item("jenis_sal")) = True, "", MyReader2.Item("jenis_sal"))
                Try
                    tglvch = MyReader2.Item("date_edit")
                Catch ex As Exception
                    tglvch = Now
                End Try
                Row2.Item(15) = tglvch.ToString("yyyyMMddHHmmss")

                DsBuBe.Tables("DtJurTrx").Rows.Add(Row2)
            Loop
            MyReader2.Close()
            ' kas bank - end

            strJurKasBank = NorneMexTra1.F_formcode("JBM")
            strJurMemorial = NorneMexTra1.F_formcode("JBK")
            ' bank 
            If straccpro = "" Then
                strQuery2 = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjbfa` a,`trdjbfa` b " & _
                "left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strQuery2 &= " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") "
            Else
                strQuery2 = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjbfa` a,`trdjbfa` b " & _
                "left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))   where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strQuery2 &= " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ")  and mid(b.`norek`,7,2)=@proyek "
            End If

            If stracccsub2 <> "" Then
                strQuery2 &= " and b.`norek`=@norek"
            End If

            strQuery2 &= "  order by a.`trdate`,b.`norek` "
            myCommand2 = New MySqlCommand(strQuery2, MyConn2)
            myCommand2.CommandTimeout = 10000
            myCommand2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand2.Parameters.AddWithValue("@proyek", straccpro)
            myCommand2.Parameters.AddWithValue("@norek", stracccsub2)

            MyReader2 = myCommand2.ExecuteReader
            Dim Row3 As DataRow
            Dim strjenbank As String
            Do While MyReader2.Read

                ' strjenbank decides which amount column is filled and strjenjur decides the
                ' prefix; both read the same column.
                strjenbank = IIf(IsDBNull(MyReader2.Item("jenis_jurnal")) = True, "", MyReader2.Item("jenis_jurnal"))
                Row3 = DsBuBe.Tables("DtJurTrx").NewRow
                Row3.Item(0) = MyReader2.Item("trdate")
                Row3.Item(1) = IIf(IsDBNull(MyReader2.Item("trno")) = True, 0, MyReader2.Item("trno"))
                strjenjur = IIf(IsDBNull(MyReader2.Item("jenis_jurnal")) = True, "", MyReader2.Item("jenis_jurnal"))
                ' Kind "1" takes the JBM prefix; any other kind, including an empty one, takes
                ' JBK.
                If strjenjur = "1" Then
                    Row3.Item(12) = strJurKasBank & "." & Row3.Item(1)
                Else
                    Row3.Item(12) = strJurMemorial & "." & Row3.Item(1)
                End If

                Row3.Item(2) = IIf(IsDBNull(MyReader2.Item("norek")) = True, "", MyReader2.Item("norek"))
                Row3.Item(2) = Microsoft.VisualBasic.Left(Row3.Item(2), 3) & "-" & Mid(Row3.Item(2), 4, 3) & "-" & Mid(Row3.Item(2), 7, 2) & "-" & Mid(Row3.Item(2), 9, 4)
                Row3.Item(4) = ""
                Row3.Item(5) = IIf(IsDBNull(MyReader2.Item("namrek")) = True, "", MyReader2.Item("namrek"))
                Row3.Item(6) = IIf(IsDBNull(MyReader2.Item("no_bukti")) = True, "", MyReader2.Item("no_bukti"))
                Row3.Item(7) = IIf(IsDBNull(MyReader2.Item("Remarks")) = True, "", MyReader2.Item("Remarks"))
                ' A bank line's jumlah goes to kredit for kind 1 and to debet for kind 2; any
                ' other kind leaves both amount columns unset.
                Select Case strjenbank
                    Case "1"
                        Row3.Item(9) = IIf(IsDBNull(MyReader2.Item("jumlah")) = True, 0, MyReader2.Item("jumlah"))
                    Case "2"
                        Row3.Item(8) = IIf(IsDBNull(MyReader2.Item("jumlah")) = True, 0, MyReader2.Item("jumlah"))
                End Select
                Row3.Item(11) = IIf(IsDBNull(MyReader2.Item("noref")) = True, "", MyReader2.Item("noref"))
                Row3.Item(16) = IIf(IsDBNull(MyReader2.Item("jenis_sal")) = True, "", MyReader2.Item("jenis_sal"))
                Try
                    tglvch = MyReader2.Item("date_edit")
                Catch ex As Exception
                    tglvch = Now
                End Try
                Row3.Item(15) = tglvch.ToString("yyyyMMddHHmmss")

                DsBuBe.Tables("DtJurTrx").Rows.Add(Row3)
            Loop
            MyReader2.Close()
            ' bank end

            If straccpro = "" Then
                ' Fifth source: one row per bank header, carrying the header's own account and
                ' total. This lists each bank entry's counter account beside the detail lines read
                ' above.
                strQuery2 = "select a.`date_edit`,a.`trno`,a.`trdate`,a.`norek`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,c.`name` as namrek,a.`Remarks`,b.`noref`,b1.`jenis_sal` from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) " & _
                "left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where "
                strQuery2 &= " a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") "
            Else
                strQuery2 = "select a.`date_edit`,a.`trno`,a.`trdate`,a.`norek`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,c.`name` as namrek,a.`Remarks`,b.`noref`,b1.`jenis_sal` from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) " & _
                "left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where "
                strQuery2 &= " a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyMMdd") & ") and mid(a.`norek`,7,2)=@proyek "
            End If

            If stracccsub2 <> "" Then
                strQuery2 &= " and a.`norek`=@norek"
            End If

            ' Grouping by trno folds the left join to trdjbfa back to one row per transaction;
            ' noref comes from one of that transaction's detail rows.
            strQuery2 &= " group by a.`trno` order by a.`trno`,a.`trdate`,a.`norek` "
            myCommand2 = New MySqlCommand(strQuery2, MyConn2)
            myCommand2.CommandTimeout = 10000
            myCommand2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand2.Parameters.AddWithValue("@proyek", straccpro)
            myCommand2.Parameters.AddWithValue("@norek", stracccsub2)

            MyReader2 = myCommand2.ExecuteReader
            Dim Row4 As DataRow
            Do While MyReader2.Read

                strjenbank = IIf(IsDBNull(MyReader2.Item("jenis_jurnal")) = True, "", MyReader2.Item("jenis_jurnal"))
                Row4 = DsBuBe.Tables("DtJurTrx").NewRow
                Row4.Item(0) = MyReader2.Item("trdate")
                Row4.Item(1) = IIf(IsDBNull(MyReader2.Item("trno")) = True, 0, MyReader2.Item("trno"))
                strjenjur = IIf(IsDBNull(MyReader2.Item("jenis_jurnal")) = True, "", MyReader2.Item("jenis_jurnal"))
                If strjenjur = "1" Then
                    Row4.Item(12) = strJurKasBank & "." & Row4.Item(1)
                Else
                    Row4.Item(12) = strJurMemorial & "." & Row4.Item(1)

                End If

                Row4.Item(2) = IIf(IsDBNull(MyReader2.Item("norek")) = True, "", MyReader2.Item("norek"))
                Row4.Item(2) = Microsoft.VisualBasic.Left(Row4.Item(2), 3) & "-" & Mid(Row4.Item(2), 4, 3) & "-" & Mid(Row4.Item(2), 7, 2) & "-" & Mid(Row4.Item(2), 9, 4)
                Row4.Item(5) = IIf(IsDBNull(MyReader2.Item("namrek")) = True, "", MyReader2.Item("namrek"))
                Row4.Item(4) = ""
                Row4.Item(6) = IIf(IsDBNull(MyReader2.Item("no_bukti")) = True, "", MyReader2.Item("no_bukti"))
                Row4.Item(7) = IIf(IsDBNull(MyReader2.Item("Remarks")) = True, "", MyReader2.Item("Remarks"))
                ' The header total goes to the side opposite the detail lines: debet for kind 1
                ' and kredit for kind 2. For example, a kind 1 entry with total 500 shows 500 in
                ' debet on the header account, while its detail lines carry their jumlah in
                ' kredit.
                Select Case strjenbank
                    Case "1"
                        Row4.Item(8) = IIf(IsDBNull(MyReader2.Item("total")) = True, 0, MyReader2.Item("total"))
                    Case "2"
                        Row4.Item(9) = IIf(IsDBNull(MyReader2.Item("total")) = True, 0, MyReader2.Item("total"))
                End Select

                Row4.Item(11) = IIf(IsDBNull(MyReader2.Item("noref")) = True, "", MyReader2.Item("noref"))
                Row4.Item(16) = IIf(IsDBNull(MyReader2.Item("jenis_sal")) = True, "", MyReader2.Item("jenis_sal"))
                Try
                    tglvch = MyReader2.Item("date_edit")
                Catch ex As Exception
                    tglvch = Now
                End Try
                Row4.Item(15) = tglvch.ToString("yyyyMMddHHmmss")

                DsBuBe.Tables("DtJurTrx").Rows.Add(Row4)
            Loop
            MyReader2.Close()

        Catch myerror As Exception
            ' The connection is closed and the method returns, so the viewer keeps the report it
            ' showed before.
            MessageBox.Show("Error Code " & myerror.Message)
            MyConn2.Close()
            Exit Sub
        End Try

        ' After an error the Catch closes and returns, so no report is built from the rows
        ' gathered so far.
        MyConn2.Close()

        ' The tracking values are reset so the first sorted row always starts a new account.
        strkry2 = ""
        strkry = ""
        grssaldofin = 0
        grpsaldokol = 0
        ' Rows are walked in the report's sort order, so each account's rows sit together with its
        ' opening row first. strkry holds the account code of the previous row. A new code starts
        ' a fresh balance from that row alone. A repeated code adds to the running balance. Only D
        ' and K move the balance; any other jenis_sal adds nothing. Example for a
        ' D account: an opening debet of 1000 followed by a kredit of 300 gives balances of 1000
        ' then 700.
        For Each objRow1 As DataRow In DsBuBe.Tables("DtJurTrx").Select("", "cab,subrek,tgl,tglwkt,trno1,trno")
            ' Column 2 is already dashed, so Mid(..,9,2) picks the project part: "123-456-78-1234"
            ' gives "78". The matching project's "code - name" goes into column 14; with no match,
            ' column 14 is left unchanged.
            For Each ssp As DataRow In DtProyek.Select("Kode='" & Mid(objRow1.Item(2), 9, 2) & "'", "Kode")
                objRow1.Item(14) = ssp.Item(1) & " - " & ssp.Item(0)
                Exit For
            Next
            If strkry.Trim = objRow1.Item(2).ToString.Trim Then
                Select Case objRow1.Item(16).ToString.Trim
                    Case "D"
                        ' For a K account, an opening kredit of 500 followed by a debet of 200
                        ' gives balances of 500 and then 300.
                        grssaldofin += (objRow1.Item(8) - objRow1.Item(9))
                    Case "K"
                        grssaldofin += (objRow1.Item(9) - objRow1.Item(8))
                End Select
                objRow1.Item(13) = grssaldofin
            Else
                strstalbaw = objRow1.Item(20).ToString.Trim
                grssaldofin = 0
                Select Case objRow1.Item(16).ToString.Trim
                    Case "D"
                        grssaldofin = (objRow1.Item(8) - objRow1.Item(9))
                    Case "K"
                        grssaldofin = (objRow1.Item(9) - objRow1.Item(8))
                End Select
                grpsaldokol = 0

                ' The raw column 2 value is kept so the next row can be compared with this one.
                strkry = objRow1.Item(2)

                objRow1.Item(13) = grssaldofin
            End If
            ' This row's balance was already written to column 13 above. Zeroing debet and kredit
            ' afterwards keeps the opening amount in the balance only and out of the movement
            ' columns. grpsaldokol takes the opening amount, and kredit wins when both are
            ' nonzero.
            If objRow1.Item(7) = "Saldo Awal" Then
                If objRow1.Item(8) <> 0 Then
                    grpsaldokol = objRow1.Item(8)
                End If
                If objRow1.Item(9) <> 0 Then
                    grpsaldokol = objRow1.Item(9)
                End If
                objRow1.Item(8) = 0
                objRow1.Item(9) = 0

            End If
        Next

        objReport = New RptFrmGLBukuBesarPrint

        ' Builds the stamp "Printed by: USER\yyyyMMdd\HHmmss". Each part is padded to two digits
        ' through Right("00" & n, 2), so month 5 becomes "05".
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & _
               Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & _
               Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        objReport.SetDataSource(DsBuBe)
        ' The period shows both pickers as dd-MM-yyyy joined by "s/d".
        objReport.SetParameterValue("strperiod", "Periode : " & DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy"))
        objReport.SetParameterValue("strprinted", strprinted)
        ' strcab is empty when no project was picked or matched, so the header then names no
        ' project.
        objReport.SetParameterValue("strcab", strcab)

        'Assign the report object to the report viewer control on this form
        CRptV.Visible = True
        ' The old report source is disposed before it is replaced, so repeated previews don't keep
        ' earlier report objects alive.
        If CRptV.ReportSource IsNot objReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = objReport
        ' Only an intPrint of 1 shows the print and export buttons; any other value hides both.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

    End Sub
    ''' <summary>
    ''' Each key released in the start date copies it into the end date, so the range becomes a
    ''' single day until the end date is changed.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        DTPTgl2.Value = DTPTgl1.Value
    End Sub
End Class
