' Wraps MySQL stored-procedure calls and queries for running numbers, form constants, period
' status, daily closing checks, stock quantities and prices, plus helpers that format decimal text
' and spell amounts in Indonesian words. Each database method builds a fresh connection through
' NorneMex.F_con from the shared values Strsvr, strusr, strpass and either StrdbMain or StrdbGL,
' opens it, runs one command, reads an output parameter or reader rows, and closes it, so no
' connection outlives a call. Most queries take their branch from the shared strgbra. On an
' exception the message is shown in a box and the method returns whatever its result variable
' holds, which for the procedure calls is an empty string or zero, so a failure looks like an
' empty result to callers. KonvertInd splits an amount with AmbilSblmKoma and spells each
' three-digit group through RatusanInd.
Imports MySql.Data.MySqlClient

Public Class ObteNiaTra

    ''' <summary>
    ''' Looks up the constant for a form code through sp_constanta's output parameter, returning ""
    ''' if the call fails.
    ''' </summary>
    Public Function F_formcode(ByVal strvar As String) As String
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim stringKon As String
        Dim con As New MySqlConnection
        stringKon = ""

        ' The connection is built from the shared server and credential values against the main
        ' database; F_GenerateNo, F_GenerateGL and F_PeriodGl use StrdbGL instead.
        con = stricon.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try

            con.Open()
            objcmd.Connection = con
            objcmd.CommandText = "sp_constanta"
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.Parameters.AddWithValue("?strformcode", strvar)
            objcmd.Parameters("?strformcode").Direction = ParameterDirection.Input

            ' Output parameters must be registered before ExecuteNonQuery so the procedure's value
            ' can be read back from the same collection afterwards.
            objcmd.Parameters.Add("?strconst", MySqlDbType.String)
            objcmd.Parameters("?strconst").Direction = ParameterDirection.Output

            objcmd.ExecuteNonQuery()
            ' The output value is assigned to a String by late conversion, so a value that cannot
            ' become a String lands in the Catch and yields "".
            stringKon = objcmd.Parameters("?strconst").Value
        Catch ex As Exception
            stringKon = ""
            MessageBox.Show("Error call procedure 'sp_constanta', Error code " & ex.Message)

        End Try

        con.Close()
        Return stringKon
    End Function

    ''' <summary>
    ''' Asks sp_run_no in the main database for the next running number for a branch and form code;
    ''' returns 0 on failure, so a 0 result cannot be told apart from an error.
    ''' </summary>
    Public Function F_Generate(ByVal strvar As String, ByVal strvar1 As String) As Integer
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strno As Integer
        Dim con As New MySqlConnection

        strno = 0

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try

            con.Open()
            objcmd.Connection = con
            objcmd.CommandText = "sp_run_no"
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.Parameters.AddWithValue("?cbranch", strvar)
            objcmd.Parameters("?cbranch").Direction = ParameterDirection.Input

            objcmd.Parameters.AddWithValue("?cformcode", strvar1)
            objcmd.Parameters("?cformcode").Direction = ParameterDirection.Input

            objcmd.Parameters.Add("?intno", MySqlDbType.Int32)
            objcmd.Parameters("?intno").Direction = ParameterDirection.Output

            objcmd.ExecuteNonQuery()
            ' The Int32 output is read only after ExecuteNonQuery returns, because output
            ' parameters are filled when the procedure completes.
            strno = objcmd.Parameters("?intno").Value


        Catch ex As Exception
            strno = 0
            MessageBox.Show("Error call procedure 'sp_run_no', Error code " & ex.Message)

        End Try

        con.Close()
        Return strno
    End Function

    ''' <summary>
    ''' String form of the running number, from sp_run_no1 in the GL database, which also takes a
    ''' date; on failure strno keeps its initial "".
    ''' </summary>
    Public Function F_GenerateNo(ByVal strvar As String, ByVal strvar1 As String, ByVal dttgl As Date) As String
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strno As String
        Dim con As New MySqlConnection

        strno = ""

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbGL)

        Try

            con.Open()
            objcmd.Connection = con
            objcmd.CommandText = "sp_run_no1"
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.Parameters.AddWithValue("?cbranch", strvar)
            objcmd.Parameters("?cbranch").Direction = ParameterDirection.Input

            objcmd.Parameters.AddWithValue("?cformcode", strvar1)
            objcmd.Parameters("?cformcode").Direction = ParameterDirection.Input

            ' The date is passed as a typed parameter rather than text, so the procedure receives
            ' a real date value whatever the local date format.
            objcmd.Parameters.AddWithValue("?dttgl", dttgl)
            objcmd.Parameters("?dttgl").Direction = ParameterDirection.Input

            objcmd.Parameters.Add("?strno", MySqlDbType.String)
            objcmd.Parameters("?strno").Direction = ParameterDirection.Output

            objcmd.ExecuteNonQuery()
            strno = objcmd.Parameters("?strno").Value


        Catch ex As Exception
            MessageBox.Show("Error call procedure 'sp_run_no1', Error code " & ex.Message)

        End Try

        con.Close()
        ' Unlike the other methods, the connection is also disposed here after closing.
        con.Dispose()
        Return strno
    End Function

