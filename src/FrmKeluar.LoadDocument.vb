' Loads one saved transaction into the form and resolves product descriptions for grid rows.
' FTampil1 reads the header from trhsinfa for the given number and the current branch (strgbra).
' It fills the shared Old* fields and the input controls, and switches the layout between the two
' jenis_sin modes. It then rebuilds DTKeluar from trdsinfa lines joined to master_product. For
' some type codes it also fills remaining quantities from the referenced document. FTampilProduk
' looks up one description in master_product and marks the active grid row. Both methods reuse the
' shared mySQL and myCommand and open and close their own connection.
Imports System.Data
Imports MySql.Data.MySqlClient

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns bol: True when at least one header row was read. The caller can use it to tell a
    ''' found transaction from an unknown number. The detail load and the final toolbar and grid
    ''' setup run only when it is True.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)
        Dim intGridRow As Integer
        Dim intRowNo As Integer
        Dim i As Integer
        Dim V As Integer
        ' Tools 1 and 2 start disabled. Only tool 2 can be enabled again at the end, and only when
        ' the header is found, dst is not "006" and intDelete = 1.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

        Me.Cursor = Cursors.WaitCursor

        Dim myConn As New MySqlConnection
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        mySQL = "select distinct `trdate`,`type`,`jenis_sin`,`ref_cons`,`ref_no`,`type_to`,`cd_to`,`Remarks`,`fr_msisdn`,`to_msisdn`,`dst` from `trhsinfa` where `trno`=@trno and `branch`=@branch"

        OldStrdst = ""
        Dim bol As Boolean
        bol = False

        ' Clearing here means an unknown transaction number leaves the grid empty instead of
        ' showing the previous transaction's lines.
        DTKeluar.Rows.Clear()

        Try
            myConn.Open()
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myReader As MySqlDataReader
            myReader = myCommand.ExecuteReader()
            While myReader.Read()
                bol = True
                boobaru = False
                ' "006" is a placeholder until dst is read further down. If a failure happens
                ' between here and that read, it keeps the delete tool disabled. If no row is read
                ' at all, OldStrdst stays "".
                OldStrdst = "006"


                OldStrNo = strtrno
                OldDTPTgl = If(IsDBNull(myReader("trdate")), Now, myReader.GetDateTime("trdate"))
                OldStrTipe = IIf(IsDBNull(myReader("type")), "", myReader("type"))
                OldStrCons = IIf(IsDBNull(myReader("ref_cons")), "", myReader("ref_cons"))
                OldStrRefno = IIf(IsDBNull(myReader("ref_no")), "", myReader("ref_no"))
                OldStrke = IIf(IsDBNull(myReader("type_to")), "", myReader("type_to"))
                OldStrkenm = IIf(IsDBNull(myReader("cd_to")), "", myReader("cd_to"))
                OldStrKet = IIf(IsDBNull(myReader("remarks")), "", myReader("remarks"))
                ' A null jenis_sin defaults to "1", so the record opens in the first layout.
                OldStrTipeSin = IIf(IsDBNull(myReader("jenis_sin")), "1", myReader("jenis_sin"))
                ' Mode "1" hides the msisdn labels and combos, shows grid columns 2 and 3, and
                ' hides 19 and 20. Mode "2" does the reverse. Any other value leaves the layout as
                ' it was.
                If OldStrTipeSin = "1" Then
                    RBtnJnsSin1.Checked = True
                    Label2.Visible = False
                    Label5.Visible = False
                    CboDrM.Visible = False
                    CboKeM.Visible = False
                    GridKeluar.DisplayLayout.Bands(0).Columns(2).Hidden = False
                    GridKeluar.DisplayLayout.Bands(0).Columns(3).Hidden = False
                    GridKeluar.DisplayLayout.Bands(0).Columns(19).Hidden = True
                    GridKeluar.DisplayLayout.Bands(0).Columns(20).Hidden = True
                End If

                If OldStrTipeSin = "2" Then
                    RBtnJnsSin2.Checked = True

                    ' The msisdn values are read only in mode "2". They are shown in disabled
                    ' combos, so they cannot be edited here.
                    OldStrfrmsisdn = IIf(IsDBNull(myReader("fr_msisdn")), "", myReader("fr_msisdn"))
                    OldStrtomsisdn = IIf(IsDBNull(myReader("to_msisdn")), "", myReader("to_msisdn"))
                    CboDrM.Text = OldStrfrmsisdn
                    CboKeM.Text = OldStrtomsisdn
                    Label2.Visible = True
                    Label5.Visible = True
                    CboDrM.Visible = True
                    CboDrM.Enabled = False
                    CboKeM.Visible = True
                    CboKeM.Enabled = False
                    GridKeluar.DisplayLayout.Bands(0).Columns(2).Hidden = True
                    GridKeluar.DisplayLayout.Bands(0).Columns(3).Hidden = True
                    GridKeluar.DisplayLayout.Bands(0).Columns(19).Hidden = False
                    GridKeluar.DisplayLayout.Bands(0).Columns(20).Hidden = False
                End If

                ' p_tipe runs after the radio button is set and before the type and destination
                ' combos are filled.
                p_tipe()

                DTPTgl.Value = OldDTPTgl
                TboxRef.Text = OldStrRefno
                TBoxKet.Text = OldStrKet

                OldStrdst = IIf(IsDBNull(myReader("dst")), "", myReader("dst"))


                ' Maps the stored type code to its display text: DtTipe column 1 holds the code
                ' and column 0 the text. If no row matches, CboTipe keeps its current text.
                For i = 0 To DtTipe.Rows.Count - 1
                    If OldStrTipe = DtTipe.Rows(i).Item(1) Then
                        CboTipe.Text = DtTipe.Rows(i).Item(0)
                        Exit For
                    End If
                Next

                ' type_to picks both the DtKe row and the lookup table: "1" uses row 0 and DtBra,
                ' "2" uses row 1 and DtSup, "4" uses row 2 and DtCust. For example, with type_to
                ' "2" and cd_to equal to DtSup row 5 column 1, CboKe1 shows row 5 column 0. Other
                ' values leave both combos unchanged.
                Select Case OldStrke
                    Case "1"
                        CboKe.Text = DtKe.Rows(0).Item(0)
                        For i = 0 To DtBra.Rows.Count - 1
                            If OldStrkenm = DtBra.Rows(i).Item(1) Then
                                CboKe1.Text = DtBra.Rows(i).Item(0)
                                Exit For
                            End If
                        Next
                    Case "2"
                        CboKe.Text = DtKe.Rows(1).Item(0)
                        For i = 0 To DtSup.Rows.Count - 1
                            If OldStrkenm = DtSup.Rows(i).Item(1) Then
                                CboKe1.Text = DtSup.Rows(i).Item(0)
                                Exit For
                            End If
                        Next
                    Case "4"
                        CboKe.Text = DtKe.Rows(2).Item(0)
                        For i = 0 To DtCust.Rows.Count - 1
                            If OldStrkenm = DtCust.Rows(i).Item(1) Then
                                CboKe1.Text = DtCust.Rows(i).Item(0)
                                Exit For
                            End If
                        Next
                End Select
                If RBtnJnsSin1.Checked Then
                    ' StrTipe is not assigned in this method, so its current value decides this.
                    ' The locked codes are the same ones whose remaining quantities are loaded
                    ' from a referenced document below.
                    If StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012" Then
                        CboTipe.Enabled = False
                        TboxRef.Enabled = False
                    Else
                        CboTipe.Enabled = True
                        TboxRef.Enabled = True
                    End If
                End If
                ' In mode "2" the type and reference are always locked, whatever StrTipe is.
                If RBtnJnsSin2.Checked Then
                    CboTipe.Enabled = False
                    TboxRef.Enabled = False

                End If
            End While
            myReader.Close()

            If bol = True Then
                ' The inner join with master_product drops any line whose product has no master
                ' record, so such lines never reach DTKeluar.
                mySQL = "select distinct a.`product`,b.`desc`,a.`qty`,a.`colli`,a.`location`,a.`line`,b.`seri`,a.`line_ref`,a.`hour_topup`,a.`Refno`,a.price  from `trdsinfa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myReader = myCommand.ExecuteReader()
                Dim strfitur As String
                Dim strprod As String
                Dim strcoly As String
                Dim straddr As String
                Dim strqty As Decimal
                Dim strline As Integer
                Dim strLnRef As Integer
                Dim strjmlhari As String
                Dim strRef As String
                Dim strserino As String
                DTKeluar.Rows.Clear()
                While myReader.Read()
                    strprod = ""
                    strfitur = ""
                    strprod = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                    strfitur = IIf(IsDBNull(myReader("desc")), "", myReader("desc"))
                    strcoly = IIf(IsDBNull(myReader("colli")), "", myReader("colli"))
                    straddr = IIf(IsDBNull(myReader("location")), "", myReader("location"))
                    strqty = If(IsDBNull(myReader("qty")), 0D, myReader.GetDecimal("qty"))
                    strline = IIf(IsDBNull(myReader.GetInt16("line")), 0, myReader.GetInt16("line"))
                    strserino = IIf(IsDBNull(myReader("seri")), "", myReader("seri"))
                    strjmlhari = IIf(IsDBNull(myReader("hour_topup")), "", myReader("hour_topup"))
                    strRef = IIf(IsDBNull(myReader("Refno")), "", myReader("Refno"))
                    strLnRef = IIf(IsDBNull(myReader.GetInt16("line_ref")), 0, myReader.GetInt16("line_ref"))

                    ' intRowNo starts at 0, so displayed line numbers run 1, 2, 3 in reader order.
                    intRowNo = intRowNo + 1
                    Dim myrow As DataRow
                    myrow = DTKeluar.NewRow()
                    ' Column layout: 1 to 6 hold the shown values and 10 the line number. Product,
                    ' colli, location and qty are stored again in 12 to 15, and 17 holds line_ref.
                    ' hour_topup and Refno are each written twice (19/21 and 20/22), and 23 holds
                    ' price, with null giving 0.
                    myrow(0) = intRowNo
                    myrow(1) = strfitur
                    myrow(2) = strcoly
                    myrow(3) = straddr
                    myrow(4) = strqty
                    myrow(5) = strprod
                    myrow(6) = strserino
                    myrow(10) = strline
                    myrow(12) = strprod
                    myrow(13) = strcoly
                    myrow(14) = straddr
                    myrow(15) = strqty
                    myrow(17) = strLnRef
                    myrow(19) = strjmlhari
                    myrow(20) = strRef
                    myrow(21) = strjmlhari
                    myrow(22) = strRef
                    myrow(23) = If(IsDBNull(myReader("price")), 0D, myReader.GetDecimal("price"))
                    DTKeluar.Rows.Add(myrow)

                End While
                myReader.Close()
                ' The remaining-quantity lookups run only in mode "1". They use the header's
                ' ref_no (OldStrRefno) as the trno of the referenced document, not the
                ' transaction's own number.
                If RBtnJnsSin1.Checked Then
                    Select Case StrTipe
                        Case "001", "012"
                            If StrTipe = "001" Then
                                ' For "001" the figure is qty_del as stored. For "012" it is what
                                ' is left: qty 10, qty_del 3 and qty_issue 2 give 10 - (3 + 2) =
                                ' 5. If any operand is null, SQL yields NULL, which becomes 0
                                ' below.
                                mySQL = "select distinct `product`,`qty_del` as `jumlah` from `trdpofa` where `trno`=@trno and `branch`=@branch"
                            End If
                            If StrTipe = "012" Then
                                mySQL = "select distinct `product`,`qty`- (`qty_del`+`qty_issue`) as `jumlah` from `trdpofa` where `trno`=@trno and `branch`=@branch"
                            End If

                            myCommand = New MySqlCommand(mySQL, myConn)
                            myCommand.Parameters.AddWithValue("@trno", OldStrRefno)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myReader = myCommand.ExecuteReader()
                            While myReader.Read()
                                strprod = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                                strqty = If(IsDBNull(myReader("jumlah")), 0D, myReader.GetDecimal("jumlah"))

                                ' Matching is by product only, so every DTKeluar row with that
                                ' product gets the same value in columns 11 and 16. If the reader
                                ' returns the product twice, the later row wins.
                                For V = 0 To DTKeluar.Rows.Count - 1
                                    If strprod = DTKeluar.Rows(V).Item(5) Then
                                        DTKeluar.Rows(V).Item(11) = strqty
                                        DTKeluar.Rows(V).Item(16) = strqty
                                    End If
                                Next
                            End While
                            myReader.Close()
                        Case "003", "005", "007"
                            ' Here the remaining quantity is qty - qty2, and each referenced line
                            ' is kept with its line number so it can be matched exactly.
                            mySQL = "select distinct `product`,`qty`- `qty2` as `jumlah`,`line` from `trdsrnfa` where `trno`=@trno and `branch`=@branch"
                            myCommand = New MySqlCommand(mySQL, myConn)
                            myCommand.Parameters.AddWithValue("@trno", OldStrRefno)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myReader = myCommand.ExecuteReader()
                            While myReader.Read()
                                strprod = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                                strqty = If(IsDBNull(myReader("jumlah")), 0D, myReader.GetDecimal("jumlah"))
                                strline = IIf(IsDBNull(myReader.GetInt16("line")), 0, myReader.GetInt16("line"))
                                For V = 0 To DTKeluar.Rows.Count - 1
                                    If strprod = DTKeluar.Rows(V).Item(5) And strline = DTKeluar.Rows(V).Item(17) Then
                                        DTKeluar.Rows(V).Item(11) = strqty
                                        DTKeluar.Rows(V).Item(16) = strqty
                                    End If
                                Next
                            End While
                            myReader.Close()
                    End Select
                End If
            End If

        Catch ex As Exception
            ' The error is only shown. Execution continues, the connection is closed, and bol
            ' stays True if the header was read before the failure, so the grid may hold a partial
            ' load.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        myConn.Close()

        If bol = True Then
            ' Row selectors and the delete tool come together. When dst is "006" or intDelete is
            ' not 1, selectors are hidden and tool 2 stays disabled.
            If OldStrdst <> "006" And intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
                GridKeluar.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            Else
                GridKeluar.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End If
        End If

        ' intGridRow starts at 0, so the 1st, 3rd, 5th rows and so on get the khaki-to-white
        ' gradient. Even rows keep whatever appearance they already had.
        For Each row In GridKeluar.Rows
            intGridRow = intGridRow + 1
            If (intGridRow Mod 2) = 1 Then

                row.CellAppearance.BackColor = Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Me.Cursor = Cursors.Default
        Return bol
    End Function

    ''' <summary>
    ''' Returns the product code for a description, or "" when none matches. If several rows share
    ''' the description, the last one read sets the result. It needs GridKeluar.ActiveRow to be set,
    ''' because it writes seri into cell 6. Cell 7 turns yellow when seri is "1" and white
    ''' otherwise. An error from a missing active row is caught and shown like any query error.
    ''' </summary>
    Function FTampilProduk(ByVal strdesc As String) As String
        Me.Cursor = Cursors.WaitCursor
        Dim myConn As New MySqlConnection
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        mySQL = "select distinct `product`,`desc`,`seri` from `master_product` where `desc`=@desc"

        Dim myReader As MySqlDataReader
        Dim strprod As String = ""
        Dim strser As String = ""
        Try
            myConn.Open()
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@desc", strdesc)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()
                strprod = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                strser = IIf(IsDBNull(myReader("seri")), "", myReader("seri"))
                GridKeluar.ActiveRow.Cells(6).Value = strser
                If strser = "1" Then
                    GridKeluar.ActiveRow.Cells(7).Appearance.BackColor = System.Drawing.Color.Yellow
                Else
                    GridKeluar.ActiveRow.Cells(7).Appearance.BackColor = System.Drawing.Color.White
                End If
            End While
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' The connection is closed whether or not the query failed, and the cursor is restored
        ' before returning.
        myConn.Close()
        Me.Cursor = Cursors.Default

        Return strprod
    End Function

End Class
