' Imports customer and unit data from the first worksheet of an Excel workbook, read through the
' Jet OLE DB provider, into in-memory tables and writes customers to MySQL. BtnExell_Click fills
' DtCusx with customer rows whose phone numbers are put into a leading-zero form. BtnInv_Click
' then gives each row a generated code, inserts it into master_customer and master_customer_sev,
' and reloads the view through Ptampil. BtnExell1_Click fills DtUnitI with one row per positive
' amount and matches each number to a customer code by msisdn2 within the branch. ptampilUnit
' lists category-3 products with one customer's maximum quantities into DtUnit and switches
' toolbar tools to match.
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region


    ''' <summary>
    ''' Replaces the contents of DtCusx with rows from the chosen workbook; a row is kept only when
    ''' every required field survives the checks below, so a sheet with missing values yields fewer
    ''' rows than it has lines.
    ''' </summary>
    Private Sub BtnExell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExell.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim MyRow As DataRow
            Me.Cursor = Cursors.WaitCursor
            Dim connMst As New OleDb.OleDbConnection
            ' Jet 4.0 with "Excel 8.0" opens .xls workbooks, and the SELECT below relies on the
            ' sheet's first row holding the column names nama, pemilik, hp_pemilik, sales,
            ' wilayah, sd and rs.
            connMst.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;"""
            Dim i As Integer = 0

            Me.DtCusx.Rows.Clear()


            Try


                connMst.Open()

                mySQL = "SELECT `nama`,`pemilik`,`hp_pemilik`,`sales`,`wilayah`,`sd`,`rs` FROM [Sheet1$]"

                Dim cmd As OleDbCommand = New OleDbCommand(mySQL, connMst)
                cmd.CommandTimeout = 10000

                Dim reader As OleDbDataReader = cmd.ExecuteReader()

                Dim xpemilik, xproduct, xwilayah, xsales, xrs As String
                Dim xsd As String
                Dim xhp As String
                i = 0
                xrs = ""
                xsd = ""
                Do While reader.Read()
                    ' IIf evaluates both branches, which is harmless here because reading a DBNull
                    ' cell does not throw; empty cells become "" and every value is trimmed before
                    ' the phone checks.
                    xrs = IIf(IsDBNull(reader.Item("rs")) = True, "", reader.Item("rs")).ToString.Trim
                    xproduct = IIf(IsDBNull(reader.Item("nama")) = True, "", reader.Item("nama")).ToString.Trim
                    xpemilik = IIf(IsDBNull(reader.Item("pemilik")) = True, "", reader.Item("pemilik")).ToString.Trim
                    xsd = IIf(IsDBNull(reader.Item("sd")) = True, "", reader.Item("sd")).ToString.Trim
                    xsales = IIf(IsDBNull(reader.Item("sales")) = True, "", reader.Item("sales")).ToString.Trim
                    xwilayah = IIf(IsDBNull(reader.Item("wilayah")) = True, "", reader.Item("wilayah")).ToString.Trim

                    xhp = IIf(IsDBNull(reader.Item("hp_pemilik")) = True, "", reader.Item("hp_pemilik")).ToString.Trim
                    ' Phone numbers are left alone when blank or already starting with "0"; a
                    ' leading "62" is swapped for "0", and anything else gets "0" prefixed. For
                    ' example, "6281234" becomes "081234" because Mid takes everything after the
                    ' first two characters, and "81234" becomes "081234".
                    If xrs.Trim = "" Or Strings.Left(xrs, 1) = "0" Then

                    Else
                        If Strings.Left(xrs, 2) = "62" Then
                            xrs = "0" & Mid(xrs, 3, xrs.Length - 2)
                        Else
                            xrs = "0" & xrs
                        End If
                    End If
                    ' The sd number is normalised the same way as rs.
                    If xsd.Trim = "" Or Strings.Left(xsd, 1) = "0" Then

                    Else
                        If Strings.Left(xsd, 2) = "62" Then
                            xsd = "0" & Mid(xsd, 3, xsd.Length - 2)
                        Else
                            xsd = "0" & xsd
                        End If
                    End If
                    If xsd.Trim <> "" Or xrs.Trim = "" Then
                        Try
                            ' The counter advances before the completeness check, so the sequence
                            ' in column 0 can skip numbers where rows are rejected.
                            i = i + 1
                            MyRow = Me.DtCusx.NewRow
                            MyRow.Item(0) = i
                            MyRow.Item(1) = xproduct
                            MyRow.Item(2) = xpemilik
                            MyRow.Item(3) = xhp
                            MyRow.Item(4) = xsales
                            MyRow.Item(5) = xwilayah
                            MyRow.Item(6) = xsd
                            MyRow.Item(7) = xrs

                            ' Columns 1, 2, 4, 5, 6 and 7 must all be non-empty for the row to be
                            ' added; the owner's phone in column 3 may be blank. Together with the
                            ' condition above, this means only rows with both sd and rs filled are
                            ' kept.
                            If MyRow.Item(1).trim <> "" And MyRow.Item(2).trim <> "" And _
                                MyRow.Item(4).trim <> "" And MyRow.Item(5).trim <> "" And _
                                 MyRow.Item(6).trim <> "" And MyRow.Item(7).trim <> "" Then
                                Me.DtCusx.Rows.Add(MyRow)
                            End If

                        Catch ex As Exception

                        End Try
                    End If

                Loop
                reader.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)

            End Try
            ' Runs after the Try whether or not the import succeeded, so the cursor is always
            ' restored.
            connMst.Close()
            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Saves every imported row that has no code yet in column 8, so after a partial failure a
    ''' second click retries only the rows that failed.
    ''' </summary>
    Private Sub BtnInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInv.Click
        If Me.DtCusx.Rows.Count > 0 Then
            Dim Query1 As String = ""
            Dim comMdb As MySqlConnection
            Dim comMysql As MySqlCommand
            Dim xrowCount As Integer

            comMdb = New MySqlConnection
            comMysql = New MySqlCommand
            xrowCount = 0
            comMdb = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim MyRowx As DataRow

            Try
                comMdb.Open()

                ' Select returns an array sorted by the kode column, so codes are handed out in
                ' that order and column 8 can be written while the loop runs.
                For Each MyRowx In DtCusx.Select("", "kode")

                    If MyRowx.Item(8).ToString.Trim = "" Then
                        ' Only a positive value from F_Generate for this branch and the "CUS" type
                        ' leads to an insert; otherwise the row is skipped and keeps its blank
                        ' code.
                        xrowCount = NorneMexTra1.F_Generate(strgbra, "CUS")
                        If xrowCount > 0 Then
                            Try
                                ' The number is left-padded to five characters, for example 42
                                ' gives "0000042" and then "00042".
                                MyRowx.Item(8) = Microsoft.VisualBasic.Right("0000" & xrowCount.ToString.Trim, 5)
                                ' Both INSERTs travel in one command text. @phone fills phone, hp
                                ' and owner_hp alike, category is fixed at 2 and jenis at '2'.
                                ' msisdn1 takes the sd number (column 6) and msisdn2 the rs number
                                ' (column 7).
                                Query1 = "INSERT INTO master_customer(`user_edit`,`grpe`,`branch`,`code`,`name`,`phone`,`hp`,`category`,`sales`,`wilayah`,`dt_gabung`,`owner_name`,`owner_hp`)"
                                Query1 = Query1 & " VALUES(@user_edit,@grpe,@branch,@code,@name,@phone,@phone,2,@sales,@wilayah,@dt_gabung,@owner_name,@phone); "
                                Query1 = Query1 & " INSERT INTO master_customer_sev(`user_edit`,`grpe`,`branch`,`cd_cust`,`jenis`,`msisdn1`,`msisdn2`)"
                                Query1 = Query1 & " VALUES(@user_edit,@grpe,@branch,@code,'2',@msisdn1,@msisdn2);"

                                comMysql = New MySqlCommand(Query1, comMdb)
                                comMysql.Parameters.AddWithValue("@user_edit", strusr)
                                comMysql.Parameters.AddWithValue("@grpe", strgrp)
                                comMysql.Parameters.AddWithValue("@branch", strgbra)
                                comMysql.Parameters.AddWithValue("@code", MyRowx.Item(8))
                                comMysql.Parameters.AddWithValue("@name", MyRowx.Item(1))
                                comMysql.Parameters.AddWithValue("@phone", MyRowx.Item(3))
                                comMysql.Parameters.AddWithValue("@sales", MyRowx.Item(4))
                                comMysql.Parameters.AddWithValue("@wilayah", MyRowx.Item(5))
                                ' The join date is stored as eight-digit year-month-day text of
                                ' the current moment.
                                comMysql.Parameters.AddWithValue("@dt_gabung", Now.ToString("yyyyMMdd"))
                                comMysql.Parameters.AddWithValue("@owner_name", MyRowx.Item(2))
                                comMysql.Parameters.AddWithValue("@msisdn1", MyRowx.Item(6))
                                comMysql.Parameters.AddWithValue("@msisdn2", MyRowx.Item(7))
                                comMysql.ExecuteNonQuery()
                            Catch ex As Exception
                                ' Clearing the code lets the row be picked up again on the next
                                ' click.
                                MyRowx.Item(8) = ""
                                MessageBox.Show("Error Code " & ex.Message)
                            End Try
                        End If
                    End If
                Next


            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            comMdb.Close()

            ' Called after the loop even when errors were shown, so the view reflects whatever
            ' rows did get inserted.
            Call Ptampil()

        End If

    End Sub
    ''' <summary>
    ''' Reloads the list when the checkbox is clicked; any error from Ptampil is swallowed.
    ''' </summary>
    Private Sub ChkBoxActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxActive.Click
        Try
            Call Ptampil()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GrdCus_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdCus.InitializeRow
        ' Odd row indices, that is every second row, get a khaki-to-white gradient; even rows keep
        ' the grid's default look.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = System.Drawing.Color.Khaki
            e.Row.CellAppearance.BackColor2 = System.Drawing.Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If

    End Sub
    ''' <summary>
    ''' Fills DtUnit with every product in category 3. The left join supplies this customer's qty
    ''' from master_customer_max_unit, so a product with no limit row still appears, with qty 0.
    ''' </summary>
    Public Sub ptampilUnit(ByVal strkey As String)
        Dim rowIndex As Integer
        Dim myrowp As DataRow

        Me.Cursor = Cursors.WaitCursor

        Me.DtUnit.Rows.Clear()
        Dim comMdb01 As New MySqlConnection
        comMdb01 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Tools 1 and 2 start disabled; only tool 2 is turned back on below, and only when at
        ' least one product has a nonzero limit.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Dim bolCek As Boolean = False

        Try
            comMdb01.Open()
            mySQL = "select a.product,a1.qty" & _
                   " from master_product a" & _
                   " left join master_customer_max_unit a1 on (a1.product=a.product and a1.cd_cust=@cd_cust)" & _
                   " where a.category=3" & _
                   " order by a.product"
            Dim comMysql = New MySqlCommand(mySQL, comMdb01)
            comMysql.Parameters.AddWithValue("@cd_cust", strkey)
            Dim dtr As MySqlDataReader = comMysql.ExecuteReader()


            rowIndex = 0
            Do While dtr.Read()
                rowIndex = rowIndex + 1
                myrowp = DtUnit.NewRow
                myrowp.Item(0) = rowIndex
                myrowp.Item(1) = IIf(IsDBNull(dtr.Item("product")) = True, "", dtr.Item("product"))
                myrowp.Item(2) = IIf(IsDBNull(dtr.Item("qty")) = True, 0, dtr.Item("qty"))
                myrowp.Item(3) = 0
                myrowp.Item(4) = 0
                ' A zero quantity sets the flag in column 3 to 1; any nonzero quantity marks
                ' bolCek instead.
                If myrowp.Item(2) = 0 Then
                    myrowp.Item(3) = 1
                Else
                    bolCek = True
                End If
                DtUnit.Rows.Add(myrowp)
            Loop
            dtr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        comMdb01.Close()

        GrdUnit.Refresh()


        Me.Cursor = Cursors.Default

        If bolCek = True Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If


    End Sub
    ''' <summary>
    ''' Replaces DtUnitI with rows read from columns RS, Nom5, Nom10 and Saldo. Each sheet row can
    ''' produce up to three rows: one each for a positive Nom5, Nom10 or Saldo, typed "5", "10" or
    ''' "SALDO". For example, RS "62812" with Nom5 3, Nom10 0 and Saldo 50000 yields "0812"/"5"/3
    ''' and "0812"/"SALDO"/50000.
    ''' </summary>
    Private Sub BtnExell1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExell1.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim myrow As DataRow

            Me.Cursor = Cursors.WaitCursor
            Dim connMst As New OleDb.OleDbConnection
            connMst.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;"""
            Dim i As Integer = 0

            Me.DtUnitI.Rows.Clear()


            Try


                connMst.Open()

                mySQL = "SELECT `RS`,`Nom5`,`Nom10`,`Saldo` FROM [Sheet1$]"

                Dim cmd As OleDbCommand = New OleDbCommand(mySQL, connMst)
                cmd.CommandTimeout = 10000

                Dim reader As OleDbDataReader = cmd.ExecuteReader()

                Dim xRSP, xn10, xsaldo As String
                Dim xrs As String = ""
                Dim xnum As Decimal

                i = 0
                Do While reader.Read()
                    ' These values are not trimmed before the phone rule below, unlike in the
                    ' customer import.
                    xrs = IIf(IsDBNull(reader.Item("rs")) = True, "", reader.Item("rs"))
                    xRSP = IIf(IsDBNull(reader.Item("Nom5")) = True, "", reader.Item("Nom5"))
                    xn10 = IIf(IsDBNull(reader.Item("Nom10")) = True, "", reader.Item("Nom10"))
                    xsaldo = IIf(IsDBNull(reader.Item("Saldo")) = True, "", reader.Item("Saldo"))

                    If xrs.Trim = "" Or Strings.Left(xrs, 1) = "0" Then

                    Else
                        If Strings.Left(xrs, 2) = "62" Then
                            xrs = "0" & Mid(xrs, 3, xrs.Length - 2)
                        Else
                            xrs = "0" & xrs
                        End If
                    End If
                    If xrs.Trim <> "" Then

                        ' An amount must pass IsNumeric, parse as a Decimal under NumberStyles.Any
                        ' with the current culture, and be above zero; xnum is reused for each of
                        ' the three checks.
                        If IsNumeric(xRSP) AndAlso Decimal.TryParse(xRSP.Trim, System.Globalization.NumberStyles.Any, Nothing, xnum) AndAlso xnum > 0 Then
                            i = i + 1
                            myrow = Me.DtUnitI.NewRow
                            myrow.Item(0) = i
                            ' The customer code in column 1 starts empty and is filled by the
                            ' msisdn2 match further down.
                            myrow.Item(1) = ""
                            myrow.Item(2) = xrs.Trim
                            myrow.Item(3) = "5"
                            myrow.Item(4) = xnum
                            Me.DtUnitI.Rows.Add(myrow)
                        End If

                        If IsNumeric(xn10) AndAlso Decimal.TryParse(xn10.Trim, System.Globalization.NumberStyles.Any, Nothing, xnum) AndAlso xnum > 0 Then
                            i = i + 1
                            myrow = Me.DtUnitI.NewRow
                            myrow.Item(0) = i
                            myrow.Item(1) = ""
                            myrow.Item(2) = xrs.Trim
                            myrow.Item(3) = "10"
                            myrow.Item(4) = xnum
                            Me.DtUnitI.Rows.Add(myrow)
                        End If

                        If IsNumeric(xsaldo) AndAlso Decimal.TryParse(xsaldo.Trim, System.Globalization.NumberStyles.Any, Nothing, xnum) AndAlso xnum > 0 Then
                            i = i + 1
                            myrow = Me.DtUnitI.NewRow
                            myrow.Item(0) = i
                            myrow.Item(1) = ""
                            myrow.Item(2) = xrs.Trim
                            myrow.Item(3) = "SALDO"
                            myrow.Item(4) = xnum
                            Me.DtUnitI.Rows.Add(myrow)
                        End If


                    End If

                Loop
                reader.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)

            End Try
            connMst.Close()

            ' Once any row has been imported, the save button is shown regardless of whether any
            ' customer match is found.
            If Me.DtUnitI.Rows.Count > 0 Then
                Me.BtnSave.Visible = True
            End If

            If Me.DtUnitI.Rows.Count > 0 Then
                Dim Mycon0 As New MySqlConnection
                Dim bolok As Boolean = False
                Mycon0 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)


                Try

                    Mycon0.Open()
                    ' Loads every service number of the current branch once, so matching happens
                    ' in memory instead of one query per row.
                    mySQL = "select cd_cust,msisdn2 from master_customer_sev where branch=@branch" & _
                        " order by msisdn2"
                    Dim komanMy As New MySqlDataAdapter(mySQL, Mycon0)
                    komanMy.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                    Dim DsMaster As New DataSet
                    komanMy.Fill(DsMaster, "MyTable")
                    Dim MyrowC As DataRow
                    For Each xrow As Object In Me.DtUnitI.Rows
                        ' Takes only the first customer whose msisdn2 equals the normalised number
                        ' and writes its cd_cust into column 1; rows with no match keep an empty
                        ' code. Any error in this block is ignored, which leaves the remaining
                        ' rows unmatched.
                        For Each MyrowC In DsMaster.Tables("MyTable").Select("msisdn2='" & xrow(2).ToString.Trim & "'", "msisdn2")
                            xrow(1) = MyrowC.Item(0)
                            bolok = True
                            Exit For
                        Next
                    Next
                Catch ex As Exception

                End Try

                Mycon0.Close()

                If bolok = True Then
                    Me.BtnSave.Visible = True
                End If

            End If

            ' The cursor is restored only inside the dialog branch, which is also the only place
            ' it was changed.
            Me.Cursor = Cursors.Default


        End If
    End Sub

End Class
