' Fills the number drop-down tables for the invoice grids, prices a quantity, and runs the
' customer and area search buttons. P_msisdn reads the type key from the active row of whichever
' grid the tab shows and maps it through DtSJenis to a code. With that code it queries MySQL for
' the "from" numbers (into DtSMsisdn1) or the "to" numbers (into DtSMsisdn2). The "to" pass
' filters on the number already in cell 2, so the "from" value must be chosen first. F_Hargax
' looks up a price in master_sev_rs_price and writes the matching top-up into GridInvS. The search
' buttons clear the form field mybrw1, open FrmInvSearch modally, and copy back whatever mybrw1
' holds afterwards; P_msisdn takes its customer code from the text that BtnSearch_Click sets.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strkolom selects the work: "from" rebuilds DtSMsisdn1, "to" rebuilds DtSMsisdn2, and any
    ''' other value only opens and closes a connection. mySQL and myCommand are not declared here,
    ''' so each query reuses the form-level fields.
    ''' </summary>
    Sub P_msisdn(ByVal strkolom As String)
        Dim myReader As MySqlDataReader
        Dim myConn As MySqlConnection
        Dim strmsisdn As String
        Dim strx As String = ""
        Dim strcd_cust As String = ""
        Dim strmsisdnx As String = ""
        ' Only tab 1 (GridInvS) and tab 2 (GridInvSU) are read, and each needs an active row. On
        ' any other tab strmsisdnx stays "", and the method stops at the check below unless
        ' DtSJenis has a row keyed by "".
        Select Case TabCtl.ActiveTab.Index
            Case Is = 1 ' reg
                strmsisdnx = GridInvS.ActiveRow.Cells(1).Text
            Case Is = 2 ' reg  user
                strmsisdnx = GridInvSU.ActiveRow.Cells(1).Text
            Case Else
        End Select
        Dim DtRow As DataRow
        ' Linear scan where the first matching row wins; with no match strx stays "" and the
        ' method returns without querying.
        For Each DtRow In DtSJenis.Rows
            If DtRow.Item(0) = strmsisdnx Then
                strx = DtRow.Item(1)
                Exit For
            End If
        Next
        ' The customer code is the last five characters of the trimmed combo text, e.g. "Customer
        ' X 10234" gives "10234". Text shorter than five characters is taken whole.
        strcd_cust = Microsoft.VisualBasic.Strings.Right(CboPelanggan.Text.Trim, 5).Trim
        ' On an early exit the drop-down tables are not cleared, so they keep the rows from the
        ' previous call.
        If strx = "" Or strcd_cust = "" Then
            Exit Sub
        End If

        myConn = New MySqlConnection
        ' The connection built on the line above is replaced by the one F_con returns, which is
        ' then opened inside the Try.
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            myConn.Open()
            Dim strSJenis As String
            Dim strmsisdnp As String = ""
            If strkolom = "from" Then
                ' Old rows are removed first so numbers for a previous type never mix with the new
                ' list.
                DtSMsisdn1.Rows.Clear()
                Select Case strx
                    ' Codes 1, 2 and 7 read from master_sev_tld. Code 1 keeps only numbers
                    ' registered to this customer with jenis '1' in master_customer_sev, grouped
                    ' so each msisdn1 appears once. Codes 2 and 7 list every number of the branch.
                    Case "1", "2", "7"
                        ' (Pass Call) - TELKOMSEL, ESIA, XL, OTHER OPERATOR -- (Account Number * (msisdn) * (Number Of Msisdn))
                        If strx = "1" Then
                            mySQL = "select a.`msisdn1` as `msisdn`, b.`name` from `master_customer_sev` a,`master_sev_tld` b where a.`branch`=b.`branch` and a.`msisdn1`=b.`msisdn` and a.`jenis`='1' and a.`branch`=@branch and a.`cd_cust`=@cust group by a.`msisdn1` order by a.`msisdn1`"
                        Else
                            mySQL = "select `msisdn`, `name` from `master_sev_tld` where `branch`=@branch" & _
                            " order by `msisdn`"
                        End If
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@cust", strcd_cust)
                        myReader = myCommand.ExecuteReader
                        Do While myReader.Read
                            ' strmsisdn receives the name and strSJenis the number; each table row
                            ' stores the number in column 0 and the name in column 1, with DBNull
                            ' turned into "".
                            strmsisdn = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            strSJenis = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                            Dim myrow As DataRow = DtSMsisdn1.NewRow()
                            myrow.Item(0) = strSJenis
                            myrow.Item(1) = strmsisdn
                            DtSMsisdn1.Rows.Add(myrow)
                        Loop
                        myReader.Close()
                        ' Column 2 lists CboSMsisdn1, column 3 becomes a drop-down over
                        ' CboSMsisdn2, and column 12 becomes a drop-down.
                        Select Case TabCtl.ActiveTab.Index
                            Case Is = 1 ' reg
                                GridInvS.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                                GridInvS.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                                GridInvS.DisplayLayout.Bands(0).Columns(3).ValueList = CboSMsisdn2
                                GridInvS.DisplayLayout.Bands(0).Columns(12).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                            Case Is = 2 ' reg user
                                GridInvSU.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                                GridInvSU.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                                GridInvSU.DisplayLayout.Bands(0).Columns(3).ValueList = CboSMsisdn2
                                GridInvSU.DisplayLayout.Bands(0).Columns(12).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                            Case Else
                        End Select
                        ' Each case ends with this jump, so its effect matches simply leaving the
                        ' Select Case.
                        GoTo spFound1
                    ' Codes 3, 4, 6 and 8 read from master_sev_sd. Code 3 keeps the customer's own
                    ' numbers registered with jenis '2'. Codes 4, 6 and 8 list all branch rows
                    ' with jenis '1'.
                    Case "3", "4", "6", "8"
                        ' ((SMS) - TELKOMSEL, XL ,ESIA, OTHER OPERATOR -- (Account Number * (msisdn) * (Number Of Msisdn))
                        If strx = "3" Then
                            mySQL = "select a.`msisdn1` as `msisdn`, b.`name` from `master_customer_sev` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`msisdn1`=b.`msisdn` and a.`jenis`='2' and a.`branch`=@branch and a.`cd_cust`=@cust group by a.`msisdn1` order by a.`msisdn1`"
                        Else
                            mySQL = "select `msisdn`, `name` from `master_sev_sd` where `branch`=@branch" & _
                                    " and `jenis`='1' order by `msisdn`"
                        End If
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@cust", strcd_cust)
                        myReader = myCommand.ExecuteReader
                        Do While myReader.Read
                            strmsisdn = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            strSJenis = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                            Dim myrow As DataRow = DtSMsisdn1.NewRow()
                            myrow.Item(0) = strSJenis
                            myrow.Item(1) = strmsisdn
                            DtSMsisdn1.Rows.Add(myrow)
                        Loop
                        myReader.Close()
                        Select Case TabCtl.ActiveTab.Index
                            Case Is = 1 ' reg
                                GridInvS.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                                GridInvS.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                                GridInvS.DisplayLayout.Bands(0).Columns(3).ValueList = CboSMsisdn2
                                GridInvS.DisplayLayout.Bands(0).Columns(12).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                            Case Is = 2 ' reg user
                                GridInvSU.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                                GridInvSU.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                                GridInvSU.DisplayLayout.Bands(0).Columns(3).ValueList = CboSMsisdn2
                                GridInvSU.DisplayLayout.Bands(0).Columns(12).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                            Case Else
                        End Select
                        GoTo spFound1
                    ' Code 5 reads master_sev_rs rows with jenis '1'. It sets no value list on
                    ' column 3, resets column 12 to the Default style and refreshes the grid,
                    ' unlike the other codes.
                    Case "5" : mySQL = "select `msisdn`, `name` from `master_sev_rs` where `branch`=@branch" & _
                            " and `jenis`='1' order by `msisdn`"
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myReader = myCommand.ExecuteReader
                        Do While myReader.Read
                            strmsisdn = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            strSJenis = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                            Dim myrow As DataRow = DtSMsisdn1.NewRow()
                            myrow.Item(0) = strSJenis
                            myrow.Item(1) = strmsisdn
                            DtSMsisdn1.Rows.Add(myrow)
                        Loop
                        myReader.Close()
                        Select Case TabCtl.ActiveTab.Index
                            Case Is = 1 ' reg
                                GridInvS.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                                GridInvS.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                                GridInvS.DisplayLayout.Bands(0).Columns(12).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
                                GridInvS.Refresh()
                            Case Is = 2 ' reg user
                                GridInvSU.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                                GridInvSU.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                                GridInvSU.DisplayLayout.Bands(0).Columns(12).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
                                GridInvSU.Refresh()
                            Case Else
                        End Select
                        GoTo spFound1
                    Case Else
                End Select
spFound1:
            End If
            ' Checked separately from "from", but strkolom can match only one of the two blocks in
            ' a call.
            If strkolom = "to" Then
                DtSMsisdn2.Rows.Clear()
                Select Case TabCtl.ActiveTab.Index
                    Case Is = 1 ' reg
                        ' Cell 2 holds the "from" number chosen earlier and becomes @msisdn. If it
                        ' is empty, the filtered queries only match rows whose column equals "".
                        strmsisdnp = GridInvS.ActiveRow.Cells(2).Text
                    Case Is = 2 ' reg  user
                        strmsisdnp = GridInvSU.ActiveRow.Cells(2).Text
                    Case Else
                End Select
                Select Case strx ' sub account
                    ' Code 1 lists the customer's msisdn2 values registered under the chosen
                    ' msisdn1 with jenis '1', with names from master_customer. Codes 2, 6 and 8
                    ' read master_sev_sd.
                    Case "1", "2", "6", "8"
                        If strx = "1" Then
                            ' (Toop up) - Teskomsel (Local) -- (Account Number * (msisdn) *% Discount (Diskon) * (Number Of Msisdn))
                            mySQL = "select a.`msisdn2` as `msisdn`, b.`name` from `master_customer_sev` a,`master_customer` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`jenis`='1' and a.`branch`=@branch and a.`cd_cust`=@cust and a.`msisdn1`=@msisdn group by a.`msisdn2` order by a.`msisdn2`"
                        Else
                            mySQL = "select `msisdn`,`name` from `master_sev_sd` where `branch`=@branch"
                            ' Code 1 never reaches this branch, so in practice "6" adds jenis '2'
                            ' and "2" or "8" add jenis '1'.
                            Select Case strx
                                Case Is = "1", "6"
                                    mySQL = mySQL & " and `jenis`='2'"
                                Case Is = "2", "8"
                                    mySQL = mySQL & " and `jenis`='1'"
                                Case Else
                            End Select
                            ' Codes 6 and 8 list every matching branch row. Code 2 also requires
                            ' msisdn_tld to equal the chosen number, giving "... where
                            ' `branch`=@branch and `jenis`='1' and `msisdn_tld`=@msisdn order by
                            ' `msisdn`".
                            If strx = "6" Or strx = "8" Then
                                mySQL = mySQL & " order by `msisdn`"
                            Else
                                mySQL = mySQL & " and `msisdn_tld`=@msisdn order by `msisdn`"
                            End If
                        End If
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@cust", strcd_cust)
                        myCommand.Parameters.AddWithValue("@msisdn", strmsisdnp)
                        myReader = myCommand.ExecuteReader
                        Do While myReader.Read
                            strmsisdn = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            strSJenis = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                            Dim myrow As DataRow = DtSMsisdn2.NewRow()
                            myrow.Item(0) = strSJenis
                            myrow.Item(1) = strmsisdn
                            DtSMsisdn2.Rows.Add(myrow)
                        Loop
                        myReader.Close()
                    ' Code 3 lists the customer's msisdn2 values registered with jenis '2' under
                    ' the chosen number. Code 4 reads master_sev_rs rows with jenis '1' whose
                    ' msisdn_sd equals the chosen number.
                    Case "3", "4"
                        If strx = "3" Then
                            ' ((SMS) - TESKOMSELL (Data)
                            mySQL = "select a.`msisdn2` as `msisdn`, b.`name` from `master_customer_sev` a,`master_customer` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`jenis`='2' and a.`branch`=@branch and a.`cd_cust`=@cust and a.`msisdn1`=@msisdn group by a.`msisdn2` order by a.`msisdn2`"
                        Else
                            mySQL = "select `msisdn`,`name` from `master_sev_rs` where `branch`=@branch"
                            Select Case strx
                                Case Is = "3"
                                    mySQL = mySQL & " and `jenis`='2'"
                                Case Is = "4"
                                    mySQL = mySQL & " and `jenis`='1'"
                                Case Else
                            End Select
                            mySQL = mySQL & " and `msisdn_sd`=@msisdn order by `msisdn`"
                        End If
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@cust", strcd_cust)
                        myCommand.Parameters.AddWithValue("@msisdn", strmsisdnp)
                        myReader = myCommand.ExecuteReader
                        Do While myReader.Read
                            strmsisdn = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            strSJenis = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                            Dim myrow As DataRow = DtSMsisdn2.NewRow()
                            myrow.Item(0) = strSJenis
                            myrow.Item(1) = strmsisdn
                            DtSMsisdn2.Rows.Add(myrow)
                        Loop
                        myReader.Close()
                    ' Code 5 adds nothing, so DtSMsisdn2 stays empty after the clear above.
                    Case "5"
                    ' Code 7 lists every master_sev_tld number of the branch, whatever number was
                    ' chosen.
                    Case "7" ' tld
                        mySQL = "select `msisdn`, `name` from `master_sev_tld` where `branch`=@branch" & _
                           " order by `msisdn`"
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myReader = myCommand.ExecuteReader
                        Do While myReader.Read
                            strmsisdn = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                            strSJenis = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                            Dim myrow As DataRow = DtSMsisdn2.NewRow()
                            myrow.Item(0) = strSJenis
                            myrow.Item(1) = strmsisdn
                            DtSMsisdn2.Rows.Add(myrow)
                        Loop
                        myReader.Close()
                End Select

            End If
        Catch ex As Exception
            ' Connection, query and grid errors are all shown and swallowed; the table being
            ' filled may keep only the rows added before the failure.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Catch as well, because the exception is not rethrown.
        myConn.Close()
    End Sub
    ''' <summary>
    ''' Returns the hrg_jual of the first price row matching decqty, searching denom first and topup
    ''' second, and returns 0 when neither search finds a positive price.
    ''' </summary>
    Function F_Hargax(ByVal decqty As Decimal) As Decimal
        Dim myConn As New MySqlConnection
        Dim myCommand As New MySqlCommand
        Dim ClsFunct As New NorneMex
        ' Uses its own NorneMex instance and connection, and the local myCommand hides the
        ' form-level one.
        myConn = ClsFunct.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Stays the result if an exception occurs before the price is assigned below.
        F_Hargax = 0
        Dim decHrg As Decimal = 0
        Dim decTopup As Decimal = 0
        Dim strSQL As String
        Dim myReader As MySqlDataReader
        Try
            myConn.Open()
            strSQL = "select `topup`,`hrg_jual` from `master_sev_rs_price` where `branch`=@branch" & _
                                            " and `denom`=@qty" & _
                                            " order by `denom`"
            myCommand = New MySqlCommand(strSQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@qty", decqty)
            myReader = myCommand.ExecuteReader
            ' Only the first row is read. Sorting on the filtered column cannot change which row
            ' that is.
            Do While myReader.Read
                decHrg = IIf(IsDBNull(myReader("hrg_jual")), 0, myReader("hrg_jual"))
                decTopup = IIf(IsDBNull(myReader("topup")), 0, myReader("topup"))
                Exit Do
            Loop
            myReader.Close()
            ' The fallback runs when no denom row exists or its price is zero, negative or null.
            ' For example, decqty 10000 with no denom 10000 row is then looked up as topup 10000.
            If decHrg <= 0 Then
                strSQL = "select `topup`,`hrg_jual` from `master_sev_rs_price` where `branch`=@branch" & _
                                            " and `topup`=@qty" & _
                                            " order by `topup`"
                myCommand = New MySqlCommand(strSQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@qty", decqty)
                myReader = myCommand.ExecuteReader
                Do While myReader.Read
                    decHrg = IIf(IsDBNull(myReader("hrg_jual")), 0, myReader("hrg_jual"))
                    ' If the fallback finds no row, decTopup keeps whatever the first query read.
                    decTopup = IIf(IsDBNull(myReader("topup")), 0, myReader("topup"))
                    Exit Do
                Loop
                myReader.Close()
            End If
            F_Hargax = decHrg
            ' Always writes cell 7 of GridInvS, whichever tab is active. With no active row the
            ' exception comes after the price is assigned, so the price is still returned.
            GridInvS.ActiveRow.Cells(7).Value = decTopup

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        myConn.Close()
    End Function
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        ' Cleared so a value left by an earlier search is not mistaken for a new pick.
        mybrw1 = ""
        Dim rowX As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim WForm1 As New FrmInvSearch
        WForm1.LblSales.Text = "Pelanggan"
        WForm1.DtGrid.Text = "Daftar Pelanggan"
        WForm1.DtGrid.DataSource = DtCust
        WForm1.TBoxhp.Visible = True
        WForm1.Label1.Visible = True
        Dim z As Integer
        ' Rows 1, 3, 5 and so on (z odd) get the khaki background; even rows keep the default
        ' look.
        For Each rowX In WForm1.DtGrid.Rows
            '.. Increment the loop counter
            z += 1
            '.Alternate the background color of each row
            If z Mod 2 = 1 Then
                rowX.CellAppearance.BackColor = Color.Khaki
                rowX.CellAppearance.BackColor2 = Color.White
                rowX.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        ' Blocks until the search form closes; mybrw1 is read only afterwards.
        WForm1.ShowDialog()
        ' An empty result, such as a closed dialog with no pick, leaves the current customer text
        ' unchanged.
        If mybrw1 <> "" Then
            CboPelanggan.Text = mybrw1
        End If
    End Sub
    Private Sub BtnSearchW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearchW.Click
        mybrw1 = ""
        Dim rowX As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim WForm1 As New FrmInvSearch
        WForm1.LblSales.Text = "Wilayah"
        WForm1.DtGrid.Text = "Daftar Wilayah"
        WForm1.DtGrid.DataSource = DtWil
        ' Hides the phone box and its label, which the customer search shows.
        WForm1.TBoxhp.Visible = False
        WForm1.Label1.Visible = False
        Dim z As Integer
        For Each rowX In WForm1.DtGrid.Rows
            '.. Increment the loop counter
            z += 1
            '.Alternate the background color of each row
            If z Mod 2 = 1 Then
                rowX.CellAppearance.BackColor = Color.Khaki
                rowX.CellAppearance.BackColor2 = Color.White
                rowX.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        WForm1.ShowDialog()
        If mybrw1 <> "" Then
            ' The area combo changes only when the search returned a non-empty value.
            CBoWilayah.Text = mybrw1
        End If
    End Sub
    Private Sub Btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnedit.Click
        ' Opens the edit form modally; nothing is read back from it afterwards.
        Dim WForm1 As New FrmInvQEdit
        WForm1.ShowDialog()
    End Sub
    Private Sub BtnGT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGT.Click
        ChkGt()
    End Sub
End Class
