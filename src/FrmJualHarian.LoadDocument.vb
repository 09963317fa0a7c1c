' Loads a saved daily sales record for the current branch back into the form. FTampil1 reads one
' header row, then distributes each detail line into the opening-stock, withdrawal and two request
' tables. It also builds one summary row per product in DTPermintaan and accumulates totals split
' between voucher and non-voucher items. FTampilProduk converts a product code to its description
' or the reverse. The remaining handlers build a two-level tree of named groups holding checked
' products, and move focus into the matching grid when a tab is chosen.
Imports MySql.Data.MySqlClient
Imports System.Math

Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraMessageBox
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when a header exists for strtrno in branch strgbra, otherwise False. The return
    ''' type is undeclared, so the Boolean comes back as Object. The controls are first put into an
    ''' editable, nothing-loaded state, so an empty or failed lookup leaves them that way.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)
        Dim strtipesales As String, strstatus As String
        Dim slcsales As Integer, okbra As Boolean
        ' These are locals, so every total starts from zero on each call because Decimal defaults
        ' to 0.
        Dim minta1tot As Decimal, minta2tot As Decimal, sttot As Decimal, trktot As Decimal
        Dim strkas As String, strVoucherNo As String
        Dim dec0jual As Decimal, dec1sa As Decimal, dec2trk As Decimal, dec3minta1 As Decimal, dec4minta2 As Decimal, decjml As Decimal
        Dim decSAsp As Decimal, decSAvch As Decimal, decTrksp As Decimal, decTrkvch As Decimal
        Dim decMinta1sp As Decimal, decMinta1vch As Decimal, decMinta2sp As Decimal, decMinta2vch As Decimal
        Dim decTS1sp As Decimal, decTS1vch As Decimal, decTS2sp As Decimal, decTS2vch As Decimal
        Dim i As Integer = 0, intline As Integer, strkdbar As String, strdesc As String, strsat As String, strloc As String
        Dim drSA As DataRow, drTarik As DataRow, drM1 As DataRow, drM2 As DataRow

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Gridsa.DisplayLayout.Bands(0).Columns(2).CellActivation = Activation.AllowEdit
        Gridsa.DisplayLayout.Bands(0).Columns(3).CellActivation = Activation.AllowEdit

        Me.Cursor = Cursors.WaitCursor
        Dim MyConnection2 As MySqlConnection = New MySqlConnection
        MyConnection2 = F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `trdate`,`type_sales`,`sales`,`Remarks`,`dst`,`total_jual_sev`,`total_jual_fisik`,`user_terima_sisa` from `trhppjfa` where `trno`=@trno and `branch`=@branch"
        Dim MyDR2 As MySqlDataReader
        ' Reset so values from a previously loaded record cannot leak into the button and toolbar
        ' checks for this one.
        OldStrdst = ""
        strkas = ""

        Dim blnad As Boolean = False
        ' DTPermintaan is rebuilt from scratch, while the other tables are only updated in place
        ' further down.
        DTPermintaan.Rows.Clear()
        BtnSisaStok.Enabled = False

        Try
            MyConnection2.Open()
            myCommand = New MySqlCommand(mySQL, MyConnection2)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDR2 = myCommand.ExecuteReader

            ' Normally one header row comes back. If several do, the last row's values are the
            ' ones that remain.
            Do While MyDR2.Read
                blnad = True
                boobaru = False
                ' This is overwritten by the stored dst at the end of the same pass.
                OldStrdst = "006"
                OldStrNo = strtrno
                OldDTPTgl = IIf(IsDBNull(MyDR2("trdate")), Now(), MyDR2("trdate"))
                strtipesales = IIf(IsDBNull(MyDR2("type_sales")), "", MyDR2("type_sales"))
                OldStrSales = IIf(IsDBNull(MyDR2("sales")), "", MyDR2("sales"))
                OldStrKet = IIf(IsDBNull(MyDR2("remarks")), "", MyDR2("remarks"))

                CboSales.Text = OldStrSales
                CEdtBayarS.Value = IIf(IsDBNull(MyDR2("total_jual_sev")), 0, MyDR2("total_jual_sev"))
                CEdtBayarF.Value = IIf(IsDBNull(MyDR2("total_jual_fisik")), 0, MyDR2("total_jual_fisik"))

                ' A non-blank user_terima_sisa disables BtnSisaStok. The button is decided again
                ' after the detail lines, where it also needs some positive remaining stock.
                strkas = IIf(IsDBNull(MyDR2("user_terima_sisa")), "", MyDR2("user_terima_sisa"))
                If strkas.Trim <> "" Then
                    BtnSisaStok.Enabled = False
                Else
                    BtnSisaStok.Enabled = True
                End If

                ' The sales column holds a code. Type 4 looks the code up in DtSales and type 1 in
                ' DtBra, matching column 1 and showing column 0. Any other type, or no match,
                ' leaves the raw code in CboSales.
                Select Case strtipesales
                    Case "4"
                        RBtn1.Checked = True
                        For slcsales = 0 To DtSales.Rows.Count - 1
                            If OldStrSales = DtSales.Rows(slcsales).Item(1) Then
                                CboSales.Text = DtSales.Rows(slcsales).Item(0)
                                Exit For
                            End If
                        Next
                    Case "1"
                        RBtn2.Checked = True
                        For slcsales = 0 To DtBra.Rows.Count - 1
                            If OldStrSales = DtBra.Rows(slcsales).Item(1) Then
                                CboSales.Text = DtBra.Rows(slcsales).Item(0)
                                Exit For
                            End If
                        Next
                End Select

                DTpTgl.Value = OldDTPTgl
                TBoxKet.Text = OldStrKet
                OldStrdst = IIf(IsDBNull(MyDR2("dst")), "", MyDR2("dst"))
            Loop
            MyDR2.Close()
            ' Once a record is loaded, the sales type and salesperson are locked. PTampilItemRec
            ' runs before the detail query. The loop below only updates rows that already exist in
            ' DTSA, DTTarik, DTMinta1 and DTMinta2, so a product without such a row still counts
            ' in the Tot fields and DTPermintaan, but not in the sp/vch fields.
            If blnad = True Then
                RBtn1.Enabled = False
                RBtn2.Enabled = False
                CboSales.Enabled = False
                PTampilItemRec()

                mySQL = "select distinct a.`product`,b.`desc`,a.`colli`,a.`location`,a.`saldo_awal`,a.`tarik`,a.`minta1`,a.`minta2`,a.`jual`,a.`line`,b.`seri` from `trdppjfa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"

                myCommand = New MySqlCommand(mySQL, MyConnection2)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                MyDR2 = myCommand.ExecuteReader
                okbra = False
                Do While MyDR2.Read
                    strkdbar = ""
                    strdesc = ""
                    strstatus = ""
                    strkdbar = IIf(IsDBNull(MyDR2("product")), "", MyDR2("product"))
                    strdesc = IIf(IsDBNull(MyDR2("desc")), "", MyDR2("desc"))
                    strsat = IIf(IsDBNull(MyDR2("colli")), "", MyDR2("colli"))
                    strloc = IIf(IsDBNull(MyDR2("location")), "", MyDR2("location"))
                    dec1sa = IIf(IsDBNull(MyDR2("saldo_awal")), 0, MyDR2("saldo_awal"))
                    dec2trk = IIf(IsDBNull(MyDR2("tarik")), 0, MyDR2("tarik"))
                    dec3minta1 = IIf(IsDBNull(MyDR2("minta1")), 0, MyDR2("minta1"))
                    dec4minta2 = IIf(IsDBNull(MyDR2("minta2")), 0, MyDR2("minta2"))
                    dec0jual = IIf(IsDBNull(MyDR2("jual")), 0, MyDR2("jual"))
                    intline = IIf(IsDBNull(MyDR2("line")), 0, MyDR2("line"))
                    strVoucherNo = IIf(IsDBNull(MyDR2("seri")), "", MyDR2("seri"))

                    ' decjml is opening stock plus both requests. It is used only to decide
                    ' whether the withdrawal row is filled.
                    decjml = dec1sa + dec3minta1 + dec4minta2
                    sttot = sttot + dec1sa
                    trktot = trktot + dec2trk
                    minta1tot = minta1tot + dec3minta1
                    minta2tot = minta2tot + dec4minta2

                    ' The status comes from column 13 of the product's DTSA row. Without a match
                    ' it stays empty, and the line is then treated as non-voucher below.
                    For Each drSA In DTSA.Rows
                        If drSA(5) = strkdbar Then
                            strstatus = drSA.Item(13).ToString
                            Exit For
                        End If
                    Next

                    ' Each of the four blocks finds the product's row by code and copies unit,
                    ' location, quantity, line number and seri into it. It then adds the quantity
                    ' to the voucher total when that row's own type column reads "voucher"
                    ' (trimmed, case-insensitive), otherwise to the sp total. Only the first
                    ' matching row is changed.
                    If dec1sa > 0 Then
                        For Each drSA In DTSA.Rows
                            If drSA(5) = strkdbar Then
                                drSA(2) = strsat
                                drSA(3) = strloc
                                drSA(4) = dec1sa
                                drSA(6) = strsat
                                drSA(7) = strloc
                                drSA(8) = dec1sa
                                drSA(9) = intline
                                drSA(10) = 0
                                drSA(14) = strVoucherNo
                                If drSA.Item(13).ToString.ToLower.Trim <> "voucher" Then
                                    decSAsp = decSAsp + dec1sa
                                Else
                                    decSAvch = decSAvch + dec1sa
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    ' A withdrawal row is filled even when nothing was withdrawn, as long as stock
                    ' was available. Its column 4 is opening + requests − sold, without
                    ' subtracting the withdrawal. For example, 10 + 5 + 0 − 8 = 7, while columns 5
                    ' and 7 hold the withdrawn amount.
                    If dec2trk > 0 Or decjml > 0 Then
                        For Each drTarik In DTTarik.Rows
                            If drTarik(6) = strkdbar Then
                                drTarik(2) = strsat
                                drTarik(3) = strloc
                                drTarik(4) = dec1sa + dec3minta1 + dec4minta2 - dec0jual
                                drTarik(5) = dec2trk
                                drTarik(7) = dec2trk
                                drTarik(8) = intline
                                drTarik(9) = 0
                                drTarik(13) = strVoucherNo
                                If drTarik.Item(12).ToString.ToLower.Trim <> "voucher" Then
                                    decTrksp = decTrksp + dec2trk
                                Else
                                    decTrkvch = decTrkvch + dec2trk
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    If dec3minta1 > 0 Then
                        For Each drM1 In DTMinta1.Rows
                            If drM1(5) = strkdbar Then
                                drM1(2) = strsat
                                drM1(3) = strloc
                                drM1(4) = dec3minta1
                                drM1(6) = dec3minta1
                                drM1(7) = intline
                                drM1(11) = strVoucherNo
                                If drM1.Item(10).ToString.ToLower.Trim <> "voucher" Then
                                    decMinta1sp = decMinta1sp + dec3minta1
                                Else
                                    decMinta1vch = decMinta1vch + dec3minta1
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    If dec4minta2 > 0 Then
                        For Each drM2 In DTMinta2.Rows
                            If drM2(5) = strkdbar Then
                                drM2(2) = strsat
                                drM2(3) = strloc
                                drM2(4) = dec4minta2
                                drM2(6) = dec4minta2
                                drM2(7) = intline
                                drM2(11) = strVoucherNo
                                If drM2.Item(10).ToString.ToLower.Trim <> "voucher" Then
                                    decMinta2sp = decMinta2sp + dec4minta2
                                Else
                                    decMinta2vch = decMinta2vch + dec4minta2
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    ' In this summary row, column 8 is available stock (opening − withdrawn +
                    ' request 1 + request 2) and column 10 is what remains after sales. For
                    ' example, opening 10, withdrawn 2, requests 5 and 0, and sold 8 gives 13
                    ' available and 5 remaining.
                    i = i + 1
                    Dim newRow As DataRow
                    newRow = DTPermintaan.NewRow()
                    newRow(0) = i
                    newRow(1) = strdesc
                    newRow(2) = strsat
                    newRow(3) = strloc
                    newRow(4) = dec1sa
                    newRow(5) = dec2trk
                    newRow(6) = dec3minta1
                    newRow(7) = dec4minta2
                    newRow(8) = dec1sa - dec2trk + dec3minta1 + dec4minta2
                    newRow(9) = dec0jual
                    newRow(10) = newRow(8) - dec0jual
                    newRow(12) = strstatus
                    ' Sold and remaining quantities are split by the DTSA status found above, not
                    ' by the type columns of the individual tables.
                    If strstatus.ToLower.Trim <> "voucher" Then
                        decTS1sp = decTS1sp + dec0jual
                        decTS2sp = decTS2sp + newRow(10)
                    Else
                        decTS1vch = decTS1vch + dec0jual
                        decTS2vch = decTS2vch + newRow(10)
                    End If
                    DTPermintaan.Rows.Add(newRow)

                    ' A single line with positive remaining stock is enough to make okbra True.
                    If newRow(10) > 0 Then
                        okbra = True
                    End If
                Loop
                MyDR2.Close()

                ' The Tot fields sum every detail line. The Sp/Vch fields only include lines that
                ' matched a row in their table, so for the first four groups Sp + Vch can be less
                ' than Tot.
                CEdtSATot.Value = sttot
                CEdtTrkTot.Value = trktot
                CEdtMinta1Tot.Value = minta1tot
                CEdtMinta2Tot.Value = minta2tot
                CEdtSASp.Value = decSAsp
                CEdtSAVch.Value = decSAvch
                CEdtTrkSp.Value = decTrksp
                CEdtTrkVch.Value = decTrkvch
                CEdtMinta1Sp.Value = decMinta1sp
                CEdtMinta1Vch.Value = decMinta1vch
                CEdtMinta2Sp.Value = decMinta2sp
                CEdtMinta2Vch.Value = decMinta2vch
                CEdtTS1Sp.Value = decTS1sp
                CEdtTS2Sp.Value = decTS2sp
                CEdtTS1Vch.Value = decTS1vch
                CEdtTS2Vch.Value = decTS2vch
                ' The two TS totals are simply the sum of their sp and voucher parts.
                CEdtTS1Tot.Value = decTS1sp + decTS1vch
                CEdtTS2Tot.Value = decTS2sp + decTS2vch

                ' BtnSisaStok ends up enabled only when some product has remaining stock and no
                ' user_terima_sisa is recorded.
                If okbra = True Then
                    If strkas.Trim <> "" Then
                        BtnSisaStok.Enabled = False
                    Else
                        BtnSisaStok.Enabled = True
                    End If
                Else
                    BtnSisaStok.Enabled = False
                End If

            End If

        Catch ex As Exception
            ' Any database or conversion error is shown and execution carries on. The method then
            ' returns whatever blnad had reached by that point.
            MessageBox.Show("Error code: " + ex.Message)
        End Try

        ' The close sits outside Try, so the connection is closed on both the success and error
        ' paths.
        MyConnection2.Close()

        If blnad = True Then
            ' The withdrawal and request tabs open only after a record has loaded. Columns 2 and 3
            ' of the opening-stock grid become read-only.
            TabCtrl.Tabs(1).Enabled = True
            TabCtrl.Tabs(2).Enabled = True
            TabCtrl.Tabs(3).Enabled = True

            Gridsa.DisplayLayout.Bands(0).Columns(2).CellActivation = Activation.Disabled
            Gridsa.DisplayLayout.Bands(0).Columns(3).CellActivation = Activation.Disabled

            ' Toolbar tool 2 is enabled only when all of these hold: dst is not 006, intDelete is
            ' 1, both payment totals are zero, and user_terima_sisa is blank.
            If OldStrdst <> "006" And intDelete = 1 And CEdtBayarS.Value = 0 And CEdtBayarF.Value = 0 And strkas.Trim = "" Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If

            ' The counter starts at 1, so the 1st, 3rd, 5th and later odd rows get the khaki
            ' shading.
            Dim rrInt As Integer = 0
            For Each ugr As UltraGridRow In GridPermintaan.Rows
                rrInt = rrInt + 1
                If rrInt Mod 2 = 1 Then
                    ugr.CellAppearance.BackColor = Color.Khaki
                    ugr.CellAppearance.BackColor2 = Color.White
                    ugr.CellAppearance.BackGradientStyle = GradientStyle.Default
                End If
            Next
        End If

        Me.Cursor = Cursors.Default
        FTampil1 = blnad

    End Function

    ''' <summary>
    ''' Looks up master_product. With strcari "item", strdesc is treated as a product code and its
    ''' description is returned. Any other strcari treats strdesc as a description and returns the
    ''' product code. Returns "" when nothing matches or an error occurs. With several matches, the
    ''' last row read wins.
    ''' </summary>
    Public Function FTampilProduk(ByVal strdesc As String, ByVal strcari As String) As String
        Dim strHasil As String

        Me.Cursor = Cursors.WaitCursor
        Dim MyConnection2 As MySqlConnection = New MySqlConnection
        MyConnection2 = F_con(Strsvr, strusr, strpass, StrdbMain)

        If strcari = "item" Then
            mySQL = "select distinct `product`,`desc` from `master_product` where `product`=@cari"
        Else
            mySQL = "select distinct `product`,`desc` from `master_product` where `desc`=@cari"
        End If

        Dim MyDR2 As MySqlDataReader

        strHasil = ""
        Try
            MyConnection2.Open()
            myCommand = New MySqlCommand(mySQL, MyConnection2)
            myCommand.Parameters.AddWithValue("@cari", strdesc)
            MyDR2 = myCommand.ExecuteReader
            Do While MyDR2.Read
                If strcari = "item" Then
                    strHasil = IIf(IsDBNull(MyDR2("desc")), "", MyDR2("desc"))
                Else
                    strHasil = IIf(IsDBNull(MyDR2("product")), "", MyDR2("product"))
                End If
            Loop
            MyDR2.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try

        MyConnection2.Close()

        Me.Cursor = Cursors.Default
        FTampilProduk = strHasil
    End Function

    ''' <summary>
    ''' Enter adds the typed text as a new top-level group, unless a group with the same text
    ''' already exists (case-insensitive). A blank box just keeps focus. The box is cleared whether
    ''' or not a node was added.
    ''' </summary>
    Private Sub TBoxSIKelompok_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TBoxSIKelompok.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TBoxSIKelompok.Text.Trim = "" Then
                TBoxSIKelompok.Focus()
                Exit Sub
            ElseIf TBoxSIKelompok.Text.Trim <> "" Then
                Dim okSupp As Boolean = False
                Dim UTNsupp As New UltraTreeNode
                ' The key is the node count plus one, so the first group gets key 1.
                UTNsupp.Key = TreeSIKelompok.Nodes.Count + 1
                UTNsupp.Text = TBoxSIKelompok.Text

                Dim usp As Integer
                For usp = 0 To TreeSIKelompok.Nodes.Count - 1
                    If TreeSIKelompok.Nodes(usp).Text.ToLower = UTNsupp.Text.ToLower Then
                        okSupp = True
                        Exit For
                    End If
                Next

                If okSupp = False Then
                    TreeSIKelompok.Nodes.Add(UTNsupp)
                End If

                TBoxSIKelompok.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies every checked DTSetItem row (column 0 = 1) under the active group as a child node,
    ''' keyed by column 2 and labelled with column 1. The check is cleared before the add, so a
    ''' product rejected as a duplicate is unchecked too. Nothing happens without an active group
    ''' that has text.
    ''' </summary>
    Private Sub BtnSIProduk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSIProduk.Click
        If DTSetItem.Rows.Count > 0 And TreeSIKelompok.Nodes.Count > 0 Then
            If TreeSIKelompok.ActiveNode IsNot Nothing AndAlso TreeSIKelompok.ActiveNode.Text <> "" Then
                Dim ri As Integer
                For ri = 0 To DTSetItem.Rows.Count - 1
                    If DTSetItem.Rows(ri).Item(0) = 1 Then
                        DTSetItem.Rows(ri).Item(0) = 0
                        Dim utnItem As New UltraTreeNode
                        utnItem.Key = DTSetItem.Rows(ri).Item(2)
                        utnItem.Text = DTSetItem.Rows(ri).Item(1)
                        Try
                            ' An exception from Add, such as a key already used in the tree, is
                            ' reported as the product being taken more than once. The loop then
                            ' continues with the next row.
                            TreeSIKelompok.ActiveNode.Nodes.Add(utnItem)
                        Catch ex As Exception
                            MessageBox.Show("Produk tidak boleh diambil lebih dari 1 kali")
                        End Try
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tabs 0 to 2 focus their grid, activate a fixed cell in the first row, and send F2 so that
    ''' cell opens in edit mode. Tab 5 reloads the settings view and focuses the group entry box.
    ''' Other tabs do nothing here.
    ''' </summary>
    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As Object, ByVal e As ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        Select Case e.Tab.Key
            Case 0
                Gridsa.Select()
                If Gridsa.Rows.Count > 0 Then
                    Gridsa.Rows(0).Cells(2).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case 1
                GridTarik.Select()
                If GridTarik.Rows.Count > 0 Then
                    GridTarik.Rows(0).Cells(5).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case 2
                GridMinta1.Select()
                If GridMinta1.Rows.Count > 0 Then
                    GridMinta1.Rows(0).Cells(2).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case 5
                PTampilSetting()
                TBoxSIKelompok.Select()
        End Select
    End Sub
End Class
