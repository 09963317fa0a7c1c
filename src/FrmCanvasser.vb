' Builds a canvasser report for one branch from two MySQL databases and shows it in a Crystal
' Reports viewer. Load fills DtBra with the branches of the user's group, reads the company name
' into strcompany and preselects the user's own branch. Preview turns the chosen branch name back
' into a code, looks up its region, fills DSIsat1's "DtCanvasser" table with sales and cluster
' rows, then adds personnel details matched by nik from the personnel database. Preview relies on
' DtBra and strcompany, which only Load sets, so Load must run first.
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient


Public Class FrmCanvasser
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' strcompany is set once in Load and copied into every report row; strreg is reset and read
    ''' again on each preview.
    ''' </summary>
    Dim strSQL, strcompany, strreg, strbracat As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Its "DtCanvasser" table is cleared and refilled on every preview and is the data source of
    ''' each new report.
    ''' </summary>
    Public DSIsat1 As New DSIsat
    ''' <summary>
    ''' Column 0 holds the branch name and column 1 the branch code, because of the order they are
    ''' added in Load.
    ''' </summary>
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Focus returns to the branch combo each time the form is activated.
    ''' </summary>
    Private Sub FrmCanvasser_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the rights call and sizing from Load so the size follows the parent. A parent 760
    ''' wide gives 760 x 504, and one 1200 wide gives 900 x 504.
    ''' </summary>
    Private Sub FrmCanvasser_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        Dim parentMain As FrmMain = CType(MdiParent, FrmMain)
        Dim NorneMexUser As New NorneMexUser
        NorneMexUser.F_frmrights(NorneMexMod.strgrp, "lapisat22")
        If parentMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(parentMain.Width, 504)
        End If
    End Sub

    Private Sub FrmCanvasser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim parentMain As FrmMain = CType(MdiParent, FrmMain)
        Dim NorneMexUser As New NorneMexUser
        NorneMexUser.F_frmrights(NorneMexMod.strgrp, "lapisat22")
        If parentMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(parentMain.Width, 504)
        End If
        Dim DtcBranch As DataColumn
        Dim DtcBranchD As DataColumn

        DtcBranch = New DataColumn
        DtcBranchD = New DataColumn
        DtcBranch.Caption = "Kode"
        DtcBranchD.Caption = "Nama"

        ' The name column is added first so that the combo shows names first. The code lookups in
        ' Load and Preview read index 0 as the name and index 1 as the code.
        DtBra.Columns.Add(DtcBranchD)
        DtBra.Columns.Add(DtcBranch)

        Dim MyConBranch As New MySqlConnection
        MyConBranch = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim StrBra, StrBraDet As String
        Dim myBranchDR As MySqlDataReader
        Dim myBranchDC As MySqlDataReader
        Dim myBranchCommand As MySqlCommand
        ' Counts the branches read, which decides later whether the combo is shown at all.
        Dim i As Short = 0
        Dim intnowY As Integer = DateAndTime.Now.Year
        Dim intlaluY As Integer = intnowY - 1

        Try

            MyConBranch.Open()
            'branch
            strSQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(strSQL, MyConBranch)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            myBranchDR = myCommand.ExecuteReader()
            While (myBranchDR.Read() = True)
                StrBra = CType(IIf(IsDBNull(myBranchDR.Item("branch")), "", myBranchDR.Item("branch")), String)
                StrBraDet = CType(IIf(IsDBNull(myBranchDR.Item("name")), "", myBranchDR.Item("name")), String)

                Dim DR As DataRow = DtBra.NewRow()
                DR(0) = StrBraDet
                DR(1) = StrBra
                DtBra.Rows.Add(DR)
                i = i + 1
            End While
            myBranchDR.Close()

            strSQL = "select `name` from `master_company`  where `code`=@com "
            myCommand = New MySqlCommand(strSQL, MyConBranch)
            myCommand.Parameters.AddWithValue("@com", NorneMexMod.strocom)
            myBranchDC = myCommand.ExecuteReader()
            While (myBranchDC.Read() = True)
                ' If several rows come back the last name wins. If none match, strcompany keeps
                ' its earlier value.
                strcompany = CType(IIf(IsDBNull(myBranchDC.Item("name")), "", myBranchDC.Item("name")), String)

            End While
            myBranchDC.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after the Try, so the connection is also closed when an error was caught and shown.
        MyConBranch.Close()

        CboBra.DataSource = DtBra
        ' Widens the name column and narrows the code column in the drop-down.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        Dim z As Integer
        ' Preselects the user's default branch: its code is matched in column 1 and the combo text
        ' is set to the name in column 0.
        For z = 0 To DtBra.Rows.Count - 1 Step 1
            If NorneMexMod.strgbra.Trim = DtBra.Rows.Item(z).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows.Item(z).Item(0)
                Exit For
            End If
        Next

        ' With two or more branches the user can choose one. With one or none the combo and its
        ' label are hidden, and Preview uses the default branch code.
        If i > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub

    Private Sub Lblmin_Click(sender As System.Object, e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (30) and expanded (122). The viewer's top
        ' padding moves to 44 or 130 so the report stays below the panel.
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

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        Cursor = Cursors.WaitCursor
        Dim rptdocument As RptCanvasser
        Dim myDataCommand As MySqlCommand
        Dim MyConData As New MySqlConnection
        MyConData = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Cursor = Cursors.WaitCursor
        Dim myDataReader As MySqlDataReader
        Dim StrKoncab As String
        ' Stays the user's default branch unless a visible combo names another branch.
        StrKoncab = NorneMexMod.strgbra
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If
        If CboBra.Visible = True Then

            ' Maps the displayed name back to its code. The first trimmed name match wins. With no
            ' match the default code stays.
            For Each drBra As DataRow In DtBra.Rows
                If CboBra.Text.Trim = drBra(0).ToString.Trim Then
                    StrKoncab = drBra(1)
                    Exit For
                End If
            Next

        End If

        MyConData = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' Clearing first stops repeated previews from adding the same rows again.
        DSIsat1.Tables("DtCanvasser").Rows.Clear()
        Try
            'data company
            MyConData.Open()

            strreg = ""
            ' If the branch sits in several regions, the loop keeps the last region read. With
            ' none, strreg stays "".
            strSQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@bra "
            myDataCommand = New MySqlCommand(strSQL, MyConData)
            myDataCommand.Parameters.AddWithValue("@bra", StrKoncab)
            myDataReader = myDataCommand.ExecuteReader()
            While (myDataReader.Read() = True)
                strreg = CType(IIf(IsDBNull(myDataReader.Item("kd_region")), "", myDataReader.Item("kd_region")), String)
            End While
            myDataReader.Close()

            ' Only rows with jenis_cluster 1, active sales (status 1) and a non-blank nik are
            ' kept. The result has one row per branch, area, sales area, cluster and salesperson.
            strSQL = "select  a.`area`,a.`sales_area`,a.`cluster`,b.`name`,b.nik,b.`addr` from master_wilayah_cluster a,master_sales b where a.`jenis_cluster`=1 and a.`branch`=b.`branch` and a.`sales`=b.`code` and b.status=1 AND a.`branch`=@bra and trim(b.nik)<>'' group by a.`branch`,a.`area`,a.`sales_area`,a.`cluster`,a.`sales`  order by a.`branch`,a.`area`,a.`sales_area`,a.`cluster`,a.`sales`"
            myDataCommand = New MySqlCommand(strSQL, MyConData)
            myDataCommand.Parameters.AddWithValue("@bra", StrKoncab)
            myDataReader = myDataCommand.ExecuteReader()
            While (myDataReader.Read() = True)

                Dim dr As DataRow = DSIsat1.Tables("DtCanvasser").NewRow()
                ' Columns are set by position in DtCanvasser. Columns 6 to 10 and 12 to 19 are
                ' filled from personnel data below. Address column 11 is filled here and is
                ' overwritten there when the nik matches.
                dr(0) = strcompany
                dr(1) = strreg
                dr(2) = IIf(IsDBNull(myDataReader.Item("area")), "", myDataReader.Item("area"))
                dr(3) = IIf(IsDBNull(myDataReader.Item("sales_area")), "", myDataReader.Item("sales_area"))
                dr(4) = IIf(IsDBNull(myDataReader.Item("cluster")), "", myDataReader.Item("cluster"))
                dr(5) = IIf(IsDBNull(myDataReader.Item("name")), "", myDataReader.Item("name"))
                dr(11) = IIf(IsDBNull(myDataReader.Item("addr")), "", myDataReader.Item("addr"))
                dr(19) = IIf(IsDBNull(myDataReader.Item("nik")), "", myDataReader.Item("nik"))
                DSIsat1.Tables("DtCanvasser").Rows.Add(dr)
            End While
            myDataReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConData.Close()

        ' Opens a second connection, to the personnel database, for the same branch code.
        MyConData = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim Strt3 As String
        Try
            MyConData.Open()
            Strt3 = "select  a.`nik`,a.`namek`,b.`name`,a.alamat,a.`tmplahir`,a.`tgl_lhr`, a.`agama`,a.`tlp_hp`,a.`pelamar`,a.`tgl_klrkrj`,a.`no_ktp`,a.`npwp`,a.`tgl_mskkrj`,a.jns_kl,a.`pend_thr`,a.`nm_ibu`,a.kaos from apk_pribadi a,master_jabatan b where a.`cd_jab`=b.`code` and branch=@bra"
            myDataCommand = New MySqlCommand(Strt3, MyConData)
            myDataCommand.Parameters.AddWithValue("@bra", StrKoncab)
            myDataReader = myDataCommand.ExecuteReader()
            While (myDataReader.Read() = True)
                Dim nik As String = CType(IIf(IsDBNull(myDataReader.Item("nik")), "", myDataReader.Item("nik")), String)
                ' The personnel nik is trimmed and its single quotes doubled so the filter
                ' expression stays valid, for example ab'c becomes nik='ab''c'. Every canvasser
                ' row with that nik gets the same details, so a person in several clusters is
                ' filled in each time.
                For Each drCanvasser As DataRow In DSIsat1.Tables("DtCanvasser").Select("nik='" & nik.Trim.Replace("'", "''") & "'", "nik")
                    drCanvasser(6) = IIf(IsDBNull(myDataReader.Item("no_ktp")), "", myDataReader.Item("no_ktp"))
                    drCanvasser(7) = IIf(IsDBNull(myDataReader.Item("npwp")), "", myDataReader.Item("npwp"))
                    ' Assigned without a null check, so a database null is stored as DBNull.
                    drCanvasser(8) = myDataReader.Item("tgl_mskkrj")
                    ' Kept in its own Try so that a failing assignment leaves column 9 unchanged
                    ' and the reading goes on.
                    Try
                        drCanvasser(9) = myDataReader.Item("tgl_klrkrj")
                    Catch ex As Exception

                    End Try
                    drCanvasser(10) = IIf(IsDBNull(myDataReader.Item("tlp_hp")), "", myDataReader.Item("tlp_hp"))
                    drCanvasser(11) = IIf(IsDBNull(myDataReader.Item("alamat")), "", myDataReader.Item("alamat"))
                    ' Builds "birthplace, birth date", for example a place of X gives "X, "
                    ' followed by the date text.
                    drCanvasser(12) = IIf(IsDBNull(myDataReader.Item("tmplahir")), "", myDataReader.Item("tmplahir")) & ", " & myDataReader.Item("tgl_lhr")
                    drCanvasser(13) = IIf(IsDBNull(myDataReader.Item("jns_kl")), "", myDataReader.Item("jns_kl"))
                    ' Codes "1" and "2" become the labels "Pria" and "Wanita". Any other value
                    ' stays as stored.
                    Select Case drCanvasser(13).ToString.Trim
                        Case "1"
                            drCanvasser(13) = "Pria"
                        Case "2"
                            drCanvasser(13) = "Wanita"
                    End Select
                    drCanvasser(14) = IIf(IsDBNull(myDataReader.Item("agama")), "", myDataReader.Item("agama"))
                    ' Column 15 is always left empty.
                    drCanvasser(15) = ""
                    drCanvasser(16) = IIf(IsDBNull(myDataReader.Item("nm_ibu")), "", myDataReader.Item("nm_ibu"))
                    drCanvasser(17) = IIf(IsDBNull(myDataReader.Item("pend_thr")), "", myDataReader.Item("pend_thr"))
                    drCanvasser(18) = IIf(IsDBNull(myDataReader.Item("kaos")), "", myDataReader.Item("kaos"))
                Next

            End While
            myDataReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConData.Close()



        ' A new report is built on each preview and bound to the refilled dataset.
        rptdocument = New RptCanvasser
        rptdocument.SetDataSource(DSIsat1)

        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, unless it is the same
        ' object.
        If CRptV.ReportSource IsNot rptdocument AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptdocument
        ' Only an intPrint of 1 shows the print and export buttons. Any other value hides both.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Cursor = Cursors.Default
    End Sub
End Class
