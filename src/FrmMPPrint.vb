' Prints one employee's appraisal for the current branch, looked up by the number typed in
' TBoxMPNo1, as a report in the CRptV viewer. Load reads department, section and position
' code/name pairs into in-memory tables. The text box's keyboard and mouse handlers check the
' number with FTampil1 (an appraisal exists in trhsmpfa) and FTampilnik (an active record exists
' in apk_pribadi). BtnPreview joins the appraisal to the personal record, turns codes into names
' through the Load tables, and fills one DSPersonalia row per result. It then binds that data set
' and a printed-by stamp to a RptFrmMP shown in the viewer.
Option Explicit On
Imports MySql.Data.MySqlClient
Public Class FrmMPPrint
#Region "Deklarasi"
    ''' <summary>
    ''' NorneMex1 supplies every connection through F_con, which takes server, user, password and
    ''' database name from the shared settings.
    ''' </summary>
    Dim NorneMex1 As New NorneMex, NorneMexTra1 As New ObteNiaTra
    Dim boobaru As Boolean
    ''' <summary>
    ''' strpes and strcons are public and can be set from outside the form.
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' Read only at the end of BtnPreview_Click: a value of 1 shows the viewer's print button, and
    ''' any other value, including the default 0, hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' DtDep, DtBagian and DtJab hold a name in column 0 and a code in column 1, as Load fills
    ''' them. BtnPreview matches on column 1 and shows column 0.
    ''' </summary>
    Dim DtDep As New DataTable, DtJab As New DataTable, DtBagian As New DataTable, DtBra As New DataTable
    ''' <summary>
    ''' This connection, mySQL and myCommand are used by FTampilnik. Load, FTampil1 and BtnPreview
    ''' declare locals with the same names, which hide these fields inside them.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL, strstssp, strnika, stipe As String
    Dim myCommand As MySqlCommand
#End Region

