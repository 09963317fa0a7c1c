' Prints incoming transactions (the "No. Masuk" records in trhsrnfa) for the current branch, over
' a range of numbers typed into two boxes. The Load handler fills in-memory lookup tables once:
' transaction types, branches, suppliers, locations, and the TLD, SD and RS msisdn lists. The
' browse, check and preview code then turn stored codes into names by scanning those tables by
' column index. FBrw shows a pick list, FTampil1 confirms a typed number exists, and
' BtnPreview_Click reads header and detail rows. It then folds consecutive serial numbers into
' ranges, fills the dtmasuk table of a DSWH dataset and binds it to the report viewer. A code that
' no lookup row matches is left as the raw code.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Public Class FrmMasukPrint
    ''' <summary>
    ''' Every method gets its own connection from NorneMex1.F_con using the shared server, user,
    ''' password and database values, and opens and closes it within the same call.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Seven of the lookup tables are added here. All of them are read by column index, because
    ''' their columns are given captions but no column names.
    ''' </summary>
    Dim DsMBrg As New DataSet
    Dim DtTipe As New DataTable
    Dim DtCons As New DataTable
    Dim DtKe As New DataTable
    ''' <summary>
    ''' DtDari holds three fixed labels in row order. The row index is the type_from code minus one,
    ''' so "1" is row 0, "2" is row 1 and "3" is row 2.
    ''' </summary>
    Dim DtDari As New DataTable
    Dim DtSup As New DataTable
    Dim DtBra As New DataTable
    Dim DtLoc As New DataTable
    ''' <summary>
    ''' DtTLD, DtSde and DtRs keep msisdn in column 0 and name in column 1. DtSde and DtRs also keep
    ''' a parent msisdn in column 2. The preview matches a receipt's msisdn against column 0.
    ''' </summary>
    Dim DtTLD As New DataTable
    Dim DtSde As New DataTable
    Dim DtRs As New DataTable
    ''' <summary>
    ''' strcons is put in front of every receipt number in the report's note column. MySql holds the
    ''' text of the most recent query built in Load.
    ''' </summary>
    Public strpes, strcons, MySql As String
    ''' <summary>
    ''' When intfprint is 1 the preview shows the viewer's print and export buttons. Any other value
    ''' hides both.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Focus returns to the start box each time the form becomes active, so typing always begins at
    ''' the start of the range.
    ''' </summary>
    Private Sub FrmMasukPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo1.Focus()
    End Sub
    ''' <summary>
    ''' The width is capped at 900 or at the parent's width, whichever is smaller, and the height is
    ''' fixed at 504. For example, a 1200-wide parent gives 900 and a 760-wide parent gives 760.
    ''' </summary>
    Private Sub FrmMasukPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load relies on the form being an MDI child of FrmMain, because the parent's width sets
        ' the size.
        Dim Fmain As FrmMain = CType(Me.MdiParent, FrmMain)
        If Fmain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Fmain.Width, 504)
        End If
        TTips.SetToolTip(Me.TBoxNo1, "<INPUT NO. Masuk> untuk panggil No. Masuk yang sudah ada" & vbCrLf & _
        "<RightMouse> OR <F1> Daftar No. Masuk ")
        TTips.SetToolTip(Me.TBoxNo2, "<INPUT NO. Masuk> untuk panggil No. Masuk yang sudah ada" & vbCrLf & _
        "<RightMouse> OR <F1> Daftar No. Masuk ")
        Dim DCKode As New DataColumn
        Dim DCTipe As New DataColumn
        Dim DCFName As New DataColumn
        Dim DCSKode As New DataColumn
        Dim DCSName As New DataColumn
        Dim DCBName As New DataColumn
        Dim DCBKode As New DataColumn
        Dim DCBraKode As New DataColumn
        Dim DCFKode As New DataColumn
        Dim DCLName As New DataColumn
        Dim DCLKode As New DataColumn
        Dim DCKName As New DataColumn
        Dim DCFrKode As New DataColumn
        Dim DCKeKode As New DataColumn
        Dim DCKeName As New DataColumn

        DCKode.Caption = "Kode"
        DCTipe.Caption = "Tipe"
        DCFName.Caption = "Jenis"
        DCSKode.Caption = "Kode"
        DCSName.Caption = "Nama"
        DCBName.Caption = "Constanta"
        DCBKode.Caption = "Nama"
        DCBraKode.Caption = "Code"
        DCFKode.Caption = "Kode"
        DCLName.Caption = "Nama"
        DCLKode.Caption = "Kode"
        DCKName.Caption = "Nama"
        DCFrKode.Caption = "Kode"
        DCKeKode.Caption = "Kode"
        DCKeName.Caption = "Nama"

        ' The order columns are added in decides what each index means. In DtTipe, rows are filled
        ' as name, code, form code. In DtSup, DtBra, DtLoc and DtKe, rows are filled as name in
        ' column 0 and code in column 1.
        DtTipe.Columns.Add(DCTipe)
        DtTipe.Columns.Add(DCKode)
        DtTipe.Columns.Add(DCFName)
        DtSup.Columns.Add(DCSName)
        DtSup.Columns.Add(DCSKode)
        DtCons.Columns.Add(DCBName)
        DtCons.Columns.Add(DCBKode)
        DtCons.Columns.Add(DCBraKode)
        DtBra.Columns.Add(DCLName)
        DtBra.Columns.Add(DCFKode)
        DtLoc.Columns.Add(DCLKode)
        DtLoc.Columns.Add(DCKName)
        DtDari.Columns.Add(DCFrKode)
        DtKe.Columns.Add(DCKeKode)
        DtKe.Columns.Add(DCKeName)


        DsMBrg.Tables.Add(DtTipe)
        DsMBrg.Tables.Add(DtSup)
        DsMBrg.Tables.Add(DtCons)
        DsMBrg.Tables.Add(DtBra)
        DsMBrg.Tables.Add(DtLoc)
        DsMBrg.Tables.Add(DtKe)
        DsMBrg.Tables.Add(DtDari)

        Dim DCTLD3 As New DataColumn
        Dim DCTLDName3 As New DataColumn
        Dim DCSDeTLD3 As New DataColumn
        Dim DCSDeName3 As New DataColumn
        Dim DCSDTLD3 As New DataColumn
        Dim DCSDeRS3 As New DataColumn
        Dim DCSDName3 As New DataColumn
        Dim DCRSSD3x As New DataColumn

        DCTLD3.Caption = "TLD"
        DCTLDName3.Caption = "Nama"
        DCSDeTLD3.Caption = "SDe"
        DCSDeName3.Caption = "Nama"
        DCSDTLD3.Caption = "TLD"
        DCSDeRS3.Caption = "RS"
        DCSDName3.Caption = "Nama"
        DCRSSD3x.Caption = "SD"
        DtTLD.Columns.Add(DCTLD3)
        DtTLD.Columns.Add(DCTLDName3)
        DtSde.Columns.Add(DCSDeTLD3)
        DtSde.Columns.Add(DCSDeName3)
        DtSde.Columns.Add(DCSDTLD3)
        'rs
        DtRs.Columns.Add(DCSDeRS3)
        DtRs.Columns.Add(DCSDName3)
        DtRs.Columns.Add(DCRSSD3x)
        'dari
        Dim I As Integer = 0
        ' Adds three rows in the order of the type_from codes, so DtDari.Rows(code - 1) gives the
        ' label for that code.
        Do While I <= 2
            Dim rowDari As DataRow = DtDari.NewRow
            Select Case I
                Case 0
                    rowDari(0) = "Cabang"
                Case 1
                    rowDari(0) = "Supplier"
                Case 2
                    rowDari(0) = "Lokasi"
            End Select
            DtDari.Rows.Add(rowDari)
            I += 1
        Loop
        ' One connection serves all the queries below, run one after another. Each reader is
        ' closed before the next ExecuteReader, since a MySqlConnection allows only one open
        ' reader at a time.
        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim mydataread As MySqlDataReader
        Try
            MyConn.Open()
            ' Only types whose form_code is WPB or WPS are kept. Later, the pair of code and
            ' form_code decides which name fits a receipt, depending on its jenis_srn.
            MySql = "select `code`, `name`,`form_code` from `master_transaction_tipe` where `form_code`='WPB' or `form_code`='WPS' order by `code`"
            myCommand = New MySqlCommand(MySql, MyConn)
            mydataread = myCommand.ExecuteReader
            While mydataread.Read
                Dim rowTipe As DataRow = DtTipe.NewRow
                ' IIf evaluates both branches before it chooses one, so a NULL field is stored as
                ' an empty string rather than DBNull.
                rowTipe(0) = IIf(IsDBNull(mydataread("name")) = True, "", mydataread("name"))
                rowTipe(1) = IIf(IsDBNull(mydataread("code")) = True, "", mydataread("code"))
                rowTipe(2) = IIf(IsDBNull(mydataread("form_code")) = True, "", mydataread("form_code"))
                DtTipe.Rows.Add(rowTipe)
            End While
            mydataread.Close()
            'supplier/vendor
            MySql = "select name, code from master_supplier where `branch`=@branch  order by name"
            myCommand = New MySqlCommand(MySql, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydataread = myCommand.ExecuteReader
            While mydataread.Read
                Dim strsuko, strsuna As String
                strsuko = IIf(IsDBNull(mydataread("code")) = True, "", mydataread("code"))
                strsuna = IIf(IsDBNull(mydataread("name")) = True, "", mydataread("name"))
                Dim rowsup As DataRow = DtSup.NewRow
                rowsup(0) = strsuna
                rowsup(1) = strsuko
                DtSup.Rows.Add(rowsup)
            End While
            mydataread.Close()
            'cabang
            MySql = "select name, code from master_branch where `branch`=@branch  order by name"
            myCommand = New MySqlCommand(MySql, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydataread = myCommand.ExecuteReader
            While mydataread.Read
                Dim strsuko, strsuna As String
                strsuko = IIf(IsDBNull(mydataread("code")) = True, "", mydataread("code"))
                strsuna = IIf(IsDBNull(mydataread("name")) = True, "", mydataread("name"))
                Dim rowsup As DataRow = DtBra.NewRow
                rowsup(0) = strsuna
                rowsup(1) = strsuko
                DtBra.Rows.Add(rowsup)
            End While
            mydataread.Close()
            'lokasi
            MySql = "select name, code from master_location where `branch`=@branch  order by name"
            myCommand = New MySqlCommand(MySql, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydataread = myCommand.ExecuteReader
            ' Each location row is written to both DtLoc and DtKe with the same name and code.
            While mydataread.Read
                Dim strsuko, strsuna As String
                strsuko = IIf(IsDBNull(mydataread("code")) = True, "", mydataread("code"))
                strsuna = IIf(IsDBNull(mydataread("name")) = True, "", mydataread("name"))
                Dim rowsup As DataRow = DtLoc.NewRow
                rowsup(0) = strsuna
                rowsup(1) = strsuko
                DtLoc.Rows.Add(rowsup)
                Dim rowke As DataRow = DtKe.NewRow
                rowke(0) = strsuna
                rowke(1) = strsuko
                DtKe.Rows.Add(rowke)
            End While
            mydataread.Close()
            'master_tld
            MySql = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(MySql, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydataread = myCommand.ExecuteReader
            Dim strdpn3 As String
            Dim strtlde3 As String
            While mydataread.Read
                strdpn3 = IIf(IsDBNull(mydataread("name")) = True, "", mydataread("name"))
                strtlde3 = IIf(IsDBNull(mydataread("msisdn")) = True, "", mydataread("msisdn"))
                Dim rowtld As DataRow = DtTLD.NewRow
                rowtld(0) = strtlde3
                rowtld(1) = strdpn3
                DtTLD.Rows.Add(rowtld)
            End While
            mydataread.Close()
            'master sde
            MySql = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch"
            MySql &= " and `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(MySql, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydataread = myCommand.ExecuteReader
            While mydataread.Read
                Dim rowtld As DataRow = DtSde.NewRow
                rowtld(0) = IIf(IsDBNull(mydataread("msisdn")) = True, "", mydataread("msisdn"))
                rowtld(1) = IIf(IsDBNull(mydataread("name")) = True, "", mydataread("name"))
                rowtld(2) = IIf(IsDBNull(mydataread("msisdn_tld")) = True, "", mydataread("msisdn_tld"))
                DtSde.Rows.Add(rowtld)
            End While
            mydataread.Close()
            'rs
            MySql = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch"
            MySql &= " and `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(MySql, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydataread = myCommand.ExecuteReader
            While mydataread.Read
                Dim rowrs As DataRow = DtRs.NewRow
                rowrs(0) = IIf(IsDBNull(mydataread("msisdn")) = True, "", mydataread("msisdn"))
                rowrs(1) = IIf(IsDBNull(mydataread("name")) = True, "", mydataread("name"))
                rowrs(2) = IIf(IsDBNull(mydataread("msisdn_sd")) = True, "", mydataread("msisdn_sd"))
                DtRs.Rows.Add(rowrs)
            End While
            mydataread.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConn.Close()
    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' A height of 30 means the criteria group box is collapsed. A click expands it to 122 and
        ' moves the viewer down to 130, or collapses it again and moves the viewer back to 44.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' A right-click opens the pick list, using the current text to preselect a row. The value
    ''' returned replaces the box's text.
    ''' </summary>
    Private Sub TBoxNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.TBoxNo1.Text = FBrw("trno", Me.TBoxNo1.Text)
        End If
    End Sub
    ''' <summary>
    ''' F1 opens the same pick list. Enter checks the typed number and moves on.
    ''' </summary>
    Private Sub TBoxNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxNo1.Text = FBrw("trno", Me.TBoxNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Me.TBoxNo1.Text.Trim <> "" Then
                Dim blnada As Boolean
                ' FTampil1 counts matching rows for the current branch. A number from another
                ' branch, or one that does not exist, is reported as not found.
                blnada = FTampil1(Me.TBoxNo1.Text)
                If blnada = False Then
                    ErrProv.SetError(Me.TBoxNo1, "No. Masuk tidak ketemu")
                    Me.TBoxNo1.Text = ""
                    Me.TBoxNo1.Focus()
                    Exit Sub
                Else
                    ' Copying a valid start number into the end box makes a single-receipt range
                    ' the default. The user can then widen it before previewing.
                    TBoxNo2.Text = TBoxNo1.Text
                End If
            End If
            ' A blank start box still moves focus on Enter, so the range can be left open. The
            ' preview then prints every receipt in the branch.
            Me.TBoxNo2.Focus()
        End If
    End Sub

    Private Sub TBoxNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.TBoxNo2.Text = FBrw("trno", Me.TBoxNo2.Text)
        End If
    End Sub

    ''' <summary>
    ''' Works like the start box, except a valid number is not copied anywhere and focus moves to
    ''' the Preview button.
    ''' </summary>
    Private Sub TBoxNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxNo2.Text = FBrw("trno", Me.TBoxNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Me.TBoxNo2.Text.Trim <> "" Then
                Dim blnada As Boolean
                blnada = FTampil1(Me.TBoxNo2.Text)
                If blnada = False Then
                    ErrProv.SetError(Me.TBoxNo2, "No. Masuk tidak ketemu")
                    Me.TBoxNo2.Text = ""
                    Me.TBoxNo2.Focus()
                    Exit Sub
                End If
            End If
            Me.BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' FBrw handles only the "trno" case. For any other myvar1, and whenever the dialog leaves no
    ''' selection, it returns myvar2 unchanged.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The shared browse results are cleared first, so a selection from an earlier browse
        ' cannot come back as this call's answer.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim StrSQL As String
        Dim dr As UltraGridRow
        Dim i As Integer
        Select Case LCase(myvar1)
            Case "trno"
                Dim ds As New DataSet
                Dim MyBroKas As New FrmBrowse
                Dim dc As DataColumn
                Dim intcoll As Short

                Dim myconn As New MySqlConnection
                myconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                ' When intspecial is 1, every receipt in the branch is listed. Otherwise only
                ' receipts are listed whose grpe is the group of a user in department strodep.
                ' DISTINCT removes the duplicates the join produces when several users share one
                ' group.
                If intspecial = 1 Then
                    StrSQL = "select distinct `trno`,`trdate`,`jenis_srn`,`type`,`ref_cons`,`ref_no`,`type_from`,`cd_from`,`Remarks` from `trhsrnfa` where `branch`=@branch order by `trno`"
                Else
                    StrSQL = "select distinct a.`trno`,a.`trdate`,a.`jenis_srn`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`type_from`,a.`cd_from`,a.`Remarks` from `trhsrnfa` a,`master_user` b where a.`grpe`=b.`group` and a.`branch`=@branch and b.`dep`=@dep order by a.`trno`"
                End If
                Dim dtBrowse As New MySqlDataAdapter(StrSQL, myconn)
                dtBrowse.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                ' @dep is bound in both cases. The first query simply does not use it.
                dtBrowse.SelectCommand.Parameters.AddWithValue("@dep", strodep)
                dc = New DataColumn
                dtBrowse.Fill(ds, "MyTable")
                Dim strcap As String
                ' Columns are renamed by position. intcoll starts at 0 and moves in step with the
                ' For Each, so each rename hits the column just read. Columns with no case, such
                ' as ref_no and type_from, keep their database names.
                For Each dc In ds.Tables("MyTable").Columns
                    strcap = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "trno"
                            strcap = "No. Masuk"
                        Case "trdate"
                            strcap = "Tgl Masuk"
                        Case "jenis_srn"
                            strcap = "Jenis"
                        Case "type"
                            strcap = "Tipe"
                        Case "ref_cons"
                            strcap = "No. Ref."
                        Case "cd_from"
                            strcap = "Dari"
                        Case "Remarks"
                            strcap = "Keterangan"
                    End Select
                    ds.Tables("MyTable").Columns(intcoll).ColumnName = strcap
                    intcoll = intcoll + 1
                Next
                MyBroKas.DtGrid.Text = "Daftar No. Masuk"
                MyBroKas.DtGrid.DataSource = ds
                MyBroKas.DtGrid.DataMember = "MyTable"
                MyBroKas.Name = "frmBrowse"
                Dim itipe As Integer
                Dim irow As Integer
                For Each dr In MyBroKas.DtGrid.Rows
                    ' ref_no is joined onto ref_cons with a dot; for example, A and 7 become A.7.
                    ' This is why column 5 is hidden below.
                    dr.Cells(4).Value = dr.Cells(4).Value & "." & dr.Cells(5).Value.ToString
                    ' The type code becomes a name only when a DtTipe row has the same code and a
                    ' form code that fits the row's jenis_srn: "1" goes with WPB and "2" with WPS.
                    ' The GoTo leaves the search at the first match, and a type with no match
                    ' keeps its code.
                    For itipe = 0 To DtTipe.Rows.Count - 1
                        If ((dr.Cells(3).Value = DtTipe.Rows.Item(itipe).Item(1)) And (dr.Cells(2).Value = "1") And _
                        DtTipe.Rows.Item(itipe).Item(2) = "WPB") Or ((dr.Cells(3).Value = DtTipe.Rows.Item(itipe).Item(1)) _
                        And (dr.Cells(2).Value = "2") And DtTipe.Rows.Item(itipe).Item(2) = "WPS") Then
                            dr.Cells(3).Value = DtTipe.Rows.Item(itipe).Item(0)
                            GoTo Rollback1
                        End If
                    Next
Rollback1:
                    ' This step must come after the type lookup, because that lookup tests the raw
                    ' "1" or "2" in cell 2, which is overwritten here.
                    Select Case dr.Cells(2).Value
                        Case "1"
                            dr.Cells(2).Value = "Fisik"
                        Case "2"
                            dr.Cells(2).Value = "Electric Unit"
                    End Select
                    ' The raw type_from code picks both the label for cell 6 and the table used to
                    ' turn the cd_from code in cell 7 into a name. Codes other than 1 to 3 leave
                    ' both cells unchanged.
                    Select Case dr.Cells(6).Value
                        Case "1"
                            dr.Cells(6).Value = DtDari.Rows.Item(0).Item(0)
                            For irow = 0 To DtBra.Rows.Count - 1
                                If dr.Cells(7).Value = DtBra.Rows.Item(irow).Item(1) Then
                                    dr.Cells(7).Value = DtBra.Rows.Item(irow).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            dr.Cells(6).Value = DtDari.Rows.Item(1).Item(0)
                            For irow = 0 To DtSup.Rows.Count - 1
                                If dr.Cells(7).Value = DtSup.Rows.Item(irow).Item(1) Then
                                    dr.Cells(7).Value = DtSup.Rows.Item(irow).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            dr.Cells(6).Value = DtDari.Rows.Item(2).Item(0)
                            For irow = 0 To DtLoc.Rows.Count - 1
                                If dr.Cells(7).Value = DtLoc.Rows.Item(irow).Item(1) Then
                                    dr.Cells(7).Value = DtLoc.Rows.Item(irow).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' i reaches 1 on the first row, so the first, third, fifth and later odd rows
                    ' are shaded khaki.
                    i = i + 1
                    If i Mod 2 = 1 Then
                        dr.CellAppearance.BackColor = Color.Khaki
                        dr.CellAppearance.BackColor2 = Color.White
                        dr.CellAppearance.BackGradientStyle = CType(0, Infragistics.Win.GradientStyle)
                    End If
                Next
                MyBroKas.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                MyBroKas.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                MyBroKas.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
                ' Column 5 is hidden because its ref_no now sits in column 4, and column 6 because
                ' the source is already named in column 7.
                MyBroKas.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                MyBroKas.DtGrid.DisplayLayout.Bands(0).Columns(6).Hidden = True
                MyBroKas.DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 250
                ' The first row whose number starts with the typed text, ignoring case, is
                ' activated. Since rows come ordered by trno, typing 12 picks the first row that
                ' begins with 12.
                If myvar2.Trim <> "" Then
                    For Each dr In MyBroKas.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(dr.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            dr.Activated = True
                            Exit For
                        End If
                    Next
                End If
                MyBroKas.ShowDialog()
                MyBroKas.Dispose()
                ' After the modal dialog closes, a non-empty mybrw1 becomes the return value.
                ' Otherwise the caller's original text is returned.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return (myvar2)
    End Function
    ''' <summary>
    ''' FTampil1 returns True only when at least one trhsrnfa row in the current branch has this
    ''' trno. It shows a wait cursor while the query runs.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Cursor = Windows.Forms.Cursors.WaitCursor
        Dim intrec As Integer
        Dim myconn As New MySqlConnection
        myconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myreadcomm As MySqlDataReader
        Dim StrSQL, strstatus As String
        strstatus = ""
        intrec = 0
        ' The result starts as False. A query error shows a message, leaves the count at 0, and so
        ' also returns False.
        FTampil1 = False
        Try
            StrSQL = "select count(`trno`) as jlh from trhsrnfa where `branch`=@branch" & _
            " and `trno` =@trno"
            myconn.Open()
            Dim Mycommand1 As New MySqlCommand(StrSQL, myconn)
            Mycommand1.Parameters.AddWithValue("@branch", strgbra)
            Mycommand1.Parameters.AddWithValue("@trno", strSAno)
            myreadcomm = Mycommand1.ExecuteReader
            While myreadcomm.Read
                ' COUNT returns a single row, so this loop runs once and intrec ends up holding
                ' that count.
                intrec = IIf(IsDBNull(myreadcomm("jlh")) = True, 0, myreadcomm("jlh"))
            End While
            myreadcomm.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        myconn.Close()
        If intrec > 0 Then
            FTampil1 = True
        End If
        Cursor = Windows.Forms.Cursors.Default
    End Function
    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' BtnPreview_Click builds the report rows from headers and details, adds the serial ranges,
    ''' then binds the dataset to the viewer.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim intdr, niddr As Integer
        intdr = 0
        niddr = 0
        ' A blank box counts as 0. Any non-blank text has to convert to an Integer.
        If Me.TBoxNo1.Text.Trim <> "" Then
            intdr = CType(Me.TBoxNo1.Text.Trim, Integer)
        End If
        If Me.TBoxNo2.Text.Trim <> "" Then
            niddr = CType(Me.TBoxNo2.Text.Trim, Integer)
        End If
        ' A range of 5 to 3 is refused. A start of 5 with a blank end is also refused, because the
        ' blank end counts as 0.
        If niddr < intdr Then
            ErrProv.SetError(Me.TBoxNo1, "No. Masuk Sampai tidak boleh lebih kecil dari No. Masuk Dari")
            Me.TBoxNo1.Focus()
            Exit Sub
        End If
        Dim MyConn As New MySqlConnection
        Dim custreport As RptFrmMasuk
        Cursor = Windows.Forms.Cursors.WaitCursor
        Dim strString, strsql As String
        strString = ""
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DsSumTheBrgWHMsk As New DSWH
        Dim Mycommand1 As MySqlCommand
        Dim myreadcomm As MySqlDataReader
        Dim intno As Integer
        Dim dtTgl As Date
        Dim strprod As String
        Dim strColli, strref, strnote, strjrnr, stracc As String
        Dim decsaldo As Decimal
        Dim strjnsev, strdari, strke, strholl, strsjno, strfrom, Jhour As String
        Dim dtTheDrSJ8 As DataRow
        Dim i, s, intsdesrs, intcodee, intjml, intmy As Integer
        Dim decNSJ8, sakhir As Decimal
        Dim intxnew As Integer
        Dim boolstatd As Boolean
        Dim strlokasi, strref2, strmsisdn, strjnsx As String

        Try
            MyConn.Open()
            ' If either box is blank, the whole branch is printed. For example, a blank start with
            ' an end of 7 passes the check above, yet the range filter is dropped.
            If Me.TBoxNo1.Text.Trim = "" Or Me.TBoxNo2.Text.Trim = "" Then
                strsql = "select a.`trno`,a.`trdate`,a.`jenis_srn`,a.`jenis_sev`,a.`msisdn`,d.`name`,a.`ref_cons`,a.`ref_no`,a.`sjno`" & _
                ",a.`type_from`,a.`cd_from`,a.`location`,a.`Remarks`,b.`colli`,b.`qty`,b.`hour_topup`,b.`Refno`,b.`dt_born`,b.`dt_berlaku`" & _
                ",b.`dt_aktif`,c.`desc` as `product`,b.`product` as `product1` "
                ' These are inner joins, so a header with no detail rows, or a detail whose
                ' product is not in master_product, does not print. The type rule is the same one
                ' the browse list uses: jenis_srn 1 with WPB, and 2 with WPS.
                strsql = strsql & "from trhsrnfa a,trdsrnfa b,master_product c,master_transaction_tipe d where a.`branch`=b.`branch` AND" & _
                " a.`trno`=b.`trno` AND b.`product`=c.`product` AND a.`type`=d.`code`" & _
                " AND ((a.`jenis_srn`='1' and d.`form_code`='WPB') or (a.`jenis_srn`='2' and d.`form_code`='WPS')) AND a.`branch`=@branch order by a.`trno`,c.`desc`"
            Else
                strsql = "select a.`trno`,a.`trdate`,a.`jenis_srn`,a.`jenis_sev`,a.`msisdn`,d.`name`,a.`ref_cons`,a.`ref_no`,a.`sjno`" & _
                ",a.`type_from`,a.`cd_from`,a.`location`,a.`Remarks`,b.`colli`,b.`qty`,b.`hour_topup`,b.`Refno`,b.`dt_born`,b.`dt_berlaku`" & _
                ",b.`dt_aktif`,c.`desc` as `product`,b.`product` as `product1`"
                strsql = strsql & "from trhsrnfa a,trdsrnfa b,master_product c,master_transaction_tipe d where a.`branch`=b.`branch` AND" & _
                " a.`trno`=b.`trno` AND b.`product`=c.`product` AND a.`type`=d.`code`" & _
                " AND ((a.`jenis_srn`='1' and d.`form_code`='WPB') or (a.`jenis_srn`='2' and d.`form_code`='WPS'))" & _
                " AND a.`branch`=@branch AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`,c.`desc`"
            End If
            Mycommand1 = New MySqlCommand(strsql, MyConn)
            Mycommand1.Parameters.AddWithValue("@branch", strgbra)
            ' Both range parameters are bound every time. They go unused when the query has no
            ' BETWEEN.
            Mycommand1.Parameters.AddWithValue("@trno1", Me.TBoxNo1.Text)
            Mycommand1.Parameters.AddWithValue("@trno2", Me.TBoxNo2.Text)
            myreadcomm = Mycommand1.ExecuteReader
            ' The table is cleared before filling, so only this query's rows reach the report.
            DsSumTheBrgWHMsk.Tables("dtmasuk").Clear()
            While myreadcomm.Read
                intno = IIf(IsDBNull(myreadcomm.GetInt32("trno")) = True, 0, myreadcomm.GetInt32("trno"))
                ' The note column is strcons, a dot, then the receipt number; a prefix P with
                ' receipt 15 gives P.15.
                strnote = strcons & "." & intno
                dtTgl = myreadcomm("trdate")
                stracc = IIf(IsDBNull(myreadcomm("name")) = True, "", myreadcomm("name"))
                strref = IIf(IsDBNull(myreadcomm("ref_cons")) = True, "", myreadcomm("ref_cons")) & "." & _
                IIf(IsDBNull(myreadcomm("ref_no")) = True, "", myreadcomm("ref_no"))
                strdari = IIf(IsDBNull(myreadcomm("cd_from")) = True, "", myreadcomm("cd_from"))
                strfrom = IIf(IsDBNull(myreadcomm("type_from")) = True, "", myreadcomm("type_from"))
                strke = IIf(IsDBNull(myreadcomm("location")) = True, "", myreadcomm("location"))
                strsjno = IIf(IsDBNull(myreadcomm("sjno")) = True, "", myreadcomm("sjno"))
                strholl = IIf(IsDBNull(myreadcomm("remarks")) = True, "", myreadcomm("remarks"))
                strjrnr = IIf(IsDBNull(myreadcomm("product")) = True, "", myreadcomm("product"))
                strjnsx = IIf(IsDBNull(myreadcomm("product1")) = True, "", myreadcomm("product1"))
                strColli = IIf(IsDBNull(myreadcomm("colli")) = True, "", myreadcomm("colli"))
                decsaldo = IIf(IsDBNull(myreadcomm.GetDecimal("qty")) = True, 0, myreadcomm.GetDecimal("qty"))
                strjnsev = IIf(IsDBNull(myreadcomm("jenis_sev")) = True, "", myreadcomm("jenis_sev"))
                strmsisdn = IIf(IsDBNull(myreadcomm("msisdn")) = True, "", myreadcomm("msisdn"))
                strlokasi = IIf(IsDBNull(myreadcomm("jenis_srn")) = True, "", myreadcomm("jenis_srn"))
                Jhour = IIf(IsDBNull(myreadcomm("hour_topup")) = True, "", myreadcomm("hour_topup"))
                strref2 = IIf(IsDBNull(myreadcomm("Refno")) = True, "", myreadcomm("Refno"))
                'dari
                Select Case strfrom
                    Case "1"
                        For i = 0 To DtBra.Rows.Count - 1
                            If strdari = (DtBra.Rows.Item(i).Item(1)) Then
                                strdari = DtBra.Rows.Item(i).Item(0)
                                Exit For
                            End If
                        Next
                    Case "2"
                        For i = 0 To DtSup.Rows.Count - 1
                            If strdari = (DtSup.Rows.Item(i).Item(1)) Then
                                strdari = DtSup.Rows.Item(i).Item(0)
                                Exit For
                            End If
                        Next
                    Case "3"
                        For i = 0 To DtLoc.Rows.Count - 1
                            If strdari = DtLoc.Rows.Item(i).Item(1) Then
                                strdari = DtLoc.Rows.Item(i).Item(0)
                                Exit For
                            End If
                        Next
                End Select
                ' For a physical receipt (jenis_srn 1), the destination becomes the location code,
                ' " - ", then the location name.
                If strlokasi = "1" Then
                    For i = 0 To DtLoc.Rows.Count - 1
                        If strke = DtLoc.Rows.Item(i).Item(1) Then
                            strke = strke & " - " & DtLoc.Rows.Item(i).Item(0)
                            Exit For
                        End If
                    Next
                End If
                ' For an electric-unit receipt (jenis_srn 2), jenis_sev picks the TLD, SD or RS
                ' list. A matching msisdn becomes the role, msisdn and name joined by " - ".
                If strlokasi = "2" Then
                    Select Case strjnsev
                        Case "1"
                            For i = 0 To DtTLD.Rows.Count - 1
                                If strmsisdn = DtTLD.Rows.Item(i).Item(0) Then
                                    strmsisdn = " TLD" & " - " & DtTLD.Rows.Item(i).Item(0) & " - " & DtTLD.Rows.Item(i).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For i = 0 To DtSde.Rows.Count - 1
                                If strmsisdn = DtSde.Rows.Item(i).Item(0) Then
                                    strmsisdn = " SD" & " - " & DtSde.Rows.Item(i).Item(0) & " - " & DtSde.Rows.Item(i).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For i = 0 To DtRs.Rows.Count - 1
                                If strmsisdn = DtRs.Rows.Item(i).Item(0) Then
                                    strmsisdn = " Rs" & " - " & DtRs.Rows.Item(i).Item(0) & " - " & DtRs.Rows.Item(i).Item(1)
                                    Exit For
                                End If
                            Next
                    End Select
                End If
                ' The jenis code is replaced with its label. For an electric unit, the destination
                ' column shows the msisdn text, whether or not a match was found.
                Select Case strlokasi
                    Case "1"
                        strlokasi = " ( Fisik ) "
                    Case "2"
                        strlokasi = " ( Electric Unit ) "
                        strke = strmsisdn
                End Select
                ' The columns are: 0 number, 1 date, 2 type name, 3 reference, 4 source, 5
                ' destination, 6 remarks, 7 product description, 8 colli, 9 quantity, 10 to 12
                ' dates, 13 serials, 14 note, 15 sjno, 16 product code, 17 jenis label, 18
                ' hour_topup, 19 Refno.
                Dim rowdr As DataRow = DsSumTheBrgWHMsk.Tables("dtmasuk").NewRow
                rowdr(0) = intno
                rowdr(1) = dtTgl
                rowdr(2) = stracc
                rowdr(3) = strref
                rowdr(4) = strdari
                rowdr(5) = strke
                rowdr(6) = strholl
                rowdr(7) = strjrnr
                rowdr(8) = strColli
                rowdr(9) = decsaldo
                rowdr(10) = myreadcomm("dt_born")
                rowdr(11) = myreadcomm("dt_berlaku")
                rowdr(12) = myreadcomm("dt_aktif")
                ' Column 13 stays empty here. The serial pass below fills it.
                rowdr(13) = ""
                rowdr(14) = strnote
                rowdr(15) = strsjno
                rowdr(16) = strjnsx
                rowdr(17) = strlokasi
                rowdr(18) = Jhour
                rowdr(19) = strref2
                DsSumTheBrgWHMsk.Tables("dtmasuk").Rows.Add(rowdr)
            End While
            myreadcomm.Close()
            'sn
            If Me.TBoxNo1.Text.Trim = "" Or Me.TBoxNo2.Text.Trim = "" Then
                ' Sorting by length(sn) before sn puts shorter serials first and sorts same-length
                ' serials in digit order. For example, A9 comes before A10, so serials whose
                ' numbers follow on each other sit next to each other, which the range folding
                ' needs.
                strsql = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa where `form_code`='WPB' AND `branch`=@branch order by `trno`,`product`,`colli`,`location`,length(sn),sn"
            Else
                strsql = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa where `form_code`='WPB' AND `branch`=@branch AND (`trno` BETWEEN @trno1 AND @trno2) order by `trno`,`product`,`colli`,`location`,length(sn),`sn`"
            End If
            Dim DsSumTheBrgsn As New DataSet
            Dim DaSumTheBrgsn As New MySqlDataAdapter(strsql, MyConn)
            DaSumTheBrgsn.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            DaSumTheBrgsn.SelectCommand.Parameters.AddWithValue("@trno1", Me.TBoxNo1.Text)
            DaSumTheBrgsn.SelectCommand.Parameters.AddWithValue("@trno2", Me.TBoxNo2.Text)
            DaSumTheBrgsn.Fill(DsSumTheBrgsn, "MyTable")
            strString = ""
            strnote = ""
            ' Each pass of s starts a run at row s. The run grows while the next row has the same
            ' receipt, product, colli and location, and its trailing number is one higher. The run
            ' is then written as a single serial or as "start-tail". s is then set so that the
            ' outer Next resumes at the first row the run did not use.
            If DsSumTheBrgsn.Tables("MyTable").Rows.Count > 0 Then
                For s = 0 To (DsSumTheBrgsn.Tables("MyTable").Rows.Count - 1)
                    intcodee = 0
                    intno = DsSumTheBrgsn.Tables("MyTable").Rows(s).Item(0)
                    strprod = DsSumTheBrgsn.Tables("MyTable").Rows(s).Item(1)
                    strColli = DsSumTheBrgsn.Tables("MyTable").Rows(s).Item(2)
                    strdari = DsSumTheBrgsn.Tables("MyTable").Rows(s).Item(3)
                    strref = DsSumTheBrgsn.Tables("MyTable").Rows(s).Item(4)
                    intsdesrs = 0
                    ' Counts the trailing digits of the run's first serial, scanning from the end
                    ' until a non-digit. For example, AB0123 has length 6 and 4 trailing digits.
                    intjml = Len(strref)
                    If intjml > 0 Then
                        For decNSJ8 = intjml To 1 Step -1
                            If Not IsNumeric(Mid(strref, decNSJ8, 1)) Then
                                Exit For
                            Else
                                intsdesrs = intsdesrs + 1
                            End If
                        Next
                    End If
                    strString = ""
                    If intsdesrs > 0 Then
                        boolstatd = False
                        sakhir = 0
                        intmy = 0
                        For i = s To DsSumTheBrgsn.Tables("MyTable").Rows.Count - 1
                            ' Any change in receipt, product, colli or location ends the current
                            ' run.
                            If intno = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(0) And _
                            strprod = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(1) And _
                            strColli = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(2) And _
                            strdari = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(3) Then
                                If intcodee = 0 Then
                                    ' The run's first row sets sakhir to 1 and strnote to this
                                    ' serial. sakhir counts how many serials the run holds.
                                    If ((strprod = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(1)) And _
                                       (intno = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(0))) And sakhir = 0 Then
                                        intmy = 1
                                        sakhir = sakhir + 1
                                        strnote = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4).ToString.Trim
                                        intcodee = 0
                                    ElseIf ((Decimal.Parse(Microsoft.VisualBasic.Mid(DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4), (intjml - intsdesrs + 1), (intsdesrs + 1))) - Decimal.Parse(Microsoft.VisualBasic.Mid(strnote, (intjml - intsdesrs + 1), intsdesrs))) = 1) And _
                                    intno = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(0) Then
                                        boolstatd = False
                                        ' intmy is how many trailing characters of the current
                                        ' serial differ from the run's start, counted from the
                                        ' first differing position. AB0125 against AB0123 gives 1.
                                        ' AB0130 against AB0123 gives 2.
                                        If strref.Length = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4).ToString.Trim.Length Then
                                            For intxnew = 1 To DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4).ToString.Trim.Length
                                                If Microsoft.VisualBasic.Mid(DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4).ToString.Trim, intxnew, 1) <> Microsoft.VisualBasic.Mid(strref, intxnew, 1) Then
                                                    If boolstatd = False Then
                                                        intmy = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4).ToString.Trim.Length - intxnew + 1
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Else
                                            ' When the length changes, as with A9 followed by A10,
                                            ' intmy is the whole length. The range then prints as
                                            ' A9-A10.
                                            intmy = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4).ToString.Trim.Length
                                            boolstatd = True
                                        End If
                                        intcodee = 0
                                        sakhir = sakhir + 1
                                        strnote = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4).ToString.Trim
                                    Else
                                        ' The sequence broke, so the run so far is written out.
                                        ' For AB0123 to AB0125 followed by AB0130, this writes
                                        ' AB0123-5. A run of one serial writes only that serial.
                                        If sakhir > 1 Then
                                            If strString = "" Then
                                                strString = strref & "-" & Microsoft.VisualBasic.Right(strnote, intmy)
                                            Else
                                                strString = strString & ", " & strref & "-" & Microsoft.VisualBasic.Right(strnote, intmy)
                                            End If
                                        Else
                                            If strString = "" Then
                                                strString = strref
                                            Else
                                                strString = strString & ", " & strref
                                            End If
                                        End If
                                        ' s is set to i - 1 because the outer Next adds one. The
                                        ' next pass then starts a fresh run at the row that broke
                                        ' this one.
                                        s = i - 1
                                        intcodee = 0
                                        intmy = 1
                                        sakhir = 0
                                        strnote = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4)
                                        strref = DsSumTheBrgsn.Tables("MyTable").Rows(i).Item(4)
                                        Exit For
                                    End If
                                Else
                                    s = i
                                    Exit For
                                End If
                            Else
                                ' A row from another group ends the run. The run is written after
                                ' the loop, and the outer pass resumes at this row.
                                s = i - 1
                                Exit For
                            End If
                            ' On the table's last row, s moves to that row, so the outer loop
                            ' stops after this pass.
                            If i = DsSumTheBrgsn.Tables("MyTable").Rows.Count - 1 Then
                                s = i
                            End If
                        Next
                        ' Writes out a run still open when the group or the table ended. A single
                        ' serial is written alone, and a longer run is written as start-tail.
                        If sakhir > 0 Then
                            If sakhir = 1 Then
                                If strString = "" Then
                                    strString = strnote
                                Else
                                    strString = strString & ", " & strnote
                                End If
                            Else
                                If strString = "" Then
                                    strString = strref & "-" & Microsoft.VisualBasic.Right(strnote, intmy)
                                Else
                                    strString = strString & ", " & strref & "-" & Microsoft.VisualBasic.Right(strnote, intmy)
                                End If
                            End If
                            sakhir = 0
                            intcodee = 0
                        End If
                    End If
                    intcodee = 0
                    ' Each pass writes its text into column 13 of the first dtmasuk row with the
                    ' same receipt, product code and colli. Text from a later pass is appended
                    ' after a comma. Serial rows with no matching receipt row are dropped.
                    If strref <> "" Then
                        For Each dtTheDrSJ8 In DsSumTheBrgWHMsk.Tables("dtmasuk").Rows
                            If intno = dtTheDrSJ8(0) And strprod = dtTheDrSJ8(16) And strColli = dtTheDrSJ8(8) Then
                                If dtTheDrSJ8(13).ToString = "" Then
                                    dtTheDrSJ8(13) = "SN : " & strString
                                ElseIf strString <> "" Then
                                    dtTheDrSJ8(13) = dtTheDrSJ8(13).ToString & ", " & strString
                                End If
                                GoTo yudo
                            End If
                        Next
                    End If
' The GoTo jumps here so that only the first matching report row receives the text.
yudo:
                Next
            End If
            DsSumTheBrgsn.Dispose()
            DaSumTheBrgsn.Dispose()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        ' The connection closes whether or not the serial pass failed. The report is still built
        ' from whatever rows were collected.
        MyConn.Close()

        custreport = New RptFrmMasuk
        Dim strprinted As String
        ' The date is yyyyMMdd, and hours, minutes and seconds are padded, so 09:05:07 prints
        ' as 090507.
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        custreport.SetDataSource(DsSumTheBrgWHMsk)
        custreport.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The earlier report is disposed before it is replaced, but not when it is the same
        ' object, so its resources are freed without harming the report now being shown.
        If CRptV.ReportSource IsNot custreport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = custreport
        ' intfprint set from outside decides whether this preview can be printed or exported.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Cursor = Windows.Forms.Cursors.Default
    End Sub
End Class
