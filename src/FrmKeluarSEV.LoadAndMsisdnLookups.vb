' Loads this form's lookup lists from MySQL and answers balance and cost queries for the MSISDN
' typed or picked in CBOMSIDNDari. On load, six DataTables get positional columns and go into
' DsCons, the branch list is read into DtBra, MSISDN_Isi fills the TLD and SD lists, and three
' combos are bound to DtBra, DtTLD and DtSDe. MSISDN_Isi, MSISDN_stok and Fmodal each open a local
' connection from the shared server settings, share the class-level mySQL and myCommand fields,
' and read the branch from NorneMexMod.strgbra. Which table or filter they use depends on a kind
' string or on which of RBtn1 to RBtn7 is checked, so callers must set those controls and
' CBOMSIDNDari's text first. Errors are shown in a message box and leave a table partly filled or
' a result at 0.
Partial Public Class FrmKeluarSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the lookup tables before MSISDN_Isi runs, because MSISDN_Isi fills rows by column
    ''' position. Then sets toolbar state, tooltips and the new transaction number, loads and binds
    ''' the lists, and resets the Old* fields.
    ''' </summary>
    Private Sub FrmKeluarSEV_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "sinsev")
        TBarM.Tools(1).SharedProps.Enabled = False      'Save
        TBarM.Tools(2).SharedProps.Enabled = False      'Delete
        ' Print stays available when either the preview flag or the print flag in NorneMexMod
        ' equals 1; any other value for both disables it.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True   'Print
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If


        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf &
                    "<INPUT NO. Mutasi> untuk panggil Transaksi Mutasi Voucher Elektronik yang sudah ada" & vbCrLf &
                    "<RightMouse> or <F1> Daftar No. Mutasi ")
        TTips.SetToolTip(Cboke, "Pilih Cabang Tujuan")
        boobaru = True
        ' Clears any error markers the ErrorProvider still shows on controls.
        ErrProv.Clear()
        ' The text that ObteNiaTra.F_formcode returns for form code WKS is shown in TBoxCons.
        strformcode = "WKS"
        Dim F_consec As New ObteNiaTra
        TBoxCons.Text = F_consec.F_formcode(strformcode)

        ' A DataColumn object can belong to only one DataTable, so each table gets its own column
        ' instances even where captions repeat. The columns get captions but no names, so all
        ' later reads and writes go by position.
        Dim DtCol1 As New DataColumn
        Dim DtCol2 As New DataColumn
        Dim DtCol3 As New DataColumn
        Dim DtColTld1 As New DataColumn
        Dim DtColTld2 As New DataColumn
        Dim DtCol4 As New DataColumn
        Dim DtCol41 As New DataColumn
        Dim DtCol6 As New DataColumn
        Dim DtCol7 As New DataColumn
        Dim DtCol71 As New DataColumn
        Dim DtCol9 As New DataColumn
        Dim DtCol5 As New DataColumn
        Dim DtCol51 As New DataColumn
        Dim DtCol8 As New DataColumn
        Dim DtColRS1 As New DataColumn
        Dim DtColRS2 As New DataColumn
        Dim DtColRS3 As New DataColumn

        DtCol1.Caption = "Code"
        DtCol2.Caption = "Nama"
        DtCol3.Caption = "Cabang"

        DtColTld1.Caption = "TLD"
        DtColTld2.Caption = "Nama"

        DtCol4.Caption = "SDe"
        DtCol41.Caption = "Nama"
        DtCol6.Caption = "TLD"

        DtCol7.Caption = "SD"
        DtCol71.Caption = "Nama"
        DtCol9.Caption = "TLD"

        DtCol5.Caption = "RS"
        DtCol51.Caption = "Nama"
        DtCol8.Caption = "SD"

        DtColRS1.Caption = "RS"
        DtColRS2.Caption = "Nama"
        DtColRS3.Caption = "SD"

        ' DtCol2 (Nama) is added before DtCol1 (Code), so in DtBra position 0 holds the branch
        ' name, 1 the code and 2 the branch1 value. The reader loop and the Cboke widths below
        ' rely on this order.
        DtBra.Columns.Add(DtCol2)
        DtBra.Columns.Add(DtCol1)
        DtBra.Columns.Add(DtCol3)
        DsCons.Tables.Add(DtBra)

        DtTLD.Columns.Add(DtColTld1)
        DtTLD.Columns.Add(DtColTld2)
        DsCons.Tables.Add(DtTLD)

        ' In the SD and RS tables position 0 is the MSISDN, 1 the name and 2 the parent MSISDN:
        ' TLD for SD rows, SD for RS rows.
        DtSDe.Columns.Add(DtCol4)
        DtSDe.Columns.Add(DtCol41)
        DtSDe.Columns.Add(DtCol6)
        DsCons.Tables.Add(DtSDe)

        DtSDe1.Columns.Add(DtCol7)
        DtSDe1.Columns.Add(DtCol71)
        DtSDe1.Columns.Add(DtCol9)
        DsCons.Tables.Add(DtSDe1)

        DtRS.Columns.Add(DtCol5)
        DtRS.Columns.Add(DtCol51)
        DtRS.Columns.Add(DtCol8)
        DsCons.Tables.Add(DtRS)

        DtRS1.Columns.Add(DtColRS1)
        DtRS1.Columns.Add(DtColRS2)
        DtRS1.Columns.Add(DtColRS3)
        DsCons.Tables.Add(DtRS1)

        ' Load uses the class-level mycn field, while the helper methods below each declare a
        ' local connection.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            Dim DtRBra As MySql.Data.MySqlClient.MySqlDataReader
            'Cabang Ke
            mycn.Open()
            ' Lists branches whose branch column equals the user's branch NorneMexMod.strgbra,
            ' ordered by name.
            mySQL = "select `name`,`code`,`branch1` from `master_branch` where `branch`=@branch order by `name`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            DtRBra = myCommand.ExecuteReader
            While DtRBra.Read()

                Dim BrNa, BrCo, BrBr As String
                ' Null columns become empty strings, so DtBra rows never hold DBNull.
                BrNa = IIf(IsDBNull(DtRBra.Item("name")) = True, "", DtRBra.Item("name"))
                BrCo = IIf(IsDBNull(DtRBra.Item("code")) = True, "", DtRBra.Item("code"))
                ' When branch1 is null, the branch's own code is used in its place. A row with
                ' code "B02" and no branch1 gets "B02" in position 2.
                BrBr = IIf(IsDBNull(DtRBra.Item("branch1")) = True, BrCo, DtRBra.Item("branch1"))
                Dim MyRow As DataRow = DtBra.NewRow
                MyRow.Item(0) = BrNa
                MyRow.Item(1) = BrCo
                MyRow.Item(2) = BrBr
                DtBra.Rows.Add(MyRow)
            End While
            DtRBra.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' The close sits outside the Try, so the connection is closed whether the read finished or
        ' the error message was shown.
        mycn.Close()
        ' Fills DtTLD and DtSDe before they are bound below. Whether the SD list is narrowed here
        ' depends on RBtn1 and on CBOMSIDNDari's text at this moment, since RBtn1 is only set
        ' checked at the end of Load.
        MSISDN_Isi("tld")
        MSISDN_Isi("sd")
        Cboke.DataSource = DtBra
        Cboke.DisplayLayout.Bands(0).Columns(0).Width = 250
        Cboke.DisplayLayout.Bands(0).Columns(1).Width = 50
        ' The branch1 column stays in the data source but is hidden, so the dropdown shows only
        ' the name and the code.
        Cboke.DisplayLayout.Bands(0).Columns(2).Hidden = True

        ' Only DtTLD and DtSDe are bound here. DtSDe1, DtRS and DtRS1 are filled by MSISDN_Isi but
        ' are not bound in this method.
        CBOMSIDNDari.DataSource = DtTLD
        CBOMSIDNDari.DisplayLayout.Bands(0).Columns(0).Width = 100
        CBOMSIDNDari.DisplayLayout.Bands(0).Columns(1).Width = 220

        CBOMSIDNKe.DataSource = DtSDe
        CBOMSIDNKe.DisplayLayout.Bands(0).Columns(0).Width = 100
        CBOMSIDNKe.DisplayLayout.Bands(0).Columns(1).Width = 220

        OldStrdst = ""
        OldstrJenis = ""
        OldStrNo = ""
        OldstrKe = ""
        OldstrKet = ""
        OldDTPTgl = Now
        OldDTPTopUp = Now
        ' Builds an HHmm string by padding each part to two digits. At 9:05, "0"&"9" and "0"&"5"
        ' give "0905". At 14:30, "014" and "030" are cut to their two right characters, giving
        ' "1430".
        OldStrJam = Strings.Right("0" & Now.Hour, 2) & Strings.Right("0" & Now.Minute, 2)
        OldDecJlh = 0
        OldTupNoRef = ""
        OldStrMSISDNDariNo = ""
        OldStrMSISDNKeNo = ""
        OldDecModal = 0
        OldKeBra = ""

        RBtn1.Checked = True

    End Sub

    ''' <summary>
    ''' Reloads one lookup table, chosen by strjenis, from the branch's master_sev tables. Each case
    ''' clears its target table first, so a call replaces the earlier contents. The sd1 and sd2
    ''' cases share DtSDe1, and rs and rs1 share DtRS, so the last of those calls decides what the
    ''' table holds. An unrecognised strjenis opens and closes the connection without touching any
    ''' table.
    ''' </summary>
    Public Sub MSISDN_Isi(ByVal strjenis As String)
        ' The New connection is replaced on the next assignment by the one F_con returns. This
        ' local variable hides the class-level mycn.
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection          'Koneksi server
        Dim strNo, strTLD, strName As String
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim DtRCod As MySql.Data.MySqlClient.MySqlDataReader
        Dim DtNRow As DataRow
        Try
            'LOAD MSISDN bagian TLD
            mycn.Open()
            mySQL = ""
            Select Case strjenis
                Case "tld"
                    DtTLD.Rows.Clear()
                    mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()
                        strName = IIf(IsDBNull(DtRCod.Item("name")) = True, "", DtRCod.Item("name"))
                        strNo = IIf(IsDBNull(DtRCod.Item("msisdn")) = True, "", DtRCod.Item("msisdn"))

                        DtNRow = DtTLD.NewRow
                        DtNRow.Item(0) = strNo
                        DtNRow.Item(1) = strName
                        DtTLD.Rows.Add(DtNRow)
                    End While
                    DtRCod.Close()
                Case "sd"
                    DtSDe.Rows.Clear()
                    ' Only SD rows with jenis '1' are listed here. The sd1 case reads the same
                    ' rows but never filters them.
                    mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch and `jenis`='1'"
                    ' The list is narrowed to SD numbers under the chosen TLD only when RBtn1 is
                    ' checked and CBOMSIDNDari is not blank. For example, with RBtn1 checked and
                    ' "0811" entered, only SD rows whose msisdn_tld is "0811" are kept.
                    If RBtn1.Checked = True Then
                        If CBOMSIDNDari.Text.Trim <> "" Then
                            mySQL += " and msisdn_tld=@msisdn"
                        End If
                    End If
                    mySQL += " order by `name`"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    ' @msisdn is bound on every run of this case, but it only changes the result
                    ' when the clause above was appended.
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()

                        ' strTLD holds the parent TLD number, which goes to position 2.
                        strTLD = IIf(IsDBNull(DtRCod.Item("msisdn_tld")) = True, "", DtRCod.Item("msisdn_tld"))
                        strName = IIf(IsDBNull(DtRCod.Item("name")) = True, "", DtRCod.Item("name"))
                        strNo = IIf(IsDBNull(DtRCod.Item("msisdn")) = True, "", DtRCod.Item("msisdn"))

                        DtNRow = DtSDe.NewRow
                        DtNRow.Item(0) = strNo
                        DtNRow.Item(1) = strName
                        DtNRow.Item(2) = strTLD
                        DtSDe.Rows.Add(DtNRow)

                    End While
                    DtRCod.Close()
                ' Reads the same jenis '1' rows as the sd case, but never filters them and writes
                ' them to DtSDe1 instead of DtSDe.
                Case "sd1"
                    DtSDe1.Rows.Clear()
                    mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch and `jenis`='1'"
                    mySQL += " order by `name`"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()

                        strTLD = IIf(IsDBNull(DtRCod.Item("msisdn_tld")) = True, "", DtRCod.Item("msisdn_tld"))
                        strName = IIf(IsDBNull(DtRCod.Item("name")) = True, "", DtRCod.Item("name"))
                        strNo = IIf(IsDBNull(DtRCod.Item("msisdn")) = True, "", DtRCod.Item("msisdn"))

                        DtNRow = DtSDe1.NewRow
                        DtNRow.Item(0) = strNo
                        DtNRow.Item(1) = strName
                        DtNRow.Item(2) = strTLD
                        DtSDe1.Rows.Add(DtNRow)

                    End While
                    DtRCod.Close()
                ' Loads jenis '2' SD rows into DtSDe1, narrowed by the TLD in CBOMSIDNDari only
                ' when RBtn4 is checked and that text is not blank.
                Case "sd2"
                    DtSDe1.Rows.Clear()
                    mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch and `jenis`='2'"
                    If RBtn4.Checked = True Then
                        If CBOMSIDNDari.Text.Trim <> "" Then
                            mySQL += " and msisdn_tld=@msisdn"
                        End If
                    End If
                    mySQL += " order by `name`"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()

                        strTLD = IIf(IsDBNull(DtRCod.Item("msisdn_tld")) = True, "", DtRCod.Item("msisdn_tld"))
                        strName = IIf(IsDBNull(DtRCod.Item("name")) = True, "", DtRCod.Item("name"))
                        strNo = IIf(IsDBNull(DtRCod.Item("msisdn")) = True, "", DtRCod.Item("msisdn"))

                        DtNRow = DtSDe1.NewRow
                        DtNRow.Item(0) = strNo
                        DtNRow.Item(1) = strName
                        DtNRow.Item(2) = strTLD
                        DtSDe1.Rows.Add(DtNRow)

                    End While
                    DtRCod.Close()
                ' RS rows link to their parent through msisdn_sd, which goes to position 2. The
                ' filter applies only when RBtn2 is checked and CBOMSIDNDari is not blank.
                Case "rs"
                    DtRS.Rows.Clear()
                    mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch and `jenis`='1'"
                    If RBtn2.Checked = True Then
                        If CBOMSIDNDari.Text.Trim <> "" Then
                            mySQL += " and msisdn_sd=@msisdn"
                        End If
                    End If
                    mySQL += " order by `name`"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()

                        ' strTLD is reused here for the parent SD number.
                        strTLD = IIf(IsDBNull(DtRCod.Item("msisdn_sd")) = True, "", DtRCod.Item("msisdn_sd"))
                        strName = IIf(IsDBNull(DtRCod.Item("name")) = True, "", DtRCod.Item("name"))
                        strNo = IIf(IsDBNull(DtRCod.Item("msisdn")) = True, "", DtRCod.Item("msisdn"))

                        DtNRow = DtRS.NewRow
                        DtNRow.Item(0) = strNo
                        DtNRow.Item(1) = strName
                        DtNRow.Item(2) = strTLD
                        DtRS.Rows.Add(DtNRow)

                    End While
                    DtRCod.Close()
                ' Loads jenis '2' RS rows into DtRS, filtered only when RBtn6 is checked. This
                ' overwrites any list the rs case left in DtRS.
                Case "rs1"
                    DtRS.Rows.Clear()
                    mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch and `jenis`='2'"
                    If RBtn6.Checked = True Then
                        If CBOMSIDNDari.Text.Trim <> "" Then
                            mySQL += " and msisdn_sd=@msisdn"
                        End If
                    End If
                    mySQL += " order by `name`"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()

                        strTLD = IIf(IsDBNull(DtRCod.Item("msisdn_sd")) = True, "", DtRCod.Item("msisdn_sd"))
                        strName = IIf(IsDBNull(DtRCod.Item("name")) = True, "", DtRCod.Item("name"))
                        strNo = IIf(IsDBNull(DtRCod.Item("msisdn")) = True, "", DtRCod.Item("msisdn"))

                        DtNRow = DtRS.NewRow
                        DtNRow.Item(0) = strNo
                        DtNRow.Item(1) = strName
                        DtNRow.Item(2) = strTLD
                        DtRS.Rows.Add(DtNRow)

                    End While
                    DtRCod.Close()
                ' Loads all jenis '2' RS rows, unfiltered, into DtRS1, which no other case
                ' touches.
                Case "rs2"
                    DtRS1.Rows.Clear()
                    mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch and `jenis`='2'"
                    mySQL += " order by `name`"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()

                        strTLD = IIf(IsDBNull(DtRCod.Item("msisdn_sd")) = True, "", DtRCod.Item("msisdn_sd"))
                        strName = IIf(IsDBNull(DtRCod.Item("name")) = True, "", DtRCod.Item("name"))
                        strNo = IIf(IsDBNull(DtRCod.Item("msisdn")) = True, "", DtRCod.Item("msisdn"))

                        DtNRow = DtRS1.NewRow
                        DtNRow.Item(0) = strNo
                        DtNRow.Item(1) = strName
                        DtNRow.Item(2) = strTLD
                        DtRS1.Rows.Add(DtNRow)

                    End While
                    DtRCod.Close()
            End Select

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
    End Sub
    ''' <summary>
    ''' Returns the saldo of the number in CBOMSIDNDari from the TLD, SD or RS table chosen by
    ''' strjenis, limited to the user's branch. The result stays 0 when no row matches, when saldo
    ''' is null, when strjenis is not one of the three cases, or when the query fails. If several
    ''' rows match, the loop keeps overwriting the result, so the last row read wins.
    ''' </summary>
    Public Function MSISDN_stok(ByVal strjenis As String) As Decimal
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection          'Koneksi server
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim DtRCod As MySql.Data.MySqlClient.MySqlDataReader

        MSISDN_stok = 0
        Try
            mycn.Open()
            mySQL = ""
            Select Case strjenis
                Case "tld"
                    ' The TLD lookup has no jenis condition, while the SD and RS lookups accept
                    ' only jenis '1'.
                    mySQL = "select `saldo` from `master_sev_tld` where `branch`=@branch and msisdn=@msisdn"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()
                        ' IIf evaluates both branches, so the item is always read. Only the chosen
                        ' value, 0 or the saldo, is converted to Decimal on assignment.
                        MSISDN_stok = IIf(IsDBNull(DtRCod.Item("saldo")) = True, 0, DtRCod.Item("saldo"))
                    End While
                    DtRCod.Close()

                Case "sd"
                    mySQL = "select `saldo` from `master_sev_sd` where `branch`=@branch and msisdn=@msisdn and `jenis`='1'"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()
                        MSISDN_stok = IIf(IsDBNull(DtRCod.Item("saldo")) = True, 0, DtRCod.Item("saldo"))
                    End While
                    DtRCod.Close()
                Case "rs"
                    mySQL = "select `saldo` from `master_sev_rs` where `branch`=@branch and msisdn=@msisdn and `jenis`='1'"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    DtRCod = myCommand.ExecuteReader
                    While DtRCod.Read()
                        MSISDN_stok = IIf(IsDBNull(DtRCod.Item("saldo")) = True, 0, DtRCod.Item("saldo"))
                    End While
                    DtRCod.Close()
            End Select

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
    End Function
    ''' <summary>
    ''' Returns hrg_modal for the trimmed CBOMSIDNDari number from the table picked by the checked
    ''' radio button, using the first row in name order. It returns 0 when no row matches, when the
    ''' value is null, or when the query fails.
    ''' </summary>
    Public Function Fmodal() As Decimal
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection          'Koneksi server
        Fmodal = 0
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim DtRCod As MySql.Data.MySqlClient.MySqlDataReader
        Try
            mycn.Open()
            mySQL = ""
            ' The three checks run in order and each can overwrite mySQL, so if more than one were
            ' true the later table would win: RS over SD over TLD. If none of RBtn1 to RBtn7 is
            ' checked, mySQL stays empty.
            If RBtn1.Checked = True Or RBtn4.Checked = True Then
                mySQL = "select `hrg_modal` from `master_sev_tld` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            If RBtn2.Checked = True Or RBtn3.Checked = True Or RBtn5.Checked = True Or RBtn6.Checked = True Then
                ' Unlike MSISDN_stok, these queries have no jenis condition, so any row for the
                ' number in the branch can match.
                mySQL = "select `hrg_modal` from `master_sev_sd` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            If RBtn7.Checked = True Then
                mySQL = "select `hrg_modal` from `master_sev_rs` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If

            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' The number is trimmed here, whereas MSISDN_Isi and MSISDN_stok pass
            ' CBOMSIDNDari.Text unchanged.
            myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text.Trim)
            DtRCod = myCommand.ExecuteReader
            While DtRCod.Read()
                Fmodal = IIf(IsDBNull(DtRCod.Item("hrg_modal")) = True, 0, DtRCod.Item("hrg_modal"))
                ' Exit While stops after the first row, so with several matches the row that sorts
                ' first by name decides the result.
                Exit While
            End While
            DtRCod.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
    End Function
End Class