#Region "General Ledger"
    ''' <summary>
    ''' Same sp_run_no call as F_Generate, with identical parameters, but run against the GL
    ''' database, so the two can return different numbers for the same branch and form code.
    ''' </summary>
    Public Function F_GenerateGL(ByVal strvar As String, ByVal strvar1 As String) As Integer
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strno As Integer
        Dim con As New MySqlConnection

        strno = 0

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbGL)

        Try

            con.Open()
            objcmd.Connection = con
            objcmd.CommandText = "sp_run_no"
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.Parameters.AddWithValue("?cbranch", strvar)
            objcmd.Parameters("?cbranch").Direction = ParameterDirection.Input

            objcmd.Parameters.AddWithValue("?cformcode", strvar1)
            objcmd.Parameters("?cformcode").Direction = ParameterDirection.Input

            objcmd.Parameters.Add("?intno", MySqlDbType.Int32)
            objcmd.Parameters("?intno").Direction = ParameterDirection.Output

            objcmd.ExecuteNonQuery()
            strno = objcmd.Parameters("?intno").Value


        Catch ex As Exception
            strno = 0
            MessageBox.Show("Error call procedure 'sp_run_no', Error code " & ex.Message)

        End Try

        con.Close()
        Return strno
    End Function


#End Region

    ''' <summary>
    ''' Trims trailing zeros from a three-digit fraction in dotted text: "12.500" gives "12.5",
    ''' "7.250" gives "7.25", "3.000" gives "3".
    ''' </summary>
    Public Function F_Nol(ByVal strval As String) As String
        Dim iPositionKoma As Integer = 0
        Dim sSatuan As String, stringval As String
        Dim sDesimal As String = ""
        sSatuan = ""
        stringval = ""
        ' A dot at index 0, as in ".5", fails the > 0 test, so such text is treated as having no
        ' fraction.
        iPositionKoma = strval.IndexOf(".")
        If iPositionKoma > 0 Then sSatuan = strval.Substring(iPositionKoma + 1).Trim()
        ' Only the last one or two characters are inspected, so a fraction that is not three
        ' digits is left mostly as is; "1.50" keeps "50" because only its last zero is found.
        If sSatuan = "" Or sSatuan = "000" Then
        ElseIf Right(sSatuan, 2) = "00" Then
            stringval = Left(sSatuan, 1)
        ElseIf Right(sSatuan, 1) = "0" Then
            stringval = Left(sSatuan, 2)
        Else : stringval = sSatuan
        End If

        If stringval = "" Then
            ' Fix drops the fractional part of the original text, and the trimmed fraction is then
            ' reattached after a dot.
            sDesimal = Fix(strval)
        Else
            sDesimal = Fix(strval) & "." & stringval
        End If

        Return sDesimal

    End Function

    ''' <summary>
    ''' Returns the stock quantity for a location, product and colli in the current branch, or 0
    ''' when no row matches.
    ''' </summary>
    Public Function F_stok(ByVal strloc As String, ByVal stritem As String, ByVal strcolli As String) As Decimal
        Dim con As New MySqlConnection
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strqry As String
        Dim strdr As MySqlDataReader
        Dim decval As Decimal

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbMain)
        decval = 0
        Try
            con.Open()
            strqry = ""
            ' The literal "*sev*" selects a different table keyed by msisdn instead of location
            ' and colli; strloc then holds the msisdn value.
            If strcolli = "*sev*" Then
                strqry = "select `qty` from `master_stock_detail1` where `branch`=?pbranch and `msisdn`=?ploc and `product`=?pitem"
            Else
                strqry = "select `qty` from `master_stock_detail` where `branch`=?pbranch and `location`=?ploc and `product`=?pitem and `colli`=?pcolli"
            End If

            objcmd = New MySqlCommand(strqry, con)
            objcmd.Parameters.AddWithValue("?pbranch", strgbra)
            objcmd.Parameters.AddWithValue("?ploc", strloc)
            objcmd.Parameters.AddWithValue("?pitem", stritem)
            ' The colli parameter is bound only for the colli query, so both branches stay in step
            ' with their own placeholders.
            If strcolli <> "*sev*" Then objcmd.Parameters.AddWithValue("?pcolli", strcolli)
            strdr = objcmd.ExecuteReader
            ' With several matching rows each Read overwrites decval, so the last row returned
            ' wins; a NULL qty counts as 0.
            Do While strdr.Read
                decval = If(IsDBNull(strdr("qty")), 0D, strdr.GetDecimal("qty"))
            Loop
            strdr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try
        con.Close()
        Return decval
    End Function

    ''' <summary>
    ''' Finds a price by the kind given in Strjenis; any kind other than the three handled returns
    ''' 0, because decOnecall starts at 0.
    ''' </summary>
    Public Function F_Harga(ByVal stritem As String, ByVal decqty As Decimal, ByVal Strjenis As String) As Decimal
        Dim con As New MySqlConnection
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strqry As String
        Dim strdr As MySqlDataReader
        Dim decVal, decOnecall As Decimal
        Dim lngbtsam, lngbtsatas As Integer

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbMain)
        decOnecall = 0
        decVal = 0
        Try
            con.Open()
            strqry = ""
            Select Case Strjenis
                Case "fisik"
                    strqry = "select `jumlah1`,`jumlah2`,`hrg_jual` from `master_product_price` where `branch`=?pbranch and `product`=?pitem order by line"
                    objcmd = New MySqlCommand(strqry, con)
                    objcmd.Parameters.AddWithValue("?pbranch", strgbra)
                    objcmd.Parameters.AddWithValue("?pitem", stritem)
                    strdr = objcmd.ExecuteReader
                    ' Rows come in line order, and the first whose jumlah1 to jumlah2 range holds
                    ' decqty sets the price and ends the loop. With rows (1,10,5000) and
                    ' (11,50,4500), a decqty of 20 skips the first and returns 4500.
                    Do While strdr.Read
                        decVal = If(IsDBNull(strdr("hrg_jual")), 0D, strdr.GetDecimal("hrg_jual"))
                        lngbtsam = If(IsDBNull(strdr("jumlah1")), 0L, strdr.GetInt64("jumlah1"))
                        lngbtsatas = If(IsDBNull(strdr("jumlah2")), 0L, strdr.GetInt64("jumlah2"))

                        ' The range test is inclusive at both ends, so decqty equal to jumlah2
                        ' still matches that row.
                        Select Case decqty
                            Case lngbtsam To lngbtsatas
                                decOnecall = decVal
                                Exit Do
                        End Select

                    Loop
                    strdr.Close()
                    '------------------------------------------------------------------------------------------------------------------------
                Case "fisikmodal"
                    ' Rows are sorted newest date first and on or before the bound date, so the
                    ' first row read is the latest cost price that applies.
                    strqry = "select `date`,`hrg_modal` from master_product_modal_detail where branch=?pbranch and product=?pitem and `date`<=?pdate order by `date` desc"
                    objcmd = New MySqlCommand(strqry, con)
                    objcmd.Parameters.AddWithValue("?pbranch", strgbra)
                    objcmd.Parameters.AddWithValue("?pitem", stritem)
                    ' In this mode decqty's text is what gets bound to the date placeholder.
                    objcmd.Parameters.AddWithValue("?pdate", decqty.ToString)
                    strdr = objcmd.ExecuteReader
                    ' The loop exits after the first row on purpose; it only takes the newest
                    ' record.
                    Do While strdr.Read
                        decVal = IIf(IsDBNull(strdr.GetDecimal("hrg_modal")) = True, 0, strdr.GetDecimal("hrg_modal"))
                        decOnecall = decVal
                        Exit Do
                    Loop
                    strdr.Close()
                    '------------------------------------------------------------------------------------------------------------------------
                Case "sev"
                    ' Looks up the selling price for a top-up amount, matching decqty's text
                    ' against the topup column.
                    strqry = "select `hrg_jual` from `master_sev_rs_price` where `branch`=?pbranch and `topup`=?ptopup order by `topup`"
                    objcmd = New MySqlCommand(strqry, con)
                    objcmd.Parameters.AddWithValue("?pbranch", strgbra)
                    objcmd.Parameters.AddWithValue("?ptopup", CStr(decqty))
                    strdr = objcmd.ExecuteReader
                    Do While strdr.Read
                        decVal = IIf(IsDBNull(strdr.GetDecimal("hrg_jual")) = True, 0, strdr.GetDecimal("hrg_jual"))
                    Loop
                    strdr.Close()
                    ' When several rows match, the last one read sets the price; with none the
                    ' result stays 0.
                    decOnecall = decVal
            End Select


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try
        con.Close()
        Return decOnecall
    End Function

    ''' <summary>
    ''' Returns the customer's price-plan price for a product by joining the customer to the plan
    ''' detail through branch and plan code; only the "sev" kind is handled, and every other kind
    ''' returns 0.
    ''' </summary>
    Public Function F_priceplan(ByVal strcus As String, ByVal strmsisdn As String, ByVal stritem As String, ByVal decqty As Decimal, ByVal Strjenis As String) As Decimal
        Dim con As New MySqlConnection
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strqry As String
        Dim strdr As MySqlDataReader
        Dim decOnecall As Decimal
        con = stricon.F_con(Strsvr, strusr, strpass, StrdbMain)

        decOnecall = 0
        Try
            con.Open()
            strqry = ""
            Select Case Strjenis
                Case "sev"
                    strqry = "select a.`hrg_jual` from `master_product_price_plan_detail` a ,`master_customer` b " & _
                        " where a.`branch`=b.`branch` and a.`cd_plan`=b.`price_plan` and " & _
                        " a.`branch`=?pbranch and b.`code`=?pcus and a.`product`=?pitem "
                    objcmd = New MySqlCommand(strqry, con)
                    objcmd.Parameters.AddWithValue("?pbranch", strgbra)
                    objcmd.Parameters.AddWithValue("?pcus", strcus)
                    objcmd.Parameters.AddWithValue("?pitem", stritem)
                    strdr = objcmd.ExecuteReader
                    ' Only the first joined row is used; if the customer has no plan entry for the
                    ' product the result stays 0.
                    Do While strdr.Read
                        decOnecall = IIf(IsDBNull(strdr.GetDecimal("hrg_jual")) = True, 0, strdr.GetDecimal("hrg_jual"))
                        Exit Do
                    Loop
                    strdr.Close()
            End Select


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try
        con.Close()
        Return decOnecall
    End Function

    ''' <summary>
    ''' Gets the period status for a date and the current branch from sp_periode_status in the main
    ''' database, returning "" on failure.
    ''' </summary>
    Public Function F_Period(ByVal dtdate As Date) As String
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strval As String
        Dim con As New MySqlConnection

        strval = ""

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try

            con.Open()
            objcmd.Connection = con
            objcmd.CommandText = "sp_periode_status"
            objcmd.CommandType = CommandType.StoredProcedure

            '-----------------------------------------------------------------------------

            objcmd.Parameters.AddWithValue("?dtdate", dtdate)
            objcmd.Parameters("?dtdate").Direction = ParameterDirection.Input

            objcmd.Parameters.AddWithValue("?strbranch", strgbra)
            objcmd.Parameters("?strbranch").Direction = ParameterDirection.Input

            objcmd.Parameters.Add("?strstatus", MySqlDbType.String)
            objcmd.Parameters("?strstatus").Direction = ParameterDirection.Output

            objcmd.ExecuteNonQuery()
            strval = objcmd.Parameters("?strstatus").Value
        Catch ex As Exception
            strval = ""
            MessageBox.Show("Error call procedure 'sp_periode_status', Error code " & ex.Message)

        End Try

        con.Close()
        Return strval
    End Function

    ''' <summary>
    ''' Same call as F_Period but against the GL database, so the ledger's period status is checked
    ''' separately from the main one.
    ''' </summary>
    Public Function F_PeriodGl(ByVal dtdate As Date) As String
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim strval As String
        Dim con As New MySqlConnection

        strval = ""

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbGL)

        Try

            con.Open()
            objcmd.Connection = con
            objcmd.CommandText = "sp_periode_status"
            objcmd.CommandType = CommandType.StoredProcedure

            '-----------------------------------------------------------------------------

            objcmd.Parameters.AddWithValue("?dtdate", dtdate)
            objcmd.Parameters("?dtdate").Direction = ParameterDirection.Input

            objcmd.Parameters.AddWithValue("?strbranch", strgbra)
            objcmd.Parameters("?strbranch").Direction = ParameterDirection.Input

            objcmd.Parameters.Add("?strstatus", MySqlDbType.String)
            objcmd.Parameters("?strstatus").Direction = ParameterDirection.Output

            objcmd.ExecuteNonQuery()
            strval = objcmd.Parameters("?strstatus").Value
        Catch ex As Exception
            strval = ""
            MessageBox.Show("Error call procedure 'sp_periode_status', Error code " & ex.Message)

        End Try

        con.Close()
        Return strval
    End Function

    ''' <summary>
    ''' Checks whether a date is still open for editing through sp_chk_closing_harian; a result of 1
    ''' also opens FrmLoginE as a modal dialog before returning.
    ''' </summary>
    Public Function F_edit(ByVal dtdate As Date) As Integer
        Dim objcmd As New MySqlCommand
        Dim stricon As New NorneMex
        Dim ikt As Integer
        Dim con As New MySqlConnection

        con = stricon.F_con(Strsvr, strusr, strpass, StrdbMain)
        ikt = 0
        ' A year of 1900 marks a date that is treated as 1 without calling the database, so the
        ' dialog below is shown for it too.
        If dtdate.Year = 1900 Then
            ikt = 1
        Else


            Try

                con.Open()
                objcmd.Connection = con
                objcmd.CommandText = "sp_chk_closing_harian"
                objcmd.CommandType = CommandType.StoredProcedure

                '-----------------------------------------------------------------------------
                objcmd.Parameters.AddWithValue("?cbranch", strgbra)
                objcmd.Parameters("?cbranch").Direction = ParameterDirection.Input

                objcmd.Parameters.AddWithValue("?dtdate", dtdate)
                objcmd.Parameters("?dtdate").Direction = ParameterDirection.Input

                objcmd.Parameters.Add("?intktm", MySqlDbType.Int16)
                objcmd.Parameters("?intktm").Direction = ParameterDirection.Output

                objcmd.ExecuteNonQuery()
                ' The Int16 output becomes the return value; if the call fails ikt stays 0 and no
                ' dialog is shown.
                ikt = objcmd.Parameters("?intktm").Value

            Catch ex As Exception
                MessageBox.Show("Error call procedure 'sp_chk_closing_harian', Error code " & ex.Message)

            End Try

        End If
        con.Close()

        ' The dialog is modal, so the caller only receives ikt after it is closed.
        If ikt = 1 Then
            Dim frmmain As New FrmLoginE
            frmmain.ShowDialog()
        End If
        Return ikt

    End Function

    ''' <summary>
    ''' Spells a decimal amount in Indonesian words ending in " Rp." Example: 5000000 is padded to
    ''' "000000005000000", only the third group "005" is non-zero, giving "lima juta" and finally
    ''' "Lima Juta Rp.".
    ''' </summary>
    Function KonvertInd(ByVal mNilai As Decimal) As String
        'penulisan dalam Indonesia
        'Contoh Pemakaian dari Call KonvertInd(5000000) untuk mendapatkan String dari Lima Juta Rupiah

        Dim IsiKoma As String, stSisa As String
        Dim SisaKoma As Decimal
        Dim stPecah As String, sSatuan As String, stringnilai As String
        Dim iLoop As Byte
        Dim arrBesaran() As String = {"triliun ", "milyar ", "juta ", "ribu ", ""}

        SisaKoma = 0
        stringnilai = ""
        stPecah = ""
        IsiKoma = ""
        sSatuan = ""
        Try

            ' The check runs on the text form of the decimal. A comma separator sets the joining
            ' word to "koma", a dot sets it to "dan", and the digits after it are later read as a
            ' whole number of sen, so .25 becomes 25.
            If InStr(mNilai, ",") Then
                'ada koma... maka diurai
                'simpan angka dibelakang koma dalam SisaKoma
                SisaKoma = Mid(mNilai, InStr(mNilai, ",") + 1)
                'hilangkan angka di belakang koma, ambil bagian sebelum koma saja
                mNilai = AmbilSblmKoma(mNilai)
                sSatuan = "koma "
            ElseIf InStr(mNilai, ".") Then
                'ada koma... maka diurai
                'simpan angka dibelakang koma dalam SisaKoma
                SisaKoma = Mid(mNilai, InStr(mNilai, ".") + 1)
                'hilangkan angka di belakang koma, ambil bagian sebelum koma saja
                mNilai = AmbilSblmKoma(mNilai)
                sSatuan = "dan "
            End If

            ' The 15-digit limit matches the five three-digit groups in arrBesaran; anything
            ' longer gives the limit message instead of words.
            If Len(CStr(mNilai)) > 15 Then
                stPecah = "Melewati Batas Konversi!"
            Else
                ' Zero padding to 15 places means group 1 always lines up with "triliun" and group
                ' 5 with no scale word.
                stSisa = Format(mNilai, New String("0"c, 15))
                'stSisanya yang dipakai, berarti angka di belakang koma dibuang
                For iLoop = 1 To 5
                    If Val(Mid(stSisa, (iLoop - 1) * 3 + 1, 3)) > 0 Then
                        stPecah = stPecah & RatusanInd(Mid(stSisa, (iLoop - 1) * 3 + 1, 3), iLoop)
                        stPecah = stPecah & arrBesaran(iLoop - 1)
                    End If
                Next
            End If

            ' The fraction goes through the same group spelling, with the same length limit, as
            ' the whole part.
            If Len(CStr(SisaKoma)) > 15 Then
                IsiKoma = "Melewati Batas Konversi!"
            Else
                stSisa = Format(SisaKoma, New String("0"c, 15))
                'stSisanya yang dipakai, berarti angka di belakang koma dibuang
                For iLoop = 1 To 5
                    If Val(Mid(stSisa, (iLoop - 1) * 3 + 1, 3)) > 0 Then
                        IsiKoma = IsiKoma & RatusanInd(Mid(stSisa, (iLoop - 1) * 3 + 1, 3), iLoop)
                        IsiKoma = IsiKoma & arrBesaran(iLoop - 1)
                    End If
                Next
            End If
            'setelah angka didapat dibelakang koma
            If SisaKoma <> 0 Then
                ' Example: 1500.25 with a dot gives "seribu lima ratus " + "dan " + "dua puluh
                ' lima " + "sen ", which becomes "Seribu Lima Ratus Dan Dua Puluh Lima Sen Rp."
                ' after proper casing.
                stringnilai = stPecah & sSatuan & IsiKoma & "sen "
            Else
                stringnilai = stPecah
            End If

        Catch ex As Exception
            MsgBox(ex.Source & " : " & ex.Message, MsgBoxStyle.Critical, "Konvert")

        End Try

        ' The suffix is added outside the Try, so even after an error the caller gets a string
        ' that ends with " Rp.".
        Return StrConv(Trim(stringnilai), VbStrConv.ProperCase) & " Rp."

    End Function

    ''' <summary>
    ''' Spells one three-character group; Tingkat2 is its position from 1 to 5, as in KonvertInd,
    ''' and decides whether a lone 1 reads "se" or "satu".
    ''' </summary>
    Public Function RatusanInd(ByVal Pecahan As String, ByVal Tingkat2 As Byte) As String
        'modul yang dipanggil saat konversi ke format ind
        Dim arrSatuan() As String = {"satu ", "dua ", "tiga ", "empat ", "lima ",
                "enam ", "tujuh ", "delapan ", "sembilan "}
        ' Indexed by digit position: hundreds, tens, then units, which need no suffix.
        Dim arrBelasan() As String = {"ratus ", "puluh ", ""}
        Dim val3 As Byte
        Dim loop1 As Integer
        Dim stringnilai As String

        stringnilai = ""
        Try

            ' Each step reads one digit. A hundreds digit of 1 gives "seratus " directly, and
            ' other non-zero digits take their word from arrSatuan plus the position suffix.
            For loop1 = 1 To 3
                val3 = Val(Mid(Pecahan, loop1, 1))
                If val3 = 1 Then
                    If loop1 = 1 Then
                        stringnilai = "seratus "
                    ElseIf loop1 = 2 Then
                        'angka kedua juga satu
                        loop1 = loop1 + 1
                        ' A tens digit of 1 moves loop1 forward so the units digit is consumed
                        ' here and skipped by the For: 10 gives "sepuluh", 11 gives "sebelas", 15
                        ' gives "lima belas".
                        val3 = Val(Mid(Pecahan, loop1, 1))
                        If val3 = 0 Then
                            stringnilai = stringnilai & "sepuluh "
                        ElseIf val3 = 1 Then
                            stringnilai = stringnilai & "sebelas "
                        Else
                            stringnilai = stringnilai & arrSatuan(val3 - 1) & "belas "
                        End If
                    Else
                        ' Only a thousands group whose whole value is 1 becomes "se", so that
                        ' joined with "ribu " it reads "seribu"; "001" at position 5 gives "satu
                        ' ".
                        If Tingkat2 = 4 And Val(Pecahan) = 1 Then
                            stringnilai = stringnilai & "se"
                        ElseIf Tingkat2 = 5 Or Tingkat2 = 4 Or Tingkat2 = 3 Or Tingkat2 = 2 Or Tingkat2 = 1 Or Val(Pecahan) = 1 Then
                            stringnilai = stringnilai & "satu "
                        Else
                            ' Reached only when Tingkat2 is outside 1 to 5 and the group is not 1,
                            ' which KonvertInd never passes.
                            stringnilai = stringnilai & "se"
                        End If
                    End If
                ElseIf val3 <> 0 Then
                    stringnilai = stringnilai & arrSatuan(val3 - 1) & arrBelasan(loop1 - 1)
                End If
            Next loop1
        Catch ex As Exception
            MsgBox(ex.Source & " : " & ex.Message, MsgBoxStyle.Critical, "Ratusan")
        End Try

        Return stringnilai
    End Function

    ''' <summary>
    ''' Cuts a decimal's text at the first comma, or failing that the first dot, and returns the
    ''' part before it, so 1500.25 gives 1500.
    ''' </summary>
    Public Function AmbilSblmKoma(ByVal NilaiNya As Decimal) As Decimal
        Dim iPosKoma As Integer
        'untuk menghilangkan semua nilai dibelakang koma
        'penulisan dalam Indonesia
        iPosKoma = InStr(NilaiNya, ",")
        If iPosKoma = 0 Then iPosKoma = InStr(NilaiNya, ".")
        ' Callers must pass a value whose text contains a separator. With neither found iPosKoma
        ' is 0 and the length becomes -1, which Left rejects; KonvertInd calls this only after
        ' finding one.
        Return Left(NilaiNya, iPosKoma - 1)

    End Function

End Class
