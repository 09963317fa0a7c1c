' Looks up product codes and opens browse dialogs for purchase orders and products, reading from
' the MySQL database behind the purchase order form. FTampilProduk turns a product description
' into its product code with a parameterized query. FBrw first clears the shared mybrw and
' mybrwcol values, then opens the dialog chosen by its first argument. After the dialog closes,
' FBrw reads mybrw1 and, when it is non-empty, returns it in place of the second argument. The
' grid-based cases fill a DataSet, rename its columns to display captions, format and stripe the
' rows, and activate the first row whose first cell starts with the incoming value.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.DialogResult
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmPO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both functions, so each call reuses and overwrites the connection, SQL text and
    ''' command.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim mycn As MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Returns the product code whose description equals strdesc exactly. It returns an empty
    ''' string when nothing matches or an error occurs, and the last row read when several match.
    ''' </summary>
    Public Function FTampilProduk(ByVal strdesc As String) As String
        ' The wait cursor is always restored at the end, because the Catch block swallows the
        ' error and lets execution continue.
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myReader As MySqlDataReader
        Dim Hasil As String = ""
        mySQL = "select distinct `product`,`desc` from `master_product` where `desc`=@pdesc"
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            ' If(strdesc, "") sends an empty string rather than Nothing when no description is
            ' given.
            myCommand.Parameters.AddWithValue("@pdesc", If(strdesc, ""))
            myReader = myCommand.ExecuteReader

            While myReader.Read
                ' A NULL product is stored as an empty string, so Hasil stays a String.
                Hasil = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
            End While

            myReader.Close()
        Catch ex As Exception
            ' After the message, the function still closes the connection and returns whatever
            ' Hasil held when the error occurred.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        Return Hasil
    End Function

    ''' <summary>
    ''' myvar1 picks the dialog, case-insensitively through LCase. myvar2 is both the search text
    ''' used to preselect a row and the fallback result.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' These are cleared first so a selection left from an earlier browse is not read as a new
        ' choice. Only the "produk" case sets mybrwcol1, to "1".
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        Dim strtable As String = ""
        Dim MyDataSet As New DataSet()
        Select LCase(myvar1)
            ' This case runs no query here; it only opens FrmBrowse1 with strtransaksi set to
            ' "pof".
            Case "trno"
                Dim form As New FrmBrowse1
                form.strtransaksi = "pof"
                form.ShowDialog()
                form.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If

            ' When intspecial is 1, every PO of branch strgbra is listed. Otherwise the list is
            ' limited to POs whose grpe equals the group of a user in department strodep.
            Case "trnoxx"
                Dim form As New FrmBrowse
                Dim cn As MySqlConnection = New MySqlConnection
                cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                If intspecial = 1 Then
                    strtable = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_no`,a.`ppn_type`,a.`pay_type`,a.`pay_term`,a.`dt_del` from `trhpofa` a,`master_supplier` b where a.`cd_sup`=b.`code` and a.`branch`=@pbranch order by a.`trno`"
                Else
                    strtable = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_no`,a.`ppn_type`,a.`pay_type`,a.`pay_term`,a.`dt_del` from `trhpofa` a,`master_supplier` b,`master_user` c where a.`cd_sup`=b.`code` and a.`grpe`=c.`group` and a.`branch`=@pbranch and c.`dep`=@pdep order by a.`trno`"
                End If

                Dim reader As MySqlDataAdapter = New MySqlDataAdapter(strtable, cn)
                reader.SelectCommand.Parameters.AddWithValue("@pbranch", If(strgbra, ""))
                reader.SelectCommand.Parameters.AddWithValue("@pdep", If(strodep, ""))
                Dim ColumnCaption As New DataColumn
                ' ColumnIndex starts at 0 and advances once per column, so it always points at the
                ' column that the For Each is visiting.
                Dim ColumnIndex As Short
                Dim coldesc As String
                reader.Fill(MyDataSet, "MyTable")
                For Each ColumnCaption In MyDataSet.Tables("MyTable").Columns
                    coldesc = ColumnCaption.ColumnName
                    Select Case ColumnCaption.ColumnName

                        Case "trno"
                            coldesc = "No. PO"

                        Case "trdate"
                            coldesc = "Tgl PO"

                        Case "name"
                            coldesc = "Nama Supplier"

                        Case "po_no"
                            coldesc = "PO Supplier"

                        Case "ppn_type"
                            coldesc = "PPN"

                        Case "pay_type"
                            coldesc = "Jenis Pembayaran"

                        Case "pay_term"
                            coldesc = "Lama Pembayaran"

                        Case "dt_del"
                            coldesc = "Tgl Sampai"

                    End Select

                    ' Renaming changes the real column names, so the code below addresses cells by
                    ' position, not by the original field names.
                    MyDataSet.Tables("MyTable").Columns(ColumnIndex).ColumnName = coldesc
                    ColumnIndex += 1
                Next

                form.DtGrid.Text = "Daftar Purchase Order Fisik"
                form.DtGrid.DataSource = MyDataSet
                form.DtGrid.DataMember = "MyTable"
                form.Name = "frmBrowse"
                Dim xrow As UltraGridRow
                Dim intcolor As Integer
                Dim hasil As Object

                For Each xrow In form.DtGrid.Rows

                    ' Cell 4 holds ppn_type. Code 0 becomes blank, 1 "Non PPN", 2 "PPN Include"
                    ' and 3 "PPN Non Include"; any other value stays as loaded.
                    hasil = xrow.Cells(4).Value
                    If hasil = 0 Then
                        xrow.Cells(4).Value = ""
                    Else
                        If hasil = 1 Then
                            xrow.Cells(4).Value = "Non PPN"
                        Else
                            If hasil = 2 Then
                                xrow.Cells(4).Value = "PPN Include"
                            Else
                                If hasil = 3 Then
                                    xrow.Cells(4).Value = "PPN Non Include"
                                End If
                            End If
                        End If
                    End If

                    ' Cell 5 holds pay_type. It is replaced by the CBoJenis item whose trimmed
                    ' text matches, so the grid shows the same entry as the combo box.
                    If xrow.Cells(5).Value <> "" Then
                        For intRow = 0 To CBoJenis.Items.Count - 1
                            If CBoJenis.Items.Item(intRow).ToString.Trim = xrow.Cells(5).Value.Trim Then
                                xrow.Cells(5).Value = CBoJenis.Items.Item(intRow)
                                Exit For
                            End If
                        Next
                    End If

                    ' intcolor counts rows from 1, so the 1st, 3rd, 5th and later odd rows get a
                    ' khaki-to-white vertical gradient.
                    intcolor = intcolor + 1
                    If intcolor Mod 2 = 1 Then
                        xrow.CellAppearance.BackColor = Color.Khaki
                        xrow.CellAppearance.BackColor2 = Color.White
                        xrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                    End If

                Next
                ' Column 0 is the PO number and is shown bold in dark green.
                form.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                form.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                form.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 300
                If myvar2.Trim <> "" Then
                    Dim xmyobj As UltraGridRow
                    For Each xmyobj In form.DtGrid.Rows
                        ' The check compares trimmed, lowercased myvar2 with a prefix of the same
                        ' length from the lowercased first cell. For example, " po01 " becomes
                        ' "po01", which matches a row starting with "PO0123". Only the first
                        ' matching row is activated.
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(xmyobj.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            xmyobj.Activated = True
                            Exit For
                        End If
                    Next
                End If
                ' The dialog is modal, so mybrw1 is read only after the user closes it.
                form.ShowDialog()
                form.Dispose()

                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If

            ' RBtnJnsPO1 lists products outside category '3', and RBtnJnsPO2 lists only category
            ' '3'.
            Case "produk"
                mybrwcol1 = "1"
                Dim form As New FrmBrowse
                Dim cn As MySqlConnection = New MySqlConnection
                cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                If RBtnJnsPO1.Checked Then
                    strtable = "select distinct `desc`,`product` from `master_product` where `category`<>'3' order by `desc`"
                End If
                If RBtnJnsPO2.Checked Then
                    strtable = "select distinct `desc`,`product` from `master_product` where `category`='3' order by `desc`"
                End If
                Dim reader As MySqlDataAdapter = New MySqlDataAdapter(strtable, cn)
                Dim ColumnCaption As New DataColumn
                Dim ColumnIndex As Int16
                Dim coldesc As String

                ' desc is selected first, so column 0 is the product name. The preselect below
                ' therefore matches a name prefix, not a product code.
                reader.Fill(MyDataSet, "MyTable")
                For Each ColumnCaption In MyDataSet.Tables("MyTable").Columns
                    coldesc = ColumnCaption.ColumnName

                    Select Case ColumnCaption.ColumnName

                        Case "product"
                            coldesc = "Kode Produk"

                        Case "desc"
                            coldesc = "Nama Produk"


                    End Select

                    MyDataSet.Tables("MyTable").Columns(ColumnIndex).ColumnName = coldesc
                    ColumnIndex += 1
                Next

                form.DtGrid.Text = "Daftar Produk"
                form.DtGrid.DataSource = MyDataSet
                form.DtGrid.DataMember = "MyTable"
                form.Name = "frmBrowse"
                ' The name column is sized wider than the product code column.
                form.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                form.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100

                Dim xrow As UltraGridRow
                Dim intcolor As Integer
                For Each xrow In form.DtGrid.Rows
                    intcolor = intcolor + 1
                    If intcolor Mod 2 = 1 Then
                        xrow.CellAppearance.BackColor = Color.Khaki
                        xrow.CellAppearance.BackColor2 = Color.White
                        xrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                    End If

                Next

                ' This uses the same prefix rule as the PO browse, so myvar2 "ban" activates the
                ' first product whose name starts with "ban".
                If myvar2.Trim <> "" Then
                    Dim xmyobj As UltraGridRow
                    For Each xmyobj In form.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(xmyobj.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            xmyobj.Activated = True
                            Exit For
                        End If
                    Next
                End If
                form.ShowDialog()
                form.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        ' If myvar1 matches no case, or the user makes no choice, myvar2 is returned unchanged.
        Return myvar2
    End Function
End Class
