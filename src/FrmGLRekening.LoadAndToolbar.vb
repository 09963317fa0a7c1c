' Maintains the code/name tables `master_tabel_rek` and `master_rek` through a tabbed form backed
' by MySQL. On load it builds the column layouts behind the account and branch combos and fills
' DtPenting from a union of product and number lists for the current branch. From then on the
' toolbar acts on whichever tab is active: it clears and reloads, saves in one of two modes and
' reloads, opens printing, or closes. Each Ptampil routine empties and refills one DataTable, and
' DtReke, filled by Ptampil2, feeds three combos at once. Pclear and the New buttons reset
' controls together with their matching Old* fields and the shared boobaru flag.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports MySql.Data.MySqlClient
Partial Public Class FrmGLRekening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the cursor in the first entry control of the active tab each time the form is
    ''' activated; a tab with index 4 or above gets no focus change and keeps whatever had focus.
    ''' </summary>
    Private Sub FrmGLRekening_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim intTab As Integer
        intTab = Me.TabCtrl.ActiveTab.Index
        If intTab = CInt("0") Then
            Me.TBoxTKode.Focus()
        ElseIf intTab = CInt("1") Then
            Me.CBoRKode.Focus()
        ElseIf intTab = CInt("2") Then
            Me.CBoSNoRek.Focus()
        ElseIf intTab = CInt("3") Then
            Me.CBoSSNoRek.Focus()
        End If
    End Sub
    Private Sub FrmGLRekening_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Runs the same rights lookup as Load on every focus, so the toolbar and New buttons
        ' follow intPreview, intPrint and intCreate as they stand after F_frmrights runs for group
        ' strgrp and key "mastergl2".
        EMCorpuser1.F_frmrights(strgrp, "mastergl2")

        ' Tool 2 is switched off whenever the form gains focus; tool 3 (print) is on if either the
        ' preview or the print flag is 1.
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        boobaru = True
        ' The New buttons are only ever switched on here, when intCreate is 1; otherwise their
        ' current state is left unchanged.
        If intCreate = 1 Then
            BtnTNew.Enabled = True
            BtnRNew.Enabled = True
            BtnSNew.Enabled = True
            BtnSNew1.Enabled = True
        End If
    End Sub

    Private Sub FrmGLRekening_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        EMCorpuser1.F_frmrights(strgrp, "mastergl2")

        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        ' The columns are created fresh and added to DtCab and DtReke, so Load relies on those
        ' tables having no columns yet.
        Dim DtCol1, DtCol2, DtCol3, DtCol4, DtCol5, DtCol6, DtCol7 As New DataColumn
        DtCol1.ColumnName = "Kode"
        DtCol2.ColumnName = "Nama"

        ' Nama is added before Kode, so in CboCab column 0 is Nama (width 150) and column 1 is
        ' Kode (width 100).
        DtCab.Columns.Add(DtCol2)
        DtCab.Columns.Add(DtCol1)

        DtCol3.ColumnName = "Rekening"
        DtCol4.ColumnName = "Nama"
        DtCol5.ColumnName = "Jenis"

        ' DtReke columns are Rekening, Nama, Jenis in that order; Ptampil2 fills them by position
        ' 0 to 2.
        DtReke.Columns.Add(DtCol3)
        DtReke.Columns.Add(DtCol4)
        DtReke.Columns.Add(DtCol5)

        boobaru = True

        Dim mycn1 As New MySqlConnection
        ' This connection targets StrdbMain, while the Ptampil routines connect to StrdbGL.
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim row As DataRow
        DtPenting.Rows.Clear()
        Try
            mycn1.Open()
            Dim mySQL1 As String
            ' UNION without ALL merges `master_product` with the msisdn/name pairs of three branch
            ' tables and drops duplicate product/desc pairs; the last two tables also require
            ' jenis=1, and the single @branch parameter serves all three branch clauses.
            mySQL1 = "SELECT DISTINCT `product`,`desc` FROM `master_product`"
            mySQL1 = mySQL1 & " UNION SELECT DISTINCT msisdn as `product`,`name` as `desc` FROM `master_sev_tld` where branch=@branch"
            mySQL1 = mySQL1 & " UNION SELECT DISTINCT msisdn as `product`,`name` as `desc` FROM `master_sev_sd` where branch=@branch and jenis=1"
            mySQL1 = mySQL1 & " UNION SELECT DISTINCT msisdn as `product`,`name` as `desc` FROM `master_sev_rs` where branch=@branch and jenis=1"
            Dim myCommand1 As New MySqlCommand(mySQL1, mycn1)
            myCommand1.Parameters.AddWithValue("@branch", strgbra)
            Dim myreader1 As MySqlDataReader = myCommand1.ExecuteReader
            Do While myreader1.Read
                row = DtPenting.NewRow
                ' Each DtPenting row gets the product in column 0, the description in column 4,
                ' empty strings in columns 1 to 3 and 1 in column 5; a NULL product or desc
                ' becomes an empty string.
                row(0) = IIf(IsDBNull(myreader1.Item("product")), "", myreader1.Item("product"))
                row(1) = ""
                row(2) = ""
                row(3) = ""
                row(4) = IIf(IsDBNull(myreader1.Item("desc")), "", myreader1.Item("desc"))
                row(5) = 1
                DtPenting.Rows.Add(row)
            Loop
            myreader1.Close()
        Catch ex As Exception
            ' Any failure is only shown as a message and loading continues; rows read before the
            ' failure stay in DtPenting, and the connection is still closed below.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn1.Close()

        If intCreate = 1 Then
            BtnTNew.Enabled = True
            BtnRNew.Enabled = True
            BtnSNew.Enabled = True
            BtnSNew1.Enabled = True
        End If

        ' All three account combos share DtReke, so rows loaded into it by Ptampil2 appear in
        ' each; the Jenis column is hidden in CBoSNoRek and CBoSSNoRek but stays visible in
        ' CBoRKode.
        Me.CBoRKode.DataSource = DtReke
        Me.CBoRKode.DisplayLayout.Bands(0).Columns(0).Width = 50
        Me.CBoRKode.DisplayLayout.Bands(0).Columns(1).Width = 200
        Me.CBoSNoRek.DataSource = DtReke
        Me.CBoSNoRek.DisplayLayout.Bands(0).Columns(0).Width = 50
        Me.CBoSNoRek.DisplayLayout.Bands(0).Columns(1).Width = 200
        Me.CBoSNoRek.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Me.CBoSSNoRek.DataSource = DtReke
        Me.CBoSSNoRek.DisplayLayout.Bands(0).Columns(0).Width = 50
        Me.CBoSSNoRek.DisplayLayout.Bands(0).Columns(1).Width = 200
        Me.CBoSSNoRek.DisplayLayout.Bands(0).Columns(2).Hidden = True

        Me.CboCab.DataSource = DtCab
        Me.CboCab.DisplayLayout.Bands(0).Columns(0).Width = 150
        Me.CboCab.DisplayLayout.Bands(0).Columns(1).Width = 100

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Dim PrintForm As FrmGLRekeningPrint
        Dim parent As FrmMain
        ' Tool indices: 0 clears and reloads, 1 and 2 save and then reload, 3 opens printing, 4
        ' closes the form.
        Select Case e.Tool.Index
            Case 0
                Call Pclear()
                Dim Strs1 As String
                Strs1 = Me.TabCtrl.ActiveTab.Key
                ' This branch matches the tab's Key string ("0" to "4"), whereas tools 1 and 2 use
                ' the tab's Index; a tab whose key is none of these strings is cleared but not
                ' reloaded.
                Select Case Strs1
                    Case CStr(0)
                        Call Ptampil1()
                    Case CStr(1)
                        Call Ptampil2()
                    Case CStr(2)
                        Call Ptampil3()
                    Case CStr(3)
                        Call Ptampil4()
                    Case CStr(4)
                        Call Ptampil5()
                End Select

            Case 1
                Select Case Me.TabCtrl.ActiveTab.Index
                    Case 0
                        ' Tools 1 and 2 differ only in the argument passed to the PSaved routine,
                        ' an empty string versus "D"; each save is followed by reloading the same
                        ' tab's table.
                        Call PSaved1("")
                        Call Ptampil1()
                    Case 1
                        Call PSaved2("")
                        Call Ptampil2()
                    Case 2
                        Call PSaved3("")
                        Call Ptampil3()
                    Case 3
                        Call PSaved4("")
                        Call Ptampil4()
                    Case 4
                        Call PSaved5("")
                        Call Ptampil5()
                End Select

            Case 2
                Select Case Me.TabCtrl.ActiveTab.Index
                    Case 0
                        Call PSaved1("D")
                        Call Ptampil1()
                    Case 1
                        Call PSaved2("D")
                        Call Ptampil2()
                    Case 2
                        Call PSaved3("D")
                        Call Ptampil3()
                    Case 3
                        Call PSaved4("D")
                        Call Ptampil4()
                    Case 4
                        Call PSaved5("D")
                        Call Ptampil5()
                End Select

            Case 3
                ' The print form receives the print flag and becomes a sibling MDI child;
                ' Me.MdiParent is assigned to a FrmMain variable, so the parent must be of that
                ' type.
                PrintForm = New FrmGLRekeningPrint
                parent = Me.MdiParent
                PrintForm.intfprint = intPrint
                PrintForm.MdiParent = parent
                PrintForm.Show()

            Case 4
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Resets every tab at once, not only the active one, and disables tools 1 and 2, so nothing
    ''' can be saved until a New button re-enables tool 1.
    ''' </summary>
    Public Sub Pclear()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        TBoxTKode.Text = ""
        TBoxTNama.Text = ""
        ' The defaults "Rugi Laba" and "Debet" match the text Ptampil1 produces for codes R and D;
        ' the Old* copies are reset to the same values as the controls.
        CBoxTJenis1.Text = "Rugi Laba"
        CBoxTJenis2.Text = "Debet"
        OldTStrkode = ""
        OldTStrnama = ""
        OldTJT = "Rugi Laba"
        OldTJS = "Debet"

        CBoRKode.Text = ""
        TBoxRNo.Text = ""
        TBoxRNama.Text = ""

        CBoxRJenis.Text = "Debet"

        OldRStrkode = ""
        OldRStrNo = ""
        OldRStrnama = ""
        OldRJS = "Debet"

        CBoSNoRek.Text = ""
        TBoxSNo.Text = ""
        TBoxSNama.Text = ""

        OldSStrNo = ""
        OldSStrSNo = ""
        OldSStrnama = ""

        CBoSSNoRek.Text = ""
        CboCab.Text = ""
        TBoxSSNo.Text = ""
        TBoxSSNama.Text = ""
        TBoxEquitas.Text = ""

        OldSSStrNo = ""
        OldSSStrCab = ""
        OldSSStrSNo = ""
        OldSSStrnama = ""

        Dim intTab As Integer
        intTab = Me.TabCtrl.ActiveTab.Index
        If intTab = CInt("0") Then
            Me.TBoxTKode.Focus()
        ElseIf intTab = CInt("1") Then
            Me.CBoRKode.Focus()
        ElseIf intTab = CInt("2") Then
            Me.CBoSNoRek.Focus()
        ElseIf intTab = CInt("3") Then
            Me.CBoSSNoRek.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Prepares tab 0 for a new entry with the same defaults as Pclear, sets boobaru, enables tool
    ''' 1 and keeps tool 2 off.
    ''' </summary>
    Private Sub BtnTNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTNew.Click
        Me.TBoxTKode.Text = ""
        Me.TBoxTNama.Text = ""
        Me.CBoxTJenis1.Text = "Rugi Laba"
        Me.CBoxTJenis2.Text = "Debet"
        OldTStrkode = ""
        OldTStrnama = ""
        OldTJT = "Rugi Laba"
        OldTJS = "Debet"
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Me.TBoxTKode.Focus()
    End Sub

    Private Sub BtnRNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRNew.Click
        Me.CBoRKode.Text = ""
        Me.TBoxRNo.Text = ""
        Me.TBoxRNama.Text = ""
        Me.CBoxRJenis.Text = "Debet"
        OldRStrkode = ""
        OldRStrNo = ""
        OldRStrnama = ""
        OldRJS = "Debet"
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Me.CBoRKode.Focus()
    End Sub

    Private Sub BtnSNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSNew.Click
        Me.CBoSNoRek.Text = ""
        Me.TBoxSNo.Text = ""
        Me.TBoxSNama.Text = ""
        Me.CBoxRJenis.Text = ""
        OldSStrNo = ""
        OldSStrSNo = ""
        OldSStrnama = ""
        OldRJS = ""
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Me.CBoSNoRek.Focus()
    End Sub

    ''' <summary>
    ''' Prepares tab 3 for a new entry the same way, clearing the branch combo together with the
    ''' account and number fields.
    ''' </summary>
    Private Sub BtnSNew1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSNew1.Click
        Me.CBoSSNoRek.Text = ""
        Me.CboCab.Text = ""
        Me.TBoxSSNo.Text = ""
        Me.TBoxSSNama.Text = ""
        OldSSStrNo = ""
        OldSSStrCab = ""
        OldSSStrSNo = ""
        OldSSStrnama = ""
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Me.CBoSSNoRek.Focus()
    End Sub

    ''' <summary>
    ''' Reloads DTTblRek with a running row number, code, name and the two type columns, translating
    ''' single-letter codes into display text.
    ''' </summary>
    Sub Ptampil1()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        ' mycn, mySQL and myCommand are form-level fields that each Ptampil routine overwrites.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        mySQL = "select distinct `code`, `name`,`jenis_rek`,`jenis_sal` from `master_tabel_rek` order by `code`"
        Dim cari As Boolean = False
        Dim inttot As Integer

        Dim myreader As MySqlDataReader
        Dim strreke As String = ""
        Dim str As String
        Dim dt As DataRow

        inttot = 0
        DTTblRek.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read
                str = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                ' Rows whose code is blank after trimming are skipped and use up no number: codes
                ' "A1", "  ", "B2" give row numbers 1 and 2.
                If str.Trim = "" Then
                Else
                    inttot += 1
                    dt = DTTblRek.NewRow
                    dt.Item(0) = inttot
                    dt.Item(1) = str
                    dt.Item(2) = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                    dt.Item(3) = IIf(IsDBNull(myreader.Item("jenis_rek")), "", myreader.Item("jenis_rek"))
                    dt.Item(4) = IIf(IsDBNull(myreader.Item("jenis_sal")), "", myreader.Item("jenis_sal"))

                    ' Only R/N and D/K are translated; any other value, including the empty string
                    ' stored for a NULL, is kept as read.
                    Select Case dt.Item(3).trim
                        Case "R"
                            dt.Item(3) = "Rugi Laba"
                        Case "N"
                            dt.Item(3) = "Neraca"
                    End Select

                    Select Case dt.Item(4).trim
                        Case "D"
                            dt.Item(4) = "Debet"
                        Case "K"
                            dt.Item(4) = "Kredit"
                    End Select

                    DTTblRek.Rows.Add(dt)
                End If
            Loop
            myreader.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reloads DtRek with every account and its parent table name, then refills DtReke from
    ''' `master_tabel_rek`.
    ''' </summary>
    Sub Ptampil2()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        ' LEFT JOIN keeps accounts whose kd_tbl_rek has no match in `master_tabel_rek`; their
        ' rekname comes back NULL and is stored as an empty string.
        mySQL = "select distinct a.`kd_tbl_rek`,b.`name` as rekname ,a.`code`, a.`name` from `master_rek` a left join `master_tabel_rek` b on (a.`kd_tbl_rek`=b.`code`) order by a.`kd_tbl_rek`,a.`code`"
        Dim cari As Boolean = False
        Dim inttot As Integer

        Dim myreader As MySqlDataReader
        Dim strreke As String = ""
        Dim dt, dt1 As DataRow

        inttot = 0
        DtRek.Rows.Clear()

        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read
                ' Unlike Ptampil1, no row is skipped, so the numbering runs from 1 to n over every
                ' returned row.
                inttot += 1
                dt = DtRek.NewRow
                dt.Item(0) = inttot
                dt.Item(1) = IIf(IsDBNull(myreader.Item("kd_tbl_rek")), "", myreader.Item("kd_tbl_rek"))
                dt.Item(2) = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                dt.Item(3) = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                dt.Item(4) = IIf(IsDBNull(myreader.Item("rekname")), "", myreader.Item("rekname"))
                DtRek.Rows.Add(dt)

            Loop
            ' The first reader is closed before the second command runs on the same open
            ' connection, because a MySqlConnection allows only one open reader at a time.
            myreader.Close()

            ' Refilling DtReke also refreshes the three combos bound to it in Load; only jenis_sal
            ' is translated here, with D becoming Debet and K becoming Kredit.
            DtReke.Rows.Clear()
            mySQL = "select distinct `code`, `name`,`jenis_sal` from `master_tabel_rek` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read
                dt1 = DtReke.NewRow

                dt1.Item(0) = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                dt1.Item(1) = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                dt1.Item(2) = IIf(IsDBNull(myreader.Item("jenis_sal")), "", myreader.Item("jenis_sal"))

                Select Case dt1.Item(2).ToString.Trim
                    Case "D"
                        dt1.Item(2) = "Debet"
                    Case "K"
                        dt1.Item(2) = "Kredit"
                End Select
                DtReke.Rows.Add(dt1)
            Loop
            myreader.Close()

        Catch ex As Exception
            ' On error, both tables keep whatever rows were added before the failure, and the
            ' connection is still closed below.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default

    End Sub

End Class