#Region "Form Perubahan"
    ''' <summary>
    ''' The number box gets focus every time the form becomes active, not only on first show, so
    ''' typing can start at once.
    ''' </summary>
    Private Sub FrmMPPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxMPNo1.Focus()
    End Sub

    ''' <summary>
    ''' Load needs the form to sit inside an FrmMain MDI parent, because the CType below fails for
    ''' any other parent. The lookups come from two databases: departments and sections from
    ''' StrdbMain, and positions from StrdbPersonalia.
    ''' </summary>
    Private Sub FrmMPPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim colkode, colnama, colkodetyp, colnamatyp, colshftid, colshftnama As DataColumn
        Dim colkodehol, colnamahol As DataColumn
        Dim mnf1 As DataRow
        Dim mycn As MySqlConnection
        Dim mySQL As String
        Dim myCommand As MySqlCommand
        Dim myTRHSLIP As MySqlDataReader
        With CType(MdiParent, FrmMain)
            ' The width is capped at 900 and shrinks to the parent's width when the parent is
            ' narrower. For example, a 760-wide parent gives a 760 x 504 form. The height is
            ' always 504.
            If .Width >= 900 Then
                Me.Size = New Size(900, 504)
            Else
                Me.Size = New Size(.Width, 504)
            End If
        End With

        'message warning
        TTips.SetToolTip(TBoxMPNo1, "<INPUT NO. MP> untuk panggil MP yang sudah ada" _
                       + vbNewLine + "<RightMouse> OR <F1> Daftar No. MP ")
        '
        'FISIK&TTRIBUT
        colkode = New DataColumn
        colnama = New DataColumn
        colkodetyp = New DataColumn
        colnamatyp = New DataColumn
        colshftid = New DataColumn
        colshftnama = New DataColumn
        colkodehol = New DataColumn
        colnamahol = New DataColumn
        colkode.Caption = "Kode"
        colnama.Caption = "Nama Cabang"
        ' DtBra gets its two columns here, name first and code second, matching the name/code
        ' order the other lookup tables are filled in.
        DtBra.Columns.Add(colnama)
        DtBra.Columns.Add(colkode)
        DtDep.Columns.Add(colkodetyp)
        DtDep.Columns.Add(colnamatyp)
        DtJab.Columns.Add(colshftid)
        DtJab.Columns.Add(colshftnama)
        DtBagian.Columns.Add(colkodehol)
        DtBagian.Columns.Add(colnamahol)
        Dim fcon As New ObteNiaTra
        mycn = New MySqlConnection
        ' F_con returns the connection that replaces the empty one created just above, so the rest
        ' of this block runs on the main database.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myTRHSLIP = myCommand.ExecuteReader
            Do While myTRHSLIP.Read
                ' A NULL code or name becomes an empty string. Such a row can never match a
                ' non-empty code in BtnPreview's lookups.
                Dim vbkode1 As String = IIf(IsDBNull(myTRHSLIP.Item("code")), "", myTRHSLIP.Item("code"))
                Dim vbnama1 As String = IIf(IsDBNull(myTRHSLIP.Item("name")), "", myTRHSLIP.Item("name"))

                mnf1 = DtDep.NewRow
                mnf1(0) = vbnama1
                mnf1(1) = vbkode1
                DtDep.Rows.Add(mnf1)
            Loop
            myTRHSLIP.Close()
            mySQL = "select name, code from master_bagian order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myTRHSLIP = myCommand.ExecuteReader
            Do While myTRHSLIP.Read
                Dim vbkode1 As String = IIf(IsDBNull(myTRHSLIP.Item("code")), "", myTRHSLIP.Item("code"))
                Dim vbnama1 As String = IIf(IsDBNull(myTRHSLIP.Item("name")), "", myTRHSLIP.Item("name"))
                mnf1 = DtBagian.NewRow
                mnf1(0) = vbnama1
                mnf1(1) = vbkode1
                DtBagian.Rows.Add(mnf1)
            Loop
            myTRHSLIP.Close()
        Catch ex As Exception
            ' A failure only shows a message. Whatever rows were read before it stay in the
            ' tables, and loading carries on with the positions query.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed outside the Try, so it runs on success and after a caught
        ' error. A new connection to the personnel database replaces it next.
        mycn.Close()
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            mySQL = "select name, code from master_jabatan order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myTRHSLIP = myCommand.ExecuteReader
            Do While myTRHSLIP.Read
                Dim vbkode1 As String = IIf(IsDBNull(myTRHSLIP.Item("code")), "", myTRHSLIP.Item("code"))
                Dim vbnama1 As String = IIf(IsDBNull(myTRHSLIP.Item("name")), "", myTRHSLIP.Item("name"))
                mnf1 = DtJab.NewRow
                mnf1(0) = vbnama1
                mnf1(1) = vbkode1
                DtJab.Rows.Add(mnf1)
            Loop
            myTRHSLIP.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
    End Sub
    ''' <summary>
    ''' Toggles the search panel between collapsed (height 30) and expanded (height 122). The
    ''' viewer's top padding moves with it, 44 or 130, so the report starts just under the panel.
    ''' Any height other than exactly 30 counts as expanded, so the next click collapses it.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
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

#End Region

#Region "FindBrw SHIFT"
    ''' <summary>
    ''' F1 opens the browse dialog from FrmMP, seeded with the current text, and puts the chosen
    ''' number in the box. Enter then validates whatever the box holds.
    ''' </summary>
    Private Sub TBoxMPNo1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxMPNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxMPNo1.Text = FrmMP.FBrw("nik", TBoxMPNo1.Text.Trim)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxMPNo1.Text.Trim <> "" Then
                ' A number with no appraisal for this branch sets the error, empties the box, and
                ' leaves before ErrProv.Clear, so the error icon stays visible. A found number, or
                ' an empty box, clears any earlier error.
                If FTampil1(TBoxMPNo1.Text.Trim) = False Then
                    ErrProv.SetError(TBoxMPNo1, "No. MP tidak ketemu")
                    TBoxMPNo1.Text = ""
                    TBoxMPNo1.Focus()
                    Exit Sub
                Else
                    TBoxMPNo1.Focus()
                End If
            End If
            TBoxMPNo1.Focus()
            ErrProv.Clear()
        End If
    End Sub
    ''' <summary>
    ''' A right click browses the same way as F1. Any non-empty text then queues an Enter keystroke,
    ''' which reaches the KeyUp handler later and runs the FTampil1 check there too.
    ''' </summary>
    Private Sub TBoxMPNo1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TBoxMPNo1.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxMPNo1.Text = FrmMP.FBrw("nik", TBoxMPNo1.Text.Trim)
        End If
        If TBoxMPNo1.Text.Trim <> "" Then
            TBoxMPNo1.Focus()
            SendKeys.Send("{ENTER}")
        End If
        If e.Button = MouseButtons.Right Then
            If TBoxMPNo1.Text.Trim <> "" Then
                ' After a right click the number must first pass the active-employee check. If it
                ' passes, boobaru is set to True when no appraisal exists yet for it and False
                ' when one does.
                If FTampilnik(TBoxMPNo1.Text.Trim) = False Then
                    ErrProv.SetError(TBoxMPNo1, "NIK tidak ketemu")
                    TBoxMPNo1.Text = ""
                    TBoxMPNo1.Focus()
                    Exit Sub
                Else
                    If FTampil1(TBoxMPNo1.Text.Trim) = False Then
                        boobaru = True
                    Else
                        boobaru = False
                    End If
                End If
            End If
            ErrProv.Clear()
        End If
    End Sub

#End Region

#Region "FUNGSI"
    ''' <summary>
    ''' Counts trhsmpfa rows for the current branch (strgbra) and the given number, and returns True
    ''' only when the count is above zero. The result defaults to False, so a query error, which
    ''' only shows a message, also counts as not found. The wait cursor is restored in every case.
    ''' </summary>
    Private Function FTampil1(ByVal strmpno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim mycn As New MySqlConnection
        Dim mySQL As String = ""
        Dim mycount As Integer
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim myTRHSLIP As MySqlDataReader, myCommand As MySqlCommand
        mySQL = "select count(`nik`) as jlh from trhsmpfa where `branch`=@branch and `nik` =@nik"
        mycount = 0
        FTampil1 = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@nik", strmpno)
            myTRHSLIP = myCommand.ExecuteReader
            Do While myTRHSLIP.Read
                ' count() returns exactly one row. A NULL count becomes 0, so a missing appraisal
                ' gives mycount 0 and a False result.
                mycount = IIf(IsDBNull(myTRHSLIP.Item("jlh")), 0, myTRHSLIP.Item("jlh"))
            Loop
            myTRHSLIP.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        If mycount > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function
    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when apk_pribadi has a person with this number whose pelamar flag is '1' and
    ''' whose tgl_mskkrj is on or before today. On a match it also writes the trimmed number back
    ''' into TBoxMPNo1. There is no As clause, so the result is an Object holding a Boolean, and
    ''' callers compare it with False. It uses the form-level connection and command fields rather
    ''' than locals.
    ''' </summary>
    Public Function FTampilnik(ByVal strnik As String)
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select distinct `nik`," +
            "`namek` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<='" + Now.Date.ToString("yyyyMMdd") + "' and `nik`=@nik"
        FTampilnik = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            Dim myTRHSH As MySqlDataReader = myCommand.ExecuteReader
            ' Any returned row, even a duplicate, sets the result to True. DISTINCT keeps one row
            ' per number and name pair.
            Do While myTRHSH.Read
                TBoxMPNo1.Text = strnik.Trim
                FTampilnik = True
            Loop
            myTRHSH.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' Builds the report data for the number in the box. It opens its own personnel connection,
    ''' reads the joined appraisal and personal rows, converts each one into a dtmpp row, then binds
    ''' the data set to a fresh RptFrmMP in the viewer. The viewer and stamp steps after the Try run
    ''' even when reading failed, so an error yields an empty or partial report rather than none.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim myRPT As RptFrmMP
        Dim DsP As DSPersonalia
        Dim mysql, strnamaunit, strprintby As String
        mysql = ""
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        DsP = New DSPersonalia
        Try
            mycn.Open()
            If TBoxMPNo1.Text.Trim = "" Then
                ' With an empty box the active-employee check runs. A miss sets the error and
                ' returns early, so it closes the connection and restores the cursor itself,
                ' because the cleanup further down is skipped.
                If FTampilnik(TBoxMPNo1.Text.Trim) = False Then
                    ErrProv.SetError(TBoxMPNo1, "NIK tidak ketemu")
                    TBoxMPNo1.Text = ""
                    TBoxMPNo1.Focus()
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' Joins each appraisal (a) to the personal record (b) with the same branch and
                ' number. The parameters restrict it to the current branch and the typed number.
                ' The three numbered groups 1, 2 and 3 of Sakit/Ijin/Alpa/Lambat and A1 to A7 are
                ' read per period below.
                mysql = "select distinct a.`dt_nilai`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`rekomendasi`,a.`gaji`,a.`fasilitas`,a.`dt_berhenti`," +
                    "a.`1Sakit`,a.`1Ijin`,a.`1Alpa`,a.`1Lambat`,a.`2Sakit`,a.`2Ijin`,a.`2Alpa`,a.`2Lambat`,a.`3Sakit`,a.`3Ijin`,a.`3Alpa`,a.`3Lambat`," +
                    "a.`1A1`,a.`1A2`,a.`1A3`,a.`1A4`,a.`1A5`,a.`1A6`,a.`1A7`,a.`2A1`,a.`2A2`,a.`2A3`,a.`2A4`,a.`2A5`,a.`2A6`,a.`2A7`,a.`3A1`,a.`3A2`,a.`3A3`,a.`3A4`,a.`3A5`,a.`3A6`,a.`3A7`," +
                    "a.`AP1`,a.`AP2`,a.`AP3`,a.`AP4`,a.`AP5`,a.`AP6`,a.`AP7`, a.`I_1`,a.`I_2`,a.`I_3`,a.`I_4`,a.`I_5`,a.`I_NilTot`,a.`I_1K`,a.`I_2K`,a.`I_3K`,a.`I_4K`,a.`I_5K`,a.`T1`,a.`T2`,a.`T3`,a.`T4`," +
                    "a.`T_1K`,a.`T_2K`,a.`T_3K`,a.`T_4K`,a.`T_SASARAN`,a.`dst`,b.`tgl_mskkrj`,b.`ms_percb`"
                mysql = mysql & "from `trhsmpfa` a, `apk_pribadi` b "
                mysql = mysql & "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch AND a.`nik`=@nik order by a.`nik`"
            End If
            Dim myTRHSH As MySqlDataReader, myCommand As MySqlCommand
            myCommand = New MySqlCommand(mysql, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@nik", TBoxMPNo1.Text.Trim)
            myTRHSH = myCommand.ExecuteReader
            ' Clearing the table first means repeated previews show only the latest lookup instead
            ' of piling up rows.
            DsP.Tables("dtmpp").Clear()
            Dim stramppr, strstsp, strlastnd, strnama, stkode, strcode, stranmtgh As String
            Dim stmsperc, stnik, stnamak, stdep, stbag, stjabat, strcbg, strbagian, straddr1, straddr2, straddr3, intjumper, intjumsiks, intjumalp, intjumijin, intjumterlb As String
            Dim stjmalp1, stjmalp2, stjmalp3, stjmvsic1, stjmvsic2, stjmvsic3, stjmvijin1, stjmvijin2, stjmvijin3, stjmvlambat As String
            Dim stjmp1sic, stjmp1alp, stjmp1ijn, stjmp1lam, stjmp2sic, stjmp2alp, stjmp2ijn, stjmp2lam, stjmp3sic, stjmp3alp, stjmp3ijn, stjmp3lam As String
            Dim stjmtotalp, stjmtosic, stjmtoijn, stjmtolam As String
            Dim stabsen11, stabsen12, stabsen13, stabsen14, stabsen15, stabsen16, stabsen17 As String, stabsen21, stabsen22, stabsen23, stabsen24, stabsen25, stabsen26, stabsen27 As String
            Dim stabsen31, stabsen32, stabsen33, stabsen34, stabsen35, stabsen36, stabsen37 As String
            Dim sstabpert1, sstabpert2, sstabpert3, sstabpert4, sstabpert5, sstabpert6, sstabpert7 As String
            Dim strpesan1, strpesan2, strpesan3, strpesan4 As String, dtmspercob, dtmskeluar, dtm3blnksnd, dtmsprocb, tglsekarang As Date, strdtmprokb, strdtmsprocb As String
            Dim intsms, intska, intstgh, intbln, inthr, intthn As Integer, strtgltriwulan As String
            Dim dwbagian, dwcabang, dwdep, dwjabatan As DataRow
            Dim fasilitas, addr1, addr2, addr3, namacab, strtprsh, strbrg As String, intgaji, invsiklgnlmb, invijinlmbt, intviklgnsd, intvijinsd, invsikapnutbg, strsstau As String
            Dim str1sakit, str1ijin, str1alpa, str1lambat, str2sakit, str2ijin, str2alpa, str2lambat, str3sakit, str3ijin, str3alpa, str3lambat As String
            Dim strIp1110, strI1P2, strI1P3, strI1P4, strI1P5, strITLP, strI1P12, strI1P22, strI1P32, strI1P42, strI1P52 As String
            Dim strtot1k, strtot1av, strtot1i, strtot1s, strtot1l, strtot2k, strtottog As String, strcabn, strdep, strjabat, strbag As String
            Dim strtot2av, strtot2i, strtot2s, strtot2l, strtot3k, strtot3av, strtot3i, strtot3s, strtot3l, strttl1k, strttl1av, strttl1i, strttl1s, strttl1l, strttl2k, strttl2av, strttl2i, strttl2s, strttl2l, strttl3k, strttl3av, strttl3i, strttl3s, strttl3l, strtotperc, strtotperi As String
            Dim str1vs1k, str1vs2k, str1vs3k, str1vs4k, strtot2sk, strtot3sk, strtot2ij, strtot3ij, strtot2lm, strtot3lm, strtotperk As String
            Dim str1Avalp, str1Asakt, str1Aijin, str1Alam, str2Avalp, str2Asakt, str2Aijin, str2Alam, str3Avalp, str3Asakt, str3Aijin, str3Alam, strttlAalp, strttlAsakt, strttlAijin As String
            Dim sttotalAlam, sip1s, sip2s, strip3s, str1Ic1s, str1Ic2s, str1Ic3s, str1Ic4s, str1Ic5s, stri1CB1K, stri1CB2K, stri1CB3K, stri1CB4K, stri1CB5K As String
            Dim stt1K, stt1s, stt1ijn, stt1lm, stt2K, stt2s, stt2ijn, stt2lm, stt3K, stt3s, stt3ijn, stt3lm, stttCB1K, stttCB2K, stttCB3K, stttCB4K As String
            Dim strIc1s, strIc2s, strIc3s, strIc4s, strIc5s, stsasaran, sttotalQty As String, dblIc1s, dblIc2s, dblIc3s, dblIc4s, dblIc5s, dbltott As Decimal, dbltots, dbltotk As Decimal
            Dim stTs1k, stTs1s, stTs1ijn, stTs1lm, stTs2k, stTs2s, stTs2ijn, stTs2lm, stTs3k, stTs3s, stTs3ijn, stTs3lm As String
            While myTRHSH.Read
                ' The appraisal screen always writes both of its dates. An employee with no start
                ' date gets today's, as the appraisal screen shows it.
                dtmsprocb = myTRHSH.Item("dt_nilai") : dtmspercob = myTRHSH.Item("dt_berhenti") : dtmskeluar = IIf(IsDBNull(myTRHSH.Item("tgl_mskkrj")), Now, myTRHSH.Item("tgl_mskkrj"))
                ' ms_percb is kept as text, and only the exact value "1" changes the end-date rule
                ' below.
                strdtmprokb = IIf(IsDBNull(myTRHSH.Item("ms_percb")), "", myTRHSH.Item("ms_percb"))
                stnik = IIf(IsDBNull(myTRHSH.Item("nik")), "", myTRHSH.Item("nik"))
                stnamak = IIf(IsDBNull(myTRHSH.Item("namek")), "", myTRHSH.Item("namek"))
                stdep = IIf(IsDBNull(myTRHSH.Item("cd_dep")), "", myTRHSH.Item("cd_dep"))
                stjabat = IIf(IsDBNull(myTRHSH.Item("cd_jab")), "", myTRHSH.Item("cd_jab"))
                stbag = IIf(IsDBNull(myTRHSH.Item("cd_bagian")), "", myTRHSH.Item("cd_bagian"))
                sstabpert4 = IIf(IsDBNull(myTRHSH.Item("rekomendasi")), "", myTRHSH.Item("rekomendasi"))
                ' Numeric columns are read with GetInt32 but stored in String variables. A NULL
                ' therefore becomes the text "0", while NULL text columns become "".
                intgaji = If(IsDBNull(myTRHSH.Item("gaji")), 0, myTRHSH.GetInt32("gaji"))
                fasilitas = IIf(IsDBNull(myTRHSH.Item("fasilitas")), "", myTRHSH.Item("fasilitas"))
                str1sakit = If(IsDBNull(myTRHSH.Item("1Sakit")), 0, myTRHSH.GetInt32("1sakit"))
                str1ijin = If(IsDBNull(myTRHSH.Item("1ijin")), 0, myTRHSH.GetInt32("1ijin"))
                str1alpa = If(IsDBNull(myTRHSH.Item("1Alpa")), 0, myTRHSH.GetInt32("1Alpa"))
                str1lambat = If(IsDBNull(myTRHSH.Item("1Lambat")), 0, myTRHSH.GetInt32("1Lambat"))
                str2sakit = If(IsDBNull(myTRHSH.Item("2Sakit")), 0, myTRHSH.GetInt32("2Sakit"))
                str2ijin = If(IsDBNull(myTRHSH.Item("2Ijin")), 0, myTRHSH.GetInt32("2Ijin"))
                str2alpa = If(IsDBNull(myTRHSH.Item("2Alpa")), 0, myTRHSH.GetInt32("2Alpa"))
                str2lambat = If(IsDBNull(myTRHSH.Item("2Lambat")), 0, myTRHSH.GetInt32("2Lambat"))
                str3sakit = If(IsDBNull(myTRHSH.Item("3Sakit")), 0, myTRHSH.GetInt32("3Sakit"))
                str3ijin = If(IsDBNull(myTRHSH.Item("3Ijin")), 0, myTRHSH.GetInt32("3Ijin"))
                str3alpa = If(IsDBNull(myTRHSH.Item("3Alpa")), 0, myTRHSH.GetInt32("3Alpa"))
                str3lambat = If(IsDBNull(myTRHSH.Item("3Lambat")), 0, myTRHSH.GetInt32("3Lambat"))
                stabsen11 = If(IsDBNull(myTRHSH.Item("1A1")), 0, myTRHSH.GetInt32("1A1"))
                stabsen12 = If(IsDBNull(myTRHSH.Item("1A2")), 0, myTRHSH.GetInt32("1A2"))
                stabsen13 = If(IsDBNull(myTRHSH.Item("1A3")), 0, myTRHSH.GetInt32("1A3"))
                stabsen14 = If(IsDBNull(myTRHSH.Item("1A4")), 0, myTRHSH.GetInt32("1A4"))
                stabsen15 = If(IsDBNull(myTRHSH.Item("1A5")), 0, myTRHSH.GetInt32("1A5"))
                stabsen16 = If(IsDBNull(myTRHSH.Item("1A6")), 0, myTRHSH.GetInt32("1A6"))
                stabsen17 = If(IsDBNull(myTRHSH.Item("1A7")), 0, myTRHSH.GetInt32("1A7"))

                stabsen21 = If(IsDBNull(myTRHSH.Item("2A1")), 0, myTRHSH.GetInt32("2A1"))
                stabsen22 = If(IsDBNull(myTRHSH.Item("2A2")), 0, myTRHSH.GetInt32("2A2"))
                stabsen23 = If(IsDBNull(myTRHSH.Item("2A3")), 0, myTRHSH.GetInt32("2A3"))
                stabsen24 = If(IsDBNull(myTRHSH.Item("2A4")), 0, myTRHSH.GetInt32("2A4"))
                stabsen25 = If(IsDBNull(myTRHSH.Item("2A5")), 0, myTRHSH.GetInt32("2A5"))
                stabsen26 = If(IsDBNull(myTRHSH.Item("2A6")), 0, myTRHSH.GetInt32("2A6"))
                stabsen27 = If(IsDBNull(myTRHSH.Item("2A7")), 0, myTRHSH.GetInt32("2A7"))

                stabsen31 = If(IsDBNull(myTRHSH.Item("3A1")), 0, myTRHSH.GetInt32("3A1"))
                stabsen32 = If(IsDBNull(myTRHSH.Item("3A2")), 0, myTRHSH.GetInt32("3A2"))
                stabsen33 = If(IsDBNull(myTRHSH.Item("3A3")), 0, myTRHSH.GetInt32("3A3"))
                stabsen34 = If(IsDBNull(myTRHSH.Item("3A4")), 0, myTRHSH.GetInt32("3A4"))
                stabsen35 = If(IsDBNull(myTRHSH.Item("3A5")), 0, myTRHSH.GetInt32("3A5"))
                stabsen36 = If(IsDBNull(myTRHSH.Item("3A6")), 0, myTRHSH.GetInt32("3A6"))
                stabsen37 = If(IsDBNull(myTRHSH.Item("3A7")), 0, myTRHSH.GetInt32("3A7"))

                strpesan1 = IIf(IsDBNull(myTRHSH.Item("AP1")), "", myTRHSH.Item("AP1"))
                strpesan2 = IIf(IsDBNull(myTRHSH.Item("AP2")), "", myTRHSH.Item("AP2"))
                strpesan3 = IIf(IsDBNull(myTRHSH.Item("AP3")), "", myTRHSH.Item("AP3"))
                strpesan4 = IIf(IsDBNull(myTRHSH.Item("AP4")), "", myTRHSH.Item("AP4"))
                sstabpert1 = IIf(IsDBNull(myTRHSH.Item("AP5")), "", myTRHSH.Item("AP5"))
                sstabpert2 = IIf(IsDBNull(myTRHSH.Item("AP6")), "", myTRHSH.Item("AP6"))
                sstabpert3 = IIf(IsDBNull(myTRHSH.Item("AP7")), "", myTRHSH.Item("AP7"))
                ' Each total adds the same column across the three periods, with NULL counted as
                ' 0. For example, Alpa values 2, NULL and 1 give 3.
                intjumalp = (If(IsDBNull(myTRHSH.Item("1Alpa")), 0, myTRHSH.GetInt32("1Alpa")) + If(IsDBNull(myTRHSH.Item("2Alpa")), 0, myTRHSH.GetInt32("2Alpa")) + If(IsDBNull(myTRHSH.Item("3Alpa")), 0, myTRHSH.GetInt32("3Alpa")))
                intjumsiks = (If(IsDBNull(myTRHSH.Item("1Sakit")), 0, myTRHSH.GetInt32("1sakit")) + If(IsDBNull(myTRHSH.Item("2Sakit")), 0, myTRHSH.GetInt32("2sakit")) + If(IsDBNull(myTRHSH.Item("3Sakit")), 0, myTRHSH.GetInt32("3sakit")))
                intjumijin = (If(IsDBNull(myTRHSH.Item("1ijin")), 0, myTRHSH.GetInt32("1ijin")) + If(IsDBNull(myTRHSH.Item("2ijin")), 0, myTRHSH.GetInt32("2ijin")) + If(IsDBNull(myTRHSH.Item("3ijin")), 0, myTRHSH.GetInt32("3ijin")))
                intjumterlb = (If(IsDBNull(myTRHSH.Item("1Lambat")), 0, myTRHSH.GetInt32("1Lambat")) + If(IsDBNull(myTRHSH.Item("2Lambat")), 0, myTRHSH.GetInt32("2Lambat")) + If(IsDBNull(myTRHSH.Item("3Lambat")), 0, myTRHSH.GetInt32("3Lambat")))
                'nilaii
                strIc1s = If(IsDBNull(myTRHSH.Item("I_1")), 0, myTRHSH.GetInt32("I_1"))
                strIc2s = If(IsDBNull(myTRHSH.Item("I_2")), 0, myTRHSH.GetInt32("I_2"))
                strIc3s = If(IsDBNull(myTRHSH.Item("I_3")), 0, myTRHSH.GetInt32("I_3"))
                strIc4s = If(IsDBNull(myTRHSH.Item("I_4")), 0, myTRHSH.GetInt32("I_4"))
                strIc5s = If(IsDBNull(myTRHSH.Item("I_5")), 0, myTRHSH.GetInt32("I_5"))
                sttotalQty = If(IsDBNull(myTRHSH.Item("I_NilTot")), 0, myTRHSH.GetInt32("I_NilTot"))

                stri1CB1K = IIf(IsDBNull(myTRHSH.Item("I_1K")), "", myTRHSH.Item("I_1K"))
                stri1CB2K = IIf(IsDBNull(myTRHSH.Item("I_2K")), "", myTRHSH.Item("I_2K"))
                stri1CB3K = IIf(IsDBNull(myTRHSH.Item("I_3K")), "", myTRHSH.Item("I_3K"))
                stri1CB4K = IIf(IsDBNull(myTRHSH.Item("I_4K")), "", myTRHSH.Item("I_4K"))
                stri1CB5K = IIf(IsDBNull(myTRHSH.Item("I_5K")), "", myTRHSH.Item("I_5K"))
                stt1K = If(IsDBNull(myTRHSH.Item("T1")), 0, myTRHSH.GetInt32("T1"))
                stt2K = If(IsDBNull(myTRHSH.Item("T2")), 0, myTRHSH.GetInt32("T2"))
                stt3K = If(IsDBNull(myTRHSH.Item("T3")), 0, myTRHSH.GetInt32("T3"))
                stttCB1K = If(IsDBNull(myTRHSH.Item("T4")), 0, myTRHSH.GetInt32("T4"))
                stttCB2K = IIf(IsDBNull(myTRHSH.Item("T_1K")), "", myTRHSH.Item("T_1K"))
                stttCB3K = IIf(IsDBNull(myTRHSH.Item("T_2K")), "", myTRHSH.Item("T_2K"))
                stttCB4K = IIf(IsDBNull(myTRHSH.Item("T_3K")), "", myTRHSH.Item("T_3K"))
                stsasaran = IIf(IsDBNull(myTRHSH.Item("T_4K")), "", myTRHSH.Item("T_4K"))
                ' T_SASARAN is the one score read as Decimal instead of Int32, so fractional
                ' values survive into the row.
                stTs1k = If(IsDBNull(myTRHSH.Item("T_SASARAN")), 0, myTRHSH.GetDecimal("T_SASARAN"))

                ' The dtmsperc control on the form is set as a side effect. With ms_percb "1" it
                ' is three months after the start date tgl_mskkrj. AddMonths moves to the last
                ' valid day when needed, so a start on the 31st of a month lands on the 30th when
                ' the target month is shorter. With any other value it is the start date itself.
                If strdtmprokb = "1" Then
                    dtmsperc.Value = dtmskeluar.AddMonths(3)
                Else
                    dtmsperc.Value = dtmskeluar
                End If
                ' Puts a dash before the last four characters, so 123456789 becomes 12345-6789. A
                ' number shorter than four characters raises an error here, which the Catch below
                ' reports, and no further rows are added.
                stnik = Microsoft.VisualBasic.Left(stnik, stnik.Length - 4) & "-" & Microsoft.VisualBasic.Right(stnik, 4)
                ' Day and month are padded to two digits, so day 5 of month 3 prints as 05/03
                ' followed by the four-digit year.
                strtgltriwulan = Microsoft.VisualBasic.Right("00" & dtmskeluar.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & dtmskeluar.Month, 2) & "/" & dtmskeluar.Year
                ' The control's date goes out as ddMMyyyy and is read back by position. intthn
                ' takes characters 1-2 (the day), intbln characters 3-4 (the month) and inthr the
                ' last four (the year), which DateSerial takes as year, month, day. The result is
                ' the same calendar date without a time part.
                strstsp = dtmsperc.Value.ToString("ddMMyyyy")
                intthn = Microsoft.VisualBasic.Left(strstsp, 2)
                intbln = Microsoft.VisualBasic.Mid(strstsp, 3, 2)
                inthr = Microsoft.VisualBasic.Right(strstsp, 4)
                tglsekarang = DateSerial(inthr, intbln, intthn)
                strlastnd = Microsoft.VisualBasic.Right("00" & tglsekarang.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & tglsekarang.Month, 2) & "/" & tglsekarang.Year

                ' dt_berhenti is printed in the same padded day/month/year form as the other two
                ' dates.
                strdtmsprocb = Microsoft.VisualBasic.Right("00" & dtmspercob.Day, 2) & "/" & Microsoft.VisualBasic.Right("00" & dtmspercob.Month, 2) & "/" & dtmspercob.Year
                ' Each code is replaced by the name of the first lookup row whose trimmed code
                ' matches. A code with no match is left as the code, and an empty code skips the
                ' search.
                If stdep <> "" Then
                    For Each dwdep In DtDep.Rows
                        If dwdep(1).ToString.Trim = stdep.Trim Then
                            stdep = dwdep(0)
                            Exit For
                        End If
                    Next
                End If
                If stbag <> "" Then
                    For Each dwbagian In DtBagian.Rows
                        If dwbagian(1).ToString.Trim = stbag.Trim Then
                            stbag = dwbagian(0)
                            Exit For
                        End If
                    Next
                End If
                If stjabat <> "" Then
                    For Each dwjabatan In DtJab.Rows
                        If dwjabatan(1).ToString.Trim = stjabat.Trim Then
                            stjabat = dwjabatan(0)
                            Exit For
                        End If
                    Next
                End If
                dbltotk = CDec(strIc1s) + CDec(strIc2s) + CDec(strIc3s) + CDec(strIc4s) + CDec(strIc5s)
                dbltots = CDec(stt1K) + CDec(stt2K) + CDec(stt3K) + CDec(stttCB1K)

                ' Column 2 always gets this fixed heading text, whatever the branch.
                stranmtgh = "PERUSAHAAN CONTOH SEJAHTERA"
                Dim crow As DataRow
                crow = DsP.Tables("dtmpp").NewRow
                ' Only the listed positions are filled, and the skipped ones keep their defaults.
                ' Each group of four holds an item's period 1, 2 and 3 values and then its AP
                ' note. Items 1 to 3 sit at 40-51, item 6 at 52, item 5 at 56, item 7 at 60 and
                ' item 4 at 84, so the report layout must follow these exact indexes.
                crow(0) = stnik : crow(1) = stnamak : crow(2) = stranmtgh : crow(3) = stdep : crow(4) = strtgltriwulan : crow(5) = strlastnd
                crow(6) = stjabat : crow(8) = str1alpa : crow(10) = str2alpa : crow(12) = str3alpa
                crow(14) = intjumalp : crow(16) = str1sakit : crow(18) = str2sakit : crow(20) = str3sakit : crow(22) = intjumsiks
                crow(24) = str1ijin : crow(26) = str2ijin : crow(28) = str3ijin : crow(30) = intjumijin

                crow(32) = str1lambat : crow(34) = str2lambat : crow(36) = str3lambat : crow(38) = intjumterlb
                crow(40) = stabsen11 : crow(41) = stabsen21 : crow(42) = stabsen31 : crow(43) = strpesan1
                crow(44) = stabsen12 : crow(45) = stabsen22 : crow(46) = stabsen32 : crow(47) = strpesan2
                crow(48) = stabsen13 : crow(49) = stabsen23 : crow(50) = stabsen33 : crow(51) = strpesan3
                crow(52) = stabsen16 : crow(53) = stabsen26 : crow(54) = stabsen36 : crow(55) = sstabpert2
                crow(56) = stabsen15 : crow(57) = stabsen25 : crow(58) = stabsen35 : crow(59) = sstabpert1
                crow(84) = stabsen14 : crow(85) = stabsen24 : crow(86) = stabsen34 : crow(87) = strpesan4
                crow(60) = stabsen17 : crow(61) = stabsen27 : crow(62) = stabsen37 : crow(63) = sstabpert3
                crow(88) = sstabpert4 : crow(89) = intgaji : crow(90) = fasilitas : crow(91) = strdtmsprocb
                crow(92) = strIc1s : crow(93) = stri1CB1K : crow(94) = strIc2s : crow(95) = stri1CB2K : crow(96) = strIc3s : crow(97) = stri1CB3K : crow(98) = strIc4s : crow(99) = stri1CB4K : crow(100) = strIc5s : crow(101) = stri1CB5K : crow(102) = dbltotk : crow(103) = sttotalQty
                crow(104) = stt1K : crow(105) = stttCB2K : crow(106) = stt2K : crow(107) = stttCB3K : crow(108) = stt3K : crow(109) = stttCB4K : crow(110) = stttCB1K : crow(111) = stsasaran : crow(112) = dbltots : crow(113) = stTs1k
                ' DataSet table names are matched without regard to case here, so DtMpp is the
                ' same dtmpp table cleared above.
                DsP.Tables("DtMpp").Rows.Add(crow)
            End While
            myTRHSH.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' This close is outside the Try, so it also runs after a reading error. A new report
        ' object is built on every preview.
        mycn.Close()
        myRPT = New RptFrmMP
        ' The stamp is user, then yyyyMMdd, then the time, separated by backslashes. The month,
        ' day, hours, minutes and seconds are padded, so 9:05:07 gives "090507".
        strprintby = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year &
        Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) &
        "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The data set is bound before the parameter is set. The report needs a strprinted
        ' parameter to receive the stamp.
        myRPT.SetDataSource(DsP)
        myRPT.SetParameterValue("strprinted", strprintby)
        CRptV.Visible = True
        ' The earlier report is disposed before being replaced, so repeated previews do not keep
        ' old report objects alive. The check skips it when the same object is already shown.
        If CRptV.ReportSource IsNot myRPT AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = myRPT
        ' Whether printing is allowed comes only from intfprint, which the caller sets before the
        ' button is clicked.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
