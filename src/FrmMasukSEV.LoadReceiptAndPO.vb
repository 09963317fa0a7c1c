' Loads a saved receipt transaction into the form, or prefills the form from an open purchase
' order. FTampil0 reads the receipt header by branch and number and keeps each field in Old* form
' fields. It maps stored codes back to display names through the lookup tables and puts the
' available quantity into DecJlh. FTampilPO reads an order's supplier, outstanding quantity and
' price. Both methods disable toolbar tools 1 and 2, reuse the form's mySQL and myCommand fields,
' and return whether any row was found.
Imports MySql.Data.MySqlClient
Partial Public Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    Function FTampil0(ByVal strtrno As String)
        ' Both tools start disabled, and the stock check at the end is the only place that can
        ' turn tool 2 back on.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()
        Dim myConn As New MySqlConnection
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `trdate`,`type`,`Ref_Cons`,`Refno`,`cd_from`,`Remarks`,`from`,`from_MSISDN`,`to`,`to_MSISDN`," & _
                "`dt_topup`,`hour_topup`,`Refno1`,`Qty`,modal,`dst` from `trhsrnefa` where `branch`=@branch and trno=@trno order by `trno`"
        ' These are reset first so that a number with no matching rows leaves OldStrdst empty and
        ' DecJlh at zero.
        OldStrdst = ""
        DecJlh = 0

        Dim ds As MySqlDataReader
        Dim d As Integer
        Dim a As Integer
        Dim ada As Boolean
        ada = False
        Try
            myConn.Open()
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            ds = myCommand.ExecuteReader
            DecJlh = 0

            ' If several distinct rows match, each pass overwrites the controls and Old* fields,
            ' so the last row read wins.
            While ds.Read
                ada = True
                boobaru = False
                ' This is a provisional value: it is replaced further down by the stored dst
                ' column, or by "" when that column is null.
                OldStrdst = "006"
                OldStrNo = strtrno

                OldDTPTgl = IIf(IsDBNull(ds.GetDateTime("trdate")), Now, ds.GetDateTime("trdate"))
                OldstrTipe = IIf(IsDBNull(ds.Item("type")), "", ds.Item("type"))
                OldstrRef = IIf(IsDBNull(ds.Item("Refno")), "", ds.Item("Refno"))
                OldstrDari = IIf(IsDBNull(ds.Item("cd_from")), "", ds.Item("cd_from"))
                OldstrKet = IIf(IsDBNull(ds.Item("remarks")), "", ds.Item("remarks"))

                ' OldDecJlh is the receipt's own quantity, shown in CEdtJlh, while DecJlh is later
                ' set to a stock or outstanding figure.
                OldDecJlh = IIf(IsDBNull(ds.Item("qty")), 0, ds.Item("qty"))
                OldDecModal = IIf(IsDBNull(ds.Item("modal")), 0, ds.Item("modal"))
                OldStrMSISDNDari = IIf(IsDBNull(ds.Item("from")), "", ds.Item("from"))
                OldStrMSISDNDariNo = IIf(IsDBNull(ds.Item("from_MSISDN")), "", ds.Item("from_MSISDN"))
                OldStrMSISDNKe = IIf(IsDBNull(ds.Item("to")), "", ds.Item("to"))
                OldStrMSISDNKeNo = IIf(IsDBNull(ds.Item("to_MSISDN")), "", ds.Item("to_MSISDN"))
                ' A null top-up date falls back to the current time rather than leaving the picker
                ' unchanged.
                OldDTPTopUp = IIf(IsDBNull(ds.Item("dt_topup")), Now, ds.Item("dt_topup"))
                OldTupNoRef = IIf(IsDBNull(ds.Item("Refno1")), "", ds.Item("Refno1"))
                OldJam = IIf(IsDBNull(ds.Item("hour_topup")), "", ds.Item("hour_topup"))

                ' strkodetipe decides which table resolves cd_from, and whether the purchase-order
                ' balance is read after the loop.
                strkodetipe = OldstrTipe
                TBoxNo.Text = strtrno
                DTPTgl.Value = OldDTPTgl
                CEdtModal.Value = OldDecModal
                CboCons.Text = IIf(IsDBNull(ds.Item("Ref_Cons")), "", ds.Item("Ref_Cons"))

                CBoTipe.Text = ""
                ' Column 1 of DtTipe holds the stored code and column 0 the display text, so when
                ' nothing matches the combo stays blank.
                For d = 0 To DtTipe.Rows.Count - 1
                    If DtTipe.Rows(d).Item(1) = OldstrTipe Then
                        CBoTipe.Text = DtTipe.Rows(d).Item(0)
                        Exit For
                    End If
                Next

                TboxRef.Text = OldstrRef
                CboDari.Text = ""
                ' Type "001" resolves the source through DtSup, and "002" or "003" through DtBra;
                ' any other type leaves CboDari blank.
                If strkodetipe = "001" Then
                    For d = 0 To DtSup.Rows.Count - 1
                        If OldstrDari = DtSup.Rows(d).Item(1) Then
                            CboDari.Text = DtSup.Rows(d).Item(0)
                            Exit For
                        End If
                    Next
                End If
                If strkodetipe = "002" Or strkodetipe = "003" Then
                    For d = 0 To DtBra.Rows.Count - 1
                        If OldstrDari = DtBra.Rows(d).Item(1) Then
                            CboDari.Text = DtBra.Rows(d).Item(0)
                            Exit For
                        End If
                    Next
                End If
                TboxKet.Text = OldstrKet
                OldStrdst = IIf(IsDBNull(ds.Item("dst")), "", ds.Item("dst"))

                ' The source list is switched to the matching table before CBOMSIDNDari.Text is
                ' assigned below. Codes other than "1" or "2" leave the previous list in place.
                Select Case OldStrMSISDNDari
                    Case "1"
                        RBtnDari1.Checked = True
                        CBOMSIDNDari.DataSource = DtTLDDari
                    Case "2"
                        RBtnDari2.Checked = True
                        CBOMSIDNDari.DataSource = DtSDeDari
                End Select

                Select Case OldStrMSISDNKe
                    Case "1"
                        RBtnKe1.Checked = True
                        MSISDN_Isi("tld")
                    Case "2"
                        RBtnKe2.Checked = True
                        MSISDN_Isi("sde")
                    Case "3"
                        RBtnKe3.Checked = True
                        MSISDN_Isi("rs")
                End Select
                CBOMSIDNDari.Text = OldStrMSISDNDariNo
                ' Any value other than "1", including an empty one, is looked up in DtSDeDari.
                If OldStrMSISDNDari = "1" Then
                    For a = 0 To DtTLDDari.Rows.Count - 1
                        If DtTLDDari.Rows(a).Item(0) = OldStrMSISDNDariNo Then
                            TboxDariNm.Text = DtTLDDari.Rows(a).Item(1)
                            Exit For
                        End If
                    Next
                Else
                    For a = 0 To DtSDeDari.Rows.Count - 1
                        If DtSDeDari.Rows(a).Item(0) = OldStrMSISDNDariNo Then
                            TboxDariNm.Text = DtSDeDari.Rows(a).Item(1)
                            Exit For
                        End If
                    Next
                End If

                CBOMSIDNKe.Text = OldStrMSISDNKeNo
                ' DecJlh becomes the current stock of the destination number, read through
                ' MSISDN_stok. For an unmatched code it stays at 0.
                Select Case OldStrMSISDNKe
                    Case "1"
                        For a = 0 To DtTLD.Rows.Count - 1
                            If DtTLD.Rows(a).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtTLD.Rows(a).Item(1)
                                Exit For
                            End If
                        Next
                        DecJlh = MSISDN_stok("tld", OldStrMSISDNKeNo)
                    Case "2"
                        For a = 0 To DtSDe.Rows.Count - 1
                            If DtSDe.Rows(a).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtSDe.Rows(a).Item(1)
                                Exit For
                            End If
                        Next
                        DecJlh = MSISDN_stok("sd", OldStrMSISDNKeNo)
                    Case "3"
                        For a = 0 To DtRS.Rows.Count - 1
                            If DtRS.Rows(a).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtRS.Rows(a).Item(1)
                                Exit For
                            End If
                        Next
                        DecJlh = MSISDN_stok("rs", OldStrMSISDNKeNo)
                End Select

                DtpTopUp.Value = OldDTPTopUp
                TBoxJam.Text = OldJam
                TboxTupNoRef.Text = OldTupNoRef
                CEdtJlh.Value = OldDecJlh
            End While
            ds.Close()

            ' For supplier receipts, the stock figure is replaced by the outstanding quantity of
            ' the order named in Refno, qty minus qty_del. For example, ordered 100 with 30
            ' delivered gives 70.
            If ada = True And strkodetipe = "001" Then
                mySQL = "select distinct `qty`- `qty_del` as `jumlah` from `trhposfa` where `trno`=@trno" & _
                    " and `branch`=@branch"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@trno", OldstrRef)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                ds = myCommand.ExecuteReader
                Do While ds.Read
                    DecJlh = IIf(IsDBNull(ds.Item("jumlah")), 0, ds.Item("jumlah"))
                Loop
                ds.Close()
            End If


        Catch myerror As Exception
            ' Errors are only shown, and execution continues, so ada reflects the rows read before
            ' the failure.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Placed after the Try, the close runs both after success and after a caught error.
        myConn.Close()

        If ada = True Then
            ' Once a receipt is loaded, its reference can no longer be edited.
            TboxRef.Enabled = False
            ' Tool 2 is enabled only when dst is not "006", intDelete is 1, and the destination's
            ' current stock still covers the received quantity. For example, stock 50 against a
            ' receipt of 80 keeps it disabled.
            If OldStrdst <> "006" And intDelete = 1 Then
                Dim decjumlah As Decimal = 0
                ' The nested IIf picks the stock key from the checked destination button, and
                ' passes "" when none is checked.
                decjumlah = MSISDN_stok(IIf(RBtnKe1.Checked = True, "tld", IIf(RBtnKe2.Checked = True, "sd", IIf(RBtnKe3.Checked = True, "rs", ""))), OldStrMSISDNKeNo)
                If decjumlah >= OldDecJlh Then
                    TBarM.Tools(2).SharedProps.Enabled = True
                End If
            End If
        End If

        Me.Cursor = Cursors.Default
        ' The function declares no return type, so the Boolean is returned as Object.
        Return ada
    End Function

    ''' <summary>
    ''' Joins trhposfa to master_supplier on the supplier code, so an order whose supplier is
    ''' missing from master_supplier returns no row and the result is False.
    ''' </summary>
    Function FTampilPO(ByVal strtrno As String)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()
        Dim myConn As New MySqlConnection
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct a.`cd_sup`,b.`name`,a.`qty`- a.`qty_del` as `jumlah`,a.price from `trhposfa` a,`master_supplier` b where a.`cd_sup`=b.`code` and a.`trno`=@trno" & _
            " and a.`branch`=@branch"
        OldStrdst = ""
        DecJlh = 0

        Dim ds As MySqlDataReader
        Dim ada As Boolean
        ada = False
        Try
            myConn.Open()
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ds = myCommand.ExecuteReader

            While ds.Read
                ada = True
                ' boobaru is set True here, whereas FTampil0 sets it False for a loaded receipt.
                boobaru = True
                OldstrDari = IIf(IsDBNull(ds.Item("cd_sup")), "", ds.Item("cd_sup"))
                CboDari.Text = IIf(IsDBNull(ds.Item("name")), "", ds.Item("name"))
                CEdtJlh.Value = IIf(IsDBNull(ds.Item("jumlah")), 0, ds.Item("jumlah"))
                CEdtModal.Value = IIf(IsDBNull(ds.Item("price")), 0, ds.Item("price"))
                ' The outstanding quantity becomes the entry value and both baselines. For
                ' example, an order of 100 with 40 delivered sets CEdtJlh, DecJlh and OldDecJlh to
                ' 60.
                DecJlh = CEdtJlh.Value
                OldDecJlh = CEdtJlh.Value
            End While
            ds.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Unlike FTampil0, nothing here re-enables tool 2, so both toolbar tools stay disabled
        ' after this call.
        myConn.Close()
        Me.Cursor = Cursors.Default
        Return ada
    End Function
End Class
