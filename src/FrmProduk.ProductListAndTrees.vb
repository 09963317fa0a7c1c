' Loads the product list and the stock grid from MySQL for the branch in strgbra, and handles the
' code trees and the price grid on the same form. Ptampil and Ptampilsa each get a connection from
' NorneMex1.F_con, run their queries inside one Try, and show any error in a message box. After
' that they close the connection and shade odd grid rows. The four tree handlers copy the selected
' node's key and text into edit fields and clear boobaru. The price grid handlers use the
' intDelete, intCreate and intEdit flags to decide whether rows may be deleted and whether toolbar
' tool 1 is enabled.
Imports MySql.Data.MySqlClient

Imports Infragistics.Documents
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinTree
Partial Public Class FrmProduk
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds DTProduk in three passes over one open connection: product master rows first, then
    ''' stock totals, then cost price. The two later passes only update rows made by the first,
    ''' matching on column 1, the product code.
    ''' </summary>
    Sub Ptampil()
        Dim z As Integer
        Dim RW As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' The Catch does not rethrow, so the cursor is reset at the end even after a failed query.
        Me.Cursor = Cursors.WaitCursor

        Dim mysqlconn As New MySqlConnection
        mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        '----------------------update Produk yg baru--------------------
        DTProduk.Rows.Clear()
        Dim myQuery, NAMAGUDANG As String

        Try
            Dim READr As MySqlDataReader
            Dim Cmd As MySqlCommand
            mysqlconn.Open()
            Dim raw As Integer
            Dim tmodal As Decimal
            Dim qty As Decimal
            Dim sa As Decimal
            Dim zn As String


            ' DISTINCT covers all six columns, so a product code with differing category, merk,
            ' jenis or status values comes back more than once and gets one row per variant.
            myQuery = "SELECT DISTINCT `product`,`desc`,`category`,`merk`,`jenis`,`status` FROM `master_product`"
            Cmd = New MySqlCommand(myQuery, mysqlconn)
            READr = Cmd.ExecuteReader()
            While READr.Read


                zn = IIf(IsDBNull(READr.Item("product")), "", READr.Item("product"))
                NAMAGUDANG = IIf(IsDBNull(READr.Item("desc")), "", READr.Item("desc"))
                ' For category, merk and jenis, both NULL and the text "0" become an empty string
                ' before the combo lookup below.
                Dim nk As String = If(IsDBNull(READr.Item("category")), "", IIf(READr.Item("category") = "0", "", READr.Item("category")))
                Dim nm As String = If(IsDBNull(READr.Item("merk")), "", IIf(READr.Item("merk") = "0", "", READr.Item("merk")))
                Dim nj As String = If(IsDBNull(READr.Item("jenis")), "", IIf(READr.Item("jenis") = "0", "", READr.Item("jenis")))
                ' Replaces the bare code with the full combo item whose last 10 characters,
                ' trimmed, equal it. For example, item "Minuman        K01" gives "K01". When no
                ' item matches, the bare code is kept.
                For ix As Int16 = 0 To CBoxKat.Items.Count - 1
                    If nk = Microsoft.VisualBasic.Right(CBoxKat.Items(ix), 10).Trim Then
                        nk = CBoxKat.Items(ix)
                        Exit For
                    End If
                Next
                For ix As Int16 = 0 To CBoxMerk.Items.Count - 1
                    If nm = Microsoft.VisualBasic.Right(CBoxMerk.Items(ix), 10).Trim Then
                        nm = CBoxMerk.Items(ix)
                        Exit For
                    End If
                Next
                For ix As Int16 = 0 To CBoxJenis.Items.Count - 1
                    If nj = Microsoft.VisualBasic.Right(CBoxJenis.Items(ix), 10).Trim Then
                        nj = CBoxJenis.Items(ix)
                        Exit For
                    End If
                Next
                Dim row As DataRow = DTProduk.NewRow
                ' raw starts at 0, so rows are numbered 1, 2, 3 in read order. Column 7 starts at
                ' 0 so products with no stock show zero. Column 6 is filled only by the cost pass.
                raw = raw + 1
                row.Item(0) = raw
                row.Item(1) = zn
                row.Item(2) = NAMAGUDANG
                row.Item(3) = nk
                row.Item(4) = nm
                row.Item(5) = nj
                row.Item(7) = 0
                ' A NULL status is stored as 0.
                row.Item(8) = IIf(IsDBNull(READr.Item("status")), 0, READr.Item("status"))

                DTProduk.Rows.Add(row)
            End While
            READr.Close()

            READr.Close()

            ' Sums qty and qop per product for the branch. Column 7 gets their total, so qty 12.5
            ' and qop 3 give 15.5. The inner loop has no Exit For, so every duplicate row of the
            ' product gets the total.
            myQuery = "SELECT DISTINCT `product`,sum(`qty`) as `qty`,sum(`qop`) as `qop` FROM `master_stock_detail` WHERE `branch`=@branch group by `product` order by `product`"
            Cmd = New MySqlCommand(myQuery, mysqlconn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            READr = Cmd.ExecuteReader()
            While READr.Read
                sa = 0
                qty = 0
                zn = IIf(IsDBNull(READr.Item("product")), "", READr.Item("product"))
                sa = If(IsDBNull(READr.Item("qty")), 0D, READr.GetDecimal("qty"))
                qty = If(IsDBNull(READr.Item("qop")), 0D, READr.GetDecimal("qop"))
                For Each RK As DataRow In DTProduk.Rows
                    If RK.Item(1) = zn Then
                        RK.Item(7) = Decimal.Add(sa, qty)


                    End If
                Next

            End While
            READr.Close()

            ' Sets column 6 to the cost price. Only the first matching DTProduk row is updated
            ' because of Exit For. If one product has several cost rows, the last one read wins.
            myQuery = "SELECT DISTINCT `product`,`hrg_modal` FROM `master_product_modal` WHERE `branch`=@branch"
            Cmd = New MySqlCommand(myQuery, mysqlconn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            READr = Cmd.ExecuteReader()
            While READr.Read
                zn = IIf(IsDBNull(READr.Item("product")), "", READr.Item("product"))
                tmodal = If(IsDBNull(READr.Item("hrg_modal")), 0D, READr.GetDecimal("hrg_modal"))

                For Each rk As DataRow In DTProduk.Rows
                    If rk.Item(1) = zn Then
                        rk.Item(6) = tmodal
                        Exit For
                    End If

                Next
            End While
            READr.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try

        ' Close sits outside the Try, so it also runs after an error.
        mysqlconn.Close()
        ' z counts from 1, so the first, third, fifth rows and so on get the Khaki background.
        For Each RW In GrdProduk.Rows
            z = z + 1
            If z Mod 2 = 1 Then
                RW.CellAppearance.BackColor = Color.Khaki
                RW.CellAppearance.BackColor2 = Color.White
                RW.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills DTSA from two queries. Rows are numbered by one running counter across both, so the
    ''' numbering carries on from the first set into the second. Column 8 is empty for rows from the
    ''' first query and holds msisdn for rows from the second. Column 7 is never set here.
    ''' </summary>
    Sub Ptampilsa()
        Dim RW As Infragistics.Win.UltraWinGrid.UltraGridRow

        Me.Cursor = Cursors.WaitCursor


        Dim mysqlconn As New MySqlConnection
        mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)


        DTSA.Rows.Clear()
        Dim z As Integer
        Dim myQuery As String

        Try
            Dim READr As MySqlDataReader
            Dim Cmd As MySqlCommand
            mysqlconn.Open()
            Dim raw As Integer

            ' The inner join on product leaves out stock rows whose product has no master_product
            ' row.
            myQuery = "SELECT DISTINCT a.`location`,a.`colli`,a.`product`,b.`desc`,a.`bbq`,a.`bbq_rp` FROM `master_stock_detail` a, `master_product` b WHERE a.`product`=b.`product` and a.`branch`=@branch order by a.`product`"
            Cmd = New MySqlCommand(myQuery, mysqlconn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            READr = Cmd.ExecuteReader()
            While READr.Read

                Dim row As DataRow = DTSA.NewRow
                raw = raw + 1
                row.Item(0) = raw
                row.Item(1) = IIf(IsDBNull(READr.Item("product")), "", READr.Item("product"))
                row.Item(2) = IIf(IsDBNull(READr.Item("desc")), "", READr.Item("desc"))
                row.Item(3) = IIf(IsDBNull(READr.Item("colli")), "", READr.Item("colli"))
                row.Item(4) = IIf(IsDBNull(READr.Item("location")), "", READr.Item("location"))

                row.Item(5) = If(IsDBNull(READr.Item("bbq")), 0D, READr.GetDecimal("bbq"))
                row.Item(6) = If(IsDBNull(READr.Item("bbq_rp")), 0D, READr.GetDecimal("bbq_rp"))
                row.Item(8) = ""

                DTSA.Rows.Add(row)
            End While
            READr.Close()
            ' This set has no colli or location, so columns 3 and 4 stay empty. It is ordered by
            ' msisdn and then product, after all rows of the first set.
            myQuery = "SELECT a.`msisdn`,a.`product`,b.`desc`,a.`bbq`,a.`bbq_rp` FROM `master_stock_detail1` a, `master_product` b WHERE a.`product`=b.`product` and a.`branch`=@branch order by a.`msisdn`,a.`product`"
            Cmd = New MySqlCommand(myQuery, mysqlconn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            READr = Cmd.ExecuteReader()
            While READr.Read

                Dim row As DataRow = DTSA.NewRow
                raw = raw + 1
                row.Item(0) = raw
                row.Item(1) = IIf(IsDBNull(READr.Item("product")), "", READr.Item("product"))
                row.Item(2) = IIf(IsDBNull(READr.Item("desc")), "", READr.Item("desc"))
                row.Item(3) = ""
                row.Item(4) = ""

                row.Item(5) = If(IsDBNull(READr.Item("bbq")), 0D, READr.GetDecimal("bbq"))
                row.Item(6) = If(IsDBNull(READr.Item("bbq_rp")), 0D, READr.GetDecimal("bbq_rp"))
                row.Item(8) = IIf(IsDBNull(READr.Item("msisdn")), "", READr.Item("msisdn"))

                DTSA.Rows.Add(row)
            End While
            READr.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try

        mysqlconn.Close()
        For Each RW In GrdSa.Rows
            z = z + 1
            If z Mod 2 = 1 Then
                RW.CellAppearance.BackColor = Color.Khaki
                RW.CellAppearance.BackColor2 = Color.White
                RW.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' In VB a String compared with Nothing is also equal when it is "", so nodes with a null or
    ''' empty key are ignored. Otherwise the key goes to LblKKode and the node text to TBoxKNama.
    ''' Toolbar tool 2 is enabled only when intDelete is 1.
    ''' </summary>
    Private Sub TreeKategori_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeKategori.AfterSelect

        If TreeKategori.ActiveNode.Key = Nothing Then
        Else
            boobaru = False
            LblKKode.Text = TreeKategori.ActiveNode.Key
            TBoxKNama.Text = TreeKategori.ActiveNode.Text
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
            TBoxKNama.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the category tree, writing to LblMKode and TBoxMNama.
    ''' </summary>
    Private Sub TreeMerk_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeMerk.AfterSelect

        If TreeMerk.ActiveNode.Key = Nothing Then
        Else
            boobaru = False
            LblMKode.Text = TreeMerk.ActiveNode.Key
            TBoxMNama.Text = TreeMerk.ActiveNode.Text
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
            TBoxMNama.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same steps as the category tree, writing to LblJKode and TBoxJNama.
    ''' </summary>
    Private Sub TreeJenis_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeJenis.AfterSelect

        If TreeJenis.ActiveNode.Key = Nothing Then
        Else
            boobaru = False
            LblJKode.Text = TreeJenis.ActiveNode.Key
            TBoxJNama.Text = TreeJenis.ActiveNode.Text
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
            TBoxJNama.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same steps as the category tree, writing to LblTKode and TBoxTNama.
    ''' </summary>
    Private Sub TreeTipe_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeTipe.AfterSelect

        If TreeTipe.ActiveNode.Key = Nothing Then
        Else
            boobaru = False
            LblTKode.Text = TreeTipe.ActiveNode.Key
            TBoxTNama.Text = TreeTipe.ActiveNode.Text
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If

            TBoxTNama.Focus()

        End If

    End Sub

    ''' <summary>
    ''' The grid's own prompt is turned off. With intDelete 0 the delete is cancelled without any
    ''' message. Otherwise the Yes/No question names cell 0 of the active row only, even when
    ''' several rows are selected.
    ''' </summary>
    Private Sub GridHJual_BeforeRowsDeleted(sender As Object, e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridHJual.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        If intDelete = 0 Then
            e.Cancel = True
        Else
            Dim rsn As DialogResult

            rsn = MessageBox.Show("Hapus baris " & GridHJual.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rsn = DialogResult.No Then
                e.Cancel = True
            Else
                ' Only rows with column 4 equal to 0 are deleted in the database. Any other value
                ' in a selected row cancels the removal, so the rows stay in the grid.
                Dim allLoaded As Boolean = True
                ' One selected row with a non-zero column 4 blocks the whole batch. For example,
                ' column 4 values 0, 0, 1 cancel the removal of all three rows.
                For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                    If dr.Cells(4).Value <> 0 Then allLoaded = False
                Next
                If allLoaded Then
                    Dim mysqlconn As New MySqlConnection
                    Dim cg As Integer
                    mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    Try
                        mysqlconn.Open()

                        ' Each price line is found by branch, the product in the active row of
                        ' GrdProduk, and column 6 of the price row sent as text. The database rows
                        ' are removed before the grid drops its own rows.
                        mySQL = "DELETE FROM master_product_price WHERE `branch`=@branch AND `product`=@product AND `line`=@line"

                        ' cg is an Integer, so a column 6 value of 3 is sent as "3". Each row runs
                        ' its own DELETE. If a later row fails, the earlier deletes stay done
                        ' while the grid removal is cancelled.
                        For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                            cg = dr.Cells(6).Value
                            myCommand = New MySqlCommand(mySQL, mysqlconn)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@product", GrdProduk.ActiveRow.Cells(1).Text)
                            myCommand.Parameters.AddWithValue("@line", CStr(cg))
                            myCommand.ExecuteNonQuery()
                        Next

                    Catch ex As Exception
                        MessageBox.Show("Error Code " & ex.Message)
                        e.Cancel = True
                    End Try
                    ' Runs after both success and failure, so the connection is closed either way.
                    mysqlconn.Close()
                Else
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the edited cell's data has changed. For rows with column 4 equal to 1, tool 1
    ''' is enabled only if intCreate is 1. For any other row, intEdit must be 1; column 5 is then
    ''' set to 1 before tool 1 is enabled.
    ''' </summary>
    Private Sub GridHJual_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridHJual.CellChange
        If e.Cell.DataChanged Then
            If GridHJual.ActiveRow.Cells(4).Value = 1 Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    GridHJual.ActiveRow.Cells(5).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If

            End If

        End If

    End Sub

End Class
