' Builds and previews a printed employee evaluation. On load the form fills in-memory lookup
' tables that pair names with codes. The employee number box is checked against the personnel
' table when Enter is pressed, or after a browse dialog opened with F1 or the right mouse button.
' The preview button reads the evaluation row for the current branch, the trimmed employee number
' and the date in Dtpev, and turns stored codes into names through the lookup tables. It writes
' one row into the DtEk table of a fresh DSPersonalia dataset, and the row's type column picks
' which of two Crystal report classes displays it. Load must run before preview or browse, because
' both read the tables it fills.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.DataRow
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class FrmEkPrint
    ''' <summary>
    ''' Set by the key and mouse handlers after the employee is found: True when FTampil1 finds no
    ''' trhsekfa row for that employee in the current branch, False when it finds one.
    ''' </summary>
    Dim boobaru As Boolean
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Used by FTampilnik together with the mySQL and myCommand fields; each call replaces it with
    ''' a fresh connection from F_con.
    ''' </summary>
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL As String
    Dim strstssp As String
    Dim strnika As String
    Dim stipe As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    Public strpes As String
    Public strcons As String
    ''' <summary>
    ''' Set by the caller before a preview. Only the value 1 shows the report viewer's print button;
    ''' any other value, including the default 0, hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Lookup tables with a display name at column 0 and a code at column 1. BtnPreview_Click and
    ''' the evaluation browse grid match a stored code against trimmed column 1 and show column 0 in
    ''' its place.
    ''' </summary>
    Private DtDep As New DataTable
    Private DtJab As New DataTable
    Private DtBagian As New DataTable
    Private DtBra As New DataTable
    ''' <summary>
    ''' Puts the caret in the employee number box each time the form becomes active, so typing, F1
    ''' and Enter go straight to it.
    ''' </summary>
    Private Sub FrmEkPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxEkNo1.Focus()
    End Sub

    ''' <summary>
    ''' Sizes the form to 900 wide, or to the MDI parent's width when that is narrower, then fills
    ''' the lookup tables. The cast of MdiParent to FrmMain requires the form to be opened as an MDI
    ''' child of that window.
    ''' </summary>
    Private Sub FrmEkPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyFrmMain As FrmMain = Me.MdiParent
        If MyFrmMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MyFrmMain.Width, 504)
        End If

        ' The tooltip names both ways of opening the browse list, the right mouse button and F1,
        ' which the MouseDown and KeyUp handlers provide.
        TTips.SetToolTip(Me.TBoxEkNo1, "<INPUT NO. EK> untuk panggil EK yang sudah ada" + vbCrLf + "<RightMouse> OR <F1> Daftar No. EK ")
        ' The columns are given no names; only their positions matter, because every lookup reads
        ' index 0 for the name and index 1 for the code.
        Dim DColdep As New DataColumn
        Dim DColBra As New DataColumn
        Dim DColnamedep As New DataColumn
        Dim DColnik As New DataColumn
        Dim DColnamek As New DataColumn
        Dim DColkdBagian As New DataColumn
        Dim DColkdjab As New DataColumn
        Dim DColkddep As New DataColumn
        DColBra.Caption = "Kode"
        DColdep.Caption = "Nama Cabang"

        DtBra.Columns.Add(DColdep)
        DtBra.Columns.Add(DColBra)
        DtDep.Columns.Add(DColnamedep)
        DtDep.Columns.Add(DColkddep)
        DtJab.Columns.Add(DColnamek)
        DtJab.Columns.Add(DColkdjab)
        DtBagian.Columns.Add(DColnik)
        DtBagian.Columns.Add(DColkdBagian)
        Dim NorneMexTraLoad As New ObteNiaTra

        'isi Dt Dep
        Dim mynConn As New MySql.Data.MySqlClient.MySqlConnection
        ' Department and branch lists come from the main database and jabatan from the personnel
        ' database, so two connections are opened in turn. A failing query shows its message and
        ' leaves its table with whatever rows were read before the error.
        mynConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim myQry As String
        Dim mynCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim myRd As MySql.Data.MySqlClient.MySqlDataReader
        Dim drbra As DataRow
        Dim drdep As DataRow, jabdrr As DataRow
        Dim strKd As String
        Dim strnm As String
        Try
            mynConn.Open()
            myQry = "select name, code from master_department order by name"
            mynCmd = New MySql.Data.MySqlClient.MySqlCommand(myQry, mynConn)
            myRd = mynCmd.ExecuteReader
            While myRd.Read
                ' A NULL code or name becomes an empty string. IIf evaluates both branches, which
                ' does no harm here because the reader's indexer returns DBNull for a NULL column
                ' instead of throwing.
                strKd = IIf(IsDBNull(myRd("code")), "", myRd("code"))
                strnm = IIf(IsDBNull(myRd("name")), "", myRd("name"))
                drdep = DtDep.NewRow
                drdep(0) = strnm
                drdep(1) = strKd
                DtDep.Rows.Add(drdep)
            End While
            myRd.Close()

            myQry = "select name, code from master_branch order by name"
            mynCmd = New MySql.Data.MySqlClient.MySqlCommand(myQry, mynConn)
            myRd = mynCmd.ExecuteReader
            While myRd.Read
                strKd = IIf(IsDBNull(myRd("code")), "", myRd("code"))
                strnm = IIf(IsDBNull(myRd("name")), "", myRd("name"))
                drbra = DtBra.NewRow
                drbra(0) = strnm
                drbra(1) = strKd
                DtBra.Rows.Add(drbra)
            End While
            myRd.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        ' Closed after the Try block so the connection is released whether or not the queries
        ' succeeded; the same pattern follows the jabatan query.
        mynConn.Close()

        mynConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Try
            mynConn.Open()
            myQry = "select name, code from master_jabatan order by name"
            mynCmd = New MySql.Data.MySqlClient.MySqlCommand(myQry, mynConn)
            myRd = mynCmd.ExecuteReader
            While myRd.Read
                strKd = IIf(IsDBNull(myRd("code")), "", myRd("code"))
                strnm = IIf(IsDBNull(myRd("name")), "", myRd("name"))
                jabdrr = DtJab.NewRow
                jabdrr(0) = strnm
                jabdrr(1) = strKd
                DtJab.Rows.Add(jabdrr)
            End While
            myRd.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        mynConn.Close()
    End Sub

    ''' <summary>
    ''' Reads one evaluation and shows it as a report. The query parameters are the branch from
    ''' NorneMexMod.strgbra, the trimmed box text and the Dtpev date. Codes are translated through
    ''' the lookup tables, and the type column decides which DtEk columns are filled and which
    ''' report class displays them.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        'munculkan preview ek
        Dim myConn As New MySql.Data.MySqlClient.MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        strnika = TBoxEkNo1.Text.Trim

        Dim dataset1 As DSPersonalia
        Dim tmp_dtrdis, tmp_dtev As Date
        Dim strdtev As String
        Dim tmp_dtmsk, tmp_dtnaik As Date

        Dim strSQL As String, myReader As MySql.Data.MySqlClient.MySqlDataReader
        Dim strtype, strtipe, stralasan, strMonthly, strWeekly, strDaily, tmpnik, strKdBra, tmplevel, tmpjbtn, tmpdep, tmpbag, tmpJab, _
        tmpdtmsk As String
        Dim dKN_Har, dKN_Mgg, dKN_Bln, strKN_HarK, strKN_MggK, strKN_BlnK, strKN_NilTot As String
        Dim strKS_Target1, strKS_Target2, strKS_Target3, strKS_Target4, strKS_Target5, strKS_Real1, strKS_Real2, strKS_Real3, strKS_Real4, _
        strKS_Real5, strKS_Nil1, strKS_Nil2, strKS_Nil3, strKS_Nil4, strKS_Nil5, strKS_NilTot As String
        Dim dT_1, dT_2, dT_3, dT_4, dT_5, strT_1K, strT_2K, strT_3K, strT_4K, strT_5K, dT_NilTot As String
        Dim dI_1, dI_2, dI_3, dI_4, strI_1K, strI_2K, strI_3K, strI_4K, dI_NilTot As String
        Dim dPS_1, dPS_2, dPS_3, strPS_1K, strPS_2K, strPS_3K, dPS_NilTot As String
        Dim dPN_1, dPN_2, strPN_1K, strPN_2K, dPN_NilTot As String
        Dim stRPosisi, stRpromisi_ke, stRpindah_ke, dRGaji, stRpelatihan, stRlain As String
        Dim stRpelatihan_name, stRpromosi_name, stRpindah_name As String
        Dim Row1, Row2, Row3, Row4, Row5 As DataRow
        Dim dKS_Target1, dKS_Real1, dKS_Perc1, dKS_Target2, dKS_Real2, dKS_Perc2, dKS_Target3, dKS_Real3, dKS_Perc3, dKS_Target4, _
        dKS_Real4, dKS_Perc4, dKS_Target5, dKS_Real5, dKS_Perc5 As Decimal
        Dim dKS_NilSum, dT_Sum, dI_Sum, dPS_Sum, dNilTot As Decimal
        Dim Row6 As DataRow
        Dim dKN_Sum, Total, TotT, TotPN, TotNil As Decimal
        Dim repsales As RptFrmEksales
        Dim rptnonsales As RptFrmEknonsales
        Dim strprnt As String

        ' Only the date part is sent, as yyyy-MM-dd text, so a picker value that carries a time of
        ' day still matches the evaluation stored for that day.
        strdtev = Dtpev.Value.Date.ToString("yyyy-MM-dd")
        strSQL = ""
        myConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        'isi temporary table
        dataset1 = New DSPersonalia
        myConn.Open()
        ' With an empty box, FTampilnik is asked about the empty number. If there is no match, the
        ' error provider marks the box and the click ends before any report query runs.
        If TBoxEkNo1.Text.Trim = "" Then
            If FTampilnik(TBoxEkNo1.Text.Trim) = False Then
                ErrProv.SetError(TBoxEkNo1, "NIK tidak ketemu")
                TBoxEkNo1.Text = ""
                TBoxEkNo1.Focus()
                Exit Sub
            End If
        Else
            ' The columns are listed by name because the loop below reads them by name. The join
            ' on branch and nik adds the employee name namek from apk_pribadi.
            strSQL = "select distinct a.`type`,a.`dt_evaluasi`,a.`dt_mulai`, a.`dt_naik_gaji`,a.`nik`,b.`namek`,a.`penyelia`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`alasan`,a.`KS_Target1`,a.`KS_Target2`,a.`KS_Target3`,a.`KS_Target4`,a.`KS_Target5`,a.`KS_Real1`,a.`KS_Real2`,a.`KS_Real3`,a.`KS_Real4`,a.`KS_Real5`,a.`KS_Nil1`,a.`KS_Nil2`,a.`KS_Nil3`,a.`KS_Nil4`,a.`KS_Nil5`,a.`KS_NilTot`,a.`KN_Har`,a.`KN_Mgg`,a.`KN_Bln`,a.`KN_HarK`,a.`KN_MggK`,a.`KN_BlnK`,a.`KN_NilTot`,a.`T_1`,a.`T_2`,a.`T_3`,a.`T_4`,a.`T_5`,a.`T_1K`,a.`T_2K`,a.`T_3K`,a.`T_4K`,a.`T_5K`,a.`T_NilTot`,a.`I_1`,a.`I_2`,a.`I_3`,a.`I_4`,a.`I_1K`,a.`I_2K`,a.`I_3K`,a.`I_4K`,a.`I_NilTot`,a.`PS_1`,a.`PS_2`,a.`PS_3`,a.`PS_1K`,a.`PS_2K`,a.`PS_3K`,a.`PS_NilTot`,a.`PN_1`,a.`PN_2`,a.`PN_1K`,a.`PN_2K`,a.`PN_NilTot`,a.`R_Posisi`,a.`R_promisi_ke`,a.`R_pindah_ke`,a.`R_Gaji`,a.`R_pelatihan`,a.`R_lain`,a.`R_dtdiskusi`,a.`gaji_terakhir`  "
            strSQL = strSQL + "from `trhsekfa` a, `apk_pribadi` b " _
                   + "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch " _
                    + "AND a.`nik` =@nik and a.`dt_evaluasi` = @dtev " _
                    + "order by a.`dt_evaluasi`,b.`namek`"
        End If
        Dim mynCmd As New MySql.Data.MySqlClient.MySqlCommand(strSQL, myConn)
        mynCmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
        mynCmd.Parameters.AddWithValue("@nik", strnika)
        mynCmd.Parameters.AddWithValue("@dtev", strdtev)
        myReader = mynCmd.ExecuteReader
        ' Cleared before filling so that the report sees only rows read by this click.
        dataset1.Tables("DtEk").Clear()
        strKdBra = NorneMexMod.strgbra
        ' After the loop, strtype holds the type of the last row read and picks which report is
        ' shown. If no row is read it stays empty and neither report branch runs.
        strtype = ""
        While myReader.Read
            ' These three dates are cast with no DBNull test, so every row the query returns must
            ' carry dt_mulai, dt_evaluasi and R_dtdiskusi.
            tmp_dtmsk = CType(myReader("dt_mulai"), DateTime)
            tmp_dtev = CType(myReader("dt_evaluasi"), DateTime)
            tmp_dtrdis = CType(myReader("R_dtdiskusi"), DateTime)
            strtipe = IIf(IsDBNull(myReader("type")), "", myReader("type"))
            tmpnik = IIf(IsDBNull(myReader("nik")), "", myReader("nik"))
            ' gaji_terakhir is read as an integer, defaults to 0, and is written to DtEk column 79
            ' for both report types.
            tmpdtmsk = If(IsDBNull(myReader("gaji_terakhir")), 0, myReader.GetInt32("gaji_terakhir"))
            tmplevel = IIf(IsDBNull(myReader("namek")), "", myReader("namek"))
            tmpjbtn = IIf(IsDBNull(myReader("penyelia")), "", myReader("penyelia"))
            tmpdep = IIf(IsDBNull(myReader("cd_dep")), "", myReader("cd_dep"))
            tmpJab = IIf(IsDBNull(myReader("cd_jab")), "", myReader("cd_jab"))
            tmpbag = IIf(IsDBNull(myReader("cd_bagian")), "", myReader("cd_bagian"))
            stralasan = IIf(IsDBNull(myReader("alasan")), "", myReader("alasan"))
            ' A NULL dt_naik_gaji prints as today's date rather than as a blank.
            tmp_dtnaik = IIf(IsDBNull(myReader("dt_naik_gaji")), Now.Date, myReader("dt_naik_gaji"))

            ' Numeric columns use the If operator, which evaluates only the branch it chooses, so
            ' GetInt32 and GetDecimal are never called on a NULL column. The numbers are stored in
            ' String variables and converted back to Decimal with CDec wherever sums are taken.
            strKS_Target1 = If(IsDBNull(myReader("ks_target1")), 0, myReader.GetInt32("ks_target1"))
            strKS_Target2 = IIf(IsDBNull(myReader("ks_target2")), 0, myReader("ks_target2"))
            strKS_Target3 = If(IsDBNull(myReader("ks_target3")), 0, myReader.GetInt32("ks_target3"))
            strKS_Target4 = If(IsDBNull(myReader("ks_target4")), 0, myReader.GetInt32("ks_target4"))
            strKS_Target5 = If(IsDBNull(myReader("ks_target5")), 0, myReader.GetInt32("ks_target5"))
            strKS_Real1 = If(IsDBNull(myReader("ks_real1")), 0, myReader.GetInt32("ks_real1"))
            strKS_Real2 = If(IsDBNull(myReader("ks_real2")), 0, myReader.GetInt32("ks_real2"))
            strKS_Real3 = If(IsDBNull(myReader("ks_real3")), 0, myReader.GetInt32("ks_real3"))
            strKS_Real4 = If(IsDBNull(myReader("ks_real4")), 0, myReader.GetInt32("ks_real4"))
            strKS_Real5 = If(IsDBNull(myReader("ks_real5")), 0, myReader.GetInt32("ks_real5"))
            strKS_Nil1 = If(IsDBNull(myReader("KS_Nil1")), 0, myReader.GetDecimal("KS_Nil1"))
            strKS_Nil2 = If(IsDBNull(myReader("KS_Nil2")), 0, myReader.GetDecimal("KS_Nil2"))
            strKS_Nil3 = If(IsDBNull(myReader("KS_Nil3")), 0, myReader.GetDecimal("KS_Nil3"))
            strKS_Nil4 = If(IsDBNull(myReader("KS_Nil4")), 0, myReader.GetDecimal("KS_Nil4"))
            strKS_Nil5 = If(IsDBNull(myReader("KS_Nil5")), 0, myReader.GetDecimal("KS_Nil5"))
            strKS_NilTot = If(IsDBNull(myReader("KS_NilTot")), 0, myReader.GetDecimal("KS_NilTot"))

            dKN_Har = If(IsDBNull(myReader("KN_Har")), 0, myReader.GetInt32("KN_Har"))
            dKN_Mgg = If(IsDBNull(myReader("KN_Mgg")), 0, myReader.GetInt32("KN_Mgg"))
            dKN_Bln = If(IsDBNull(myReader("KN_Bln")), 0, myReader.GetInt32("KN_Bln"))
            strKN_HarK = IIf(IsDBNull(myReader("KN_HarK")), "", myReader("KN_HarK"))
            strKN_MggK = IIf(IsDBNull(myReader("KN_MggK")), "", myReader("KN_MggK"))
            strKN_BlnK = IIf(IsDBNull(myReader("KN_BlnK")), "", myReader("KN_BlnK"))
            strKN_NilTot = If(IsDBNull(myReader("KN_NilTot")), 0, myReader.GetDecimal("KN_NilTot"))

            dT_1 = If(IsDBNull(myReader("T_1")), 0, myReader.GetInt32("T_1"))
            dT_2 = If(IsDBNull(myReader("T_2")), 0, myReader.GetInt32("T_2"))
            dT_3 = If(IsDBNull(myReader("T_3")), 0, myReader.GetInt32("T_3"))
            dT_4 = If(IsDBNull(myReader("T_4")), 0, myReader.GetInt32("T_4"))
            dT_5 = If(IsDBNull(myReader("T_5")), 0, myReader.GetInt32("T_5"))

            strT_1K = IIf(IsDBNull(myReader("T_1K")), "", myReader("T_1K"))
            strT_2K = IIf(IsDBNull(myReader("T_2K")), "", myReader("T_2K"))
            strT_3K = IIf(IsDBNull(myReader("T_3K")), "", myReader("T_3K"))
            strT_4K = IIf(IsDBNull(myReader("T_4K")), "", myReader("T_4K"))
            strT_5K = IIf(IsDBNull(myReader("T_5K")), "", myReader("T_5K"))
            dT_NilTot = If(IsDBNull(myReader("T_NilTot")), 0, myReader.GetDecimal("T_NilTot"))

            dI_1 = If(IsDBNull(myReader("I_1")), 0, myReader.GetInt32("I_1"))
            dI_2 = If(IsDBNull(myReader("I_2")), 0, myReader.GetInt32("I_2"))
            dI_3 = If(IsDBNull(myReader("I_3")), 0, myReader.GetInt32("I_3"))
            dI_4 = If(IsDBNull(myReader("I_4")), 0, myReader.GetInt32("I_4"))

            strI_1K = IIf(IsDBNull(myReader("I_1K")), "", myReader("I_1K"))
            strI_2K = IIf(IsDBNull(myReader("I_2K")), "", myReader("I_2K"))
            strI_3K = IIf(IsDBNull(myReader("I_3K")), "", myReader("I_3K"))
            strI_4K = IIf(IsDBNull(myReader("I_4K")), "", myReader("I_4K"))

            dI_NilTot = If(IsDBNull(myReader("I_NilTot")), 0, myReader.GetInt32("I_NilTot"))
            dPS_1 = If(IsDBNull(myReader("PS_1")), 0, myReader.GetInt32("PS_1"))
            dPS_2 = If(IsDBNull(myReader("PS_2")), 0, myReader.GetInt32("PS_2"))
            dPS_3 = If(IsDBNull(myReader("PS_3")), 0, myReader.GetInt32("PS_3"))
            strPS_1K = IIf(IsDBNull(myReader("PS_1K")), "", myReader("PS_1K"))
            strPS_2K = IIf(IsDBNull(myReader("PS_2K")), "", myReader("PS_2K"))
            strPS_3K = IIf(IsDBNull(myReader("PS_3K")), "", myReader("PS_3K"))
            dPS_NilTot = If(IsDBNull(myReader("PS_NilTot")), 0, myReader.GetDecimal("PS_NilTot"))
            ' PN_1 and PN_2 use IIf with the raw reader value. Both branches are evaluated, but
            ' the indexer returns DBNull for a NULL column, so the read does not fail.
            dPN_1 = IIf(IsDBNull(myReader("PN_1")), 0, myReader("PN_1"))
            dPN_2 = IIf(IsDBNull(myReader("PN_2")), 0, myReader("PN_2"))
            strPN_1K = IIf(IsDBNull(myReader("PN_1K")), "", myReader("PN_1K"))
            strPN_2K = IIf(IsDBNull(myReader("PN_2K")), "", myReader("PN_2K"))
            dPN_NilTot = If(IsDBNull(myReader("PN_NilTot")), 0, myReader.GetDecimal("PN_NilTot"))
            stRPosisi = IIf(IsDBNull(myReader("R_Posisi")), "", myReader("R_Posisi"))

            stRpromisi_ke = IIf(IsDBNull(myReader("R_promisi_ke")), "", myReader("R_promisi_ke"))
            stRpindah_ke = IIf(IsDBNull(myReader("R_pindah_ke")), "", myReader("R_pindah_ke"))

            dRGaji = If(IsDBNull(myReader("R_Gaji")), 0, myReader.GetInt32("R_Gaji"))
            stRpelatihan = IIf(IsDBNull(myReader("R_pelatihan")), "", myReader("R_pelatihan"))
            stRlain = IIf(IsDBNull(myReader("R_lain")), "", myReader("R_lain"))

            ' Inserts a hyphen before the last four characters, matching the 999999-9999 mask used
            ' in the browse grid: 1234567890 becomes 123456-7890. The number needs at least four
            ' characters, because Left receives a length of Length minus 4.
            tmpnik = Microsoft.VisualBasic.Left(tmpnik, tmpnik.Length - 4) + "-" + Microsoft.VisualBasic.Right(tmpnik, 4)
            strtype = strtipe

            ' Each lookup below swaps a code for the name in column 0 of the first row whose
            ' trimmed code matches. If no row matches, the code itself stays and is printed.
            If strKdBra <> "" Then
                For Each Row1 In DtBra.Rows
                    If Row1.Item(1).ToString.Trim = strKdBra.Trim Then
                        strKdBra = Row1.Item(0)
                        Exit For
                    End If
                Next
            End If

            If tmpdep <> "" Then
                For Each Row2 In DtDep.Rows
                    If Row2.Item(1).ToString.Trim = tmpdep.Trim Then
                        tmpdep = Row2.Item(0)
                        Exit For
                    End If
                Next

            End If

            If tmpbag <> "" Then
                For Each Row3 In DtBagian.Rows
                    If Row3.Item(1).ToString.Trim = tmpbag.Trim Then
                        tmpbag = Row3.Item(0)
                        Exit For
                    End If
                Next

            End If


            If tmpJab <> "" Then
                For Each Row4 In DtJab.Rows
                    If Row4.Item(1).ToString.Trim = tmpJab.Trim Then
                        tmpJab = Row4.Item(0)
                        Exit For
                    End If
                Next

            End If
            ' Cleared once its value has been copied into strtype, so only strtype drives the
            ' report choice.
            strtipe = ""
            strMonthly = ""
            strWeekly = ""
            strDaily = ""
            ' An alasan of 1, 2 or 3 puts an X in exactly one of DtEk columns 6, 7 and 8; any
            ' other value leaves all three blank. R_Posisi below works the same way for columns
            ' 81, 82 and 83.
            If stralasan = "1" Then
                strMonthly = "X"
            ElseIf stralasan = "2" Then
                strWeekly = "X"
            ElseIf stralasan = "3" Then
                strDaily = "X"
            End If

            stRpindah_name = ""
            stRpromosi_name = ""
            stRpelatihan_name = ""

            If stRPosisi = "1" Then
                stRpelatihan_name = "X"
            ElseIf stRPosisi = "2" Then
                stRpromosi_name = "X"
            ElseIf stRPosisi = "3" Then
                stRpindah_name = "X"
            End If



            ' Type 1 rows fill the target and real section (columns 54 to 75) and the PS section.
            ' Type 2 rows fill the KN section (columns 10 to 17) and put PN values in columns 40
            ' to 45, the same slots type 1 uses for PS_1, PS_2 and their totals. Rows of any other
            ' type add nothing to DtEk.
            If strtype = "1" Then
                'tuk sales
                dKS_Target1 = CDec(strKS_Target1)
                dKS_Real1 = CDec(strKS_Real1)
                ' Achievement percent for each sales target, capped at 100. Real 45 against target
                ' 60 gives 75; real 120 against target 100 gives 120, shown as 100. A target left
                ' at 0 gives 0, as the evaluation screen scores it; IIf evaluates both branches,
                ' so the zero target is tested by If, which divides only when it is not 0.
                dKS_Perc1 = If(dKS_Target1 = 0, 0, IIf((((dKS_Real1 / dKS_Target1) * 100) > 100), 100, (((dKS_Real1 / dKS_Target1) * 100))))
                dKS_Target2 = CDec(strKS_Target2)
                dKS_Real2 = CDec(strKS_Real2)
                dKS_Perc2 = If(dKS_Target2 = 0, 0, IIf((((dKS_Real2 / dKS_Target2) * 100) > 100), 100, (((dKS_Real2 / dKS_Target2) * 100))))
                dKS_Target3 = CDec(strKS_Target3)
                dKS_Real3 = CDec(strKS_Real3)
                dKS_Perc3 = If(dKS_Target3 = 0, 0, IIf((((dKS_Real3 / dKS_Target3) * 100) > 100), 100, (((dKS_Real3 / dKS_Target3) * 100))))
                dKS_Target4 = CDec(strKS_Target4)
                dKS_Real4 = CDec(strKS_Real4)
                dKS_Perc4 = If(dKS_Target4 = 0, 0, IIf((((dKS_Real4 / dKS_Target4) * 100) > 100), 100, (((dKS_Real4 / dKS_Target4) * 100))))
                dKS_Target5 = CDec(strKS_Target5)
                dKS_Real5 = CDec(strKS_Real5)
                dKS_Perc5 = If(dKS_Target5 = 0, 0, IIf((((dKS_Real5 / dKS_Target5) * 100) > 100), 100, (((dKS_Real5 / dKS_Target5) * 100))))
                ' dKS_NilSum adds the five stored KS_Nil scores and goes to column 74, beside the
                ' stored KS_NilTot in column 75; the code never compares the two.
                dKS_NilSum = CDec(strKS_Nil1) + CDec(strKS_Nil2) + CDec(strKS_Nil3) + CDec(strKS_Nil4) + CDec(strKS_Nil5)
                dT_Sum = CDec(dT_1) + CDec(dT_2) + CDec(dT_3) + CDec(dT_4) + CDec(dT_5)
                dI_Sum = CDec(dI_1) + CDec(dI_3) + CDec(dI_2) + CDec(dI_4)
                dPS_Sum = CDec(dPS_1) + CDec(dPS_2) + CDec(dPS_3)
                ' The type 1 grand total adds the four stored section totals, not the item sums
                ' computed just above: KS_NilTot 30, I_NilTot 20, T_NilTot 25 and PS_NilTot 15
                ' give 90 in column 46.
                dNilTot = CDec(strKS_NilTot) + CDec(dI_NilTot) + CDec(dT_NilTot) + CDec(dPS_NilTot)
                ' Column positions must match the DtEk schema of DSPersonalia and the fields the
                ' sales report reads; any column not assigned here is left unset.
                Row5 = dataset1.Tables("DtEk").NewRow
                Row5(0) = tmplevel
                Row5(1) = tmpnik
                Row5(2) = tmpdep
                Row5(3) = tmp_dtmsk
                Row5(4) = tmpJab
                Row5(5) = tmp_dtev
                Row5(6) = strMonthly
                Row5(7) = strWeekly
                Row5(8) = strDaily
                Row5(9) = tmp_dtnaik
                Row5(54) = strKS_Target1
                Row5(56) = strKS_Target2
                Row5(58) = strKS_Target3
                Row5(60) = strKS_Target4
                Row5(62) = strKS_Target5
                Row5(55) = strKS_Real1
                Row5(57) = strKS_Real2
                Row5(59) = strKS_Real3
                Row5(61) = strKS_Real4
                Row5(63) = strKS_Real5
                Row5(52) = tmpjbtn
                Row5(64) = dKS_Perc1
                Row5(65) = dKS_Perc2
                Row5(66) = dKS_Perc3
                Row5(67) = dKS_Perc4
                Row5(68) = dKS_Perc5
                Row5(69) = strKS_Nil1
                Row5(70) = strKS_Nil2
                Row5(71) = strKS_Nil3
                Row5(72) = strKS_Nil4
                Row5(73) = strKS_Nil5
                Row5(74) = dKS_NilSum
                Row5(75) = strKS_NilTot
                Row5(18) = dT_1
                Row5(20) = dT_2
                Row5(22) = dT_3
                Row5(24) = dT_4
                Row5(26) = dT_5
                Row5(19) = strT_1K
                Row5(21) = strT_2K
                Row5(23) = strT_3K
                Row5(25) = strT_4K
                Row5(27) = strT_5K
                Row5(28) = dT_Sum
                Row5(29) = dT_NilTot
                Row5(30) = dI_1
                Row5(32) = dI_2
                Row5(34) = dI_3
                Row5(36) = dI_4
                Row5(31) = strI_1K
                Row5(33) = strI_2K
                Row5(35) = strI_3K
                Row5(37) = strI_4K
                Row5(38) = dI_Sum
                Row5(39) = dI_NilTot
                Row5(40) = dPS_1
                Row5(42) = dPS_2
                ' PS_3 and its remark go to columns 76 and 77, not next to PS_1 and PS_2 in
                ' columns 40 to 43.
                Row5(76) = dPS_3
                Row5(41) = strPS_1K
                Row5(43) = strPS_2K
                Row5(77) = strPS_3K
                Row5(44) = dPS_Sum
                Row5(45) = dPS_NilTot
                Row5(46) = dNilTot
                Row5(79) = tmpdtmsk
                Row5(50) = stRpelatihan
                Row5(51) = stRlain
                Row5(49) = dRGaji
                Row5(80) = tmp_dtrdis
                Row5(81) = stRpelatihan_name
                Row5(82) = stRpromosi_name
                Row5(83) = stRpindah_name
                dataset1.Tables("DtEk").Rows.Add(Row5)
            ElseIf strtype = "2" Then

                ' dKN_Sum adds the three KN scores for column 16; for example KN_Har 3, KN_Bln 4
                ' and KN_Mgg 2 give 9.
                dKN_Sum = CDec(dKN_Har) + CDec(dKN_Bln) + CDec(dKN_Mgg)
                Total = CDec(dT_1) + CDec(dT_2) + CDec(dT_3) + CDec(dT_4) + CDec(dT_5)
                TotT = CDec(dI_1) + CDec(dI_3) + CDec(dI_2) + CDec(dI_4)
                TotPN = CDec(dPN_1) + CDec(dPN_2)
                ' The type 2 grand total uses the KN and PN totals in place of the KS and PS
                ' totals of type 1, again taken from the stored section totals.
                TotNil = CDec(strKN_NilTot) + CDec(dI_NilTot) + CDec(dT_NilTot) + CDec(dPN_NilTot)
                Row6 = dataset1.Tables("DtEk").NewRow
                Row6(0) = tmplevel
                Row6(1) = tmpnik
                Row6(2) = tmpdep
                Row6(3) = tmp_dtmsk
                Row6(4) = tmpJab
                Row6(5) = tmp_dtev
                Row6(79) = tmpdtmsk
                Row6(52) = tmpjbtn

                Row6(9) = tmp_dtnaik
                Row6(6) = strMonthly
                Row6(7) = strWeekly
                Row6(8) = strDaily

                Row6(10) = dKN_Har
                Row6(12) = dKN_Mgg
                Row6(14) = dKN_Bln
                Row6(11) = strKN_HarK
                Row6(13) = strKN_MggK
                Row6(15) = strKN_BlnK
                Row6(16) = dKN_Sum
                Row6(17) = strKN_NilTot

                Row6(18) = dT_1
                Row6(20) = dT_2
                Row6(22) = dT_3
                Row6(24) = dT_4
                Row6(26) = dT_5
                Row6(28) = Total
                Row6(29) = dT_NilTot
                Row6(19) = strT_1K
                Row6(21) = strT_2K
                Row6(23) = strT_3K
                Row6(25) = strT_4K
                Row6(27) = strT_5K

                Row6(30) = dI_1
                Row6(32) = dI_2
                Row6(34) = dI_3
                Row6(36) = dI_4
                Row6(31) = strI_1K
                Row6(33) = strI_2K
                Row6(35) = strI_3K
                Row6(37) = strI_4K
                Row6(38) = TotT
                Row6(39) = dI_NilTot

                Row6(40) = dPN_1
                Row6(42) = dPN_2
                Row6(41) = strPN_1K
                Row6(43) = strPN_2K
                Row6(44) = TotPN
                Row6(45) = dPN_NilTot
                Row6(46) = TotNil

                Row6(79) = tmpdtmsk
                Row6(50) = stRpelatihan
                Row6(51) = stRlain
                Row6(49) = dRGaji
                Row6(80) = tmp_dtrdis
                Row6(81) = stRpelatihan_name
                Row6(82) = stRpromosi_name
                Row6(83) = stRpindah_name
                ' Only type 2 rows write R_promisi_ke and R_pindah_ke, to columns 47 and 48.
                Row6(47) = stRpromisi_ke
                Row6(48) = stRpindah_ke
                dataset1.Tables("DtEk").Rows.Add(Row6)
            End If

        End While
        myReader.Close()
        'munculkan di crtptt
        If strtype = "1" Then

            ' The report class follows the strtype of the last row read; both branches set the
            ' same parameter and the same viewer options.
            repsales = New RptFrmEksales
            ' Value for the strprinted parameter: the user name in upper case, then the year with
            ' zero-padded month and day, then zero-padded hours, minutes and seconds. A time of
            ' 9:05:07 therefore prints as 090507.
            strprnt = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Data and the strprinted parameter are set on the report document before it is given
            ' to the viewer, so the viewer receives a document that already has both.
            repsales.SetDataSource(dataset1)
            repsales.SetParameterValue("strprinted", strprnt)
            CRptV.Visible = True
            ' Disposes the report document the viewer showed before, so repeated previews release
            ' earlier documents. The IsNot test stops the new document from being disposed.
            If CRptV.ReportSource IsNot repsales AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = repsales
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf strtype = "2" Then

            rptnonsales = New RptFrmEknonsales
            strprnt = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptnonsales.SetDataSource(dataset1)
            rptnonsales.SetParameterValue("strprinted", strprnt)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptnonsales AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptnonsales
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

        ' The report works from the filled dataset, not from the open reader, so the connection
        ' can be closed after the report is attached.
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Counts the evaluations stored in trhsekfa for the current branch and the given employee
    ''' number, and returns True when there is at least one. A query error shows a message and
    ''' leaves the count at 0, so the result is then False.
    ''' </summary>
    Private Function FTampil1(ByVal strekno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim myreader1 As MySql.Data.MySqlClient.MySqlDataReader
        Dim strsts As String = ""
        Dim rNbRecs As Integer = 0
        FTampil1 = False
        Dim mySQL As String = "select count(`nik`) as jlh from trhsekfa where `branch`=@branch and `nik` =@nik"
        Dim mycommand1 As MySql.Data.MySqlClient.MySqlCommand
        Try
            mycn.Open()
            mycommand1 = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            mycommand1.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mycommand1.Parameters.AddWithValue("@nik", strekno)
            myreader1 = mycommand1.ExecuteReader
            While myreader1.Read
                ' A count query returns a single row, so the loop body runs once; the IIf guard
                ' turns a NULL into 0.
                rNbRecs = IIf(IsDBNull(myreader1("jlh")), 0, myreader1("jlh"))
            End While
            myreader1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        mycn.Close()
        If rNbRecs > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default

    End Function
    ''' <summary>
    ''' Opens the browse dialog chosen by myvar1, compared in lower case, and returns the value
    ''' picked, or myvar2 unchanged when nothing is picked. The dialogs report back through the
    ''' shared mybrw fields, which are cleared first so a value left by an earlier browse is not
    ''' taken as a new pick. mybrwcol1 and mybrwcol2 are set before each dialog opens.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        ' i renames result columns by position. It starts at 0, and only one Case runs per call,
        ' so each list is renamed from its first column.
        Dim i As Short
        Dim mySQL As String = ""
        Dim myds As New DataSet
        Select Case LCase(myvar1)
            Case "nika" '10 Jan 2011: NIK dan nama karyawan lama & baru
                mybrwcol1 = "6"
                mybrwcol2 = "0"
                Dim FrmBrw As New FrmBrowse1
                FrmBrw.strtransaksi = "sek"
                FrmBrw.ShowDialog()
                ' A picked employee number is right-aligned in ten characters, so 12345 becomes
                ' five spaces followed by 12345, the same padding the nik browse applies. A picked
                ' date in mybrw3 goes into Dtpev, so the next preview uses that evaluation's date.
                If mybrw2 <> "" Then
                    myvar2 = Microsoft.VisualBasic.Right(Space(10) + mybrw2.Trim, 10)
                End If
                If mybrw3 <> "" Then
                    Dtpev.Value = CType(mybrw3, Date)
                End If
            Case "nik"
                mybrwcol1 = "2"
                Dim FrmBrw As New FrmBrowse
                Dim mycn1 As New MySql.Data.MySqlClient.MySqlConnection
                mycn1 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
                ' Lists employees with pelamar '1' whose tgl_mskkrj, compared as yyyyMMdd text, is
                ' not after today. nik is selected twice: the copy named nika stays hidden and
                ' unpadded for the type-ahead match below.
                mySQL = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<=@tgl order by `namek`"
                Dim mydata As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter(mySQL, mycn1)
                mydata.SelectCommand.Parameters.AddWithValue("@tgl", Now.Date.ToString("yyyyMMdd"))
                Dim mycolumn As DataColumn = New DataColumn
                mydata.Fill(myds, "MyTable")
                For Each mycolumn In myds.Tables("MyTable").Columns
                    Dim headerText As String = mycolumn.ColumnName
                    Select Case mycolumn.ColumnName
                        Case "nik"
                            headerText = "NIK"
                        Case "namek"
                            headerText = "Nama Karyawan"
                    End Select
                    ' Columns other than nik and namek keep their names, so nika can still be
                    ' addressed.
                    myds.Tables("MyTable").Columns(i).ColumnName = headerText
                    i = CShort(i + 1)
                Next

                FrmBrw.DtGrid.Text = "Daftar Karyawan"
                FrmBrw.DtGrid.DataSource = myds
                FrmBrw.DtGrid.DataMember = "MyTable"
                FrmBrw.Name = "frmBrowse"
                Dim M_Iline As Integer
                ' Padding cell 0 to ten characters lets the 999999-9999 mask put the hyphen before
                ' the last four digits. Rows 1, 3, 5 and so on, counting from 1, get the gradient
                ' shading.
                For Each myrow As Infragistics.Win.UltraWinGrid.UltraGridRow In FrmBrw.DtGrid.Rows
                    myrow.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) + (myrow.Cells(0).Value).ToString.Trim, 10)

                    M_Iline = M_Iline + 1
                    If M_Iline Mod 2 = 1 Then
                        myrow.CellAppearance.BackColor = Color.Thistle
                        myrow.CellAppearance.BackColor2 = Color.GhostWhite
                        myrow.CellAppearance.BackGradientStyle = GradientStyle.Horizontal
                    End If
                Next
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True

                ' Activates the first row whose hidden nika starts with the typed text, ignoring
                ' case, so the dialog opens on that row; typing 123 selects the first nika that
                ' begins with 123.
                If myvar2.Trim <> "" Then
                    For Each BI As UltraGridRow In FrmBrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(BI.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            BI.Activated = True
                            Exit For
                        End If
                    Next
                End If
                FrmBrw.ShowDialog()
                ' An empty mybrw1 means the dialog closed without a choice, and the text the user
                ' typed is returned.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "___nika"
                mybrwcol1 = "9"
                mybrwcol2 = "0"
                Dim FrmBrw As New FrmBrowse
                Dim mycn1 As New MySql.Data.MySqlClient.MySqlConnection
                mycn1 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
                ' An intspecial of 1 lists every evaluation. Otherwise the join with master_user
                ' keeps only rows whose grpe matches a group belonging to the department in
                ' NorneMexMod.strodep. The @dep parameter is added in both cases but only the
                ' second query uses it.
                If NorneMexMod.intspecial = 1 Then
                    mySQL = "select distinct a.`dt_evaluasi`,b.`namek`,a.`nik`,a.`penyelia`,a.`type`,a.`alasan`,a.`cd_dep`,a.`cd_jab`,a.`cd_bag`,a.`nik` as `nika` from `trhsekfa` a,`apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` order by a.`dt_evaluasi`,b.`namek`"
                Else
                    mySQL = "select distinct a.`dt_evaluasi`,b.`namek`,a.`nik`,a.`penyelia`,a.`type`,a.`alasan`,a.`cd_dep`,a.`cd_jab`,a.`cd_bag`,a.`nik` as `nika` from `trhsekfa` a,`apk_pribadi` b,nornemex.`master_user` c where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`grpe`=c.`group` and c.`dep`=@dep order by a.`dt_evaluasi`,b.`namek`"
                End If
                Dim mydata As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter(mySQL, mycn1)
                mydata.SelectCommand.Parameters.AddWithValue("@dep", NorneMexMod.strodep)
                Dim mycolumn As DataColumn = New DataColumn
                mydata.Fill(myds, "MyTable")
                For Each mycolumn In myds.Tables("MyTable").Columns
                    Dim headerText As String = mycolumn.ColumnName
                    Select Case mycolumn.ColumnName
                        Case "dt_evaluasi"
                            headerText = "Tgl Evaluasi"
                        Case "nik"
                            headerText = "NIK"
                        Case "namek"
                            headerText = "Nama Karyawan"
                        Case "penyelia"
                            headerText = "Penyelia"
                        Case "type"
                            headerText = "Jenis"
                        Case "alasan"
                            headerText = "Alasan Evaluasi"
                        Case "cd_dep"
                            headerText = "Departemen / Bagian / Jabatan"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = headerText
                    i = CShort(i + 1)
                Next

                FrmBrw.DtGrid.Text = "Daftar Evaluasi Karyawan"
                FrmBrw.DtGrid.DataSource = myds
                FrmBrw.DtGrid.DataMember = "MyTable"
                FrmBrw.Name = "frmBrowse"
                Dim M_Iline As Integer
                Dim Str_rtn1 As String
                For Each myrow As Infragistics.Win.UltraWinGrid.UltraGridRow In FrmBrw.DtGrid.Rows
                    ' Column 6 is rebuilt from the department, bagian and jabatan names, joined by
                    ' " / " and read from the lookup tables. If the department code has no match
                    ' and the jabatan name is C, the cell becomes " / C"; if nothing matches, the
                    ' code in column 6 stays.
                    myrow.Cells(2).Value = Microsoft.VisualBasic.Right(Space(10) + (myrow.Cells(2).Value).ToString.Trim, 10)
                    Str_rtn1 = ""
                    If myrow.Cells(6).Value <> "" Then
                        For Each row As DataRow In DtDep.Rows
                            If row.Item(1).ToString.Trim = myrow.Cells(6).Value Then
                                Str_rtn1 = row.Item(0)
                                Exit For
                            End If
                        Next
                    End If
                    If myrow.Cells(8).Value <> "" Then
                        For Each row As DataRow In DtBagian.Rows
                            If row.Item(1).ToString.Trim = myrow.Cells(8).Value Then
                                Str_rtn1 &= " / " & row.Item(0)
                                Exit For
                            End If

                        Next
                    End If
                    If myrow.Cells(7).Value <> "" Then
                        For Each row As DataRow In DtJab.Rows
                            If row.Item(1).ToString.Trim = myrow.Cells(7).Value Then
                                Str_rtn1 &= " / " & row.Item(0)
                                Exit For
                            End If

                        Next
                    End If
                    If Str_rtn1 <> "" Then
                        myrow.Cells(6).Value = Str_rtn1
                    End If
                    M_Iline = M_Iline + 1
                    If M_Iline Mod 2 = 1 Then
                        myrow.CellAppearance.BackColor = Color.Thistle
                        myrow.CellAppearance.BackColor2 = Color.GhostWhite
                        myrow.CellAppearance.BackGradientStyle = GradientStyle.Horizontal
                    End If
                Next
                ' Columns 7 to 9 are hidden once their codes are merged into column 6; the hidden
                ' column 9 (nika) still drives the type-ahead match.
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 80
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 200
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "999999-9999"
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 400
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(7).Hidden = True
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(8).Hidden = True
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(9).Hidden = True
                If myvar2.Trim <> "" Then
                    For Each BI As UltraGridRow In FrmBrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(BI.Cells(9).Text.ToLower, myvar2.Trim.Length) Then
                            BI.Activated = True
                            Exit For
                        End If
                    Next
                End If
                FrmBrw.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        FBrw = myvar2

    End Function
    ''' <summary>
    ''' Returns True when apk_pribadi has the number with pelamar '1' and a tgl_mskkrj on or before
    ''' today. It uses and replaces the class-level mycn, mySQL and myCommand. On a match it writes
    ''' the trimmed number back to the box, which removes the padding added by the browse. It is
    ''' declared without a return type, so it returns Object, and callers compare the result with
    ''' False.
    ''' </summary>
    Function FTampilnik(ByVal strnik As String)
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        mySQL = "select distinct `nik`,`namek` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<=@tgl and `nik`=@nik"
        Dim strtgl As String = Now.Date.ToString("yyyyMMdd")
        Dim myreader As MySql.Data.MySqlClient.MySqlDataReader

        FTampilnik = False
        Try
            mycn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@tgl", strtgl)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                TBoxEkNo1.Text = strnik.Trim
                FTampilnik = True
            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Function
    ''' <summary>
    ''' F1 opens the evaluation browse and puts its result in the box. Enter checks the number: an
    ''' unknown number is cleared and flagged, while a known one sets boobaru according to whether
    ''' any evaluation exists. The error mark is cleared after a valid check or when the box is
    ''' empty.
    ''' </summary>
    Private Sub TBoxEkNo1_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxEkNo1.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxEkNo1.Text = FBrw("nika", TBoxEkNo1.Text.Trim)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxEkNo1.Text.Trim <> "" Then

                If FTampilnik(TBoxEkNo1.Text.Trim) = False Then
                    ErrProv.SetError(TBoxEkNo1, "NIK tidak ketemu")
                    TBoxEkNo1.Text = ""
                    TBoxEkNo1.Focus()
                    Exit Sub
                ElseIf FTampil1(TBoxEkNo1.Text.Trim) = False Then
                    boobaru = True
                Else
                    boobaru = False
                End If
            End If
            ErrProv.Clear()
        End If
    End Sub
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Close()
    End Sub

    ''' <summary>
    ''' A right click opens the same browse as F1. Whenever the box then holds text, focus moves to
    ''' it and SendKeys queues an Enter, which TBoxEkNo1_KeyUp handles later. Any mouse button on a
    ''' filled box therefore triggers the Enter check, and a right click also runs that check
    ''' directly below.
    ''' </summary>
    Private Sub TBoxEkNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxEkNo1.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxEkNo1.Text = FBrw("nika", TBoxEkNo1.Text.Trim)
        End If
        If TBoxEkNo1.Text.Trim <> "" Then
            TBoxEkNo1.Focus()
            Windows.Forms.SendKeys.Send("{ENTER}")
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If TBoxEkNo1.Text.Trim <> "" Then

                If FTampilnik(TBoxEkNo1.Text.Trim) = False Then
                    ErrProv.SetError(TBoxEkNo1, "NIK tidak ketemu")
                    TBoxEkNo1.Text = ""
                    TBoxEkNo1.Focus()
                    Exit Sub
                ElseIf FTampil1(TBoxEkNo1.Text.Trim) = False Then
                    boobaru = True
                Else
                    boobaru = False
                End If
            End If
            ErrProv.Clear()
        End If
    End Sub
End Class
