' Lets the user pick a range of transaction numbers from trhsinfa and shows their header rows,
' detail lines and serial numbers in the report viewer CRptV. On load the form fills in-memory
' lookup tables for the current branch: transaction types, suppliers, customers, branches, and the
' TLD, SD and RS msisdn lists. Both the browse dialog built in FBrw and the preview in
' BtnPreview_Click read these tables to turn stored codes into display names, so they only resolve
' names once Load has filled them. Each number box is checked on Enter through FTampil1. The
' preview then reads matching rows into the dtkeluar table of a DSWH dataset, appends compacted
' serial-number ranges to each line and binds the dataset to an RptFrmKeluar report.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Shared
Imports System.Runtime.InteropServices
Imports LumenWorks.Framework.IO.Csv
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Public Class FrmKeluarPrint
    ''' <summary>
    ''' Every connection in the form comes from NorneMex1.F_con, called with the shared server,
    ''' user, password and database values.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Load reuses these two fields for all of its queries; FTampil1 and BtnPreview_Click declare
    ''' their own locals with the same names instead.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    Dim DsKBrg As New DataSet
    ''' <summary>
    ''' These lookup tables are filled once in Load and then only read by FBrw and BtnPreview_Click.
    ''' Apart from DtTLD, DtSD and DtRS, their columns get no explicit names, so all code reaches
    ''' them by column index.
    ''' </summary>
    Dim DtTipe, DtCons, DtKe, DtSup, DtCust, DtBra, DtLoc, DtTLD, DtSD, _
          DtRS As New DataTable
    ''' <summary>
    ''' Nothing in this class assigns strcons; the preview prefixes it to every transaction number,
    ''' giving the "strcons.trno" text in report column 11.
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button; any other value, including the default 0,
    ''' hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Activated fires each time the form regains focus, so the cursor goes back to the
    ''' start-number box every time.
    ''' </summary>
    Private Sub FrmKeluarPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo1.Focus()
    End Sub
    ''' <summary>
    ''' Builds the lookup tables and loads them from the database, scoped to the branch in strgbra.
    ''' </summary>
    Private Sub FrmKeluarPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Dconsno, Dconsno1, Dtype, DTypeFrom, DCode, Dname, DKo, DKo1, DKo2, DTipe, DKode, _
            DNama, DConsName, DCustKode, DCustNama, Dtldm, Dtldn, Dsdm, Dsdn, Drsm, Drsn As DataColumn
        Dim mycon As New MySqlConnection
        Dim myReader As MySqlDataReader
        Dim myfrm3 As FrmMain
        ' The form must be opened as an MDI child of a FrmMain, or this cast fails. The width is
        ' capped at 900 or the parent's width, and the height is fixed at 504.
        myfrm3 = Me.MdiParent
        If myfrm3.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(myfrm3.Width, 504)
        End If

        TTips.SetToolTip(TBoxNo1, "<INPUT NO. Keluar> untuk panggil No. Keluar yang sudah ada" & vbCrLf & _
                       "<RightMouse> OR <F1> Daftar No. Keluar ")
        TTips.SetToolTip(TBoxNo2, "<INPUT NO. Keluar> untuk panggil No. Keluar yang sudah ada" & vbCrLf & _
                        "<RightMouse> OR <F1> Daftar No. Keluar ")
        DKo = New DataColumn
        DKo1 = New DataColumn
        DKo2 = New DataColumn
        DTipe = New DataColumn
        DKode = New DataColumn
        DNama = New DataColumn
        Dconsno = New DataColumn
        Dconsno1 = New DataColumn
        Dname = New DataColumn
        Dtype = New DataColumn
        DTypeFrom = New DataColumn
        DCode = New DataColumn
        DConsName = New DataColumn
        DCustKode = New DataColumn
        DCustNama = New DataColumn
        Dtldm = New DataColumn
        Dtldn = New DataColumn
        Dsdm = New DataColumn
        Dsdn = New DataColumn
        Drsm = New DataColumn
        Drsn = New DataColumn
        ' Captions only label grid headers. Just the TLD, SD and RS columns get a ColumnName,
        ' because the preview filters those tables by name with DataTable.Select. The other
        ' columns take the default names DataTable assigns (Column1, Column2, ...).
        Dconsno.Caption = "Kode"
        Dtype.Caption = "Tipe"
        DTypeFrom.Caption = "Jenis"
        DCode.Caption = "Kode"
        Dname.Caption = "Nama"
        Dconsno1.Caption = "Constanta"
        DConsName.Caption = "Nama"
        DKode.Caption = "Code"
        DKo.Caption = "Kode"
        DKo1.Caption = "Nama"
        DKo2.Caption = "Kode"
        DTipe.Caption = "Kode"
        DNama.Caption = "Nama"
        DCustKode.Caption = "Kode"
        DCustNama.Caption = "Nama"
        Dtldm.Caption = "TLD"
        Dtldm.ColumnName = "TLD"
        Dtldn.Caption = "Nama"
        Dsdm.Caption = "SD"
        Dsdm.ColumnName = "SD"
        Dsdn.Caption = "Nama"
        Drsm.Caption = "RS"
        Drsm.ColumnName = "RS"
        Drsn.Caption = "Nama"
        ' The add order fixes the indexes used later. DtTipe holds 0 = type name, 1 = code, 2 =
        ' form_code. DtSup, DtCust and DtBra hold 0 = name, 1 = code. DtTLD, DtSD and DtRS hold 0
        ' = msisdn, 1 = name.
        DtTipe.Columns.Add(Dtype)
        DtTipe.Columns.Add(Dconsno)
        DtTipe.Columns.Add(DTypeFrom)
        DtSup.Columns.Add(Dname)
        DtSup.Columns.Add(DCode)
        DtCust.Columns.Add(DCustNama)
        DtCust.Columns.Add(DCustKode)
        DtCons.Columns.Add(Dconsno1)
        DtCons.Columns.Add(DConsName)
        DtCons.Columns.Add(DKode)
        DtBra.Columns.Add(DKo1)
        DtBra.Columns.Add(DKo)
        DtLoc.Columns.Add(DKo2)
        DtLoc.Columns.Add(DNama)
        DtKe.Columns.Add(DTipe)
        DsKBrg.Tables.Add(DtTipe)
        DsKBrg.Tables.Add(DtSup)
        DsKBrg.Tables.Add(DtCons)
        DsKBrg.Tables.Add(DtBra)
        DsKBrg.Tables.Add(DtLoc)
        DsKBrg.Tables.Add(DtKe)
        DtTLD.Columns.Add(Dtldm)
        DtTLD.Columns.Add(Dtldn)
        DtSD.Columns.Add(Dsdm)
        DtSD.Columns.Add(Dsdn)
        DtRS.Columns.Add(Drsm)
        DtRS.Columns.Add(Drsn)
        ' DtKe gets three fixed labels. FBrw maps the type_to codes "1", "2" and "4" to rows 0, 1
        ' and 2 of this table.
        Dim s As Integer = 0
        Dim nDRow0 As DataRow
        Do While s <= 2
            nDRow0 = DtKe.NewRow
            Select Case s
                Case 0
                    nDRow0(0) = "Cabang"
                Case 1
                    nDRow0(0) = "Supplier"
                Case 2
                    nDRow0(0) = "Pelanggan"
            End Select
            DtKe.Rows.Add(nDRow0)
            s = s + 1
        Loop
        mycon = New MySqlConnection
        ' The connection is closed after End Try, so it is closed whether or not one of the
        ' queries below throws.
        mycon = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Try
            Dim nDRow As DataRow
            mycon.Open()
            ' Only types whose form_code is WKB or WKS are kept. The same code can appear under
            ' both forms, which is why form_code is stored in column 2 and checked again when a
            ' code is resolved to a name.
            mySQL = "select `code`, `name`,`form_code` from `master_transaction_tipe` where `form_code`='WKB' or `form_code`='WKS' order by `code`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read()
                nDRow = DtTipe.NewRow
                ' NULL columns become empty strings, so later comparisons against these tables
                ' never meet DBNull.
                nDRow(0) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                nDRow(1) = IIf(IsDBNull(myReader("code")), "", myReader("code"))
                nDRow(2) = IIf(IsDBNull(myReader("form_code")), "", myReader("form_code"))
                DtTipe.Rows.Add(nDRow)
            Loop
            myReader.Close()

            Dim nDRow1 As DataRow
            ' Every list is filtered by @branch bound to strgbra. A destination code that belongs
            ' to another branch therefore finds no match and is shown raw.
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            Do While (myReader.Read())
                nDRow1 = DtSup.NewRow
                nDRow1(0) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                nDRow1(1) = IIf(IsDBNull(myReader("code")), "", myReader("code"))
                DtSup.Rows.Add(nDRow1)
            Loop
            myReader.Close()

            Dim nDRow2 As DataRow
            ' Only customers with category 2 or 3 are loaded; a destination customer in another
            ' category stays as its code.
            mySQL = "select name, code from `master_customer` where (`category`=2 or `category`=3) and `branch`=@branch  order by name"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            Do While (myReader.Read())
                nDRow2 = DtCust.NewRow
                nDRow2(0) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                nDRow2(1) = IIf(IsDBNull(myReader("code")), "", myReader("code"))
                DtCust.Rows.Add(nDRow2)
            Loop
            myReader.Close()

            Dim nDRow3 As DataRow
            mySQL = "select name, code from master_branch where `branch`=@branch " & _
                    " order by name"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            Do While (myReader.Read())
                nDRow3 = DtBra.NewRow
                nDRow3(0) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                nDRow3(1) = IIf(IsDBNull(myReader("code")), "", myReader("code"))
                DtBra.Rows.Add(nDRow3)
            Loop
            myReader.Close()

            Dim nDRow4 As DataRow
            ' The msisdn goes into column 0, named "TLD". This lets the preview's filter
            ' "tld='...'" find a row by msisdn and print it as "msisdn - name"; DtSD and DtRS
            ' below follow the same layout.
            DtTLD.Rows.Clear()
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            Do While (myReader.Read())
                nDRow4 = DtTLD.NewRow
                nDRow4(0) = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                nDRow4(1) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                DtTLD.Rows.Add(nDRow4)
            Loop
            myReader.Close()

            Dim nDRow5 As DataRow
            DtSD.Rows.Clear()
            mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            Do While (myReader.Read())
                nDRow5 = DtSD.NewRow
                nDRow5(0) = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                nDRow5(1) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                DtSD.Rows.Add(nDRow5)
            Loop
            myReader.Close()

            Dim nDRow6 As DataRow
            DtRS.Rows.Clear()
            mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            Do While (myReader.Read())
                nDRow6 = DtRS.NewRow
                nDRow6(0) = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                nDRow6(1) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                DtRS.Rows.Add(nDRow6)
            Loop
            myReader.Close()

        Catch myerror As Exception
            ' All seven queries share one Try. A failure skips the remaining queries, so their
            ' tables stay empty and the browse grid and report show raw codes for those lookups.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycon.Close()
    End Sub
    ''' <summary>
    ''' Toggles the filter panel between a collapsed height of 30 and an expanded height of 122. The
    ''' viewer's top padding moves with it (44 or 130), so the report is never drawn under the
    ''' panel.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Lblmin.Click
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
    ''' A right-click opens the browse dialog. Whatever is already typed is passed in, so the
    ''' matching row is preselected and the text is kept if nothing is chosen.
    ''' </summary>
    Private Sub TBoxNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
    End Sub
    ''' <summary>
    ''' F1 also opens the browse dialog; Enter validates the typed number.
    ''' </summary>
    Private Sub TBoxNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            ErrProv.SetError(TBoxNo1, "")
            If TBoxNo1.Text.Trim <> "" Then
                ' An unknown number is cleared and focus stays here. A known one is copied into
                ' TBoxNo2, so a single Enter gives a range of exactly one transaction.
                If FTampil1(TBoxNo1.Text) = False Then
                    ErrProv.SetError(TBoxNo1, "No. Keluar tidak ketemu")
                    TBoxNo1.Text = ""
                    TBoxNo1.Focus()
                    Exit Sub
                Else
                    TBoxNo2.Text = TBoxNo1.Text
                End If
            End If
            ' Empty text skips the existence check, which leaves the start of the range open.
            TBoxNo2.Focus()
        End If
    End Sub
    Private Sub TBoxNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
    End Sub
    Private Sub TBoxNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
        ' Same check as the start box, but a valid or empty entry sends focus to the preview
        ' button and nothing is copied back.
        If e.KeyCode = Keys.Enter Then
            ErrProv.SetError(TBoxNo2, "")
            If TBoxNo2.Text.Trim <> "" Then
                If FTampil1(TBoxNo2.Text) = False Then
                    ErrProv.SetError(TBoxNo2, "No. Keluar tidak ketemu")
                    TBoxNo2.Text = ""
                    TBoxNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows a modal browse grid of transaction numbers for the current branch and returns the
    ''' chosen number. If no choice was made, or myvar1 is not "trno", it returns myvar2 unchanged.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The mybrw globals are cleared before the dialog opens, so a non-empty mybrw1 afterwards
        ' can only come from this dialog and never from an earlier browse.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim mysql As String = ""
        Dim myds As New DataSet
        Dim myrow As UltraGridRow
        Select Case LCase(myvar1)
            Case "trno"
                Dim myfrm1 As FrmBrowse
                myfrm1 = New FrmBrowse
                Dim mycol As DataColumn
                Dim myad As MySqlDataAdapter
                Dim myercon As MySqlConnection
                myercon = New MySqlConnection
                myercon = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
                Dim intno As Short
                Dim strcol As String
                ' When intspecial is 1, every number in the branch is listed. Otherwise a number
                ' is listed only when its grpe equals the group of a master_user row in department
                ' strodep; DISTINCT removes the duplicates this join gives when several users
                ' share one group.
                If intspecial = 1 Then
                    mysql = "select distinct `trno`,`trdate`,`jenis_sin`,`type`,`ref_cons`,`ref_no`,`type_to`,`cd_to`,`Remarks` from `trhsinfa` where `branch`=@branch order by `trno`"
                Else
                    mysql = "select distinct a.`trno`,a.`trdate`,a.`jenis_sin`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`type_to`,a.`cd_to`,a.`Remarks` from `trhsinfa` a,`master_user` b where a.`grpe`=b.`group` and a.`branch`=@branch and b.`dep`=@dep order by a.`trno`"
                End If
                myad = New MySqlDataAdapter(mysql, myercon)
                ' @dep is bound in both cases, even though only the joined query uses it.
                myad.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                myad.SelectCommand.Parameters.AddWithValue("@dep", strodep)
                mycol = New DataColumn
                ' Fill opens and closes the closed connection by itself, so no explicit Open or
                ' Close is needed here.
                myad.Fill(myds, "MyTable")
                For Each mycol In myds.Tables("MyTable").Columns
                    strcol = mycol.ColumnName
                    Select Case mycol.ColumnName
                        Case "trno"
                            strcol = "No. Keluar"
                        Case "trdate"
                            strcol = "Tgl Keluar"
                        Case "jenis_sin"
                            strcol = "Jenis"
                        Case "type"
                            strcol = "Tipe"
                        Case "ref_cons"
                            strcol = "No. Ref."
                        Case "type_to"
                            strcol = "Jenis Tujuan"
                        Case "cd_to"
                            strcol = "Tujuan"
                        Case "remarks", "Remarks"
                            strcol = "Keterangan"
                    End Select
                    ' Columns are renamed by position, counting from intno's default 0. Column
                    ' names with no case here keep their field name (ref_no); Remarks is matched
                    ' in both spellings.
                    myds.Tables("MyTable").Columns(intno).ColumnName = strcol
                    intno = intno + 1
                Next
                myfrm1.DtGrid.Text = "Daftar No. Keluar" 'header
                myfrm1.DtGrid.DataSource = myds
                myfrm1.DtGrid.DataMember = "MyTable"
                myfrm1.Name = "frmBrowse"
                Dim cntr, c, d, e As Integer
                ' Cell indexes follow the SELECT order: 2 = jenis_sin, 3 = type, 4 = ref_cons, 5 =
                ' ref_no, 6 = type_to, 7 = cd_to.
                For Each myrow In myfrm1.DtGrid.Rows
                    ' Merges the reference into one cell: ref_cons "R" with ref_no 12 becomes
                    ' "R.12". Column 5 is hidden later because its value now lives here.
                    myrow.Cells(4).Value = myrow.Cells(4).Value & "." & myrow.Cells(5).Value.ToString
                    ' Replaces the type code with its name, but only from a DtTipe row whose
                    ' form_code matches jenis_sin (1 with WKB, 2 with WKS). This step must run
                    ' before cell 2 is rewritten below, because it still needs the raw "1" or "2".
                    For c = 0 To DtTipe.Rows.Count - 1
                        If (myrow.Cells(3).Value = DtTipe.Rows(c).Item(1) And myrow.Cells(2).Value = "1" And DtTipe.Rows(c).Item(2) = "WKB") Or _
                            (myrow.Cells(3).Value = DtTipe.Rows(c).Item(1) And myrow.Cells(2).Value = "2" And DtTipe.Rows(c).Item(2) = "WKS") Then
                            myrow.Cells(3).Value = DtTipe.Rows(c).Item(0)
                            Exit For
                        End If
                    Next
                    ' Values other than "1" and "2" are left as stored.
                    Select Case myrow.Cells(2).Value
                        Case "1"
                            myrow.Cells(2).Value = "Fisik"
                        Case "2"
                            myrow.Cells(2).Value = "Electric Unit"
                    End Select
                    ' For type_to "1", "2" or "4", writes the DtKe label and replaces the cd_to
                    ' code in cell 7 with the name from the branch, supplier or customer table.
                    ' Any other value, or a code with no match, is left unchanged.
                    Select Case myrow.Cells(6).Value
                        Case "1"
                            myrow.Cells(6).Value = DtKe.Rows(0).Item(0)
                            For d = 0 To DtBra.Rows.Count - 1
                                If myrow.Cells(7).Value = DtBra.Rows(d).Item(1) Then
                                    myrow.Cells(7).Value = DtBra.Rows(d).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            myrow.Cells(6).Value = DtKe.Rows(1).Item(0)
                            For c = 0 To DtSup.Rows.Count - 1
                                If myrow.Cells(7).Value = DtSup.Rows(c).Item(1) Then
                                    myrow.Cells(7).Value = DtSup.Rows(c).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            myrow.Cells(6).Value = DtKe.Rows(2).Item(0)
                            For e = 0 To DtCust.Rows.Count - 1
                                If myrow.Cells(7).Value = DtCust.Rows(e).Item(1) Then
                                    myrow.Cells(7).Value = DtCust.Rows(e).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' cntr starts at 0, so the first, third, fifth and later odd rows get the
                    ' khaki background.
                    cntr = cntr + 1
                    If cntr Mod 2 = 1 Then
                        myrow.CellAppearance.BackColor = Color.Khaki
                        myrow.CellAppearance.BackColor2 = Color.White
                        myrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                myfrm1.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                myfrm1.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                myfrm1.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
                ' Column 5 (ref_no, already merged into column 4) and column 6 (type_to) are
                ' hidden.
                myfrm1.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                myfrm1.DtGrid.DisplayLayout.Bands(0).Columns(6).Hidden = True
                myfrm1.DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 250
                ' Activates the first row whose number begins with the typed text, ignoring case.
                ' For example, "12" matches "12", "120" or "1234", and whichever comes first in
                ' grid order wins.
                If myvar2.Trim <> "" Then
                    For Each myrow In myfrm1.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(myrow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            myrow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                ' ShowDialog blocks until the browse form closes; it is disposed right after, and
                ' only mybrw1 carries the result out.
                myfrm1.ShowDialog()
                myfrm1.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        FBrw = myvar2
    End Function
    ''' <summary>
    ''' Returns True when the number exists in trhsinfa for the current branch, using the wait
    ''' cursor while it queries.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Cursor = Cursors.WaitCursor
        FTampil1 = False
        Dim mycon As New MySqlConnection
        Dim myReader As MySqlDataReader

        Dim mysql As String = ""
        Dim jumData As Integer = 0
        mycon = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        ' Counts the matching rows rather than reading them, so the result is a single number.
        mysql = "select count(`trno`) as jlh from trhsinfa where `branch`=@branch and `trno` =@trno"
        Try
            mycon.Open()
            Dim myCommand As MySqlCommand
            myCommand = New MySqlCommand(mysql, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", strSAno)
            myReader = myCommand.ExecuteReader()
            ' The count query gives one row; a NULL count is treated as 0.
            Do While myReader.Read()
                jumData = IIf(IsDBNull(myReader("jlh")), 0, myReader("jlh"))
            Loop
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycon.Close()
        ' If the query threw, jumData is still 0 and the function returns False, so after the
        ' error message the caller handles the number as not found.
        If jumData > 0 Then
            FTampil1 = True
        End If
        Cursor = Cursors.Default
    End Function
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks the range, builds the dtkeluar rows, adds serial numbers and binds a new RptFrmKeluar
    ''' report to the viewer.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim i, intno, intcol, jj As Integer
        Dim colcons, colprod, coltrno, colprila, colprila2 As String
        Dim colett, colprila1, colett1, colprila21, colprila22, colprila23, colprila24, _
            colADJ, colprila25, colprila991, colprila992 As String
        Dim dcolADJ As Decimal
        Dim dtcol1 As DateTime
        Dim strprinted As String
        Dim myCommand As MySqlCommand
        Dim myReader As MySqlDataReader
        intcol = 0
        intno = 0
        ErrProv.Clear()
        ' intcol receives the start number and intno the end number; an empty box leaves its value
        ' at 0. Text that is not an integer is rejected before any query runs.
        If TBoxNo1.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxNo1.Text.Trim, intcol) Then
            ErrProv.SetError(TBoxNo1, "No. Keluar tidak ketemu")
            TBoxNo1.Focus()
            Exit Sub
        End If
        If TBoxNo2.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxNo2.Text.Trim, intno) Then
            ErrProv.SetError(TBoxNo2, "No. Keluar tidak ketemu")
            TBoxNo2.Focus()
            Exit Sub
        End If
        ' With a start of 5 and an empty end box, intno stays 0, so 0 < 5 and the request is
        ' rejected. With only an end of 7, 7 >= 0 passes, but the query below then lists every
        ' transaction, because one box is empty.
        If intno < intcol Then
            ErrProv.SetError(TBoxNo1, "No. Keluar Sampai tidak boleh lebih kecil dari No. Keluar Dari")
            TBoxNo1.Focus()
            Exit Sub
        End If
        Dim mycon As New MySqlConnection
        Cursor = Cursors.WaitCursor
        Dim msg1 As String = ""
        mycon = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Dim dset As New DSWH
        Try
            mycon.Open()
            ' If either box is empty, every transaction in the branch is read; otherwise only trno
            ' BETWEEN the two box values. The type join keeps only the master_transaction_tipe row
            ' whose form_code matches jenis_sin, so each detail line appears once with the right
            ' type name.
            If TBoxNo1.Text.Trim = "" Or _
                TBoxNo2.Text.Trim = "" Then
                msg1 = "select a.`trno`,a.`type`,a.`trdate`,a.`jenis_sin`,a.`fr_msisdn`,a.`to_msisdn`," & _
                        "d.`name`,a.`ref_cons`,a.`ref_no`,a.`type_to`,a.`cd_to`,a.`Remarks`,b.`colli`," & _
                        "b.`location`,b.`qty`,c.`desc` as `product`,b.`product` as `product1`,b.`hour_topup`,b.`Refno` " & _
                        "from trhsinfa a,trdsinfa b,master_product c,master_transaction_tipe d " & _
                        "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`=c.`product` " & _
                        "AND a.`type`=d.`code` AND ((a.`jenis_sin`='1' and d.`form_code`='WKB') or " & _
                        "(a.`jenis_sin`='2' and d.`form_code`='WKS')) AND a.`branch`=@branch " & _
                        "order by a.`trno`,c.`desc`"
            Else
                msg1 = "select a.`trno`,a.`type`,a.`trdate`,a.`jenis_sin`,a.`fr_msisdn`,a.`to_msisdn`," & _
                        "d.`name`,a.`ref_cons`,a.`ref_no`,a.`type_to`,a.`cd_to`,a.`Remarks`,b.`colli`," & _
                        "b.`location`,b.`qty`,c.`desc` as `product`,b.`product` as `product1`,b.`hour_topup`,b.`Refno`" & _
                        "from trhsinfa a,trdsinfa b,master_product c,master_transaction_tipe d " & _
                        "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`=c.`product` " & _
                        "AND a.`type`=d.`code` AND ((a.`jenis_sin`='1' and d.`form_code`='WKB') or " & _
                        "(a.`jenis_sin`='2' and d.`form_code`='WKS')) AND a.`branch`=@branch AND " & _
                        "(a.`trno` BETWEEN @trno1 AND @trno2) " & _
                        "order by a.`trno`,c.`desc`"
            End If
            ' @trno1 and @trno2 are always bound to the raw box text, even for the query that does
            ' not use them.
            myCommand = New MySqlCommand(msg1, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno1", TBoxNo1.Text)
            myCommand.Parameters.AddWithValue("@trno2", TBoxNo2.Text)
            myReader = myCommand.ExecuteReader()
            dset.Tables("dtkeluar").Clear()
            Do While myReader.Read()
                Dim nDRow As DataRow
                ' intcol is reused from here on to hold the current row's trno.
                intcol = IIf(IsDBNull(myReader.GetInt32("trno")), 0, myReader.GetInt32("trno"))
                ' For example, strcons "K" and trno 15 give "K.15".
                colcons = strcons & "." & intcol
                dtcol1 = CType(myReader.Item("trdate"), Date)
                colprila = IIf(IsDBNull(myReader("jenis_sin")), "", myReader("jenis_sin"))
                colprila2 = IIf(IsDBNull(myReader("name")), "", myReader("name")) 'nama tipe
                coltrno = IIf(IsDBNull(myReader("type")), "", myReader("type"))
                ' Same "ref_cons.ref_no" merge as in the browse grid.
                colett = IIf(IsDBNull(myReader("ref_cons")), "", myReader("ref_cons")) & "." & _
                        IIf(IsDBNull(myReader("ref_no")), "", myReader("ref_no"))
                colprod = IIf(IsDBNull(myReader("type_to")), "", myReader("type_to"))
                colprila1 = IIf(IsDBNull(myReader("cd_to")), "", myReader("cd_to"))
                colett1 = IIf(IsDBNull(myReader("remarks")), "", myReader("remarks"))
                colprila21 = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                colprila22 = IIf(IsDBNull(myReader("product1")), "", myReader("product1"))
                colprila23 = IIf(IsDBNull(myReader("colli")), "", myReader("colli"))
                colprila24 = IIf(IsDBNull(myReader("location")), "", myReader("location"))
                dcolADJ = IIf(IsDBNull(myReader.GetDecimal("qty")), 0, myReader.GetDecimal("qty"))
                colADJ = IIf(IsDBNull(myReader("hour_topup")), "", myReader("hour_topup"))
                colprila25 = IIf(IsDBNull(myReader("Refno")), "", myReader("Refno"))
                colprila991 = IIf(IsDBNull(myReader("fr_msisdn")), "", myReader("fr_msisdn"))
                colprila992 = IIf(IsDBNull(myReader("to_msisdn")), "", myReader("to_msisdn"))
                ' Resolves the source msisdn by transaction type: codes 001 and 004 look in DtTLD,
                ' codes 002, 003, 005 and 006 in DtSD, and code 007 in DtRS. The first match
                ' becomes "msisdn - name". Quotes are doubled so an apostrophe cannot break the
                ' filter expression, and a miss or any other type keeps the raw msisdn.
                Select Case coltrno
                    Case "001", "004" 'Auto Cekam
                        For Each DTtldrow As DataRow In DtTLD.Select("tld='" & colprila991.Replace("'", "''") & "'", "tld")
                            colprila991 = DTtldrow(0) & " - " & DTtldrow(1)
                            Exit For
                        Next
                    Case "002", "003", "005", "006" 'direct
                        For Each DTsdrow As DataRow In DtSD.Select("sd='" & colprila991.Replace("'", "''") & "'", "sd")
                            colprila991 = DTsdrow(0) & " - " & DTsdrow(1)
                            Exit For
                        Next
                    Case "007" 'MO
                        For Each DTrsrow As DataRow In DtRS.Select("rs='" & colprila991.Replace("'", "''") & "'", "rs")
                            colprila991 = DTrsrow(0) & " - " & DTrsrow(1)
                            Exit For
                        Next
                End Select
                ' The destination msisdn is resolved the same way: codes 001, 003, 004 and 005
                ' look in DtSD, and codes 002, 006 and 007 in DtRS.
                Select Case coltrno
                    Case "001", "003", "004", "005" 'MK1,MK3,SMK,SMK1 (ke SD)	
                        For Each DTsdrow As DataRow In DtSD.Select("sd='" & colprila992.Replace("'", "''") & "'", "sd")
                            colprila992 = DTsdrow(0) & " - " & DTsdrow(1)
                            Exit For
                        Next
                    Case "002", "006", "007" 'PO,SCS,SCS1
                        For Each DTrsrow As DataRow In DtRS.Select("rs='" & colprila992.Replace("'", "''") & "'", "rs")
                            colprila992 = DTrsrow(0) & " - " & DTrsrow(1)
                            Exit For
                        Next
                End Select
                ' Turns the destination code into a name, following the same type_to rules as
                ' FBrw.
                Select Case colprod
                    Case "1"
                        For jj = 0 To DtBra.Rows.Count - 1
                            If colprila1 = DtBra.Rows(jj).Item(1) Then
                                colprila1 = DtBra.Rows(jj).Item(0)
                                Exit For
                            End If
                        Next
                    Case "2"
                        For jj = 0 To DtSup.Rows.Count - 1
                            If colprila1 = DtSup.Rows(jj).Item(1) Then
                                colprila1 = DtSup.Rows(jj).Item(0)
                                Exit For
                            End If
                        Next
                    Case "4"
                        For jj = 0 To DtCust.Rows.Count - 1
                            If colprila1 = DtCust.Rows(jj).Item(1) Then
                                colprila1 = DtCust.Rows(jj).Item(0)
                                Exit For
                            End If
                        Next
                End Select
                ' Columns are filled by index: 0 trno, 1 date, 2 type name, 3 reference, 4
                ' destination, 5 remarks, 6 product description, 7 colli, 8 location, 9 qty, 11
                ' prefixed number, 12 product code, 13 jenis, 14 hour_topup, 15 Refno, 16 source
                ' msisdn, 17 destination msisdn. Column 10 is left empty here and receives the
                ' serial numbers below.
                nDRow = dset.Tables("dtkeluar").NewRow
                nDRow(0) = intcol
                nDRow(1) = dtcol1
                nDRow(2) = colprila2
                nDRow(3) = colett
                nDRow(4) = colprila1
                nDRow(5) = colett1
                nDRow(6) = colprila21
                nDRow(7) = colprila23
                nDRow(8) = colprila24
                nDRow(9) = dcolADJ
                nDRow(11) = colcons
                nDRow(12) = colprila22
                nDRow(13) = colprila
                nDRow(14) = colADJ
                nDRow(15) = colprila25
                nDRow(16) = colprila991
                nDRow(17) = colprila992
                dset.Tables("dtkeluar").Rows.Add(nDRow)
            Loop
            myReader.Close()
            ' Serials are read only for form_code WKB, with the same range rule. Ordering by
            ' length(sn) before sn keeps serials of equal length in order within one
            ' trno/product/colli/location key and puts "A9" before "A10", and the run detection
            ' below depends on this order.
            If TBoxNo1.Text.Trim = "" Or _
                TBoxNo2.Text.Trim = "" Then
                msg1 = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa" & _
                    " where `form_code`='WKB' AND `branch`=@branch" & _
                    " order by `trno`,`product`,`colli`,`location`,length(sn),sn"
            Else
                msg1 = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa" & _
                    " where `form_code`='WKB' AND `branch`=@branch" & _
                    " AND (`trno` BETWEEN @trno1 AND @trno2)" & _
                    " order by `trno`,`product`,`colli`,`location`,length(sn),sn"
            End If
            Dim myds As New DataSet
            Dim myad As MySqlDataAdapter
            myad = New MySqlDataAdapter(msg1, mycon)
            myad.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            myad.SelectCommand.Parameters.AddWithValue("@trno1", TBoxNo1.Text)
            myad.SelectCommand.Parameters.AddWithValue("@trno2", TBoxNo2.Text)
            ' Fill reuses the connection opened above, which is still open.
            myad.Fill(myds, "MyTable")
            Dim Cmaxlength As Integer
            Dim Csn, Cref As String
            Dim rScb, icount1, intdigit As Integer
            Dim blok1 As Boolean
            Dim rScount, rSCount1 As Decimal
            Dim iscontoh As Integer
            Csn = ""
            Cref = ""
            ' Compacts each key's serials into runs. Consecutive serials of the same trno,
            ' product, colli and location are written as the first serial, a "-", then the
            ' trailing characters of the last serial that changed.
            If myds.Tables("MyTable").Rows.Count > 0 Then
                For i = 0 To myds.Tables("MyTable").Rows.Count - 1
                    rScb = 0
                    intcol = myds.Tables("MyTable").Rows(i).Item(0)
                    colprila21 = myds.Tables("MyTable").Rows(i).Item(1)
                    colprila23 = myds.Tables("MyTable").Rows(i).Item(2)
                    colprila24 = myds.Tables("MyTable").Rows(i).Item(3)
                    colprila992 = myds.Tables("MyTable").Rows(i).Item(4)
                    ' Counts trailing digits from the right: "AB0019" has Cmaxlength 6 and
                    ' intdigit 4, because the scan stops at "B".
                    intdigit = 0
                    Cmaxlength = Len(colprila992)
                    If Cmaxlength > 0 Then
                        For rScount = Cmaxlength To 1 Step -1
                            If IsNumeric(Mid(colprila992, rScount, 1)) = False Then
                                Exit For
                            Else
                                intdigit = intdigit + 1
                            End If
                        Next
                    End If
                    Csn = ""
                    ' A serial with no trailing digits cannot be part of a run, so it is added on
                    ' its own.
                    If intdigit = 0 Then Csn = colprila992
                    If intdigit > 0 Then
                        blok1 = False
                        rSCount1 = 0
                        icount1 = 0
                        ' Scans forward from row i while rows share the key; the loop also moves
                        ' the outer counter i so rows already used in a run are not visited again.
                        For jj = i To myds.Tables("MyTable").Rows.Count - 1
                            If intcol = myds.Tables("MyTable").Rows(jj).Item(0) And _
                                colprila21 = myds.Tables("MyTable").Rows(jj).Item(1) And _
                                colprila23 = myds.Tables("MyTable").Rows(jj).Item(2) And _
                                colprila24 = myds.Tables("MyTable").Rows(jj).Item(3) Then
                                If rScb = 0 Then
                                    If colprila21 = myds.Tables("MyTable").Rows(jj).Item(1) And _
                                        intcol = myds.Tables("MyTable").Rows(jj).Item(0) And _
                                        rSCount1 = 0 Then
                                        ' First row of a run: the run count becomes 1, the shown
                                        ' tail length becomes 1, and Cref remembers the last
                                        ' serial in the run.
                                        icount1 = 1
                                        rSCount1 = rSCount1 + 1
                                        Cref = myds.Tables("MyTable").Rows(jj).Item(4)
                                        rScb = 0
                                    ElseIf Decimal.Parse(Mid(myds.Tables("MyTable").Rows(jj).Item(4), Cmaxlength - intdigit + 1, intdigit + 1)) - _
                                            Decimal.Parse(Mid(Cref, Cmaxlength - intdigit + 1, intdigit)) = 1 And _
                                            intcol = myds.Tables("MyTable").Rows(jj).Item(0) Then
                                        blok1 = False
                                        ' For equal lengths, icount1 is the number of characters
                                        ' from the first position where the serial differs from
                                        ' the run start. Start "A009" and current "A010" first
                                        ' differ at position 3, so icount1 = 4 - 3 + 1 = 2. For
                                        ' different lengths the whole serial is shown.
                                        If colprila992.Length = myds.Tables("MyTable").Rows(jj).Item(4).ToString.Trim.Length Then
                                            For iscontoh = 1 To myds.Tables("MyTable").Rows(jj).Item(4).ToString.Trim.Length
                                                If Mid(myds.Tables("MyTable").Rows(jj).Item(4).ToString.Trim, iscontoh, 1) <> Mid(colprila992, iscontoh, 1) Then
                                                    If blok1 = False Then
                                                        icount1 = myds.Tables("MyTable").Rows(jj).Item(4).ToString.Trim.Length - iscontoh + 1
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Else
                                            icount1 = myds.Tables("MyTable").Rows(jj).Item(4).ToString.Trim.Length
                                            blok1 = True
                                        End If
                                        rScb = 0
                                        rSCount1 = rSCount1 + 1
                                        Cref = myds.Tables("MyTable").Rows(jj).Item(4)
                                    Else
                                        ' The sequence breaks, so the run is flushed: more than
                                        ' one serial gives "start-tail", and a single serial is
                                        ' written alone. Then i = jj - 1, so the outer Next lands
                                        ' on jj and row jj starts a new run with Csn reset.
                                        If rSCount1 > 1 Then
                                            If Csn = "" Then
                                                Csn = colprila992 & "-" & Microsoft.VisualBasic.Right(Cref, icount1)
                                            ElseIf Csn <> "" Then
                                                Csn = Csn & ", " & colprila992 & "-" & Microsoft.VisualBasic.Right(Cref, icount1)
                                            End If
                                        ElseIf rSCount1 <= 1 Then
                                            If Csn = "" Then
                                                Csn = colprila992
                                            ElseIf Csn <> "" Then
                                                Csn = Csn & ", " & colprila992
                                            End If
                                        End If
                                        i = jj - 1
                                        rScb = 0
                                        icount1 = 1
                                        rSCount1 = 0
                                        Cref = myds.Tables("MyTable").Rows(jj).Item(4)
                                        colprila992 = myds.Tables("MyTable").Rows(jj).Item(4)
                                        Exit For
                                    End If
                                Else
                                    i = jj
                                    Exit For
                                End If
                            Else
                                ' The key changed: i = jj - 1 makes the outer loop resume at the
                                ' new key's first row, and the open run is closed by the block
                                ' after the loop.
                                i = jj - 1
                                Exit For
                            End If
                            ' On the last row, i is set past all rows, so the outer loop ends
                            ' after this pass.
                            If jj = myds.Tables("MyTable").Rows.Count - 1 Then
                                i = jj
                            End If
                        Next
                        ' Closes a run still open when the scan stops. A001, A002 and A003 give
                        ' rSCount1 = 3, Cref = "A003" and icount1 = 1, so Csn becomes "A001-3"; a
                        ' run of one serial adds just that serial.
                        If rSCount1 > 0 Then 'looping terakhir
                            If rSCount1 = 1 Then
                                If Csn = "" Then
                                    Csn = Cref
                                ElseIf Csn <> "" Then
                                    Csn = Csn & ", " & Cref
                                End If
                            Else
                                If Csn = "" Then
                                    Csn = colprila992 & "-" & Microsoft.VisualBasic.Right(Cref, icount1)
                                ElseIf Csn <> "" Then
                                    Csn = Csn & ", " & colprila992 & "-" & Microsoft.VisualBasic.Right(Cref, icount1)
                                End If
                            End If
                            rSCount1 = 0
                            rScb = 0
                        End If
                    End If
                    rScb = 0
                    ' Appends Csn to the first dtkeluar line with the same trno (0), product code
                    ' (12), colli (7) and location (8). Column 10 starts as DBNull, so the first
                    ' batch gets the "SN : " prefix and later batches are joined with ", ".
                    ' Serials with no matching line are not shown.
                    If colprila992 <> "" Then
                        For Each Rrow As DataRow In dset.Tables("dtkeluar").Rows
                            If intcol = Rrow(0) And colprila21 = Rrow(12) And colprila23 = Rrow(7) And colprila24 = Rrow(8) Then
                                If IsDBNull(Rrow(10)) OrElse Rrow(10).ToString = "" Then
                                    Rrow(10) = "SN : " & Csn
                                Else
                                    Rrow(10) = Rrow(10) & ", " & Csn
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
            myds.Dispose()
            myad.Dispose()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        mycon.Close()
        Dim report As New RptFrmKeluar
        ' This builds a stamp "Printed by: USER\yyyymmdd\hhmmss". Month, day and the time parts
        ' are zero-padded, so 09:05:07 becomes "090507".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & _
        Now.Year & _
         Microsoft.VisualBasic.Right("00" & Now.Month, 2) & _
            Microsoft.VisualBasic.Right("00" & Now.Day, 2) & _
         "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & _
        Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' Each click builds a fresh report instance on this click's dataset.
        report.SetDataSource(dset)
        report.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, so repeated previews
        ' release the report objects they no longer show.
        If CRptV.ReportSource IsNot report AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = report

        ' Printing from the viewer is only offered when intfprint is 1.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If
        Cursor = Cursors.Default
    End Sub
End Class
