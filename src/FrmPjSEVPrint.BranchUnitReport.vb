' Builds a branch unit sales report from MySQL and shows it in the CRptV viewer. CabangUnit reads
' these form choices: the date range, an optional invoice range, a salesperson or team, and the
' topup-type check boxes. It joins header (a), detail (b) and branch (c) rows for branch strgbra
' and adds one DtSevUnit row per detail line to a DSLapPenjualan dataset. Codes are turned into
' names through the form's DtBra, DtSup, DtCus and DtSales tables, which must be filled before the
' call. The two handlers at the end copy the start date and start invoice into the end fields.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does the whole path from query to viewer in one call. An exception while reading is shown in
    ''' a message box, and the report is still bound with any rows added before the failure.
    ''' </summary>
    Private Sub CabangUnit()
        Dim CbTLDSDc As String, CbTLDSDe As String, CbTLDTLD As String
        Dim CbSDeRSc As String, CbSDEeRSe As String, CbRSeENDU As String, CbSDeSDc As String, CbSDeSDe As String
        Dim cnfa As New MySqlConnection
        Dim rptdoc As RPTPjSevNALCbDtUnit
        Dim qcab As String
        Dim Rdinv As MySqlCommand
        Dim Etr As New ObteNiaTra
        Cursor = Cursors.WaitCursor
        Dim InvA As String, InvB As String, QrSal As String
        ' The connection comes from NorneMex1.F_con with the module-level server, user, password
        ' and database values. It is opened only inside the Try block.
        cnfa = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim dsfa As New DSLapPenjualan
        Dim TgBa As Date, TgA, TgB As String, nSls, nBra, nSup, nCus As Integer, RCb As MySqlDataReader
        Dim Slsid, CusTp As String, PRODUK As String, StrTipe As String
        Dim TgAB, NmBra, NmSls, NmSup, KodeBraSup, KodeBraCus As String, Qty, DscRp, HrgPDisc As Decimal, Hrg As Decimal, DscPer1 As Decimal
        Dim TotDA As Decimal, NO As String, dr As DataRow, l1 As Integer, Row1 As Integer, Ada As Boolean
        qcab = ""

        ' TgA and TgB use yyyy-MM-dd for the SQL date comparison. TgAB uses dd-MM-yyyy and is only
        ' display text for the report header.
        TgA = DTpTglA.Value.ToString("yyyy-MM-dd")
        TgB = DTpTglB.Value.ToString("yyyy-MM-dd")
        TgAB = DTpTglA.Value.ToString("dd-MM-yyyy") + "   s/d   " + DTpTglB.Value.ToString("dd-MM-yyyy")
        'jika pilih sales ======================================================================
        QrSal = ""
        ' Turns the combo text into a code. RbtnSls1 searches DtSales and RbtnSls2 searches
        ' DtSalesT, matching on column 0 and taking column 1. If nothing matches, QrSal stays ""
        ' and no salesperson filter applies.
        If CboSales.Text <> "" Then
            If RbtnSls1.Checked = True Then


                For nSls = 0 To DtSales.Rows.Count - 1
                    If CboSales.Text.Trim = DtSales.Rows(nSls).Item(0).ToString.Trim Then
                        QrSal = DtSales.Rows(nSls).Item(1)
                        Exit For
                    End If
                Next
            End If
            ' In team mode QrSal is not used in the SQL. Each read row is checked against it
            ' later, through the Slsid found in DtSales.
            If RbtnSls2.Checked = True Then

                For nSls = 0 To DtSalesT.Rows.Count - 1
                    If CboSales.Text.Trim = DtSalesT.Rows(nSls).Item(0).ToString.Trim Then
                        QrSal = DtSalesT.Rows(nSls).Item(1)
                        Exit For
                    End If
                Next
            End If
        End If
        'jika pilih sales ======================================================================
        '5.  type_sales {1:Branch, 2:Supervisor, 3:Customer, 4:Sales(Salesman)}  
        '3.  type_cust {1:Branch, 2:Supervisor, 3:Customer}
        '-----------------------------------------------------------
        'CbTLDSDc
        CbTLDSDc = ""
        'CbTLDSDe
        CbTLDSDe = ""
        'CbTLDTLD
        CbTLDTLD = ""
        'CbSDeRSc
        CbSDeRSc = ""
        'CbSDeRSe
        CbSDEeRSe = ""
        'CbSDeSDc
        CbSDeSDc = ""
        'CbSDeSDe
        CbSDeSDe = ""
        'CbRSeENDU
        CbRSeENDU = ""
        '----------------------------------------------------------
        If RBTLD.Checked = True Then
            ' Each checked box of SDc, SDe and TLD selects its own code. Any variable left ""
            ' adds a topup_type = '' term to the OR list.
            If CBSDC.Checked = True Then
                ' The integer is converted to the string "1", which is the form the topup_type
                ' comparison in the SQL needs.
                CbTLDSDc = 1
            End If
            If CBSDE.Checked = True Then
                CbTLDSDe = 2
            End If
            If CBTLD.Checked = True Then
                CbTLDTLD = 7
            End If
            ' Checking all three boxes or none sets all three codes, so "none" means the same as
            ' "all". If only CBSDC is checked, the OR list holds '1' plus seven '' terms.
            If ((CBSDE.Checked = True And CBSDC.Checked = True And CBTLD.Checked = True) Or (CBSDE.Checked = False And CBSDC.Checked = False And CBTLD.Checked = False)) Then
                CbTLDSDc = 1
                CbTLDSDe = 2
                CbTLDTLD = 7
            End If
        End If
        'jika RSc dan RSe atau tidak keduanyA

        If RBSD.Checked = True Then
            If CBRSC.Checked = True Then
                CbSDeRSc = 3
            End If
            If CBRSE.Checked = True Then
                CbSDEeRSe = 4
            End If
            If CBSDC1.Checked = True Then
                CbSDeSDc = 6
            End If
            If CBSDE1.Checked = True Then
                CbSDeSDe = 8
            End If

            ' The same all-or-none rule, applied to the four boxes of the RBSD group.
            If ((CBRSE.Checked = True And CBRSC.Checked = True And CBSDC1.Checked = True And CBSDE1.Checked = True) Or (CBRSE.Checked = False And CBRSC.Checked = False And CBSDC1.Checked = False And CBSDE1.Checked = False)) Then
                CbSDeRSc = 3
                CbSDEeRSe = 4
                CbSDeSDc = 6
                CbSDeSDe = 8
            End If
        End If

        ' 2 arah
        If RBRS.Checked = True Then
            ' Under RBRS, code 5 is set when CBEU is checked or when CBRSE is unchecked.
            If CBEU.Checked = True Or CBRSE.Checked = False Then
                CbRSeENDU = 5
            End If
        End If
        '-----------------------------------------------------------------------------
        Try
            cnfa.Open()
            ' Clears the table first so that running the report again does not add rows on top of
            ' the last run.
            dsfa.Tables("DtSevUnit").Rows.Clear()
            ' If either invoice box is blank, only the date range limits the rows. When both are
            ' filled, a.trno must also lie between @invA and @invB. In both queries the branch
            ' table is joined on both c.branch and c.code.
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                qcab = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`type_sales`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`disc`,a.`disca` as `hdisca`,"
                qcab = qcab + "b.`topup_type`,b.`from_MSISDN`,b.`to_MSISDN`,b.`dt_topup`,b.`product`,b.`Qty`,b.`price`,b.`disca`, "
                qcab = qcab + "c.`code`,c.`name`as `NmCab` "
                qcab = qcab + "from trhinvfa a, trdinvfc b, master_branch c "
                qcab = qcab + " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`= b.`trno` " & _
                    "AND a.`branch` = c.`code` AND a.`branch` = @bra AND (b.`topup_type` = '" & CbTLDSDc & "' or b.`topup_type` = '" & CbTLDSDe & _
                    "' or b.`topup_type` = '" & CbTLDTLD & "' or b.`topup_type` = '" & CbSDeRSc & "' or b.`topup_type` = '" & CbSDEeRSe & "' or b.`topup_type` = '" & CbSDeSDc & "' or b.`topup_type` = '" & CbSDeSDe & "' or b.`topup_type` = '" & CbRSeENDU & _
                    "' ) AND (a.`trdate` BETWEEN '" & TgA & "' AND '" & TgB & "')  "
                ' The cd_sales filter is added only in individual salesperson mode. Team mode
                ' filters rows after they are read.
                If QrSal.Trim <> "" And RbtnSls1.Checked = True Then
                    qcab = qcab + " and a.`cd_sales`=@sal"
                End If

                qcab = qcab + "  order by a.`trno`"
            Else
                qcab = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`type_sales`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`disc`,a.`disca` as `hdisca`,"
                qcab = qcab + "b.`topup_type`,b.`from_MSISDN`,b.`to_MSISDN`,b.`dt_topup`,b.`product`,b.`Qty`,b.`price`,b.`disca`, "
                qcab = qcab + "c.`code`,c.`name`as `NmCab` "
                qcab = qcab + "from trhinvfa a, trdinvfc b, master_branch c "
                qcab = qcab + " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`= b.`trno` " & _
                    "AND a.`branch` = c.`code` AND a.`branch` = @bra AND (a.`trno` BETWEEN @invA AND @invB) AND (b.`topup_type` = '" & CbTLDSDc & "' or b.`topup_type` = '" & CbTLDSDe & _
                    "' or b.`topup_type` = '" & CbTLDTLD & "' or b.`topup_type` = '" & CbSDeRSc & "' or b.`topup_type` = '" & CbSDEeRSe & "' or b.`topup_type` = '" & CbSDeSDc & "' or b.`topup_type` = '" & CbSDeSDe & "' or b.`topup_type` = '" & CbRSeENDU & _
                    "') AND (a.`trdate` BETWEEN '" & TgA & "' AND '" & TgB & "')  "
                If QrSal.Trim <> "" And RbtnSls1.Checked = True Then
                    qcab = qcab + " and a.`cd_sales`=@sal"
                End If

                qcab = qcab + "  order by a.`trno`"
            End If
            ' The prefix from F_formcode("INV") is put in front of each trno with a dot, so trno
            ' 00012 becomes the prefix, then ".", then 00012. InvA is later overwritten with the
            ' text box value for the report parameter.
            InvA = Etr.F_formcode("INV")
            Rdinv = New MySqlCommand(qcab, cnfa)
            Rdinv.Parameters.AddWithValue("@bra", strgbra)
            Rdinv.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            Rdinv.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Rdinv.Parameters.AddWithValue("@sal", QrSal)
            RCb = Rdinv.ExecuteReader

            While RCb.Read
                ' Resets the amounts for each row so values from the previous detail line cannot
                ' carry over.
                DscRp = 0 : Qty = 0 : DscPer1 = 0 : DscRp = 0 : Hrg = 0 : TotDA = 0
                NO = InvA & "." & IIf(IsDBNull(RCb!trno), "", RCb!trno)
                TgBa = RCb.GetDateTime("trdate")
                PRODUK = IIf(IsDBNull(RCb!topup_type), "", RCb!topup_type)
                StrTipe = IIf(IsDBNull(RCb!type_sales), "", RCb!type_sales)
                NmSls = IIf(IsDBNull(RCb!cd_sales), "", RCb!cd_sales)
                CusTp = IIf(IsDBNull(RCb!type_cust), "", RCb!type_cust)
                KodeBraCus = IIf(IsDBNull(RCb!cd_cust), "", RCb!cd_cust)
                NmBra = IIf(IsDBNull(RCb!from_MSISDN), "", RCb!from_MSISDN)
                NmSup = IIf(IsDBNull(RCb!product), "", RCb!product)
                ' The header disca column is aliased hdisca, so "disca" here reads the detail-line
                ' amount b.disca. "disc" is the header percentage.
                Qty = If(IsDBNull(RCb("qty")), 0D, RCb.GetDecimal("qty"))
                DscPer1 = If(IsDBNull(RCb("disc")), 0D, RCb.GetDecimal("disc"))
                DscRp = If(IsDBNull(RCb("disca")), 0D, RCb.GetDecimal("disca"))
                Hrg = If(IsDBNull(RCb("price")), 0D, RCb.GetDecimal("price"))
                ' Line total before the percentage discount. For example, Qty 10 at price 5000
                ' with disca 2000 gives 48000.
                TotDA = Qty * Hrg - DscRp

                KodeBraSup = NmBra
                HrgPDisc = TotDA

                ' Turns topup_type codes 1 to 8 into route labels. Any other code keeps its raw
                ' value in the PRODUK column.
                Select Case PRODUK
                    Case "1" : PRODUK = "TLD ke SDc"
                    Case "2" : PRODUK = "TLD ke SDe"
                    Case "3" : PRODUK = "SDe ke RSc"
                    Case "4" : PRODUK = "SDe ke RSe"
                    Case "5" : PRODUK = "RSe ke End User"
                    Case "6" : PRODUK = "SDe ke SDc"
                    Case "7" : PRODUK = "TLD ke TLD"
                    Case "8" : PRODUK = "SDe ke SDe"
                End Select

                ' The header percentage is added to the rupiah discount. Continuing the example
                ' with disc 10: DscRp becomes 2000 + 4800 = 6800, and HrgPDisc becomes 43200.
                If DscPer1 > 0 Then
                    DscRp = DscRp + ((DscPer1 / 100) * TotDA)
                    HrgPDisc = TotDA - ((DscPer1 / 100) * TotDA)
                End If

                '------------------------------------------------------------
                Select Case CusTp
                    ' type_cust chooses the lookup table: 1 uses DtBra, 2 uses DtSup and 3 uses
                    ' DtCus. Each matches column 0 and takes the name from column 1. Any other
                    ' type, or no match, leaves the raw cd_cust code.
                    Case "1"
                        For nBra = 0 To DtBra.Rows.Count - 1
                            If KodeBraCus.Trim() = DtBra.Rows(nBra).Item(0).ToString.Trim() Then
                                KodeBraCus = DtBra.Rows(nBra).Item(1)
                                Exit For
                            End If
                        Next
                    Case "2"

                        For nSup = 0 To DtSup.Rows.Count - 1
                            If KodeBraCus.Trim() = DtSup.Rows(nSup).Item(0).ToString.Trim() Then
                                KodeBraCus = DtSup.Rows(nSup).Item(1)
                                Exit For
                            End If
                        Next
                    Case "3"

                        For nCus = 0 To DtCus.Rows.Count - 1
                            If KodeBraCus.Trim() = DtCus.Rows(nCus).Item(0).ToString.Trim() Then
                                KodeBraCus = DtCus.Rows(nCus).Item(1)
                                Exit For
                            End If
                        Next

                End Select
                Slsid = ""
                ' type_sales 1 looks up the branch name in DtBra. Type 4 matches DtSales on column
                ' 1, the code, takes the name from column 0 and the team id from column 2 into
                ' Slsid. Other types keep the raw code and an empty Slsid.
                Select Case StrTipe
                    Case "1"
                        For nBra = 0 To DtBra.Rows.Count - 1
                            If NmSls.Trim() = DtBra.Rows(nBra).Item(0).ToString.Trim() Then
                                NmSls = DtBra.Rows(nBra).Item(1)
                                Exit For
                            End If
                        Next
                    Case "4"
                        For nSls = 0 To DtSales.Rows.Count - 1
                            If NmSls.Trim() = DtSales.Rows(nSls).Item(1).ToString.Trim() Then
                                NmSls = DtSales.Rows(nSls).Item(0)
                                Slsid = DtSales.Rows(nSls).Item(2)
                                Exit For
                            End If
                        Next
                End Select

                ' In team mode with a team chosen, a row is kept only when Slsid equals QrSal, so
                ' rows whose seller is not type 4 are dropped. In every other case each row is
                ' kept.
                Ada = False
                If RbtnSls2.Checked = True Then
                    If QrSal <> "" Then
                        If Slsid = QrSal Then Ada = True
                    Else
                        Ada = True
                    End If
                Else
                    Ada = True
                End If
                If Ada = True Then

                    l1 = 0
                    dr = dsfa.Tables("DtSevUnit").NewRow()


                    ' The column indexes follow the DtSevUnit schema. Columns 4 and 5 are never
                    ' set here.
                    dr(0) = strcompany : dr(1) = TgAB
                    If RbtnSls2.Checked = True Then
                        dr(1) = dr(1) & "      Team : " & CboSales.Text
                    End If

                    dr(14) = strgbra
                    ' Replaces the branch code with its DtBra name. The result is the same for
                    ' every row because strgbra does not change inside the loop.
                    For Row1 = 0 To DtBra.Rows.Count - 1
                        If strgbra.Trim = DtBra.Rows(Row1).Item(0).ToString.Trim Then
                            dr(14) = DtBra.Rows(Row1).Item(1)
                            Exit For
                        End If
                    Next

                    dr(13) = KodeBraSup
                    dr(2) = NO : dr(3) = TgBa
                    dr(6) = NmSls : dr(7) = KodeBraCus
                    dr(8) = NmSup : dr(9) = Hrg
                    dr(10) = Qty : dr(11) = DscRp : dr(12) = PRODUK
                    dsfa.Tables("DtSevUnit").Rows.Add(dr)
                End If

            End While
            RCb.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        cnfa.Close()
        '-------------------------------
        rptdoc = New RPTPjSevNALCbDtUnit
        Dim NmFile As String, TglInvA As Date, TglInvA1 As Date
        ' The time parts are zero-padded, so 09:05:07 prints as 090507.
        NmFile = "Printed by: " + strusr.ToUpper.Trim + "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' Assigning the formatted string to a Date drops the time part of the picker values.
        TglInvA = DTpTglA.Value.ToString("yyyy-MM-dd")
        TglInvA1 = DTpTglB.Value.ToString("yyyy-MM-dd")
        InvA = TBoxInvA.Text
        InvB = TBoxInvB.Text
        rptdoc.SetDataSource(dsfa)
        rptdoc.SetParameterValue("strprinted", NmFile)
        rptdoc.SetParameterValue("tglmulai", TglInvA)
        ' The team label goes into the tglAkhir parameter only when a team code was found. Row
        ' column 1, by contrast, gets the label whenever RbtnSls2 is checked.
        If RbtnSls2.Checked = True And QrSal <> "" Then
            rptdoc.SetParameterValue("tglAkhir", TglInvA1 & "      Team : " & CboSales.Text)
        Else
            rptdoc.SetParameterValue("tglAkhir", TglInvA1)
        End If

        rptdoc.SetParameterValue("InvA", InvA)
        rptdoc.SetParameterValue("InvB", InvB)
        JCode = strnmcode
        rptdoc.SetParameterValue("Jcode", JCode)
        '----------------------------------------------
        CRptV.Visible = True
        ' Disposes the previous report before replacing it, unless it is the same object, so
        ' earlier report documents do not stay alive.
        If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptdoc
        ' Print and export buttons appear only when intPrint is 1. Any other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Changing the start date resets the end date to the same day, so the start must be picked
    ''' before the end.
    ''' </summary>
    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        DTpTglB.Value = DTpTglA.Value
    End Sub

    ''' <summary>
    ''' Typing a start invoice copies it into the end box, giving a single-invoice range unless the
    ''' end box is edited afterwards.
    ''' </summary>
    Private Sub TBoxInvA_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TBoxInvA.TextChanged
        TBoxInvB.Text = TBoxInvA.Text
    End Sub

End Class
