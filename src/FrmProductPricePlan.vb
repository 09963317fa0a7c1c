' Maintains per-branch product price plans in MySQL: a plan header (code, name, status) in
' master_product_price_plan and its product and price lines in master_product_price_plan_detail.
' On load the form fills a dropdown with category-3 products, and ptampil lists the branch's plans
' in DtHarga. Activating a plan row in GrdHarga calls ptampil1, which loads that plan's lines into
' DtPHarga for editing in GrdPHarga. The shared fields boobaru and IntOldKode decide whether
' PSaved inserts a plan under a newly generated code or updates or deletes the selected one. Each
' line row carries a new-row flag and a changed flag that PSaved reads to choose INSERT, UPDATE or
' skip.
Imports MySql.Data.MySqlClient
Public Class FrmProductPricePlan
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Private NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' True while the form is in new-plan mode, so that PSaved inserts. Only
    ''' GrdHarga_AfterRowActivate sets it to False, which switches saves to update or delete of
    ''' IntOldKode.
    ''' </summary>
    Dim boobaru As Boolean
    Private mycn As New MySqlConnection
    Private mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Holds product code and description pairs that feed CboProd, which is the dropdown for the
    ''' product column of GrdPHarga.
    ''' </summary>
    Dim Dtprod As New DataTable
    Dim CboProd As New Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' Plan name as last loaded. TBoxNama_KeyDown compares against it to decide whether to enable
    ''' the save tool.
    ''' </summary>
    Dim OldStrNama As String
    ''' <summary>
    ''' Code of the activated plan. Pclear resets it to 0. PSaved and the line-delete handler use it
    ''' as cd_plan.
    ''' </summary>
    Dim IntOldKode As Integer
    Private Sub FrmProductPricePlan_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Puts the cursor in the name box each time the form is activated.
        TBoxNama.Focus()
    End Sub

    Private Sub FrmProductPricePlan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "NPelangganPrice")
        ' The delete tool stays off here. Only ptampil1 turns it on, after a plan's lines are
        ' loaded.
        TBarM.Tools.Item(2).SharedProps.Enabled = False

        If NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

        ' Returns the form to new-plan mode. A later save inserts unless a plan row is activated
        ' again.
        boobaru = True
    End Sub

    Private Sub FrmProductPricePlan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "NPelangganPrice")

        ' The columns are added without names, so only their captions Kode and Nama label them.
        ' The code reaches them by index 0 and 1.
        Dim DtCod As New DataColumn
        Dim DtName As New DataColumn
        DtCod.Caption = "Kode"
        DtName.Caption = "Nama"
        Dtprod.Columns.Add(DtCod)
        Dtprod.Columns.Add(DtName)

        boobaru = True
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            ' Only category 3 products are offered in the line dropdown.
            mySQL = "select product, `desc` from master_product where category=3 order by product"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim sdr As MySqlDataReader = myCommand.ExecuteReader
            While sdr.Read
                Dim dr As DataRow = Dtprod.NewRow
                ' A DBNull becomes an empty string, so the dropdown table holds no nulls.
                dr(0) = IIf(IsDBNull(sdr.Item("product")), "", sdr.Item("product"))
                dr(1) = IIf(IsDBNull(sdr.Item("desc")), "", sdr.Item("desc"))
                Dtprod.Rows.Add(dr)
            End While
            sdr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' The connection is closed outside the Try, so it also runs after a failed query.
        mycn.Close()

        If NorneMexMod.intCreate = 1 Then
            ' The New button is only enabled here when the create permission flag is 1.
            BtnUNew.Enabled = True
        End If

        TBarM.Tools.Item(2).SharedProps.Enabled = False

        If NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

        CboProd.DataSource = Dtprod
        CboProd.DisplayLayout.Bands(0).Columns(0).Width = 50
        CboProd.DisplayLayout.Bands(0).Columns(1).Width = 100
        ' Column 3 of the plan grid shows the status as a checkbox. GrdHarga_CellChange writes its
        ' changes straight to the database.
        GrdHarga.DisplayLayout.Bands.Item(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        GrdPHarga.DisplayLayout.Bands.Item(0).Columns(1).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
        ' The product column of the line grid edits through CboProd, so entries are picked from
        ' the category-3 list.
        GrdPHarga.DisplayLayout.Bands.Item(0).Columns(1).ValueList = CboProd
        ptampil()

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool 0 clears the form, 1 saves, 2 deletes the selected plan and 4 closes. After 0, 1
        ' and 2 the plan list is reloaded. Tool 3 has no action.
        Select Case e.Tool.Index
            Case 0
                Pclear()
                ptampil()
            Case 1
                PSaved("")
                ptampil()
            Case 2
                PSaved("D")
                ptampil()
            Case 3
            Case 4
                Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets to new-plan mode with an empty name and no lines. It also disables the save and
    ''' delete tools until the name or a line changes.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        boobaru = True
        IntOldKode = 0
        TBoxNama.Text = ""
        OldStrNama = ""
        DtPHarga.Rows.Clear()
        TBoxNama.Focus()
    End Sub

    ''' <summary>
    ''' Enters new-plan mode and drops the loaded lines. Unlike Pclear, it leaves TBoxNama and
    ''' IntOldKode as they are and enables save straight away.
    ''' </summary>
    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        boobaru = True
        DtPHarga.Rows.Clear()
        TBarM.Tools.Item(1).SharedProps.Enabled = True
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        TBoxNama.Focus()
    End Sub

    Private Sub TBoxNama_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                GrdPHarga.Focus()
            Case Else
                ' Save is enabled only when the text differs from the loaded name. New plans need
                ' the create permission and existing plans need the edit permission.
                If TBoxNama.Text <> OldStrNama Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then TBarM.Tools.Item(1).SharedProps.Enabled = True
                    Else
                        If NorneMexMod.intEdit = 1 Then TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub GrdPHarga_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdPHarga.BeforeRowsDeleted
        ' The grid's own prompt is suppressed and replaced by a Yes/No box that shows the active
        ' row's number.
        e.DisplayPromptMsg = False
        If NorneMexMod.intDelete = 0 Then
            e.Cancel = True
        Else
            Dim df As DialogResult = MessageBox.Show("Hapus baris " & GrdPHarga.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DialogResult.No = df Then
                e.Cancel = True
            Else
                For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                ' Only rows whose new-row flag is 0 came from the database through ptampil1, so
                ' only they are deleted there. Unsaved rows just leave the grid.
                If dr.Cells(3).Value = 0 Then
                    Dim mycn As New MySqlConnection
                    mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                    Try
                        mycn.Open()
                        mySQL = "DELETE FROM master_product_price_plan_detail WHERE `cd_plan`=@cd_plan and `line`=@line and branch=@branch"
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@cd_plan", IntOldKode)
                        ' Cell 5 holds the detail line id that ptampil1 loaded, which picks out
                        ' the single detail row within the plan.
                        myCommand.Parameters.AddWithValue("@line", dr.Cells(5).Text.Trim)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.ExecuteNonQuery()
                        ' Each delete is committed at once, so the save tool is turned off because
                        ' nothing is pending from this action.
                        TBarM.Tools.Item(1).SharedProps.Enabled = False
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " & myerror.Message)
                        e.Cancel = True
                    End Try
                    mycn.Close()
                    ' A failed delete cancels the whole grid removal and stops the loop, so the
                    ' remaining selected rows stay in the database.
                    If e.Cancel Then Exit For
                End If
                Next
            End If
        End If
    End Sub

    Private Sub GrdPHarga_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdPHarga.CellChange
        If e.Cell.DataChanged Then
            ' Cell 3 is the new-row flag. Editing any cell sets the changed flag in cell 4, which
            ' PSaved needs before it writes the row. New rows need create permission and loaded
            ' rows need edit permission.
            If GrdPHarga.ActiveRow.Cells(3).Value = 1 Then
                If NorneMexMod.intCreate = 1 Then
                    GrdPHarga.ActiveRow.Cells(4).Value = 1
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 Then
                    GrdPHarga.ActiveRow.Cells(4).Value = 1
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub GrdPHarga_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdPHarga.InitializeRow
        ' Odd indexes (the second, fourth and so on) get a khaki-to-white background, which gives
        ' alternate row shading.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    Private Sub GrdPHarga_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdPHarga.KeyUp
        ' The Or operators make this branch run on Delete, Backspace, or when no cell is active.
        ' Only an empty grid with no active cell gets a seed row. Delete or Backspace on a filled
        ' grid does nothing here.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdPHarga.ActiveCell) Then
            If IsNothing(GrdPHarga.ActiveCell) And GrdPHarga.Rows.Count = 0 Then
                Dim dr As DataRow = DtPHarga.NewRow
                ' A seed row gets number 1, new-row flag 1 and changed flag 0. It is only saved
                ' after an edit sets the changed flag.
                dr(0) = 1
                dr(3) = 1
                dr(4) = 0
                DtPHarga.Rows.Add(dr)
                GrdPHarga.Refresh()
                GrdPHarga.Rows(DtPHarga.Rows.Count - 1).Activate()
                GrdPHarga.ActiveRow.Cells(1).Activate()
                ' F2 puts the newly activated cell into edit mode, so typing can start at once.
                SendKeys.Send("{F2}")
            End If
        Else
            Select Case e.KeyCode
                Case Keys.Enter
                    Dim mybool As Boolean = False
                    ' Enter moves left to right from no to produk to harga. From harga it goes to
                    ' the product cell of the next row, or adds a row when on the last one.
                    Select Case GrdPHarga.ActiveCell.Column.ToString.ToLower
                        Case Is = "no"
                            GrdPHarga.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case Is = "produk"
                            GrdPHarga.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case Is = "harga"
                            Dim intcol As Integer = GrdPHarga.ActiveCell.Column.Index
                            If GrdPHarga.ActiveRow.Index < GrdPHarga.Rows.Count - 1 Then
                                GrdPHarga.Rows(GrdPHarga.ActiveRow.Index + 1).Activate()
                                GrdPHarga.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            ElseIf GrdPHarga.ActiveRow.Index = GrdPHarga.Rows.Count - 1 Then
                                Dim dr As DataRow = DtPHarga.NewRow

                                ' The new row number continues from the active row. For example,
                                ' Enter on the price of row 3 when it is last adds row 4.
                                dr(0) = GrdPHarga.ActiveRow.Cells(0).Value + 1
                                dr(3) = 1
                                dr(4) = 0
                                DtPHarga.Rows.Add(dr)
                                GrdPHarga.Refresh()
                                GrdPHarga.Rows(DtPHarga.Rows.Count - 1).Activate()
                                GrdPHarga.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                    End Select
                Case Keys.Down
                    Dim intcol As Integer = GrdPHarga.ActiveCell.Column.Index
                    ' Down on the last row appends a numbered row the same way, but keeps the
                    ' current column instead of jumping to the product cell.
                    If GrdPHarga.ActiveRow.Index = GrdPHarga.Rows.Count - 1 Then
                        Dim dr As DataRow = DtPHarga.NewRow
                        dr(0) = GrdPHarga.ActiveRow.Cells(0).Value + 1
                        dr(3) = 1
                        dr(4) = 0
                        DtPHarga.Rows.Add(dr)
                        GrdPHarga.Refresh()
                        GrdPHarga.Rows(DtPHarga.Rows.Count - 1).Activate()
                        GrdPHarga.ActiveRow.Cells(intcol).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf GrdPHarga.ActiveRow.Index < GrdPHarga.Rows.Count - 1 Then
                        GrdPHarga.Rows(GrdPHarga.ActiveRow.Index + 1).Activate()
                        GrdPHarga.ActiveRow.Cells(intcol).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Up
                    Dim intcol As Integer = GrdPHarga.ActiveCell.Column.Index
                    ' Up stops at the first row and never adds rows.
                    If GrdPHarga.ActiveRow.Index > 0 Then
                        GrdPHarga.Rows(GrdPHarga.ActiveRow.Index - 1).Activate()
                        GrdPHarga.ActiveRow.Cells(intcol).Activate()
                        SendKeys.Send("{F2}")
                    End If
            End Select
        End If
    End Sub

    Private Sub GrdPHarga_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdPHarga.MouseClick
        ' Clicking an empty grid seeds row 1 in the same way as KeyUp, so the user can start
        ' entering lines with the mouse.
        If GrdPHarga.Rows.Count = 0 Then
            Dim dr As DataRow = DtPHarga.NewRow
            dr(0) = 1
            dr(3) = 1
            dr(4) = 0
            DtPHarga.Rows.Add(dr)
            GrdPHarga.Refresh()
            GrdPHarga.Rows(0).Activate()
            GrdPHarga.ActiveRow.Cells(1).Activate()
            SendKeys.Send("{F2}")
        End If
    End Sub

    ''' <summary>
    ''' Saves or deletes the current plan. An empty strstat saves and "D" deletes. On success it
    ''' shows a message and calls Pclear. On error the form keeps its contents.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        ' Commits any cell still in edit mode into DtPHarga, so the loop below sees the last typed
        ' value.
        GrdPHarga.UpdateData()
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
        Else
            Dim mybool As Boolean = False
            If TBoxNama.Text.Trim = "" Then ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong") : mybool = True

            ' And binds tighter than Or, so the save stops when the name is empty, or when a
            ' delete is asked for in new-plan mode where there is no stored plan to delete.
            If mybool Or boobaru And strstat = "D" Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Dim intcd As Integer
            Dim mycn As New MySqlConnection
            Dim mySQLcmd As New MySqlCommand
            mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
            Dim mySQL As String

            Try
                mycn.Open()
                If boobaru Then
                    ' New plans get their code from the running-number generator for this branch
                    ' and the PRC series. A return of 0 means no number could be given, and the
                    ' save is abandoned before any write.
                    intcd = NorneMexTra1.F_Generate(NorneMexMod.strgbra, "PRC")
                    If intcd = 0 Then
                        MessageBox.Show("Master Running Number belum dikonfiguransi")
                        mycn.Close()
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    intcd = IntOldKode
                End If
                If strstat = "D" Then
                    ' Both statements run in one command. They remove the header and every detail
                    ' line of the plan for this branch.
                    mySQL = " DELETE FROM master_product_price_plan WHERE `code`=@code and branch=@branch; "
                    mySQL = mySQL & " DELETE FROM master_product_price_plan_detail WHERE `cd_plan`=@code and branch=@branch; "
                    mySQLcmd = New MySqlCommand(mySQL, mycn)
                    mySQLcmd.Parameters.AddWithValue("@code", intcd)
                    mySQLcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    mySQLcmd.ExecuteNonQuery()
                Else
                    If boobaru Then
                        mySQL = "INSERT INTO master_product_price_plan(`user_edit`,`grpe`,`branch`,`code`,`name`,`status`)"
                        ' A new header is always stored with status 1.
                        mySQL = mySQL & " VALUES(@usr,@grp,@branch,@code,@name,1)"
                    Else
                        mySQL = "UPDATE master_product_price_plan SET `name`=@name WHERE `code`=@code and branch=@branch; "
                    End If
                    mySQLcmd = New MySqlCommand(mySQL, mycn)
                    ' The UPDATE text uses only @name, @code and @branch. The other parameters are
                    ' added so one parameter list serves both statements.
                    mySQLcmd.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    mySQLcmd.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    mySQLcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    mySQLcmd.Parameters.AddWithValue("@code", intcd)
                    mySQLcmd.Parameters.AddWithValue("@name", TBoxNama.Text)
                    mySQLcmd.ExecuteNonQuery()

                    For Each Rowprd In GrdPHarga.Rows
                        Dim StrPrd As String = ""
                        ' A row is written only if its changed flag is 1, a product is chosen and
                        ' the price is above 0. Rows with no edits or no price are skipped.
                        If Rowprd.Cells(4).Value = 1 AndAlso Rowprd.Cells(1).Text.Trim <> "" AndAlso Rowprd.Cells(2).Value > 0 Then
                            StrPrd = ""
                            If Rowprd.Cells(3).Value = 1 Then
                                StrPrd = "INSERT INTO master_product_price_plan_detail(`user_edit`,`grpe`,`branch`,`cd_plan`,`product`,`hrg_jual`)"
                                StrPrd = StrPrd & " VALUES(@usr,@grp,@branch,@code,@product,@hrg)"
                            ElseIf Rowprd.Cells(4).Value = 1 Then
                                StrPrd = "`user_update`=@usr,`grpu`=@grp,`product`=@product,`hrg_jual`=@hrg"
                                StrPrd = "UPDATE master_product_price_plan_detail SET " & StrPrd & " WHERE `line`=@line and branch=@branch and cd_plan=@code"
                            End If
                            If StrPrd <> "" Then
                                myCommand = New MySqlCommand(StrPrd, mycn)
                                myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                                myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                                myCommand.Parameters.AddWithValue("@code", intcd)
                                myCommand.Parameters.AddWithValue("@product", Rowprd.Cells(1).Text)
                                myCommand.Parameters.AddWithValue("@hrg", Rowprd.Cells(2).Value)
                                ' The @line parameter is only referenced by the UPDATE text. For
                                ' inserted rows it is unused.
                                myCommand.Parameters.AddWithValue("@line", Rowprd.Cells(5).Value)
                                myCommand.ExecuteNonQuery()
                            End If
                        End If
                    Next
                End If
                If strstat = "D" Then
                    MessageBox.Show(TBoxNama.Text & " telah dihapus ")
                Else
                    MessageBox.Show(TBoxNama.Text & " telah disimpan")
                End If
                ' Pclear runs only after every statement succeeded, because an exception skips to
                ' the Catch and leaves the entered data in place.
                Pclear()
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            mycn.Close()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Reloads the plan list for the current branch into DtHarga and all of the branch's detail
    ''' lines into DtProduk. Both tables are emptied first.
    ''' </summary>
    Sub ptampil()
        DtProduk.Rows.Clear()
        DtHarga.Rows.Clear()
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim mySQL As String
        Try
            mycn.Open()
            mySQL = "SELECT `code`,`name`,`status` FROM `master_product_price_plan` WHERE `branch`=@branch"
            Dim mCom As New MySqlCommand(mySQL, mycn)
            mCom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim sdr As MySqlDataReader = mCom.ExecuteReader
            Dim introw As Integer
            While sdr.Read
                ' Numbers the plans from 1 in reader order. The plan code itself goes in column 1.
                introw += 1
                Dim dr As DataRow = DtHarga.NewRow

                dr(0) = introw
                dr(1) = IIf(IsDBNull(sdr.Item("code")), "", sdr.Item("code"))
                dr(2) = IIf(IsDBNull(sdr.Item("name")), "", sdr.Item("name"))
                ' A null status is shown as 0.
                dr(3) = IIf(IsDBNull(sdr.Item("status")), 0, sdr.Item("status"))
                DtHarga.Rows.Add(dr)
            End While
            sdr.Close()

            ' This query has no plan filter, so DtProduk receives the detail rows of every plan in
            ' the branch, each tagged with its cd_plan.
            mySQL = "SELECT `cd_plan`,`product`,hrg_jual,line FROM `master_product_price_plan_detail` WHERE `branch`=@branch"
            mCom = New MySqlCommand(mySQL, mycn)
            mCom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            sdr = mCom.ExecuteReader
            While sdr.Read
                Dim dr As DataRow = DtProduk.NewRow
                dr(0) = IIf(IsDBNull(sdr.Item("product")), "", sdr.Item("product"))
                dr(1) = IIf(IsDBNull(sdr.Item("hrg_jual")), 0, sdr.Item("hrg_jual"))
                dr(2) = IIf(IsDBNull(sdr.Item("cd_plan")), 0, sdr.Item("cd_plan"))
                DtProduk.Rows.Add(dr)
            End While
            sdr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
    End Sub
    ''' <summary>
    ''' Replaces the editable lines with those of plan Intnomor. Rows are numbered from 1 and
    ''' flagged as loaded and unchanged, so PSaved skips them until they are edited.
    ''' </summary>
    Sub ptampil1(ByVal Intnomor As Integer)
        DtPHarga.Rows.Clear()
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' Delete stays disabled while loading. It is re-enabled after the load only when the
        ' delete permission flag is 1.
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Dim mySQL As String
        Try
            mycn.Open()
            mySQL = "SELECT `product`,`hrg_jual`,line FROM `master_product_price_plan_detail` WHERE `cd_plan`=@cd_plan and `branch`=@branch"
            Dim mCom As New MySqlCommand(mySQL, mycn)
            mCom.Parameters.AddWithValue("@cd_plan", Intnomor)
            mCom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim sdr As MySqlDataReader = mCom.ExecuteReader
            Dim introw As Integer
            While sdr.Read
                introw += 1
                Dim dr As DataRow = DtPHarga.NewRow
                dr(0) = introw
                dr(1) = IIf(IsDBNull(sdr.Item("product")), "", sdr.Item("product"))
                dr(2) = IIf(IsDBNull(sdr.Item("hrg_jual")), 0, sdr.Item("hrg_jual"))
                dr(3) = 0
                dr(4) = 0
                ' The database line id is kept in column 5. Line deletes and updates use it to
                ' find the row.
                dr(5) = IIf(IsDBNull(sdr.Item("line")), 0, sdr.Item("line"))
                DtPHarga.Rows.Add(dr)
            End While
            sdr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        If NorneMexMod.intDelete = 1 Then TBarM.Tools.Item(2).SharedProps.Enabled = True
    End Sub

    Private Sub GrdHarga_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdHarga.AfterRowActivate
        ' Only a row with a code switches to edit mode. It records the code and name as the
        ' baseline, then loads the plan's lines.
        If GrdHarga.ActiveRow.Cells(1).Text <> "" Then
            boobaru = False
            IntOldKode = GrdHarga.ActiveRow.Cells(1).Value
            TBoxNama.Text = GrdHarga.ActiveRow.Cells(2).Text
            OldStrNama = GrdHarga.ActiveRow.Cells(2).Text
            ptampil1(GrdHarga.ActiveRow.Cells(1).Value)
        End If
    End Sub

    Private Sub GrdHarga_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdHarga.CellChange
        If e.Cell.DataChanged Then
            ' Only the aktif column is handled, and the change is written immediately instead of
            ' waiting for PSaved.
            Select Case e.Cell.Column.Key.ToLower
                Case "aktif"
                    If NorneMexMod.intEdit = 1 Then
                        Dim mycn As New MySqlConnection
                        Dim mySQLcmd As New MySqlCommand
                        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                        Try
                            mycn.Open()
                            mySQL = "UPDATE `master_product_price_plan` SET `status`=@status WHERE `branch`=@branch and `code`=@code"
                            mySQLcmd = New MySqlCommand(mySQL, mycn)
                            ' The status written is the opposite of the cell's current Value. A
                            ' Value of 1 stores 0 and anything else stores 1.
                            mySQLcmd.Parameters.AddWithValue("@status", If(e.Cell.Value = 1, 0, 1))
                            mySQLcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                            mySQLcmd.Parameters.AddWithValue("@code", GrdHarga.ActiveRow.Cells(1).Value)
                            mySQLcmd.ExecuteNonQuery()
                        Catch myerror As Exception
                            MessageBox.Show("Error Code " & myerror.Message)
                            ' On a database error the checkbox edit is cancelled, so the grid goes
                            ' back to the stored status.
                            e.Cell.CancelUpdate()
                        End Try
                        mycn.Close()
                    End If
            End Select
        End If
    End Sub

    Private Sub GrdHarga_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdHarga.InitializeRow
        ' Uses the same alternate shading as the line grid.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub
End Class
