' Loads one stored transfer, chosen by its transaction number, from the trhsinefa table into this
' form for display. FTampil0 reads the matching rows for the current branch, copies each column
' into the shared Old* fields and into the form's controls, then uses the transfer type code in
' jenis to choose which MSISDN tables feed the source and destination combo boxes. It also looks
' up the names that go with both numbers. Last, it decides whether toolbar tool 2 may be enabled
' and reports whether anything was found.
Imports MySql.Data.MySqlClient
Partial Public Class FrmKeluarSEV

#Region " Windows Form Designer generated code "

    Inherits System.Windows.Forms.Form
#End Region


#Region "Nominal"
#End Region

#Region "tombol-tombol toolbar"
    ''' <summary>
    ''' Returns a Boolean boxed as Object: True once at least one row has been read, False when the
    ''' number is not found or the query fails before the first row. Callers must convert the result
    ''' before testing it.
    ''' </summary>
    Public Function FTampil0(ByVal strtrno As String) As Object 'tombol Tampil
        Dim myConnection As New MySqlConnection()
        Dim myReader As MySqlDataReader
        Dim bol As Boolean = False
        Dim i, j, k, l, m, n, o, p, q, r, s, t As Integer

        ' Both tools start disabled, so an empty or failed lookup leaves them off. Only tool 2 can
        ' be turned back on, in the check after the query.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()
        ' The connection is built here but opened inside the Try, so a failure to open is shown in
        ' the message box rather than escaping the method.
        myConnection = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        ' DISTINCT folds identical rows into one. If the same number still gives several different
        ' rows, the loop runs once per row and the last row's values end up in every field and
        ' control.
        mySQL = "select distinct `trdate`,`jenis`,`to_branch`,`branch1`,`Remarks`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`," & _
            "`refno1`,`Qty`,`dst`,`modal` from `trhsinefa` " & _
            "where `branch`=@branch and trno=@trno order by `trno`"
        ' Cleared so that a lookup which finds nothing does not carry over the dst value from an
        ' earlier call.
        OldStrdst = ""

        Try
            myConnection.Open()

            myCommand = New MySqlCommand(mySQL, myConnection)
            ' Records are matched only within the branch in NorneMexMod.strgbra, so a number from
            ' another branch is not found.
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myReader = myCommand.ExecuteReader
            While myReader.Read

                bol = True
                ' boobaru is cleared only when a record is actually read, so a failed lookup
                ' leaves it as it was.
                boobaru = False
                ' Placeholder until dst is read further down. If an exception strikes between here
                ' and that read, bol is already True but OldStrdst is still "006", so tool 2 stays
                ' disabled.
                OldStrdst = "006"
                OldStrNo = strtrno


                ' The If operator short-circuits, so GetDateTime is never called on a null column,
                ' which would throw. Null dates fall back to the current time, and null qty or
                ' modal fall back to 0. IIf is safe for the text columns because Item returns
                ' DBNull without throwing.
                OldDTPTgl = If(IsDBNull(myReader.Item("trdate")) = True, Now(), myReader.GetDateTime("trdate"))
                OldstrJenis = IIf(IsDBNull(myReader.Item("jenis")) = True, "", myReader.Item("jenis"))
                OldstrKe = IIf(IsDBNull(myReader.Item("to_branch")) = True, "", myReader.Item("to_branch"))
                OldKeBra = IIf(IsDBNull(myReader.Item("branch1")) = True, "", myReader.Item("branch1"))
                OldstrKet = IIf(IsDBNull(myReader.Item("remarks")) = True, "", myReader.Item("remarks"))
                OldStrMSISDNDariNo = IIf(IsDBNull(myReader.Item("from_MSISDN")) = True, "", myReader.Item("from_MSISDN"))
                OldStrMSISDNKeNo = IIf(IsDBNull(myReader.Item("to_MSISDN")) = True, "", myReader.Item("to_MSISDN"))

                OldDTPTopUp = If(IsDBNull(myReader.Item("dt_topup")) = True, Now(), myReader.GetDateTime("dt_topup"))
                OldStrJam = IIf(IsDBNull(myReader.Item("hour_topup")) = True, "", myReader.Item("hour_topup"))
                OldDecJlh = If(IsDBNull(myReader.Item("qty")) = True, 0D, myReader.GetDecimal("qty"))
                OldDecModal = If(IsDBNull(myReader.Item("modal")) = True, 0D, myReader.GetDecimal("modal"))

                OldTupNoRef = IIf(IsDBNull(myReader.Item("Refno1")) = True, "", myReader.Item("Refno1"))


                ' The Old* fields keep the values exactly as read, while the controls below get
                ' copies of them.
                TBoxNo.Text = strtrno
                CEdtModal.Value = OldDecModal
                DTpTgl.Value = OldDTPTgl
                'indexing cabang
                For i = 0 To DtBra.Rows.Count - 1
                    If OldstrKe = DtBra.Rows(i).Item(1) Then
                        Cboke.Text = DtBra.Rows(i).Item(0)
                        Exit For
                    End If
                Next
                TBoxKet.Text = OldstrKet
                DtpTopUp.Value = OldDTPTopUp
                TBoxJam.Text = OldStrJam
                CEdtJlh.Value = OldDecJlh
                ' Replaces the "006" placeholder with the stored dst. A null dst becomes "", which
                ' still passes the "not 006" test at the end.
                OldStrdst = IIf(IsDBNull(myReader.Item("dst")) = True, "", myReader.Item("dst"))
                TboxTupNoRef.Text = OldTupNoRef
                ' Each code from "1" to "7" binds a source and a destination table and checks its
                ' radio button. For example, "3" binds DtSDe as source and DtSDe1 as destination,
                ' and "7" binds DtRS and DtRS1. Any other code leaves the combos, radio buttons
                ' and name boxes as they were.
                Select Case OldstrJenis
                    Case "1"
                        '(0) to sd -> dari tld ke sd
                        MSISDN_Isi("tld")
                        ' The DataSource is assigned before Text because assigning a data source
                        ' moves the selection to the list's first item, which would overwrite a
                        ' Text set earlier. The MSISDN_Isi call comes before each binding.
                        CBOMSIDNDari.DataSource = DtTLD
                        CBOMSIDNDari.Text = OldStrMSISDNDariNo
                        MSISDN_Isi("sd")
                        CBOMSIDNKe.DataSource = DtSDe
                        CBOMSIDNKe.Text = OldStrMSISDNKeNo

                        RBtn1.Checked = True

                        ' In each MSISDN table, column 0 holds the number and column 1 the name
                        ' shown beside it. The first match wins, and with no match the name box
                        ' keeps its previous text.
                        For j = 0 To DtTLD.Rows.Count - 1
                            If DtTLD.Rows(j).Item(0) = OldStrMSISDNDariNo Then
                                TboxDariNm.Text = DtTLD.Rows(j).Item(1)
                                Exit For
                            End If
                        Next

                        For k = 0 To DtSDe.Rows.Count - 1
                            If DtSDe.Rows(k).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtSDe.Rows(k).Item(1)
                                Exit For
                            End If
                        Next
                    Case "2"
                        MSISDN_Isi("sd")
                        CBOMSIDNDari.DataSource = DtSDe
                        CBOMSIDNDari.Text = OldStrMSISDNDariNo


                        MSISDN_Isi("rs")
                        CBOMSIDNKe.DataSource = DtRS
                        CBOMSIDNKe.Text = OldStrMSISDNKeNo
                        RBtn2.Checked = True

                        For k = 0 To DtSDe.Rows.Count - 1
                            If DtSDe.Rows(k).Item(0) = OldStrMSISDNDariNo Then
                                TboxDariNm.Text = DtSDe.Rows(k).Item(1)
                                Exit For
                            End If
                        Next
                        For l = 0 To DtRS.Rows.Count - 1
                            If DtRS.Rows(l).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtRS.Rows(l).Item(1)
                                Exit For
                            End If
                        Next
                    Case "3"
                        MSISDN_Isi("sd")
                        CBOMSIDNDari.DataSource = DtSDe
                        CBOMSIDNDari.Text = OldStrMSISDNDariNo


                        MSISDN_Isi("sd1")
                        CBOMSIDNKe.DataSource = DtSDe1
                        CBOMSIDNKe.Text = OldStrMSISDNKeNo
                        RBtn3.Checked = True

                        For m = 0 To DtSDe.Rows.Count - 1
                            If DtSDe.Rows(m).Item(0) = OldStrMSISDNDariNo Then
                                TboxDariNm.Text = DtSDe.Rows(m).Item(1)
                                Exit For
                            End If
                        Next
                        For n = 0 To DtSDe1.Rows.Count - 1
                            If DtSDe1.Rows(n).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtSDe1.Rows(n).Item(1)
                                Exit For
                            End If
                        Next
                    Case "4"
                        MSISDN_Isi("tld")
                        CBOMSIDNDari.DataSource = DtTLD
                        CBOMSIDNDari.Text = OldStrMSISDNDariNo


                        MSISDN_Isi("sd2")
                        ' Code "4" calls MSISDN_Isi with "sd2" but binds DtSDe1 as the
                        ' destination. Code "5" does the same.
                        CBOMSIDNKe.DataSource = DtSDe1
                        CBOMSIDNKe.Text = OldStrMSISDNKeNo
                        RBtn4.Checked = True

                        For o = 0 To DtTLD.Rows.Count - 1
                            If DtTLD.Rows(o).Item(0) = OldStrMSISDNDariNo Then
                                TboxDariNm.Text = DtTLD.Rows(o).Item(1)
                                Exit For
                            End If
                        Next
                        For p = 0 To DtSDe1.Rows.Count - 1
                            If DtSDe1.Rows(p).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtSDe1.Rows(p).Item(1)
                                Exit For
                            End If
                        Next
                    Case "5"
                        MSISDN_Isi("sd")
                        CBOMSIDNDari.DataSource = DtSDe
                        CBOMSIDNDari.Text = OldStrMSISDNDariNo


                        MSISDN_Isi("sd2")
                        CBOMSIDNKe.DataSource = DtSDe1
                        CBOMSIDNKe.Text = OldStrMSISDNKeNo
                        RBtn5.Checked = True

                        For q = 0 To DtSDe.Rows.Count - 1
                            If DtSDe.Rows(q).Item(0) = OldStrMSISDNDariNo Then
                                TboxDariNm.Text = DtSDe.Rows(q).Item(1)
                                Exit For
                            End If
                        Next
                        For r = 0 To DtSDe1.Rows.Count - 1
                            If DtSDe1.Rows(r).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtSDe1.Rows(r).Item(1)
                                Exit For
                            End If
                        Next
                    Case "6"
                        MSISDN_Isi("sd")
                        CBOMSIDNDari.DataSource = DtSDe
                        CBOMSIDNDari.Text = OldStrMSISDNDariNo


                        MSISDN_Isi("rs1")
                        ' Code "6" calls MSISDN_Isi with "rs1" and binds DtRS, the same table that
                        ' code "2" uses as its destination.
                        CBOMSIDNKe.DataSource = DtRS
                        CBOMSIDNKe.Text = OldStrMSISDNKeNo
                        RBtn6.Checked = True

                        For s = 0 To DtSDe.Rows.Count - 1
                            If DtSDe.Rows(s).Item(0) = OldStrMSISDNDariNo Then
                                TboxDariNm.Text = DtSDe.Rows(s).Item(1)
                                Exit For
                            End If
                        Next
                        For t = 0 To DtRS.Rows.Count - 1
                            If DtRS.Rows(t).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtRS.Rows(t).Item(1)
                                Exit For
                            End If
                        Next
                    Case "7"
                        MSISDN_Isi("rs")
                        CBOMSIDNDari.DataSource = DtRS
                        CBOMSIDNDari.Text = OldStrMSISDNDariNo


                        MSISDN_Isi("rs2")
                        CBOMSIDNKe.DataSource = DtRS1
                        CBOMSIDNKe.Text = OldStrMSISDNKeNo
                        RBtn7.Checked = True

                        ' q and r are reused here from case "5". They are only loop counters, so
                        ' sharing them between cases has no effect.
                        For q = 0 To DtRS.Rows.Count - 1
                            If DtRS.Rows(q).Item(0) = OldStrMSISDNDariNo Then
                                TboxDariNm.Text = DtRS.Rows(q).Item(1)
                                Exit For
                            End If
                        Next
                        For r = 0 To DtRS1.Rows.Count - 1
                            If DtRS1.Rows(r).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtRS1.Rows(r).Item(1)
                                Exit For
                            End If
                        Next
                End Select
            End While
            ' Reached only when every row was read without error.
            myReader.Close()

        Catch myerror As Exception
            ' After the message, execution continues below. The connection is closed and bol is
            ' returned as it stood when the error occurred.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Closed outside the Try, so it runs whether or not the query succeeded.
        myConnection.Close()

        If bol = True Then
            ' Tool 2 is enabled only when a record was found, its dst is not "006", and intDelete
            ' equals 1. For example, dst "006" keeps the tool off whatever intDelete is, while a
            ' null dst read as "" with intDelete 1 turns it on.
            If OldStrdst <> "006" And NorneMexMod.intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        End If

        Me.Cursor = Cursors.Default
        ' Returned after the cursor is restored, so the wait cursor never outlives the call, even
        ' after an error.
        Return bol
    End Function
#End Region
End Class
