' Prints transfer records ("SM") for the current branch as a Crystal report, either for one number
' range or for every record. On load, the form copies code/name pairs from five master tables into
' in-memory DataTables: four come from the main database and one from the personalia database. The
' two text boxes take the first and last SM number; F1 or a right-click on either box opens the
' FrmSM.FBrw browser, and Enter checks the number with FTampil1. BtnPreview queries the records,
' swaps each stored code for its name using those DataTables, fills the "dtsm" table of
' DSPersonalia and passes it to RptFrmSM in the CRptV viewer.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class FrmSMPrint
    ''' <summary>
    ''' Supplies the MySQL connections through F_con, called with the server, user, password and
    ''' database names held in NorneMexMod.
    ''' </summary>
    Private NorneMex1 As NorneMex = New NorneMex
    Private NorneMexTra1 As ObteNiaTra = New ObteNiaTra
    ''' <summary>
    ''' strpes is the error text shown when the range is reversed, and strcons is the prefix of the
    ''' printed document number (see strKtp below).
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' The viewer's print button is shown only when this equals 1; any other value hides it.
    ''' </summary>
    Public intfprint As Int32
    ''' <summary>
    ''' The five lookup tables are filled once on Load. In each row, column 0 holds the name and
    ''' column 1 the code. BtnPreview scans them in order and takes the first matching code.
    ''' </summary>
    Private DtDep As DataTable = New DataTable
    Private DtJab As DataTable = New DataTable
    Private DtBagian As DataTable = New DataTable
    Private DtBra As DataTable = New DataTable
    Private Dtlevel As DataTable = New DataTable

    ''' <summary>
    ''' Runs on every activation, not just the first, so returning to this MDI child always puts the
    ''' cursor in the first SM box.
    ''' </summary>
    Private Sub FrmSMPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxSMNo1.Focus()
    End Sub
    Private Sub FrmSMPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Frmparent As FrmMain = Me.MdiParent
        ' Width is capped at 900 and otherwise matches the MDI parent: a parent 1024 wide gives
        ' 900, and one 800 wide gives 800. The height is always 504.
        If Frmparent.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Frmparent.Width, 504)
        End If

        TTips.SetToolTip(TBoxSMNo1, String.Concat("<INPUT NO. SM> untuk panggil SM yang sudah ada", ControlChars.CrLf, "<RightMouse> OR <F1> Daftar No. SM "))
        TTips.SetToolTip(TBoxSMNo2, String.Concat("<INPUT NO. SM> untuk panggil SM yang sudah ada", ControlChars.CrLf, "<RightMouse> OR <F1> Daftar No. SM "))

        Dim dtcKode As New DataColumn
        Dim dtcnama As New DataColumn

        Dim dtcKodeDep As New DataColumn
        Dim dtcNamadep As New DataColumn

        Dim dtckodejab As New DataColumn
        Dim dtcnamajab As New DataColumn

        Dim dtcKodeBagian As New DataColumn
        Dim dtcnamabagian As New DataColumn

        Dim dtckodelevel As New DataColumn
        Dim dtcnamalevel As New DataColumn

        dtcKode.Caption = "Kode"
        dtcnama.Caption = "Nama Cabang"

        ' Name goes in before code here, while the other tables add their key column first. The
        ' columns are unnamed and rows are filled by index, so in every table index 0 holds the
        ' name and index 1 the code either way.
        DtBra.Columns.Add(dtcnama)
        DtBra.Columns.Add(dtcKode)

        DtDep.Columns.Add(dtcKodeDep)
        DtDep.Columns.Add(dtcNamadep)

        DtJab.Columns.Add(dtckodejab)
        DtJab.Columns.Add(dtcnamajab)

        DtBagian.Columns.Add(dtcKodeBagian)
        DtBagian.Columns.Add(dtcnamabagian)

        Dtlevel.Columns.Add(dtckodelevel)
        Dtlevel.Columns.Add(dtcnamalevel)

        Dim NorneMexTra As New ObteNiaTra
        Dim Mysqlconn As New MySqlConnection
        Dim Strsql As String
        Dim strkode As String
        Dim strnama As String

        ' Branch, department, bagian and sales-level lists come from the main database. One Try
        ' covers all four reads, so an error in one read leaves that table and every later one
        ' empty or partly filled. Codes that then find no match are printed as raw codes.
        Mysqlconn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            Mysqlconn.Open()
            Strsql = "select name, code from master_branch_all order by name"

            Dim cmd As MySqlCommand = New MySqlCommand(Strsql, Mysqlconn)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            While dr.Read
                ' A NULL code or name is stored as an empty string, so the code comparisons in
                ' BtnPreview never meet DBNull.
                strkode = IIf((IsDBNull(dr("code"))), "", dr("code"))
                strnama = IIf((IsDBNull(dr("name"))), "", dr("name"))

                Dim dr1 = DtBra.NewRow()

                dr1(0) = strnama
                dr1(1) = strkode
                DtBra.Rows.Add(dr1)
            End While
            dr.Close()

            Strsql = "select name, code from master_department order by name"

            Dim cmd1 As MySqlCommand = New MySqlCommand(Strsql, Mysqlconn)
            Dim dr0 As MySqlDataReader = cmd1.ExecuteReader
            While dr0.Read
                strkode = IIf((IsDBNull(dr0("code"))), "", dr0("code"))
                strnama = IIf((IsDBNull(dr0("name"))), "", dr0("name"))

                Dim dr2 = DtDep.NewRow()

                dr2(0) = strnama
                dr2(1) = strkode
                DtDep.Rows.Add(dr2)
            End While
            dr0.Close()

            Strsql = "select name, code from master_bagian order by name"

            Dim cmd4 As MySqlCommand = New MySqlCommand(Strsql, Mysqlconn)
            Dim dr4 As MySqlDataReader = cmd4.ExecuteReader
            While dr4.Read
                strkode = IIf((IsDBNull(dr4("code"))), "", dr4("code"))
                strnama = IIf((IsDBNull(dr4("name"))), "", dr4("name"))

                Dim dr3 = DtBagian.NewRow()

                dr3(0) = strnama
                dr3(1) = strkode
                DtBagian.Rows.Add(dr3)
            End While
            dr4.Close()

            Strsql = "select name, code from master_sales_level order by name"

            Dim cmd5 As MySqlCommand = New MySqlCommand(Strsql, Mysqlconn)
            Dim dr5 As MySqlDataReader = cmd5.ExecuteReader
            While dr5.Read
                strkode = IIf((IsDBNull(dr5("code"))), "", dr5("code"))
                strnama = IIf((IsDBNull(dr5("name"))), "", dr5("name"))

                Dim dr6 = Dtlevel.NewRow()

                dr6(0) = strnama
                dr6(1) = strkode
                Dtlevel.Rows.Add(dr6)
            End While
            dr5.Close()


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        Mysqlconn.Close()

        ' Jabatan is read from the personalia database through its own connection and error
        ' handler, so it still loads when the main-database reads fail.
        Mysqlconn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Try
            Mysqlconn.Open()
            Strsql = "select name, code from master_jabatan order by name"

            Dim cmd1 As MySqlCommand = New MySqlCommand(Strsql, Mysqlconn)
            Dim dr1 As MySqlDataReader = cmd1.ExecuteReader
            While dr1.Read
                strkode = IIf((IsDBNull(dr1("code"))), "", dr1("code"))
                strnama = IIf((IsDBNull(dr1("name"))), "", dr1("name"))

                Dim dr3 = DtJab.NewRow()

                dr3(0) = strnama
                dr3(1) = strkode
                DtJab.Rows.Add(dr3)
            End While
            dr1.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        Mysqlconn.Close()

    End Sub

    ''' <summary>
    ''' Toggles the filter panel between collapsed (height 30) and expanded (height 122). The report
    ''' viewer's top padding moves between 44 and 130 to match, so the viewer stays just below the
    ''' panel.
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
    ''' <summary>
    ''' A right-click replaces the box text with what FrmSM.FBrw returns for the "trno" field, given
    ''' the current text.
    ''' </summary>
    Private Sub TBoxSMNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSMNo1.MouseDown
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            TBoxSMNo1.Text = FrmSM.FBrw("trno", TBoxSMNo1.Text)
        End If
    End Sub
    ''' <summary>
    ''' Enter with a number checks it exists before moving on. On failure, the box is cleared and
    ''' keeps focus. On success, the number is copied into the second box, so pressing Enter twice
    ''' previews a single SM. Enter on an empty box just moves to the second box.
    ''' </summary>
    Private Sub TBoxSMNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSMNo1.KeyUp
        ' F1
        If (e.KeyCode = System.Windows.Forms.Keys.F1) Then
            TBoxSMNo1.Text = FrmSM.FBrw("trno", TBoxSMNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxSMNo1.Text.Trim <> "" Then
                If FTampil1(TBoxSMNo1.Text) = False Then
                    ErrProv.SetError(TBoxSMNo1, "No. SM tidak ketemu")
                    TBoxSMNo1.Text = ""
                    TBoxSMNo1.Focus()
                    Exit Sub
                Else
                    TBoxSMNo2.Text = TBoxSMNo1.Text
                End If
            End If
            TBoxSMNo2.Focus()
        End If
    End Sub
    Private Sub TBoxSMNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSMNo2.MouseDown
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            TBoxSMNo2.Text = FrmSM.FBrw("trno", TBoxSMNo2.Text)
        End If
    End Sub
    ''' <summary>
    ''' Same checks as the first box, without copying. Once the number is accepted, or the box is
    ''' left empty, focus goes to the preview button so a third Enter can run it.
    ''' </summary>
    Private Sub TBoxSMNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSMNo2.KeyUp
        ' F1
        If (e.KeyCode = System.Windows.Forms.Keys.F1) Then
            TBoxSMNo2.Text = FrmSM.FBrw("trno", TBoxSMNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxSMNo2.Text.Trim <> "" Then
                If FTampil1(TBoxSMNo2.Text) = False Then
                    ErrProv.SetError(TBoxSMNo2, "No. SM tidak ketemu")
                    TBoxSMNo2.Text = ""
                    TBoxSMNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Returns True only if the count of trhSMfa rows with this trno for the current branch
    ''' (NorneMexMod.strgbra) is above zero. If the database call fails, the count stays 0 and the
    ''' function returns False, so the caller reports the number as not found after the error
    ''' message.
    ''' </summary>
    Private Function FTampil1(ByVal strSMno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim mysqlc As New MySqlConnection
        mysqlc = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim mysqlr As MySqlDataReader
        Dim strsql As String = ""
        Dim intjlh As Integer = 0
        Dim blnada As Boolean = False
        strsql = "select count(`trno`) as jlh " & _
                  "from trhSMfa " & _
                  "where `branch`=@branch and `trno` =@trno"
        Try
            mysqlc.Open()
            Dim cmd0 As MySqlCommand = New MySqlCommand(strsql, mysqlc)
            cmd0.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            cmd0.Parameters.AddWithValue("@trno", strSMno)
            mysqlr = cmd0.ExecuteReader
            While mysqlr.Read
                ' A COUNT query yields exactly one row, so the loop runs once; a NULL count is
                ' taken as 0.
                intjlh = IIf(IsDBNull(mysqlr.Item("jlh")), 0, mysqlr.Item("jlh"))
            End While
            mysqlr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mysqlc.Close()
        If intjlh > 0 Then
            blnada = True
        End If
        Me.Cursor = Cursors.Default
        Return blnada
    End Function
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When both boxes are empty, 0 &lt; 0 is false, so the check passes and the query below
    ''' returns every record for the branch.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' An empty second box counts as 0, so a filled first box with an
        ' empty second box stops here. If both are filled, the numbers are compared.
        If Val(TBoxSMNo2.Text.Trim) < Val(TBoxSMNo1.Text) Then
            ErrProv.SetError(TBoxSMNo1, strpes)
            TBoxSMNo1.Focus()
            Exit Sub
        End If

        Dim MyConnection As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim rptdocument As RptFrmSM
        Dim strsql As String = ""
        MyConnection = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        Dim DSPersonalia As DSPersonalia = New DSPersonalia
        Try
            MyConnection.Open()
            ' If either box is blank, the range filter is dropped and every record for the branch
            ' is listed in trno order. For example, first box "" and second box "25" passes the
            ' check above and prints everything.
            If TBoxSMNo1.Text.Trim = "" Or TBoxSMNo2.Text.Trim = "" Then
                strsql = "select a.`trno`,a.`trdate`,a.`jenis`,a.`nik`,b.`namek`,a.`ncd_bra`,a.`ncd_dep`," & _
                         "a.`ncd_jab`,a.`ncd_bagian`,a.`ncd_level`,a.`nstatus`,a.`ocd_dep`,a.`ocd_jab`," & _
                         "a.`ocd_bagian`,a.`ocd_level`,a.`ostatus` "
                strsql = strsql & "from `trhsmfa` a,`apk_pribadi` b "
                strsql = strsql & "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch order by a.`trno`"
            Else
                strsql = "select a.`trno`,a.`trdate`,a.`jenis`,a.`nik`,b.`namek`,a.`ncd_bra`,a.`ncd_dep`," & _
                         "a.`ncd_jab`,a.`ncd_bagian`,a.`ncd_level`,a.`nstatus`,a.`ocd_dep`,a.`ocd_jab`," & _
                         "a.`ocd_bagian`,a.`ocd_level`,a.`ostatus` "
                strsql = strsql & "from `trhsmfa` a,`apk_pribadi` b "
                strsql = strsql & "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch " & _
                                  "AND (a.`trno` BETWEEN @trno1 " & _
                         "AND @trno2) order by a.`trno`"

            End If
            ' Both range parameters are always added; the unfiltered query simply doesn't
            ' reference them.
            Dim Mysqlcmd As New MySqlCommand(strsql, MyConnection)
            Mysqlcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Mysqlcmd.Parameters.AddWithValue("@trno1", TBoxSMNo1.Text)
            Mysqlcmd.Parameters.AddWithValue("@trno2", TBoxSMNo2.Text)
            Dim Mysqldr As MySqlDataReader = Mysqlcmd.ExecuteReader
            DSPersonalia.Tables("dtsm").Clear()
            Dim strKtp As String
            Dim strnikl As String
            Dim strnikb As String
            Dim strnamak As String

            Dim strKodeCbra As String
            Dim strKodeDep As String
            Dim strKodeBagian As String
            Dim strKodeJab As String
            Dim strKodelevel As String
            Dim strpengalihan As String
            Dim strKodeCbraol As String
            Dim strKodeDepol As String
            Dim strKodeBagianol As String
            Dim strKodeJabol As String
            Dim strpengalihanol As String
            Dim dTanggal As Date
            Dim intno As Integer
            While Mysqldr.Read
                ' A NULL trno becomes 0. The number is used twice: in the display number and in
                ' column 12 of the report row.
                intno = IIf((IsDBNull(Mysqldr("trno"))), 0, Mysqldr("trno"))
                ' The document number is strcons, a dot, then the trno: with strcons "X" and trno
                ' 15 this gives "X.15".
                strKtp = strcons & "." & intno
                dTanggal = Mysqldr("trdate")
                strnikl = IIf((IsDBNull(Mysqldr("jenis"))), "", Mysqldr("jenis"))
                strnikb = IIf((IsDBNull(Mysqldr("nik"))), "", Mysqldr("nik"))
                strnamak = IIf((IsDBNull(Mysqldr("namek"))), "", Mysqldr("namek"))
                strKodeCbra = IIf((IsDBNull(Mysqldr("ncd_bra"))), "", Mysqldr("ncd_bra"))
                strKodeDep = IIf((IsDBNull(Mysqldr("ncd_dep"))), "", Mysqldr("ncd_dep"))
                strKodeJab = IIf((IsDBNull(Mysqldr("ncd_jab"))), "", Mysqldr("ncd_jab"))
                strKodeBagian = IIf((IsDBNull(Mysqldr("ncd_bagian"))), "", Mysqldr("ncd_bagian"))
                ' The new and old level codes fall back to "0", not "", so the level lookup still
                ' runs and shows a level name when one has code "0".
                strKodelevel = IIf((IsDBNull(Mysqldr("ncd_level"))), "0", Mysqldr("ncd_level"))
                strpengalihan = IIf((IsDBNull(Mysqldr("nstatus"))), "", Mysqldr("nstatus"))
                strKodeCbraol = IIf((IsDBNull(Mysqldr("ocd_dep"))), "", Mysqldr("ocd_dep"))
                strKodeDepol = IIf((IsDBNull(Mysqldr("ocd_jab"))), "", Mysqldr("ocd_jab"))
                strKodeBagianol = IIf((IsDBNull(Mysqldr("ocd_bagian"))), "", Mysqldr("ocd_bagian"))
                strKodeJabol = IIf((IsDBNull(Mysqldr("ocd_level"))), "0", Mysqldr("ocd_level"))
                strpengalihanol = IIf((IsDBNull(Mysqldr("ostatus"))), "", Mysqldr("ostatus"))

                ' A hyphen goes before the last four characters of the NIK: "1234567890" becomes
                ' "123456-7890".
                strnikb = Microsoft.VisualBasic.Left(strnikb, strnikb.Length - 4) & "-" & Microsoft.VisualBasic.Right(strnikb, 4)
                ' Only the new status is turned into text: "1" for permanent and "2" for daily
                ' casual. Any other value is printed as stored, and the old status (ostatus) is
                ' never mapped.
                Select Case strpengalihan
                    Case "1"
                        strpengalihan = " (Status Karyawan = TETAP ) "
                    Case "2"
                        strpengalihan = " (Status Karyawan = HARIAN LEPAS )"
                End Select

                ' Each lookup swaps a code for the first name whose trimmed code matches. If
                ' nothing matches, the raw code stays in place, so an unknown code is printed as
                ' is.
                If strKodeCbra <> "" Then
                    For Each dr0 As DataRow In DtBra.Rows
                        If dr0.Item(1).ToString.Trim = strKodeCbra.Trim Then
                            strKodeCbra = dr0.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strKodeDep <> "" Then
                    For Each dr0 As DataRow In DtDep.Rows
                        If dr0.Item(1).ToString.Trim = strKodeDep.Trim Then
                            strKodeDep = dr0.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strKodeBagian <> "" Then
                    For Each dr3 As DataRow In DtBagian.Rows
                        If dr3.Item(1).ToString.Trim = strKodeBagian.Trim Then
                            strKodeBagian = dr3.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strKodeJab <> "" Then
                    For Each dr0 As DataRow In DtJab.Rows
                        If dr0.Item(1).ToString.Trim = strKodeJab.Trim Then
                            strKodeJab = dr0.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strKodelevel <> "" Then
                    For Each dr2 As DataRow In Dtlevel.Rows
                        If dr2.Item(1).ToString.Trim = strKodelevel.Trim Then
                            strKodelevel = dr2.Item(0)
                            Exit For
                        End If
                    Next
                End If

                ' NorneMexMod.strobra is a shared module value and is overwritten with the branch
                ' name when it matches a branch code. The change therefore lasts beyond this form
                ' and across later rows. Once it holds a name, later rows normally find no match
                ' and leave it unchanged.
                If NorneMexMod.strobra <> "" Then
                    For Each dr0 As DataRow In DtBra.Rows
                        If dr0.Item(1).ToString.Trim = NorneMexMod.strobra.Trim Then
                            NorneMexMod.strobra = dr0.Item(0)
                            Exit For
                        End If
                    Next
                End If
                ' This value comes from the ocd_dep column and is resolved against the department
                ' table. The next two old values follow the same pattern: ocd_jab (strKodeDepol)
                ' against jabatan, and ocd_level (strKodeJabol) against sales level.
                If strKodeCbraol <> "" Then
                    For Each dr3 As DataRow In DtDep.Rows
                        If dr3.Item(1).ToString.Trim = strKodeCbraol.Trim Then
                            strKodeCbraol = dr3.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strKodeBagianol <> "" Then
                    For Each dr2 As DataRow In DtBagian.Rows
                        If dr2.Item(1).ToString.Trim = strKodeBagianol.Trim Then
                            strKodeBagianol = dr2.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strKodeDepol <> "" Then
                    For Each dr0 As DataRow In DtJab.Rows
                        If dr0.Item(1).ToString.Trim = strKodeDepol.Trim Then
                            strKodeDepol = dr0.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strKodeJabol <> "" Then
                    For Each dr10 As DataRow In Dtlevel.Rows
                        If dr10.Item(1).ToString.Trim = strKodeJabol.Trim Then
                            strKodeJabol = dr10.Item(0)
                            Exit For
                        End If
                    Next
                End If

                ' Columns 0–7 describe the old assignment, 8–11 the new one, and 12–14 the raw
                ' number, date and type ("jenis"). The report depends on these positions in the
                ' dtsm table.
                Dim dr1 = DSPersonalia.Tables("dtsm").NewRow()
                dr1(0) = strKtp
                dr1(1) = strnikb
                dr1(2) = strnamak
                dr1(3) = NorneMexMod.strobra
                dr1(4) = strKodeCbraol
                ' Bagian, jabatan and level are joined as "bagian / jabatan level". For example,
                ' names "Gudang", "Staff" and "Senior" give "Gudang / Staff Senior".
                dr1(5) = strKodeBagianol & " / " & strKodeDepol & " " & strKodeJabol
                dr1(6) = strKodeDepol
                dr1(7) = strpengalihan
                dr1(8) = strKodeCbra
                dr1(9) = strKodeDep
                dr1(10) = strKodeBagian & " / " & strKodeJab & " " & strKodelevel
                dr1(11) = strKodeJab
                dr1(12) = intno
                dr1(13) = dTanggal
                dr1(14) = strnikl
                DSPersonalia.Tables("dtsm").Rows.Add(dr1)
            End While
            Mysqldr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        MyConnection.Close()

        ' The report is always built, even after a query error, in which case it shows whatever
        ' rows were added before the error.
        rptdocument = New RptFrmSM
        ' The result has the form USER\yyyyMMdd\time. Month, day, hours, minutes and seconds are
        ' padded to two digits: 09:05:07 gives "090507".
        Dim strprinted As String = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        rptdocument.SetDataSource(DSPersonalia)
        rptdocument.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The previous report is disposed before the new one is attached, so repeated previews
        ' don't keep earlier report documents open. The check skips the same object and sources
        ' that are not disposable.
        If CRptV.ReportSource IsNot rptdocument AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptdocument
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub


End Class
