' Fills the source pickers on the goods-receipt form and computes a product's stock figure from
' MySQL data. P_cons reads StrTipe and the two RBtnJnsSrn radio buttons, loads matching constants
' into DtCons and binds them to CboCons, then calls P_Dari. P_Dari uses the chosen CboDari row, or
' the code of the selected constant, to bind CboDari1 to either DtBra or DtSup and sets which
' pickers are editable. C_stok finds the period that holds DTPTgl's date, runs P_masuk and
' P_keluar, and reads the product's value from DtPersediaanGlobal.
Imports MySql.Data.MySqlClient

Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    Public Sub P_cons()
        ' With no type chosen, focus returns to CboTipe and nothing is loaded.
        If StrTipe = "" Then
            CboTipe.Focus()
            Exit Sub
        ElseIf StrTipe = "001" Then 'Pengadaan Barang
            GridMasuk.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Else
            GridMasuk.DisplayLayout.Bands(0).Columns(4).Hidden = False
        End If
        Dim new_con As New MySqlConnection
        new_con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        CboCons.Enabled = False

        Try
            new_con.Open()
            Dim strcode, strcons, strname As String, dr1 As MySqlDataReader
            ' Cleared so that repeated calls replace the list rather than add to it.
            DtCons.Rows.Clear()

            mySQL = "select `constanta`, `name`,`code` from `master_transaction` where "

            If RBtnJnsSrn1.Checked = True Then
                Select Case StrTipe
                    Case "001" 'Pengadaan Barang
                        mySQL &= "`code`='POF'"
                    ' String ranges compare by text, which matches numeric order for three-digit
                    ' zero-padded codes: "004" falls in "002" To "006", while "007" goes to Case
                    ' Else.
                    Case "002" To "006", "008" To "011"
                        mySQL &= "`code`='WKB'"
                    Case "012" 'Retur Penjualan
                        CboCons.Enabled = True
                        mySQL &= "`code`='POF' or `code`='WSO'"
                    Case Else
                        mySQL &= "`code`='MMM'"
                End Select
            End If

            If RBtnJnsSrn2.Checked = True Then
                Select Case StrTipe
                    Case "001" 'Pengadaan Barang
                        mySQL &= "`code`='POF'"
                    Case "002", "003" 'Retur Pelanggan, Penjualan,
                        mySQL &= "`code`='WKS'"
                    Case Else
                        mySQL &= "`code`='MMM'"
                End Select
            End If

            mySQL &= " order by `constanta`"
            myCommand = New MySqlCommand(mySQL, new_con)
            dr1 = myCommand.ExecuteReader

            While dr1.Read
                strcons = IIf(IsDBNull(dr1!constanta), "", dr1!constanta)
                strname = IIf(IsDBNull(dr1!name), "", dr1!name)
                strcode = IIf(IsDBNull(dr1!code), "", dr1!code)
                Dim DtRow As DataRow = DtCons.NewRow
                DtRow(0) = strcons
                DtRow(1) = strname
                DtRow(2) = strcode
                DtCons.Rows.Add(DtRow)
            End While

            dr1.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closed after the Try, so this also runs when the query failed and DtCons is still bound,
        ' possibly empty.
        new_con.Close()
        CboCons.DataSource = DtCons
        CboCons.DisplayLayout.Bands(0).Columns(0).Width = 60
        CboCons.DisplayLayout.Bands(0).Columns(1).Width = 200
        If StrTipe = "010" Then CboCons.Enabled = True

        ' Selects the first constant before P_Dari runs, because type "012" reads CboCons.Text
        ' there.
        If DtCons.Rows.Count > 0 Then CboCons.Text = DtCons.Rows(0).Item(0)
        P_Dari()
    End Sub

    Public Sub P_Dari()
        If CboDari.Text = "" And DtDari.Rows.Count > 0 Then CboDari.Text = DtDari.Rows(0).Item(0)
        Dim strdari As String = ""
        For q As Integer = 0 To DtDari.Rows.Count - 1
            ' The 1-based row index becomes the source key: row 0 gives "1" (DtBra) and row 1
            ' gives "2" (DtSup). Any later row, or no match, leaves a key that matches no case
            ' below, so CboDari1 keeps its current source.
            If CboDari.Text = DtDari.Rows(q).Item(0) Then strdari = q + 1 : Exit For
        Next
        Dim strcons As String
        If RBtnJnsSrn1.Checked = True Then
            If StrTipe = "001" Then
                strdari = "2"
                CboDari1.Enabled = False
            Else
                CboDari1.Enabled = True
            End If
            If StrTipe = "012" Then
                strcons = ""
                For q As Integer = 0 To DtCons.Rows.Count - 1
                    If CboCons.Text = DtCons.Rows(q).Item(0) Then strcons = DtCons.Rows(q).Item(2) : Exit For
                Next
                ' Only POF and SOP change the key. Any other code, such as WSO, keeps the value
                ' taken from CboDari.
                Select Case strcons
                    Case "POF"
                        strdari = "2"
                    Case "SOP"
                        strdari = "1"
                End Select
                CboDari1.Enabled = False
            Else
                CboDari1.Enabled = True
            End If
        End If
        If RBtnJnsSrn2.Checked = True Then
            If StrTipe = "001" Then
                strdari = "2"
            Else
                strdari = "1"
            End If
            CboDari1.Enabled = False
        End If

        Select Case strdari
            Case "1"
                CboDari1.DataSource = DtBra
            Case "2"
                CboDari1.DataSource = DtSup
        End Select

        CboDari1.DisplayLayout.Bands(0).Columns(0).Width = 220
        CboDari1.DisplayLayout.Bands(0).Columns(1).Width = 50

        ' The final enabled state is settled from here on, so the Enabled values set above do not
        ' carry past this point.
        CboDari.Enabled = True
        CboDari1.Enabled = True

        If StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012" Then
            CboDari.Enabled = False
            CboDari1.Enabled = False
        End If
        If RBtnJnsSrn2.Checked = True Then
            CboDari.Enabled = False
            If StrTipe = "001" Then
            Else
                CboDari1.Enabled = True
            End If
        End If
    End Sub

    Public Function C_stok(ByVal strproduct As String) As Decimal
        Dim new_con As New MySqlConnection
        Dim stok As Decimal = 0
        new_con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Cleared first so that rows left from an earlier lookup cannot match this product.
        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
        Try
            new_con.Open()

            Dim dr1 As MySqlDataReader
            Dim myCommand As MySqlCommand

            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and ((`date_from`<@tgl and `date_to`>@tgl) or `date_from`=@tgl or `date_to`=@tgl) "
            myCommand = New MySqlCommand(mySQL, new_con)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' The date is sent as a yyyyMMdd string, and a period matches when the date falls
            ' inside it or on either end date.
            myCommand.Parameters.AddWithValue("@tgl", DTPTgl.Value.Date.ToString("yyyyMMdd"))
            dr1 = myCommand.ExecuteReader

            ' If several periods match, the last row read sets dtp1 and dtp2. If none match, both
            ' keep their earlier values.
            While dr1.Read
                dtp1 = dr1.GetDateTime("date_from")
                dtp2 = dr1.GetDateTime("date_to")
            End While
            dr1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
            new_con.Close()
            Return stok
        End Try
        new_con.Close()

        Try
            ' Both run after dtp1 and dtp2 are set. An error in either one returns 0.
            P_masuk(strgbra)
            P_keluar(strgbra)
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
            Return stok
        End Try


        ' Only the first matching row's column 15 is used. A product with no row returns 0.
        Dim rowCariInv() As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & strproduct & "'", "product")
        For Each row As DataRow In rowCariInv
            stok = row(15)
            Exit For
        Next row
        Return stok
    End Function
End Class
