Imports MySql.Data.MySqlClient

Partial Public Class FrmCus

    ''' <summary>
    ''' Enter moves on to the next field in tab order. Any other key enables Save once the field
    ''' differs from its snapshot, for a new record under intCreate and otherwise under intEdit.
    ''' </summary>
    Private Sub TBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp, TBoxNama.KeyUp, _
        CBoxKat.KeyUp, CBoxSales.KeyUp, CBoxWil.KeyUp, TBoxNPWP.KeyUp, TBoxAlamat.KeyUp, TBoxKota.KeyUp, TBoxPos.KeyUp, TBoxTlp.KeyUp, _
        TBoxFax.KeyUp, TBoxPerson.KeyUp, TBoxHP.KeyUp, TBoxWeb.KeyUp, TBoxEmail.KeyUp, TBoxPPemilik.KeyUp, TBoxPAlamat.KeyUp, _
        TBoxPKota.KeyUp, TBoxPPos.KeyUp, TBoxPTlp.KeyUp, TBoxPFax.KeyUp, TBoxPHP.KeyUp, TBoxPSIM.KeyUp, TBoxPTmp.KeyUp, CBoxPJk.KeyUp, _
        CBoxPAgama.KeyUp, TBoxPIbu.KeyUp, TBoxIDOpr.KeyUp, DTPGabung.KeyUp, DTPPTLhr.KeyUp, TBoxRTRW.KeyUp, TBoxKelurahan.KeyUp, _
        TBoxkecamatan.KeyUp, TBoxNorekGL.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(sender, True, True, True, True)
        Else
            PUbah(sender)
        End If
    End Sub

    Private Sub CBoxKat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxKat.SelectedIndexChanged, CBoxSales.SelectedIndexChanged
        PUbah(sender)
    End Sub

    ''' <summary>
    ''' DtWilayah holds the sales of each region, so choosing a region picks its sales.
    ''' </summary>
    Private Sub CBoxWil_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxWil.SelectedIndexChanged
        Dim strWil As String = Microsoft.VisualBasic.Left(CBoxWil.Text, 10).Trim
        For Each DTR As DataRow In DtWilayah.Rows
            If DTR.Item(0).ToString = strWil Then
                For p As Integer = 0 To CBoxSales.Items.Count - 1
                    If Microsoft.VisualBasic.Left(CBoxSales.Items(p).ToString, 5).Trim = DTR.Item(1).ToString Then
                        CBoxSales.SelectedIndex = p
                        Exit For
                    End If
                Next
                Exit For
            End If
        Next
        PUbah(sender)
    End Sub

    Private Sub PUbah(ByVal sender As Object)
        Dim strOld As String = ""
        Select Case CType(sender, Control).Name
            Case "TBoxKode" : strOld = OldStrkode
            Case "TBoxNama" : strOld = OldStrNama
            Case "CBoxKat" : strOld = OldStrKat
            Case "CBoxSales" : strOld = OldStrSales
            Case "CBoxWil" : strOld = OldStrWil
            Case "TBoxNPWP" : strOld = OldStrNPWP
            Case "TBoxAlamat" : strOld = OldStralamat
            Case "TBoxKota" : strOld = OldStrKota
            Case "TBoxPos" : strOld = OldStrPos
            Case "TBoxTlp" : strOld = OldStrTlp
            Case "TBoxFax" : strOld = OldStrFax
            Case "TBoxPerson" : strOld = OldStrPerson
            Case "TBoxHP" : strOld = OldStrHP
            Case "TBoxWeb" : strOld = OldStrWeb
            Case "TBoxEmail" : strOld = OldStrEmail
            Case "TBoxPPemilik" : strOld = OldStrPPemilik
            Case "TBoxPAlamat" : strOld = OldStrPAlamat
            Case "TBoxPKota" : strOld = OldStrPKota
            Case "TBoxPPos" : strOld = OldStrPPos
            Case "TBoxPTlp" : strOld = OldStrPTlp
            Case "TBoxPFax" : strOld = OldStrPFax
            Case "TBoxPHP" : strOld = OldStrPHP
            Case "TBoxPSIM" : strOld = OldStrPSIM
            Case "TBoxPTmp" : strOld = OldStrPTmp
            Case "CBoxPJk" : strOld = OldStrPJK
            Case "CBoxPAgama" : strOld = OldStrPAgama
            Case "TBoxPIbu" : strOld = OldStrPIbu
            Case "TBoxIDOpr" : strOld = OldStrIDOpr
            Case "TBoxRTRW" : strOld = OldStrRtrw
            Case "TBoxKelurahan" : strOld = OldStrKelurahan
            Case "TBoxkecamatan" : strOld = OldStrKecamatan
            Case "TBoxNorekGL" : strOld = OldStrnorekGL
            Case "DTPGabung" : strOld = OldDtpGabung.ToShortDateString
            Case "DTPPTLhr" : strOld = OldDtPTLhr.ToShortDateString
        End Select
        Dim strNew As String = CType(sender, Control).Text
        If TypeOf sender Is DateTimePicker Then strNew = CType(sender, DateTimePicker).Value.ToShortDateString
        ' The combos are compared by the code PSaved stores: sales the first 5 characters,
        ' category the last 10 ("0" when blank) and region the first 10.
        If sender Is CBoxSales Then strNew = Microsoft.VisualBasic.Left(CBoxSales.Text, 5).Trim
        If sender Is CBoxKat Then strNew = Microsoft.VisualBasic.Right(CBoxKat.Text, 10).Trim
        If sender Is CBoxKat And strNew = "" Then strNew = "0"
        If sender Is CBoxWil Then strNew = Microsoft.VisualBasic.Left(CBoxWil.Text, 10).Trim
        If strNew <> strOld Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads one customer of the branch and its service numbers into the fields, and snapshots
    ''' the values PSaved compares against.
    ''' </summary>
    Sub ptampil2(ByVal strkey As String)
        Dim dbcon As New MySqlConnection
        dbcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        DtSev.Rows.Clear()
        Try
            dbcon.Open()
            myCommand = New MySqlCommand("SELECT * FROM `master_customer` WHERE `code`=@code and `branch`=@branch", dbcon)
            myCommand.Parameters.AddWithValue("@code", strkey)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim rd As MySqlDataReader = myCommand.ExecuteReader
            If rd.Read Then
                Dim F = Function(strcol As String) IIf(IsDBNull(rd(strcol)), "", rd(strcol)).ToString
                TBoxKode.Text = F("code")
                TBoxNama.Text = F("name")
                TBoxAlamat.Text = F("addr")
                TBoxRTRW.Text = F("rtrw")
                TBoxKelurahan.Text = F("kelurahan")
                TBoxkecamatan.Text = F("kecamatan")
                TBoxKota.Text = F("city")
                TBoxPos.Text = F("zip")
                TBoxTlp.Text = F("phone")
                TBoxFax.Text = F("fax")
                TBoxWeb.Text = F("website")
                TBoxEmail.Text = F("email")
                TBoxPerson.Text = F("person")
                TBoxHP.Text = F("hp")
                TBoxNPWP.Text = F("npwp")
                OldStrKat = IIf(F("category") = "", "0", F("category"))
                OldStrSales = F("sales")
                OldStrWil = F("wilayah")
                CBoxKat.Text = ""
                For Each strItem As String In CBoxKat.Items
                    If Microsoft.VisualBasic.Right(strItem, 10).Trim = OldStrKat Then CBoxKat.Text = strItem
                Next
                CBoxWil.Text = ""
                For Each strItem As String In CBoxWil.Items
                    If Microsoft.VisualBasic.Left(strItem, 10).Trim = OldStrWil Then CBoxWil.Text = strItem
                Next
                ' Set after the region, whose choice picks that region's sales.
                CBoxSales.Text = ""
                For Each strItem As String In CBoxSales.Items
                    If Microsoft.VisualBasic.Left(strItem, 5).Trim = OldStrSales Then CBoxSales.Text = strItem
                Next
                DTPGabung.Value = IIf(IsDBNull(rd("dt_gabung")), Now.Date, rd("dt_gabung"))
                TBoxPPemilik.Text = F("owner_name")
                TBoxPAlamat.Text = F("owner_addr")
                TBoxPKota.Text = F("owner_city")
                TBoxPPos.Text = F("owner_zip")
                TBoxPTlp.Text = F("owner_phone")
                TBoxPFax.Text = F("owner_fax")
                TBoxPHP.Text = F("owner_hp")
                TBoxPSIM.Text = F("owner_sim")
                TBoxPTmp.Text = F("owner_placeB")
                DTPPTLhr.Value = IIf(IsDBNull(rd("owner_dateB")), Now.Date, rd("owner_dateB"))
                CBoxPJk.Text = F("owner_sex")
                CBoxPAgama.Text = F("owner_religion")
                TBoxPIbu.Text = F("owner_mother")
                TBoxIDOpr.Text = F("Operator_Id")
                OldStrIsatSvr = IIf(F("isat_server") = "1", "1", "0")
                ChkServer.Checked = (OldStrIsatSvr = "1")
                OldStrHarga = F("price_plan")
                CboHarga.Text = ""
                For Each Row As DataRow In Dtprice.Rows
                    If Row(1).ToString = OldStrHarga Then
                        CboHarga.Text = Row(0)
                        Exit For
                    End If
                Next
                TBoxNorekGL.Text = F("rek_piutang_dagang")

                OldStrkode = TBoxKode.Text
                OldStrNama = TBoxNama.Text
                OldStralamat = TBoxAlamat.Text
                OldStrRtrw = TBoxRTRW.Text
                OldStrKelurahan = TBoxKelurahan.Text
                OldStrKecamatan = TBoxkecamatan.Text
                OldStrKota = TBoxKota.Text
                OldStrPos = TBoxPos.Text
                OldStrTlp = TBoxTlp.Text
                OldStrFax = TBoxFax.Text
                OldStrWeb = TBoxWeb.Text
                OldStrEmail = TBoxEmail.Text
                OldStrPerson = TBoxPerson.Text
                OldStrHP = TBoxHP.Text
                OldStrNPWP = TBoxNPWP.Text
                OldDtpGabung = DTPGabung.Value
                OldStrPPemilik = TBoxPPemilik.Text
                OldStrPAlamat = TBoxPAlamat.Text
                OldStrPKota = TBoxPKota.Text
                OldStrPPos = TBoxPPos.Text
                OldStrPTlp = TBoxPTlp.Text
                OldStrPFax = TBoxPFax.Text
                OldStrPHP = TBoxPHP.Text
                OldStrPSIM = TBoxPSIM.Text
                OldStrPTmp = TBoxPTmp.Text
                OldDtPTLhr = DTPPTLhr.Value
                OldStrPJK = CBoxPJk.Text
                OldStrPAgama = CBoxPAgama.Text
                OldStrPIbu = TBoxPIbu.Text
                OldStrIDOpr = TBoxIDOpr.Text
                OldStrnorekGL = TBoxNorekGL.Text
                boobaru = False
                If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
            End If
            rd.Close()

            ' The service numbers show their type by the name DtSJenis gives the stored code.
            myCommand = New MySqlCommand("SELECT `jenis`,`msisdn1`,`msisdn2` FROM `master_customer_sev` WHERE `branch`=@branch and `cd_cust`=@code ORDER BY `msisdn1`", dbcon)
            myCommand.Parameters.AddWithValue("@code", strkey)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rd = myCommand.ExecuteReader
            While rd.Read
                Dim DR As DataRow = DtSev.NewRow
                DR(0) = DtSev.Rows.Count + 1
                DR(1) = IIf(IsDBNull(rd("jenis")), "", rd("jenis"))
                For Each RowJ As DataRow In DtSJenis.Rows
                    If RowJ(1).ToString = DR(1).ToString Then DR(1) = RowJ(0)
                Next
                DR(2) = IIf(IsDBNull(rd("msisdn1")), "", rd("msisdn1"))
                DR(3) = IIf(IsDBNull(rd("msisdn2")), "", rd("msisdn2"))
                DR(4) = 0
                DR(5) = 0
                DR(6) = DR(2)
                DR(7) = DR(3)
                DtSev.Rows.Add(DR)
            End While
            rd.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        dbcon.Close()
    End Sub

End Class
