' Loads one dealer record from MySQL into the FrmSEV tab that is active, so the user can view or
' edit it. The active tab key picks both the table to query and the set of text boxes to fill. Key
' 0 reads master_sev_tld by branch and msisdn, while keys 1 and 2 read master_sev_sd and
' master_sev_rs and also match a parent number. Each loaded value is mirrored into form-level Old*
' fields shared with the rest of FrmSEV. The toolbar items are disabled first and item 2 is
' enabled again only after a row is read.
Imports MySql.Data.MySqlClient

Partial Public Class FrmSEV
    Inherits Form

    ''' <summary>
    ''' strbran and strhphone are the branch and number filters for every tab, and strhphone1 is the
    ''' parent number that tabs 1 and 2 match against msisdn_tld or msisdn_sd. If no row matches,
    ''' the text boxes and Old* fields keep whatever values they held before.
    ''' </summary>
    Public Sub Ptampil_SEV(ByVal strbran As String, ByVal strhphone As String, ByVal strhphone1 As String)
        Me.Cursor = Cursors.WaitCursor
        ' Toolbar items 1 and 2 start disabled, and only item 2 can be enabled again below, when a
        ' row is read and intDelete equals 1.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Dim MyConn As New MySqlConnection
        ' The connection comes from F_con using the shared server, user, password and main
        ' database fields, and it is opened inside the Try so a failed open is reported through
        ' the message box.
        MyConn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyConn.Open()
            Dim strCom As String = ""

            ' Any key other than 0, 1 or 2 leaves strCom empty, so no query runs and the form is
            ' left as it was.
            Select Case TabCtrl.ActiveTab.Key
                Case 0
                    strCom = "SELECT DISTINCT `name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`,`saldo`,`hrg_modal`,`bbq`,`bbq_rp` FROM `master_sev_tld` WHERE `branch`=@branch AND `msisdn`=@msisdn"
                Case 1
                    strCom = "SELECT DISTINCT `jenis`, `name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`,`saldo`,`hrg_modal`,`bbq`,`bbq_rp` FROM `master_sev_sd` WHERE `branch`=@branch AND `msisdn`=@msisdn AND `msisdn_tld`=@msisdn1"
                Case 2
                    strCom = "SELECT DISTINCT `jenis`, `name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`,`saldo`,`hrg_modal`,`bbq`,`bbq_rp` FROM `master_sev_rs` WHERE `branch`=@branch AND `msisdn`=@msisdn AND `msisdn_sd`=@msisdn1"
            End Select


            If strCom <> "" Then
                Dim MyComm As New MySqlCommand(strCom, MyConn)
                ' All three parameters are added for every query, although the tab 0 query
                ' references only @branch and @msisdn.
                MyComm.Parameters.AddWithValue("@branch", strbran)
                MyComm.Parameters.AddWithValue("@msisdn", strhphone)
                MyComm.Parameters.AddWithValue("@msisdn1", strhphone1)
                Dim myReader As MySqlDataReader = MyComm.ExecuteReader()
                ' Each row read overwrites the same controls and fields, so if several distinct
                ' rows match, the last one is what remains on screen.
                While myReader.Read()
                    Select Case TabCtrl.ActiveTab.Key
                        Case 0
                            OldStrTkode = strhphone
                            ' A NULL dt_born falls back to the current time, so the date picker
                            ' always gets a valid value.
                            OldDTPTBerdiri = If(IsDBNull(myReader("dt_born")), Now(), myReader.GetDateTime("dt_born"))
                            TBoxTNama.Text = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            TBoxTPemilik.Text = IIf(IsDBNull(myReader("owner")), "", myReader("owner"))
                            TBoxTAlamat.Text = IIf(IsDBNull(myReader("addr")), "", myReader("addr"))
                            TBoxTKota.Text = IIf(IsDBNull(myReader("city")), "", myReader("city"))
                            TBoxTPos.Text = IIf(IsDBNull(myReader("zip")), "", myReader("zip"))
                            TBoxTTlp.Text = IIf(IsDBNull(myReader("phone")), "", myReader("phone"))
                            TBoxTFax.Text = IIf(IsDBNull(myReader("fax")), "", myReader("fax"))
                            TBoxTWeb.Text = IIf(IsDBNull(myReader("website")), "", myReader("website"))
                            TBoxTEmail.Text = IIf(IsDBNull(myReader("email")), "", myReader("email"))
                            TBoxTPerson.Text = IIf(IsDBNull(myReader("person")), "", myReader("person"))
                            TBoxTHP.Text = IIf(IsDBNull(myReader("hp")), "", myReader("hp"))
                            ' A NULL hrg_modal, saldo, bbq or bbq_rp becomes 0D, and the decimals
                            ' are converted to text when assigned to the text boxes.
                            OldDecModal = If(IsDBNull(myReader("hrg_modal")), 0D, myReader.GetDecimal("hrg_modal"))
                            TBoxTModal.Text = OldDecModal
                            TBoxTSaldo.Text = If(IsDBNull(myReader("saldo")), 0D, myReader.GetDecimal("saldo"))
                            OldDecSAP = If(IsDBNull(myReader("bbq")), 0D, myReader.GetDecimal("bbq"))
                            OldDecSAR = If(IsDBNull(myReader("bbq_rp")), 0D, myReader.GetDecimal("bbq_rp"))
                            TBoxTSAP.Text = OldDecSAP
                            TBoxTSAR.Text = OldDecSAR

                            ' The code box shows the msisdn that was passed in, not a value read
                            ' from the row.
                            TBoxTKode.Text = OldStrTkode
                            DTPTBerdiri.Value = OldDTPTBerdiri
                            ' The Old* strings are taken from the text boxes after they are
                            ' filled, so a NULL column is stored as an empty string rather than as
                            ' DBNull.
                            OldStrTNama = TBoxTNama.Text
                            OldStrTalamat = TBoxTAlamat.Text
                            OldStrTKota = TBoxTKota.Text
                            OldStrTPos = TBoxTPos.Text
                            OldStrTTlp = TBoxTTlp.Text
                            OldStrTFax = TBoxTFax.Text
                            OldStrTWeb = TBoxTWeb.Text
                            OldStrTEmail = TBoxTEmail.Text
                            OldStrTPerson = TBoxTPerson.Text
                            OldStrTHP = TBoxTHP.Text

                        Case 1

                            OldStrSkode1 = strhphone1
                            OldStrSkode = strhphone
                            ' A NULL jenis defaults to "1". The value is kept only in OldStrSJenis
                            ' and is not shown in any control here.
                            OldStrSJenis = IIf(IsDBNull(myReader("jenis")), "1", myReader("jenis"))
                            OldDTPSBerdiri = If(IsDBNull(myReader("dt_born")), Now(), myReader.GetDateTime("dt_born"))
                            TBoxSNama.Text = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            TBoxSPemilik.Text = IIf(IsDBNull(myReader("owner")), "", myReader("owner"))
                            TBoxSAlamat.Text = IIf(IsDBNull(myReader("addr")), "", myReader("addr"))
                            TBoxSKota.Text = IIf(IsDBNull(myReader("city")), "", myReader("city"))
                            TBoxSPos.Text = IIf(IsDBNull(myReader("zip")), "", myReader("zip"))
                            TBoxSTlp.Text = IIf(IsDBNull(myReader("phone")), "", myReader("phone"))
                            TBoxSFax.Text = IIf(IsDBNull(myReader("fax")), "", myReader("fax"))
                            TBoxSWeb.Text = IIf(IsDBNull(myReader("website")), "", myReader("website"))
                            TBoxSEmail.Text = IIf(IsDBNull(myReader("email")), "", myReader("email"))
                            TBoxSPerson.Text = IIf(IsDBNull(myReader("person")), "", myReader("person"))
                            TBoxSHP.Text = IIf(IsDBNull(myReader("hp")), "", myReader("hp"))
                            OldDecModal = If(IsDBNull(myReader("hrg_modal")), 0D, myReader.GetDecimal("hrg_modal"))
                            TBoxSModal.Text = OldDecModal
                            TBoxSSaldo.Text = If(IsDBNull(myReader("saldo")), 0D, myReader.GetDecimal("saldo"))
                            OldDecSAP = If(IsDBNull(myReader("bbq")), 0D, myReader.GetDecimal("bbq"))
                            OldDecSAR = If(IsDBNull(myReader("bbq_rp")), 0D, myReader.GetDecimal("bbq_rp"))

                            TBoxSSap.Text = OldDecSAP
                            TBoxSSar.Text = OldDecSAR
                            TBoxSKode.Text = OldStrSkode
                            DTPSBerdiri.Value = OldDTPSBerdiri
                            OldStrSNama = TBoxSNama.Text
                            OldStrSalamat = TBoxSAlamat.Text
                            OldStrSKota = TBoxSKota.Text
                            OldStrSPos = TBoxSPos.Text
                            OldStrSTlp = TBoxSTlp.Text
                            OldStrSFax = TBoxSFax.Text
                            OldStrSWeb = TBoxSWeb.Text
                            OldStrSEmail = TBoxSEmail.Text
                            OldStrSPerson = TBoxSPerson.Text
                            OldStrSHP = TBoxSHP.Text

                            ' This selects the CBoxSTLD item whose last 15 characters, once
                            ' trimmed, equal the trimmed parent number. For example, an item
                            ' ending in "   081234567890" matches strhphone1 "081234567890". If
                            ' nothing matches, the combo text stays unchanged, and only the first
                            ' match is used because of Exit For.
                            For i = 0 To CBoxSTLD.Items.Count - 1
                                If OldStrSkode1.Trim = Microsoft.VisualBasic.Right(CBoxSTLD.Items.Item(i), 15).Trim Then
                                    CBoxSTLD.Text = CBoxSTLD.Items.Item(i)
                                    Exit For
                                End If
                            Next

                        Case 2

                            ' Tab 2 repeats the tab 1 steps for the master_sev_rs fields, and here
                            ' the parent number refers to the msisdn_sd column.
                            OldStrRkode1 = strhphone1
                            OldStrRkode = strhphone
                            OldStrRJenis = IIf(IsDBNull(myReader("jenis")), "1", myReader("jenis"))
                            OldDTPRBerdiri = If(IsDBNull(myReader("dt_born")), Now(), myReader.GetDateTime("dt_born"))
                            TBoxRNama.Text = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            TBoxRPemilik.Text = IIf(IsDBNull(myReader("owner")), "", myReader("owner"))
                            TBoxRAlamat.Text = IIf(IsDBNull(myReader("addr")), "", myReader("addr"))
                            TBoxRKota.Text = IIf(IsDBNull(myReader("city")), "", myReader("city"))
                            TBoxRPos.Text = IIf(IsDBNull(myReader("zip")), "", myReader("zip"))
                            TBoxRTlp.Text = IIf(IsDBNull(myReader("phone")), "", myReader("phone"))
                            TBoxRFax.Text = IIf(IsDBNull(myReader("fax")), "", myReader("fax"))
                            TBoxRWeb.Text = IIf(IsDBNull(myReader("website")), "", myReader("website"))
                            TBoxREmail.Text = IIf(IsDBNull(myReader("email")), "", myReader("email"))
                            TBoxRPerson.Text = IIf(IsDBNull(myReader("person")), "", myReader("person"))
                            TBoxRHP.Text = IIf(IsDBNull(myReader("hp")), "", myReader("hp"))
                            OldDecModal = If(IsDBNull(myReader("hrg_modal")), 0D, myReader.GetDecimal("hrg_modal"))
                            TBoxRModal.Text = OldDecModal
                            TBoxRSaldo.Text = If(IsDBNull(myReader("saldo")), 0D, myReader.GetDecimal("saldo"))
                            OldDecSAP = If(IsDBNull(myReader("bbq")), 0D, myReader.GetDecimal("bbq"))
                            OldDecSAR = If(IsDBNull(myReader("bbq_rp")), 0D, myReader.GetDecimal("bbq_rp"))

                            TBoxRSap.Text = OldDecSAP
                            TBoxRSar.Text = OldDecSAR
                            TBoxRKode.Text = OldStrRkode
                            DTPRBerdiri.Value = OldDTPRBerdiri
                            OldStrRNama = TBoxRNama.Text
                            OldStrRalamat = TBoxRAlamat.Text
                            OldStrRKota = TBoxRKota.Text
                            OldStrRPos = TBoxRPos.Text
                            OldStrRTlp = TBoxRTlp.Text
                            OldStrRFax = TBoxRFax.Text
                            OldStrRWeb = TBoxRWeb.Text
                            OldStrREmail = TBoxREmail.Text
                            OldStrRPerson = TBoxRPerson.Text
                            OldStrRHP = TBoxRHP.Text


                            ' This uses the same 15-character, trimmed suffix match as the tab 1
                            ' loop, applied to the CBoxRSD items.
                            For i = 0 To CBoxRSD.Items.Count - 1
                                If OldStrRkode1.Trim = Microsoft.VisualBasic.Right(CBoxRSD.Items.Item(i), 15).Trim Then
                                    CBoxRSD.Text = CBoxRSD.Items.Item(i)
                                    Exit For
                                End If
                            Next

                    End Select

                    ' boobaru is set to False only when at least one row is read, so a lookup with
                    ' no result leaves it unchanged.
                    boobaru = False
                    ' Toolbar item 2 is enabled again only when intDelete equals 1. Otherwise it
                    ' stays disabled from the start of the method.
                    If intDelete = 1 Then
                        TBarM.Tools.Item(2).SharedProps.Enabled = True
                    End If
                End While
                myReader.Close()
            End If
        Catch myerror As Exception
            ' Errors from opening the connection, running the query or reading the row are shown
            ' in a message box and not rethrown, so the steps below still run.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' The close runs after the Try whether or not an exception was caught, and the cursor is
        ' restored only after it.
        MyConn.Close()
        Me.Cursor = Cursors.Default
        ' Focus moves to the code box of tab 0 or tab 1, and for tab 2 it is left where it was.
        Select Case TabCtrl.ActiveTab.Key
            Case 0
                TBoxTKode.Select()
            Case 1
                TBoxSKode.Select()
            Case 2

        End Select

    End Sub
End Class
