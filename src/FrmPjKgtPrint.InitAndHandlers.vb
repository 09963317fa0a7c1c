' Loads the lookup data for a sales report form and checks the invoice numbers typed into it, all
' from MySQL. On form setup, local_init builds in-memory tables and fills them with one query per
' master table, each filtered by the branch in strgbra; it binds three of them to the sales, team
' and region combos, then calls Isinmcode to find the invoice transaction code. The two invoice
' boxes check entries through FTampil1 and move focus from the start box to the end box to the
' preview button. The preview button runs cetakteam or cetaksales according to the radio buttons,
' which also switch which combo is shown.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form


    Private Sub local_init()
        TTips.SetToolTip(CboTeam, "Tampilkan Laporan Berdasarkan Team")
        TTips.SetToolTip(CboSales, "Tampilkan Laporan Berdasarkan Sales")
        TTips.SetToolTip(CboWilayah, "Tampilkan Laporan Berdasarkan Wilayah")
        TTips.SetToolTip(DTpTglA, "Tampilkan Laporan Dari Tanggal")
        TTips.SetToolTip(DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        TTips.SetToolTip(TBoxInvA, "<INPUT Nomor Invoice> Tampilkan Laporan Dari Nomor Invoice" + vbCrLf + _
                        "<RightMouse> OR <F1> Daftar Nomor Invoice")
        TTips.SetToolTip(TBoxInvB, "<INPUT Nomor Invoice> Tampilkan Laporan Sampai Nomor Invoice" + vbCrLf + _
                              "<RightMouse> OR <F1> Daftar Nomor Invoice")
        TTips.SetToolTip(BtnPreview, "Tampilkan Laporan")
        TTips.SetToolTip(Btnexit, "Keluar Atau Selesai")


        ' The columns get captions but no names, so every fill loop below writes row cells by
        ' position, and the Add order decides which index holds the code and which the name.
        Dim dcKode As New DataColumn
        Dim dcNama As New DataColumn
        Dim dcnmTeam As New DataColumn
        Dim dcnmLeader As New DataColumn
        Dim dcWKode As New DataColumn
        Dim dcWnama As New DataColumn
        Dim dcsupKode As New DataColumn
        Dim dcsupnama As New DataColumn
        Dim dccusKode As New DataColumn
        Dim dccusnama As New DataColumn
        Dim dcbraKode As New DataColumn
        Dim dcbranama As New DataColumn
        Dim dckodeteam As New DataColumn



        dcKode.Caption = "Kode"
        dcNama.Caption = "Nama"
        ' DtTipe holds salespeople as name, code; the CboSales widths further down (155 then 70)
        ' assume the name is column 0.
        DtTipe.Columns.Add(dcNama)
        DtTipe.Columns.Add(dcKode)
        ' A DataTable can belong to only one DataSet at a time, and columns cannot be added twice,
        ' so this routine must run only once per form instance.
        DsLapPj.Tables.Add(DtTipe)

        dcnmTeam.Caption = "Nama Team"
        dcnmLeader.Caption = "Nama Leader"
        dckodeteam.Caption = "Kode"
        DtTeam.Columns.Add(dcnmTeam)
        DtTeam.Columns.Add(dcnmLeader)
        DtTeam.Columns.Add(dckodeteam)
        DsLapPj.Tables.Add(DtTeam)

        dcWKode.Caption = "Kode"
        dcWnama.Caption = "Nama"
        DtWilayah.Columns.Add(dcWnama)
        DtWilayah.Columns.Add(dcWKode)

        dcsupKode.Caption = "Kode"
        dcsupnama.Caption = "Nama"
        ' Unlike the sales and region tables, supplier, customer and branch tables put the code
        ' first and the name second.
        DtSup.Columns.Add(dcsupKode)
        DtSup.Columns.Add(dcsupnama)

        dccusKode.Caption = "Kode"
        dccusnama.Caption = "Nama"
        DtCus.Columns.Add(dccusKode)
        DtCus.Columns.Add(dccusnama)

        dcbraKode.Caption = "Kode"
        dcbranama.Caption = "Nama"
        DtBra.Columns.Add(dcbraKode)
        DtBra.Columns.Add(dcbranama)


        DsLapPj.Tables.Add(DtWilayah)


        Dim CN As New MySqlConnection
        Dim DRD As MySqlDataReader

        Dim Kode As String
        Dim NmCus As String
        Dim NmLeader As String
        Dim NamaTeam As String
        ' The connection is opened inside the Try, so a failed open reaches the Catch and all six
        ' tables stay empty; an error midway leaves the earlier tables filled and the later ones
        ' empty, and the combos are still bound after the Try.
        CN = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            CN.Open()
            'Mengisi datatable Tipe 
            mySQL = "select `code`, `name` from `master_Sales` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CN)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DRD = myCommand.ExecuteReader
            Do While DRD.Read()

                ' IIf evaluates both branches, so DRD("name") is read even for nulls; nulls become
                ' empty strings so no cell holds DBNull.
                NmCus = IIf(IsDBNull(DRD("name")) = True, "", DRD("name"))
                Kode = IIf(IsDBNull(DRD("code")) = True, "", DRD("code"))

                Dim nRow As DataRow
                nRow = DtTipe.NewRow

                nRow(0) = NmCus
                nRow(1) = Kode

                DtTipe.Rows.Add(nRow)

            Loop
            DRD.Close()
            'Mengisi datatable Customer 
            mySQL = "select name, code,sales,wilayah from master_customer where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, CN)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DRD = myCommand.ExecuteReader
            Do While DRD.Read()

                Kode = IIf(IsDBNull(DRD("code")) = True, "", DRD("code"))
                NmCus = IIf(IsDBNull(DRD("name")) = True, "", DRD("name"))

                Dim nRow As DataRow
                nRow = DtCus.NewRow

                nRow(0) = Kode
                nRow(1) = NmCus

                DtCus.Rows.Add(nRow)


            Loop
            DRD.Close()

            'Mengisi datatable Supplier 
            mySQL = "select name, code from master_supplier where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, CN)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DRD = myCommand.ExecuteReader
            Do While DRD.Read()

                ' The variable names are swapped here: NmCus holds the code and Kode the name, so
                ' column 0 still gets the code, matching the DtSup column order above.
                NmCus = IIf(IsDBNull(DRD("code")) = True, "", DRD("code"))
                Kode = IIf(IsDBNull(DRD("name")) = True, "", DRD("name"))

                Dim nRow As DataRow
                nRow = DtSup.NewRow

                nRow(0) = NmCus
                nRow(1) = Kode

                DtSup.Rows.Add(nRow)

            Loop
            DRD.Close()

            'Mengisi datatable Branch 
            mySQL = "select name, code from master_branch where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, CN)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DRD = myCommand.ExecuteReader
            Do While DRD.Read()

                ' Same swapped variables as the supplier loop; column 0 of DtBra receives the
                ' code.
                NmCus = IIf(IsDBNull(DRD("code")) = True, "", DRD("code"))
                Kode = IIf(IsDBNull(DRD("name")) = True, "", DRD("name"))

                Dim nRow As DataRow
                nRow = DtBra.NewRow

                nRow(0) = NmCus
                nRow(1) = Kode

                DtBra.Rows.Add(nRow)


            Loop
            DRD.Close()

            'Mengisi datatable Team 
            mySQL = "select a.code AS code_team, a.`name` as `Nama_Team`, b.`name` as `Nama_Leader` from `master_Sales_Team` a, `master_Sales` b where a.`branch`=b.`branch` AND a.leader =b.code and a.`branch`=@branch order by a.`code`"
            myCommand = New MySqlCommand(mySQL, CN)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DRD = myCommand.ExecuteReader
            Do While DRD.Read()

                NmLeader = IIf(IsDBNull(DRD("Nama_Leader")) = True, "", DRD("Nama_Leader"))
                NamaTeam = IIf(IsDBNull(DRD("Nama_Team")) = True, "", DRD("Nama_Team"))
                Kode = IIf(IsDBNull(DRD("code_team")) = True, "", DRD("code_team"))


                Dim nRow As DataRow
                nRow = DtTeam.NewRow
                ' Team rows are name, leader, code, which matches the 65/120/40 widths set on
                ' CboTeam below.
                nRow(0) = NamaTeam
                nRow(1) = NmLeader
                nRow(2) = Kode
                DtTeam.Rows.Add(nRow)
            Loop
            DRD.Close()

            'Mengisi datatable Wilayah 
            mySQL = "select `code`, `name` from `master_Wilayah` where `branch`=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CN)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DRD = myCommand.ExecuteReader
            Do While DRD.Read()

                NmCus = IIf(IsDBNull(DRD("name")) = True, "", DRD("name"))
                Kode = IIf(IsDBNull(DRD("code")) = True, "", DRD("code"))

                Dim nRow As DataRow
                nRow = DtWilayah.NewRow

                nRow(0) = NmCus
                nRow(1) = Kode

                DtWilayah.Rows.Add(nRow)

            Loop
            DRD.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        CN.Close()
        ' The widths index Bands(0).Columns, so they follow the DataTable column order; reordering
        ' the Add calls above would apply these widths to the wrong fields.
        CboSales.DataSource = DtTipe

        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 155
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 70

        CboTeam.DataSource = DtTeam

        CboTeam.DisplayLayout.Bands(0).Columns(0).Width = 65
        CboTeam.DisplayLayout.Bands(0).Columns(1).Width = 120
        CboTeam.DisplayLayout.Bands(0).Columns(2).Width = 40

        CboWilayah.DataSource = DtWilayah

        CboWilayah.DisplayLayout.Bands(0).Columns(0).Width = 120
        CboWilayah.DisplayLayout.Bands(0).Columns(1).Width = 70


        ' Isinmcode is run after the combos are bound, and CboTampilan is set to its first entry
        ' last.
        Isinmcode()
        CboTampilan.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Fills DtTransaction from master_transaction with no branch filter, storing the name and the
    ''' constanta value (not the code column), then sets strnmcode from the row named "Invoice".
    ''' </summary>
    Private Sub Isinmcode()


        Dim DcKode As New DataColumn
        Dim DcNama As New DataColumn

        DtTransaction.Columns.Add(DcNama)
        DtTransaction.Columns.Add(DcKode)

        DsLapPj.Tables.Add(DtTransaction)

        Dim CN As New MySqlConnection
        CN = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DRD As MySqlDataReader
        Try
            CN.Open()
            'Mengisi datatable Transaction 
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, CN)
            DRD = myCommand.ExecuteReader
            Do While DRD.Read()

                ' Kode takes constanta, so column 1 of DtTransaction holds the constanta value
                ' rather than the transaction code.
                Dim Nama As String = IIf(IsDBNull(DRD("name")) = True, "", DRD("name"))
                Dim Kode As String = IIf(IsDBNull(DRD("constanta")) = True, "", DRD("constanta"))

                Dim nRow As DataRow
                nRow = DtTransaction.NewRow
                nRow(0) = Nama
                nRow(1) = Kode

                DtTransaction.Rows.Add(nRow)

            Loop

            DRD.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        CN.Close()

        Dim nRowss As Integer
        ' A linear scan: the first row whose name equals "Invoice" supplies strnmcode and ends the
        ' loop; if no row matches, or the query failed, strnmcode keeps whatever value it had
        ' before.
        For nRowss = 0 To DtTransaction.Rows.Count - 1
            If DtTransaction.Rows(nRowss).Item(0) = "Invoice" Then
                strnmcode = DtTransaction.Rows(nRowss).Item(1)
                Exit For
            End If
        Next


    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' The group box counts as collapsed only at exactly height 30. The viewer's top dock
        ' padding is kept one pixel below the expanded box (184 to 185) or leaves 44 when
        ' collapsed, so the report is not hidden behind the box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 184
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 185
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub



    Private Sub TBoxInvA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        ' F1 replaces the box text with the result of FrmInv.FBrw, passing the current text; this
        ' key is handled on KeyUp, like Enter.
        If e.KeyCode = Keys.F1 Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            ' Blank input is not validated and only moves focus to the end box, so a blank start
            ' of the range is allowed.
            If TBoxInvA.Text.Trim <> "" Then
                If FTampil1(TBoxInvA.Text) = False Then
                    ErrProv.SetError(TBoxInvA, "No. Invoice tidak ketemu")
                    ' On a failed lookup the text is cleared and Exit Sub keeps focus here, so the
                    ' user cannot move on with an unknown number.
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    ' A valid start invoice is copied into the end box, so by default the range
                    ' covers that single invoice.
                    TBoxInvB.Text = TBoxInvA.Text
                    ErrProv.SetError(TBoxInvA, "")
                End If

            End If
            TBoxInvB.Focus()

        End If
    End Sub
    Private Sub TBoxInvA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when trhinvfa has at least one row with this trno in the current branch.
    ''' On a query error the message is shown, jlhTtl stays 0 and the result is False, so a database
    ''' failure reads as "not found". The wait cursor is restored on both paths.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' This local myCommand is used here instead of the form-level command that local_init
        ' uses.
        Dim myCommand As MySqlCommand
        Dim DR1 As MySqlDataReader
        Dim jlhTtl As Integer
        Dim CN As New MySqlConnection
        CN = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim gg, mySQL2 As String

        gg = ""
        jlhTtl = 0
        FTampil1 = False

        mySQL2 = "select count(`trno`) as jlh from trhinvfa where `branch`=@branch and `trno` =@trno"

        Try
            CN.Open()
            myCommand = New MySqlCommand(mySQL2, CN)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", strpono)
            DR1 = myCommand.ExecuteReader
            ' The count query returns one row; for example two matching rows give jlh = 2 and so
            ' True, and none gives 0 and so False.
            Do While DR1.Read
                jlhTtl = IIf(IsDBNull(DR1("jlh")), 0, DR1("jlh"))
            Loop
            DR1.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        CN.Close()

        If jlhTtl > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default

    End Function
    Private Sub TBoxInvB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvB.Text.Trim <> "" Then
                ' Same check as the start box, but a valid end number is not copied anywhere and
                ' focus goes to the preview button.
                If FTampil1(TBoxInvB.Text) = False Then
                    ErrProv.SetError(TBoxInvB, "No. Invoice tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxInvB, "")
                End If
            End If
            BtnPreview.Focus()

        End If
    End Sub

    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
    End Sub

    Private Sub FrmPjKgtPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' F_frmrights is called again each time the form gets focus, with the same group and key
        ' as on Load.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlPenjualanSales")
    End Sub

    Private Sub FrmPjKgtPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlPenjualanSales")
        Dim frmM As FrmMain

        ' The form must be opened as an MDI child of FrmMain; frmM is used without a Nothing
        ' check.
        frmM = Me.MdiParent

        ' Width is capped at 900 and narrowed to the parent's width when the parent is smaller;
        ' for example an 800-wide parent gives 800 x 504. Height is always 504.
        If frmM.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(frmM.Width, 504)
        End If
    End Sub


    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' The two checks are separate Ifs, so nothing runs when neither radio button is checked.
        If RBtnTeam.Checked = True Then
            cetakteam()
        End If

        If RBtnSales.Checked = True Then
            cetaksales()
        End If

    End Sub

    Private Sub RBtnSales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnSales.CheckedChanged
        ' Shows the sales label and combo and hides the team ones; this runs on both check and
        ' uncheck, so the result depends on which handler fires last.
        Label1.Visible = True
        CboSales.Visible = True
        Label4.Visible = False
        CboTeam.Visible = False
    End Sub

    Private Sub RBtnTeam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnTeam.CheckedChanged
        ' The mirror of the sales handler: it shows the team controls and hides the sales ones.
        Label1.Visible = False
        CboSales.Visible = False
        Label4.Visible = True
        CboTeam.Visible = True
    End Sub
End Class
