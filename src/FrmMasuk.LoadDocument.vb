' Loads one stored incoming transaction, selected by trno and the current branch strgbra, into
' FrmMasuk for viewing. FTampil1 reads the header from trhsrnfa into the form-level Old* fields
' and the controls. If a header exists, it then reads the lines from trdsrnfa joined with
' master_product into DTMasuk, and for some transaction types adds remaining quantities from the
' referenced document (trdpofa, trdsopfa or trdsinfa). The kind in jenis_srn ("1" or "2") decides
' which controls show, which grid columns are hidden and which detail columns are read. Toolbar
' tool 2 and grid row selectors are turned on only when dst is not "006", intDelete is 1 and no
' line quantity exceeds the stock F_stok reports.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Data
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when at least one header row matched strtrno in the current branch, and False
    ''' otherwise. The result comes back as an Object because no return type is declared.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)
        Dim cnn As New MySqlConnection
        Dim thisReader As MySqlDataReader
        Dim intRr, intc, X As Integer
        Dim vbool, blnmasuk As Boolean
        ' Both toolbar tools start disabled. Tool 1 is never re-enabled here, and tool 2 is
        ' re-enabled only by the final check after the connection closes.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        cnn = F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `trdate`,`type`,`ref_cons`,`ref_no`,`jenis_srn`,`sjno`,`po_no`,`type_from`,`cd_from`,`location`,`jenis_sev`,`msisdn`,`Remarks`,`dst` from `trhsrnfa` where `trno`=@trno and `branch`=@branch"
        ' OldStrdst is cleared here, set to "006" while a header row is read, and replaced with
        ' the real dst only after all queries succeed.
        OldStrdst = ""
        vbool = False
        blnmasuk = True
        ' Clearing DTMasuk first leaves the grid empty if no header is found or the header query
        ' fails.
        DTMasuk.Rows.Clear()

        Try
            cnn.Open()
            '*tampil masternya
            myCommand = New MySqlCommand(mySQL, cnn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            thisReader = myCommand.ExecuteReader
            Dim stta, strJnsSrn, strFromb As String
            strFromb = ""
            Do While thisReader.Read
                vbool = True
                ' A matched header puts the form out of new-record mode by setting boobaru to
                ' False.
                boobaru = False
                ' "006" stays in OldStrdst until the end of the Try block. If an exception is
                ' thrown after a header row was read, it remains "006", and the final check then
                ' keeps tool 2 and the row selectors off.
                OldStrdst = "006"
                OldStrNo = strtrno
                OldDTPTgl = If(IsDBNull(thisReader("trdate")), Now, thisReader.GetDateTime("trdate"))
                OldStrTipe = IIf(IsDBNull(thisReader("type")), "", thisReader("type"))
                OldStrCons = IIf(IsDBNull(thisReader("ref_cons")), "", thisReader("ref_cons"))
                OldStrRefno = IIf(IsDBNull(thisReader("ref_no")), "", thisReader("ref_no"))
                OldStrTipeSrn = IIf(IsDBNull(thisReader("jenis_srn")), "", thisReader("jenis_srn"))
                OldStrSJ = IIf(IsDBNull(thisReader("sjno")), "", thisReader("sjno"))
                OldStrdari = IIf(IsDBNull(thisReader("type_from")), "", thisReader("type_from"))
                OldStrdarinm = IIf(IsDBNull(thisReader("cd_from")), "", thisReader("cd_from"))
                OldStrKet = IIf(IsDBNull(thisReader("remarks")), "", thisReader("remarks"))
                strJnsSrn = IIf(IsDBNull(thisReader("jenis_srn")), "", thisReader("jenis_srn"))
                OldStrPO = IIf(IsDBNull(thisReader("po_no")), "", thisReader("po_no"))

                ' In kind "1" the destination comes from location. In kind "2" it comes from
                ' msisdn, and jenis_sev picks one of three read-only radio buttons. Any other kind
                ' leaves these controls and OldStrke unchanged.
                Select Case OldStrTipeSrn
                    Case "1"
                        Label15.Visible = False
                        RBtnKe1.Visible = False
                        RBtnKe2.Visible = False
                        RBtnKe3.Visible = False
                        OldStrke = IIf(IsDBNull(thisReader("location")), "", thisReader("location"))
                    Case "2"
                        Label15.Visible = True
                        RBtnKe1.Visible = True
                        RBtnKe2.Visible = True
                        RBtnKe3.Visible = True
                        RBtnKe1.Enabled = False
                        RBtnKe2.Enabled = False
                        RBtnKe3.Enabled = False
                        stta = IIf(IsDBNull(thisReader("jenis_sev")), "", thisReader("jenis_sev"))
                        OldStrke = IIf(IsDBNull(thisReader("msisdn")), "", thisReader("msisdn"))
                        Select Case stta
                            Case "1"
                                RBtnKe1.Checked = True
                            Case "2"
                                RBtnKe2.Checked = True
                            Case "3"
                                RBtnKe3.Checked = True
                        End Select
                End Select

                Select Case OldStrTipeSrn
                    Case "1"
                        RBtnJnsSrn1.Checked = True
                    Case "2"
                        RBtnJnsSrn2.Checked = True
                End Select

                ' p_tipe runs after the kind radio button is checked and before the combo boxes
                ' are filled from the lookup tables.
                p_tipe()

                DTPTgl.Value = OldDTPTgl
                TboxRef.Text = OldStrRefno
                TBoxKet.Text = OldStrKet
                TBoxSJ.Text = OldStrSJ
                TBoxPO.Text = OldStrPO

                strFromb = IIf(IsDBNull(thisReader("dst")), "", thisReader("dst"))
                StrTipe = OldStrTipe

                ' DtTipe maps a code in column 1 to display text in column 0. If no row matches,
                ' CboTipe keeps its previous text.
                For intRr = 0 To DtTipe.Rows.Count - 1
                    If OldStrTipe = DtTipe.Rows(intRr).Item(1) Then
                        CboTipe.Text = DtTipe.Rows(intRr).Item(0)
                        Exit For
                    End If
                Next
                ' The source kind code picks a row of DtDari by position: "1" uses row 0 and "4"
                ' uses row 3, so DtDari needs at least four rows for code "4". The code in cd_from
                ' is then matched in the table for that kind (branches, suppliers, locations or
                ' customers), and its text goes into CboDari1.
                Select Case OldStrdari
                    Case "1"
                        CboDari.Text = DtDari.Rows(0).Item(0)
                        For intRr = 0 To DtBra.Rows.Count - 1
                            If OldStrdarinm = DtBra.Rows(intRr).Item(1) Then
                                CboDari1.Text = DtBra.Rows(intRr).Item(0)
                                Exit For
                            End If
                        Next
                    Case "2"
                        CboDari.Text = DtDari.Rows(1).Item(0)
                        For intRr = 0 To DtSup.Rows.Count - 1
                            If OldStrdarinm = DtSup.Rows(intRr).Item(1) Then
                                CboDari1.Text = DtSup.Rows(intRr).Item(0)
                                Exit For
                            End If
                        Next
                    Case "3"
                        CboDari.Text = DtDari.Rows(2).Item(0)
                        For intRr = 0 To DtLoc.Rows.Count - 1
                            If OldStrdarinm = DtLoc.Rows(intRr).Item(1) Then
                                CboDari1.Text = DtLoc.Rows(intRr).Item(0)
                                Exit For
                            End If
                        Next
                    Case "4"
                        CboDari.Text = DtDari.Rows(3).Item(0)
                        For intRr = 0 To DtCust.Rows.Count - 1
                            If OldStrdarinm = DtCust.Rows(intRr).Item(1) Then
                                CboDari1.Text = DtCust.Rows(intRr).Item(0)
                                Exit For
                            End If
                        Next
                End Select

                ' In kind "1", the destination code is looked up in DtKe. In kind "2", the msisdn
                ' is written directly to CboKe, but only from inside this loop, so an empty DtKe
                ' leaves CboKe unset.
                For X = 0 To DtKe.Rows.Count - 1
                    Select Case OldStrTipeSrn
                        Case "1"
                            If OldStrke = DtKe.Rows(X).Item(1) Then
                                CboKe.Text = DtKe.Rows(X).Item(0)
                                Exit For
                            End If
                        Case "2"
                            CboKe.Text = OldStrke
                    End Select
                Next

                ' OldStrTipeSrn is compared as a string here. Header fields are locked
                ' for types 001, 008, 009 and 012 in kind 1, and for 001 in kind 2. Every other
                ' combination leaves them editable.
                If ((StrTipe = "001" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "012") And OldStrTipeSrn = "1") _
                    Or (StrTipe = "001" And OldStrTipeSrn = "2") Then
                    CboTipe.Enabled = False
                    CboCons.Enabled = False
                    TboxRef.Enabled = False
                    CboKe.Enabled = False
                Else
                    CboTipe.Enabled = True
                    CboCons.Enabled = True
                    TboxRef.Enabled = True
                    CboKe.Enabled = True
                End If
            Loop
            thisReader.Close()

            ' Lines are loaded only when a header was found, because the grid layout and the
            ' detail query depend on OldStrTipeSrn.
            If vbool = True Then
                Select Case OldStrTipeSrn
                    Case "1"
                        ' Kind "1" shows columns 2, 6 and 7 (colli and the two dates) and hides 23
                        ' and 24 (top-up hour and reference). Kind "2" does the opposite.
                        GridMasuk.DisplayLayout.Bands(0).Columns(2).Hidden = False
                        GridMasuk.DisplayLayout.Bands(0).Columns(6).Hidden = False
                        GridMasuk.DisplayLayout.Bands(0).Columns(7).Hidden = False
                        GridMasuk.DisplayLayout.Bands(0).Columns(23).Hidden = True
                        GridMasuk.DisplayLayout.Bands(0).Columns(24).Hidden = True
                        mySQL = "select distinct a.`product`,b.`desc`,a.`qty`,a.`price`,a.`colli`,a.`line`,b.`seri`,a.`dt_born`,a.`dt_berlaku`,a.`dt_aktif`,a.`line_ref` from `trdsrnfa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"
                    Case "2"
                        GridMasuk.DisplayLayout.Bands(0).Columns(2).Hidden = True
                        GridMasuk.DisplayLayout.Bands(0).Columns(6).Hidden = True
                        GridMasuk.DisplayLayout.Bands(0).Columns(7).Hidden = True
                        GridMasuk.DisplayLayout.Bands(0).Columns(23).Hidden = False
                        GridMasuk.DisplayLayout.Bands(0).Columns(24).Hidden = False

                        ' The kind "2" query leaves out colli, dt_berlaku and dt_aktif. That is
                        ' why the loop below reads those columns only when the kind is "1".
                        mySQL = "select distinct a.`product`,b.`desc`,a.`qty`,a.`hour_topup`,a.`Refno`,a.`price`,a.`line`,b.`seri`,a.`dt_born`,a.`line_ref` from `trdsrnfa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"
                End Select
                myCommand = New MySqlCommand(mySQL, cnn)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                thisReader = myCommand.ExecuteReader

                ' DTMasuk is cleared again so the grid holds only the lines of this transaction.
                DTMasuk.Rows.Clear()
                Dim strItem, strPdct, stokSvr, strColi, strHr, strRef As String
                Dim DC As New ObteNiaTra
                Dim decQty, decPrice, decStok As Decimal
                Dim intLine, inlref As Integer
                Dim rowDT As DataRow

                Do While thisReader.Read
                    strItem = ""
                    strPdct = ""
                    strColi = ""
                    strHr = ""
                    strRef = ""
                    strItem = IIf(IsDBNull(thisReader("product")), "", thisReader("product"))
                    strPdct = IIf(IsDBNull(thisReader("desc")), "", thisReader("desc"))
                    decQty = If(IsDBNull(thisReader("qty")), 0, thisReader.GetDecimal("qty"))
                    decPrice = If(IsDBNull(thisReader("price")), 0, thisReader.GetDecimal("price"))
                    intLine = If(IsDBNull(thisReader("line")), 0, thisReader.GetInt16("line"))
                    inlref = If(IsDBNull(thisReader("line_ref")), 0, thisReader.GetInt16("line_ref"))
                    stokSvr = IIf(IsDBNull(thisReader("seri")), "", thisReader("seri"))

                    Select Case OldStrTipeSrn
                        Case "1"
                            strColi = IIf(IsDBNull(thisReader("colli")), "", thisReader("colli"))
                            ' Stock is checked at destination OldStrke. Kind "1" checks per
                            ' product and colli, and kind "2" uses the fixed colli value "*sev*".
                            decStok = DC.F_stok(OldStrke, strItem, strColi)
                        Case "2"
                            strHr = IIf(IsDBNull(thisReader("hour_topup")), "", thisReader("hour_topup"))
                            strRef = IIf(IsDBNull(thisReader("Refno")), "", thisReader("Refno"))
                            decStok = DC.F_stok(OldStrke, strItem, "*sev*")
                    End Select

                    ' For example, qty 5 against a reported stock of 3 sets blnmasuk to False.
                    ' After that, tool 2 and the row selectors stay off even though the lines
                    ' still load.
                    If decQty > decStok Then
                        blnmasuk = False
                    End If

                    ' intc starts at the Integer default of 0, so the first line is numbered 1 in
                    ' column 0.
                    intc = intc + 1
                    rowDT = DTMasuk.NewRow()
                    rowDT.Item(0) = intc
                    rowDT.Item(1) = strPdct
                    rowDT.Item(2) = strColi
                    rowDT.Item(3) = decQty
                    rowDT.Item(4) = decPrice
                    rowDT.Item(5) = thisReader("dt_born")
                    If OldStrTipeSrn = "1" Then
                        rowDT.Item(6) = thisReader("dt_berlaku")
                        rowDT.Item(7) = thisReader("dt_aktif")
                    End If
                    ' The product code goes into column 8, which the reference lookups below match
                    ' against. The loaded product, colli, qty, price, hour and reference are
                    ' stored a second time in columns 15, 16, 17, 21, 25 and 26.
                    rowDT.Item(8) = strItem
                    rowDT.Item(9) = stokSvr
                    rowDT.Item(13) = intLine
                    rowDT.Item(15) = strItem
                    rowDT.Item(16) = strColi
                    rowDT.Item(17) = decQty
                    ' Column 19 holds line_ref. The trdsinfa lookup below pairs it with the
                    ' referenced document's line.
                    rowDT.Item(19) = inlref
                    rowDT.Item(21) = decPrice
                    rowDT.Item(22) = 0
                    rowDT.Item(23) = strHr
                    rowDT.Item(24) = strRef
                    rowDT.Item(25) = strHr
                    rowDT.Item(26) = strRef

                    DTMasuk.Rows.Add(rowDT)

                Loop
                thisReader.Close()

                ' Remaining quantities are fetched from the document named in OldStrRefno, chosen
                ' by transaction type. Any type not listed leaves columns 14 and 18 unset.
                Select Case StrTipe
                    Case "001", "012"
                        ' When the consignment code is "AAF", the remaining quantity comes from
                        ' trdpofa as qty minus (qty_del plus qty_issue). For example, 10 − (3 + 2)
                        ' = 5. Otherwise it comes from trdsopfa as qty_selisih minus qty2.
                        If OldStrCons = "AAF" Then
                            mySQL = "select distinct `product`,`price`,`qty`- (`qty_del`+`qty_issue`) as `jumlah` from `trdpofa` where `trno`=@trno and `branch`=@branch"
                            myCommand = New MySqlCommand(mySQL, cnn)
                            myCommand.Parameters.AddWithValue("@trno", OldStrRefno)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            thisReader = myCommand.ExecuteReader
                            Do While thisReader.Read
                                strItem = IIf(IsDBNull(thisReader("product")), "", thisReader("product"))
                                decQty = If(IsDBNull(thisReader("jumlah")), 0, thisReader.GetDecimal("jumlah"))
                                decPrice = IIf(IsDBNull(thisReader.GetDecimal("price")), 0, thisReader.GetDecimal("price"))
                                ' Matching is by product code only. Every grid line with that
                                ' product gets the same remaining quantity in columns 14 and 18,
                                ' and the referenced price in column 4.
                                For intRr = 0 To DTMasuk.Rows.Count - 1
                                    If strItem = DTMasuk.Rows(intRr).Item(8) Then
                                        DTMasuk.Rows(intRr).Item(14) = decQty
                                        DTMasuk.Rows(intRr).Item(18) = decQty
                                        DTMasuk.Rows(intRr).Item(4) = decPrice
                                    End If
                                Next
                            Loop
                            thisReader.Close()
                        Else
                            mySQL = "select distinct `product`,`hpp_price` AS `price`,`qty_selisih`-`qty2` as `jumlah` from `trdsopfa` where `trno`=@trno and `branch`=@branch"
                            myCommand = New MySqlCommand(mySQL, cnn)
                            myCommand.Parameters.AddWithValue("@trno", OldStrRefno)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            thisReader = myCommand.ExecuteReader
                            Do While thisReader.Read
                                strItem = IIf(IsDBNull(thisReader("product")), "", thisReader("product"))
                                decQty = IIf(IsDBNull(thisReader.GetDecimal("jumlah")), 0, thisReader.GetDecimal("jumlah"))
                                decPrice = IIf(IsDBNull(thisReader.GetDecimal("price")), 0, thisReader.GetDecimal("price"))
                                For intRr = 0 To DTMasuk.Rows.Count - 1
                                    If strItem = DTMasuk.Rows(intRr).Item(8) Then
                                        DTMasuk.Rows(intRr).Item(14) = decQty
                                        DTMasuk.Rows(intRr).Item(18) = decQty
                                        DTMasuk.Rows(intRr).Item(4) = decPrice
                                    End If
                                Next
                            Loop
                            thisReader.Close()
                        End If
                    ' For these types, the remaining quantity comes from trdsinfa as qty minus
                    ' qty2. For example, 8 − 6 = 2.
                    Case "003", "005", "008", "009", "010", "011"
                        mySQL = "select distinct `product`,`qty`- `qty2` as `jumlah`,`line` from `trdsinfa` where `trno`=@trno and `branch`=@branch"
                        myCommand = New MySqlCommand(mySQL, cnn)
                        myCommand.Parameters.AddWithValue("@trno", OldStrRefno)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        thisReader = myCommand.ExecuteReader
                        Do While thisReader.Read
                            strItem = IIf(IsDBNull(thisReader("product")), "", thisReader("product"))
                            decQty = If(IsDBNull(thisReader("jumlah")), 0, thisReader.GetDecimal("jumlah"))
                            intLine = IIf(IsDBNull(thisReader.GetInt16("line")), 0, thisReader.GetInt16("line"))

                            For intRr = 0 To DTMasuk.Rows.Count - 1
                                ' Here a line must match both the product and the referenced line
                                ' number stored in column 19. Two lines of the same product
                                ' therefore get separate remaining quantities.
                                If strItem = DTMasuk.Rows(intRr).Item(8) And intLine = DTMasuk.Rows(intRr).Item(19) Then
                                    DTMasuk.Rows(intRr).Item(14) = decQty
                                    DTMasuk.Rows(intRr).Item(18) = decQty
                                End If
                            Next
                        Loop
                        thisReader.Close()
                End Select

            End If

            ' The real dst replaces the "006" placeholder only when every query above completed
            ' without an exception.
            OldStrdst = strFromb

        Catch ex As Exception
            ' Any failure in the queries or in filling the form is reported in a message box.
            ' Execution then continues, so the connection is still closed and the cursor is reset.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        cnn.Close()

        If vbool = True Then
            ' All three conditions are needed to enable tool 2 and grid row selectors: dst is not
            ' "006", intDelete is 1, and no line exceeds its stock. When no header was found, the
            ' row selectors are left as they were.
            If OldStrdst <> "006" And intDelete = 1 And blnmasuk = True Then
                TBarM.Tools.Item(2).SharedProps.Enabled = True
                GridMasuk.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
            Else
                GridMasuk.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
            End If
        End If

        Dim R As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim intG As Integer
        ' Rows are striped by position. intG starts at 0, so the first, third and later odd rows
        ' get a khaki-to-white gradient, with cell 14 fading to gainsboro. Even rows are not
        ' touched.
        For Each R In GridMasuk.Rows

            intG = intG + 1
            If intG Mod 2 = 1 Then
                R.CellAppearance.BackColor = Color.Khaki
                R.CellAppearance.BackColor2 = Color.White
                R.CellAppearance.BackGradientStyle = GradientStyle.Default
                R.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
        Next
        Me.Cursor = Cursors.Default

        Return vbool
    End Function

End Class
