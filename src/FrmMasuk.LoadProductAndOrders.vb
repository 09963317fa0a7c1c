' Fills the goods-receipt grid on this form from MySQL. FTampilProduk looks up one product by
' description and marks the grid's active row. FTampilPO, FTampilPOS and FTampilSOP each rebuild
' DTMasuk from a transaction's detail lines, set the source combos from the first line read, and
' shade alternate grid rows. All four share form-level state (mySQL, myCommand, OldStrdari,
' OldStrdarinm, OldStrdst, boobaru) and open their own connection through NorneMex1.F_con.
' Exceptions are shown in a message box rather than rethrown, so callers only see an empty product
' code or a False result.
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Imports Infragistics.Win
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the product code of the last row matching the description, or "" when nothing
    ''' matches or the query fails. Every row read writes into GridMasuk.ActiveRow, so when one
    ''' description maps to several distinct products, the last row's seri and colour win. With no
    ''' active row, the null reference is caught and reported as a message.
    ''' </summary>
    Public Function FTampilProduk(ByVal strdesc As String) As String
        Me.Cursor = Cursors.WaitCursor
        Dim con As New MySqlConnection
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `product`,`desc`,`seri` from `master_product` where `desc`=@desc"
        Dim RdR As MySqlDataReader
        Dim StrProduct As String = ""
        Dim StrSeri As String = ""
        Try
            con.Open()
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@desc", strdesc)
            RdR = myCommand.ExecuteReader()
            Do While RdR.Read()
                StrProduct = IIf(IsDBNull(RdR("product")) = True, "", RdR("product"))
                StrSeri = IIf(IsDBNull(RdR("seri")) = True, "", RdR("seri"))
                GridMasuk.ActiveRow.Cells(9).Value = StrSeri
                ' A seri value of exactly "1" highlights cell 10 in yellow; any other value,
                ' including "" from a null, resets it to white.
                If StrSeri = "1" Then
                    GridMasuk.ActiveRow.Cells(10).Appearance.BackColor = Color.Yellow
                Else
                    GridMasuk.ActiveRow.Cells(10).Appearance.BackColor = Color.White
                End If
            Loop
            RdR.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        ' The connection is closed outside the Try, so this runs on both success and failure.
        con.Close()
        Me.Cursor = Cursors.Default
        Return StrProduct
    End Function
    ''' <summary>
    ''' Loads the outstanding lines of purchase order strtrno for branch strgbra into DTMasuk.
    ''' Returns True only if at least one line was read. Toolbar tools 1 and 2 are disabled here and
    ''' are not re-enabled in this method.
    ''' </summary>
    Public Function FTampilPO(ByVal strtrno As String)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()
        Dim con As New MySqlConnection
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim RdR As MySqlDataReader
        Dim i As Integer
        ' The jenis_po filter comes from the radio buttons and stays "1" when neither is checked.
        Dim StrTipeSrn As String = "1"
        If RBtnJnsSrn1.Checked = True Then StrTipeSrn = "1"
        If RBtnJnsSrn2.Checked = True Then StrTipeSrn = "2"
        ' When StrTipe is "012", the full ordered qty is taken for lines with some delivery
        ' (qty_del > 0). Otherwise only the remaining qty is taken: qty - (qty_del + qty_issue),
        ' keeping lines where that is positive. For example, qty 10 with qty_del 3 and qty_issue 2
        ' gives jumlah 5.
        If StrTipe = "012" Then
            mySQL = "select distinct a.`cd_sup`,a.`po_no`,a.disc as disch,b.`product`,c.`desc`,b.`price`,b.disc,b.`qty` as `jumlah`,c.`seri` from `trhpofa` a,`trdpofa` b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`jenis_po`=@jenis and a.`trno`=@trno and a.`branch`=@branch and b.`qty_del`>0 "
        Else
            mySQL = "select distinct a.`cd_sup`,a.`po_no`,a.disc as disch,b.`product`,c.`desc`,b.`price`,b.disc,b.`qty`- (b.`qty_del`+b.`qty_issue`) as `jumlah`,c.`seri` from `trhpofa` a,`trdpofa` b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`jenis_po`=@jenis and a.`trno`=@trno and a.`branch`=@branch and b.`qty`- (b.`qty_del`+b.`qty_issue`)>0 "
        End If

        OldStrdst = ""
        Dim StrOK As Boolean = False
        Try
            con.Open()
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@jenis", StrTipeSrn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            RdR = myCommand.ExecuteReader()
            ' The table is cleared only after the reader opens. If the query throws, the previous
            ' rows stay in the grid.
            DTMasuk.Rows.Clear()
            Dim NoUrutPO As Integer = 0
            Dim StrSup As String
            Dim DiscHead, DiscDet, BeliH, Beli As Decimal
            Dim DtRw As DataRow
            Do While RdR.Read()
                NoUrutPO = NoUrutPO + 1
                StrOK = True
                boobaru = True
                ' Header fields are taken from the first line only. The source type becomes "2"
                ' with the supplier code. CboDari1 is rebound to DtSup, and its text is set to
                ' column 0 of the first row whose column 1 equals that code; with no match, its
                ' text is left unchanged.
                If NoUrutPO = 1 Then
                    OldStrdari = "2"
                    OldStrdarinm = IIf(IsDBNull(RdR("cd_sup")) = True, "", RdR("cd_sup"))
                    TBoxPO.Text = IIf(IsDBNull(RdR("po_no")) = True, "", RdR("po_no"))
                    If DtDari.Rows.Count > 0 Then CboDari.Text = DtDari.Rows(1).Item(0)
                    CboDari1.DataSource = DtSup
                    For i = 0 To CboDari1.Rows.Count - 1
                        If OldStrdarinm = CboDari1.Rows(i).Cells(1).Text Then
                            CboDari1.Text = CboDari1.Rows(i).Cells(0).Text
                            Exit For
                        End If
                    Next
                End If
                ' Null discounts and prices count as 0.
                DiscHead = IIf(IsDBNull(RdR("disch")) = True, 0, RdR("disch"))
                DiscDet = IIf(IsDBNull(RdR("disc")) = True, 0, RdR("disc"))
                BeliH = IIf(IsDBNull(RdR("price")) = True, 0, RdR("price"))
                ' The line discount is applied first and the header discount is applied to the
                ' result, so the two compound. For example, price 100 with disc 10 and disch 5
                ' gives 90, then 85.5. Zero or negative discounts are skipped.
                If DiscDet > 0 Then BeliH = BeliH - (BeliH * (DiscDet / 100))
                If DiscHead > 0 Then BeliH = BeliH - (BeliH * (DiscHead / 100))
                ' Columns filled: 0 running number, 1 description, 4 net price, 5 current time, 8
                ' product, 9 seri, 11 set to 1, 14 quantity, 18 a copy of 14, and 21 and 22
                ' zeroed.
                DtRw = DTMasuk.NewRow
                DtRw.Item(0) = NoUrutPO
                DtRw.Item(1) = IIf(IsDBNull(RdR("desc")) = True, "", RdR("desc"))
                DtRw.Item(4) = BeliH
                DtRw.Item(5) = Now
                DtRw.Item(8) = IIf(IsDBNull(RdR("product")) = True, "", RdR("product"))
                DtRw.Item(9) = IIf(IsDBNull(RdR("seri")) = True, "", RdR("seri"))
                DtRw.Item(11) = 1
                DtRw.Item(14) = IIf(IsDBNull(RdR("jumlah")) = True, 0, RdR("jumlah"))
                DtRw.Item(18) = DtRw.Item(14)
                DtRw.Item(21) = 0
                DtRw.Item(22) = 0
                DTMasuk.Rows.Add(DtRw)
            Loop
            RdR.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        con.Close()
        ' This shading runs even when the query failed, over whatever rows the grid holds. Odd
        ' positions (1st, 3rd, ...) get khaki cells, with a gainsboro secondary colour on cell 14.
        ' Even rows are not touched.
        Dim row1 As UltraWinGrid.UltraGridRow
        Dim j As Int32
        For Each row1 In GridMasuk.Rows
            j += 1
            If j Mod 2 = 1 Then
                row1.CellAppearance.BackColor = Color.Khaki
                row1.CellAppearance.BackColor2 = Color.White
                row1.CellAppearance.BackGradientStyle = GradientStyle.Default
                row1.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
        Next
        Me.Cursor = Cursors.Default
        Return StrOK
    End Function
    ''' <summary>
    ''' Same as the non-"012" path of FTampilPO, but without the jenis_po filter. Any PO type with
    ''' outstanding qty for this trno and branch is loaded, and the radio buttons are not consulted.
    ''' </summary>
    Public Function FTampilPOS(ByVal strtrno As String)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()
        Dim con As New MySqlConnection
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim RdR As MySqlDataReader
        Dim i As Integer
        mySQL = "select distinct a.`cd_sup`,a.`po_no`,a.disc as disch,b.`product`,c.`desc`,b.`price`,b.disc,b.`qty`- (b.`qty_del`+b.`qty_issue`) as `jumlah`,c.`seri` from `trhpofa` a,`trdpofa` b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`trno`=@trno and a.`branch`=@branch and b.`qty`- (b.`qty_del`+b.`qty_issue`)>0 "
        OldStrdst = ""
        Dim StrOK As Boolean = False
        Dim DiscHead, DiscDet, BeliH, Beli As Decimal
        Try
            con.Open()
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            RdR = myCommand.ExecuteReader()
            DTMasuk.Rows.Clear()
            Dim NoUrutPO As Integer = 0
            Dim StrSup As String
            Dim DtRw As DataRow
            Do While RdR.Read()
                NoUrutPO = NoUrutPO + 1
                StrOK = True
                boobaru = True
                If NoUrutPO = 1 Then
                    OldStrdari = "2"
                    OldStrdarinm = IIf(IsDBNull(RdR("cd_sup")) = True, "", RdR("cd_sup"))
                    TBoxPO.Text = IIf(IsDBNull(RdR("po_no")) = True, "", RdR("po_no"))
                    If DtDari.Rows.Count > 0 Then CboDari.Text = DtDari.Rows(1).Item(0)
                    CboDari1.DataSource = DtSup
                    For i = 0 To CboDari1.Rows.Count - 1
                        If OldStrdarinm = CboDari1.Rows(i).Cells(1).Text Then
                            CboDari1.Text = CboDari1.Rows(i).Cells(0).Text
                            Exit For
                        End If
                    Next
                End If
                ' The discount order and null handling match FTampilPO: line discount first, then
                ' header discount on the reduced price.
                DiscHead = IIf(IsDBNull(RdR("disch")) = True, 0, RdR("disch"))
                DiscDet = IIf(IsDBNull(RdR("disc")) = True, 0, RdR("disc"))
                BeliH = IIf(IsDBNull(RdR("price")) = True, 0, RdR("price"))
                If DiscDet > 0 Then BeliH = BeliH - (BeliH * (DiscDet / 100))
                If DiscHead > 0 Then BeliH = BeliH - (BeliH * (DiscHead / 100))
                DtRw = DTMasuk.NewRow
                DtRw.Item(0) = NoUrutPO
                DtRw.Item(1) = IIf(IsDBNull(RdR("desc")) = True, "", RdR("desc"))
                DtRw.Item(4) = BeliH
                DtRw.Item(5) = Now
                DtRw.Item(8) = IIf(IsDBNull(RdR("product")) = True, "", RdR("product"))
                DtRw.Item(9) = IIf(IsDBNull(RdR("seri")) = True, "", RdR("seri"))
                DtRw.Item(11) = 1
                ' Here the quantity is read through GetDecimal rather than the untyped indexer.
                DtRw.Item(14) = IIf(IsDBNull(RdR.GetDecimal("jumlah")) = True, 0, RdR.GetDecimal("jumlah"))
                DtRw.Item(18) = DtRw.Item(14)
                DtRw.Item(21) = 0
                DtRw.Item(22) = 0
                DTMasuk.Rows.Add(DtRw)
            Loop
            RdR.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        con.Close()
        Dim row1 As UltraWinGrid.UltraGridRow
        Dim j As Int32
        For Each row1 In GridMasuk.Rows
            j += 1
            If j Mod 2 = 1 Then
                row1.CellAppearance.BackColor = Color.Khaki
                row1.CellAppearance.BackColor2 = Color.White
                row1.CellAppearance.BackGradientStyle = GradientStyle.Default
                row1.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
        Next
        Me.Cursor = Cursors.Default
        Return StrOK
    End Function
    ''' <summary>
    ''' Loads the lines of trhsopfa/trdsopfa transaction strtrno, ordered by description. A line is
    ''' kept when qty_selisih is positive and qty_selisih - qty2 is still positive. For example,
    ''' qty_selisih 8 with qty2 3 gives jumlah 5. Returns True only if at least one line was read.
    ''' </summary>
    Public Function FTampilSOP(ByVal strtrno As String)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()
        Dim con As New MySqlConnection
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim RdR As MySqlDataReader
        Dim i As Integer
        mySQL = "select distinct b.`product`,c.`desc`,b.`hpp_price`,b.`qty_selisih`- b.`qty2` as `jumlah`,c.`seri`,b.`line` from `trhsopfa` a,`trdsopfa` b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`trno`=@trno and a.`branch`=@branch and b.`qty_selisih`>0 and b.`qty_selisih`- b.`qty2`>0 order by c.`desc`"
        OldStrdst = ""
        Dim StrOK As Boolean = False
        Try
            con.Open()
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            RdR = myCommand.ExecuteReader()
            DTMasuk.Rows.Clear()
            Dim NoUrut As Integer
            Dim StrSup As String
            Dim DtRw As DataRow
            Do While RdR.Read()
                NoUrut = NoUrut + 1
                StrOK = True
                boobaru = True
                If NoUrut = 1 Then
                    ' Unlike the PO loaders, the source type is "1" and the source is the current
                    ' branch. CboDari takes the entry at index 0 and CboDari1 is rebound to DtBra.
                    OldStrdari = "1"
                    ' StrGBra and strgbra name the same variable, because Visual Basic identifiers
                    ' are case-insensitive.
                    OldStrdarinm = StrGBra
                    If DtDari.Rows.Count > 0 Then CboDari.Text = DtDari.Rows(0).Item(0)
                    CboDari1.DataSource = DtBra
                    For i = 0 To CboDari1.Rows.Count - 1
                        If OldStrdarinm = CboDari1.Rows(i).Cells(1).Text Then
                            CboDari1.Text = CboDari1.Rows(i).Cells(0).Text
                            Exit For
                        End If
                    Next
                End If
                ' No price is written to column 4 and no copy to column 18. Instead, column 19
                ' keeps the line number so each grid row can be traced back to its detail line.
                DtRw = DTMasuk.NewRow
                DtRw.Item(0) = NoUrut
                DtRw.Item(1) = IIf(IsDBNull(RdR("desc")) = True, "", RdR("desc"))
                DtRw.Item(5) = Now
                DtRw.Item(8) = IIf(IsDBNull(RdR("product")) = True, "", RdR("product"))
                DtRw.Item(9) = IIf(IsDBNull(RdR("seri")) = True, "", RdR("seri"))
                DtRw.Item(11) = 1
                DtRw.Item(14) = IIf(IsDBNull(RdR.GetDecimal("jumlah")) = True, 0, RdR.GetDecimal("jumlah"))
                DtRw.Item(19) = IIf(IsDBNull(RdR.GetInt32("line")) = True, 0, RdR.GetInt32("line"))
                DtRw.Item(21) = 0
                DtRw.Item(22) = 0
                DTMasuk.Rows.Add(DtRw)
            Loop
            RdR.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        con.Close()
        Dim row1 As UltraWinGrid.UltraGridRow
        Dim j As Int32
        ' Same odd-row shading as the PO loaders, also applied after a failed query.
        For Each row1 In GridMasuk.Rows
            j += 1
            If j Mod 2 = 1 Then
                row1.CellAppearance.BackColor = Color.Khaki
                row1.CellAppearance.BackColor2 = Color.White
                row1.CellAppearance.BackGradientStyle = GradientStyle.Default
                row1.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
        Next
        Me.Cursor = Cursors.Default
        Return StrOK
    End Function
End Class
