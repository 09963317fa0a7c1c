' Builds a lookup and browse window that reads several master lists from MySQL into in-memory
' tables, then picks a view routine by the transaction code in strtransaksi to fill DtGrid. When
' the form loads or is activated, the first grid row is activated so Enter acts on it right away.
' Enter or a double-click copies the first cell into mybrw1, copies up to three more cells into
' mybrw2 to mybrw4 at the column indexes held in mybrwcol1 to mybrwcol3, and closes the form.
' Escape or a right-click closes the form without copying anything.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the form regains focus, not only on first show. The two guards matter because
    ''' Rows(0) would fail on a missing or empty grid.
    ''' </summary>
    Private Sub FrmBrowse1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not IsNothing(DtGrid) Then
            If DtGrid.Rows.Count > 0 Then
                DtGrid.Rows(0).Activated = True
                DtGrid.Focus()
            End If
        End If
    End Sub

    Private Sub FrmBrowse1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In VB each name in a Dim list with As New gets its own DataColumn instance, so no column
        ' is shared between tables.
        Dim ColTipe1, ColTipe2, ColTipe3 As New DataColumn
        Dim ColCus1, ColCus2 As New DataColumn
        Dim ColBra1, ColBra2 As New DataColumn
        Dim ColSales1, ColSales2 As New DataColumn
        Dim ColLoc1, ColLoc2 As New DataColumn
        Dim ColSup1, ColSup2 As New DataColumn
        Dim ColBank1, ColBank2 As New DataColumn

        ColTipe1.Caption = "Kode"
        ColTipe2.Caption = "Tipe"
        ColTipe3.Caption = "Jenis"

        ColCus1.Caption = "Kode"
        ColCus2.Caption = "Nama"
        ColBra1.Caption = "Kode"
        ' Only this branch code column gets an explicit name. The other columns keep whatever
        ' default names the collection assigns, which is harmless because every table is filled by
        ' index.
        ColBra1.ColumnName = "kode"
        ColBra2.Caption = "Nama"
        ColLoc1.Caption = "Kode"
        ColLoc2.Caption = "Nama"

        ColSales1.Caption = "Kode"
        ColSales2.Caption = "Nama"
        ColSup1.Caption = "Kode"
        ColSup2.Caption = "Nama"

        ColBank1.Caption = "Kode"
        ColBank2.Caption = "Nama"

        DtTipe.Columns.Add(ColTipe1)
        DtTipe.Columns.Add(ColTipe2)
        DtTipe.Columns.Add(ColTipe3)

        DtCus.Columns.Add(ColCus1)
        DtCus.Columns.Add(ColCus2)

        DtBra.Columns.Add(ColBra1)
        DtBra.Columns.Add(ColBra2)
        DtLoc.Columns.Add(ColLoc1)
        DtLoc.Columns.Add(ColLoc2)
        ' Name is added before code here, unlike the other tables, so index 0 is the name and
        ' index 1 is the code. The sales loop below writes the two values in that order.
        DtSales.Columns.Add(ColSales2)
        DtSales.Columns.Add(ColSales1)

        DtSup.Columns.Add(ColSup1)
        DtSup.Columns.Add(ColSup2)

        DtBank.Columns.Add(ColBank1)
        DtBank.Columns.Add(ColBank2)

        Dim MySqlconn As New MySqlConnection
        Dim rs As MySqlCommand
        Dim rd As MySqlDataReader
        Dim kode, kodetype, namacus As String
        Dim Dr As DataRow
        Dim Dr1 As DataRow
        Dim Dr2 As DataRow

        MySqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MySqlconn.Open()

            ' Transaction types are limited to the current form code. Each row also stores that
            ' form code in its third column.
            MySql = "select `code`, `name` from `master_transaction_tipe` where `form_code`=@form_code order by `code`"
            rs = New MySqlCommand(MySql, MySqlconn)
            rs.Parameters.AddWithValue("@form_code", strtransaksi)
            rd = rs.ExecuteReader
            While rd.Read
                ' A NULL field becomes an empty string rather than DBNull, so every stored cell
                ' holds text.
                namacus = IIf(IsDBNull(rd("name")) = True, "", rd("name"))
                kode = IIf(IsDBNull(rd("code")) = True, "", rd("code"))
                Dr = DtTipe.NewRow()
                Dr(0) = kode
                Dr(1) = namacus
                Dr(2) = strtransaksi
                DtTipe.Rows.Add(Dr)
            End While
            rd.Close()

            ' Sales people and banks are limited to the branch in strgbra. Branches and locations
            ' are loaded without a filter.
            MySql = "select name, code from master_sales where branch=@branch order by name"
            rs = New MySqlCommand(MySql, MySqlconn)
            rs.Parameters.AddWithValue("@branch", strgbra)
            rd = rs.ExecuteReader
            While rd.Read
                kode = IIf(IsDBNull(rd("code")) = True, "", rd("code"))
                namacus = IIf(IsDBNull(rd("name")) = True, "", rd("name"))
                Dr = DtSales.NewRow()
                Dr(0) = namacus
                Dr(1) = kode
                DtSales.Rows.Add(Dr)
            End While
            rd.Close()

            MySql = "select name, code from master_branch_all order by name"
            rs = New MySqlCommand(MySql, MySqlconn)
            rd = rs.ExecuteReader
            While rd.Read
                kode = IIf(IsDBNull(rd("code")) = True, "", rd("code"))
                namacus = IIf(IsDBNull(rd("name")) = True, "", rd("name"))
                Dr1 = DtBra.NewRow()
                Dr1(0) = kode
                Dr1(1) = namacus
                DtBra.Rows.Add(Dr1)
            End While
            rd.Close()


            MySql = "select name, code from master_location order by name"
            rs = New MySqlCommand(MySql, MySqlconn)
            rd = rs.ExecuteReader
            While rd.Read
                kode = IIf(IsDBNull(rd("code")) = True, "", rd("code"))
                namacus = IIf(IsDBNull(rd("name")) = True, "", rd("name"))
                Dr2 = DtLoc.NewRow()
                Dr2(0) = kode
                Dr2(1) = namacus
                DtLoc.Rows.Add(Dr2)
            End While
            rd.Close()

            MySql = "select name, code from master_bank where `branch`=@branch order by name"
            rs = New MySqlCommand(MySql, MySqlconn)
            rs.Parameters.AddWithValue("@branch", strgbra)
            rd = rs.ExecuteReader
            While rd.Read
                kode = IIf(IsDBNull(rd("code")) = True, "", rd("code"))
                namacus = IIf(IsDBNull(rd("name")) = True, "", rd("name"))
                Dr2 = DtBank.NewRow()
                Dr2(0) = kode
                Dr2(1) = namacus
                DtBank.Rows.Add(Dr2)
            End While
            rd.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MySqlconn.Close()

        ' The sales label and combo appear only for the four codes listed here. For any other code
        ' they keep the visibility set in the designer.
        Select Case strtransaksi
            Case "inv", "APN", "APA", "APN2"
                LblSales.Visible = True
                CboSales.Visible = True
        End Select

        ' For APN2 the date range controls are hidden.
        Select Case strtransaksi
            Case "APN2"
                LblTgl1.Visible = False
                LblTgl2.Visible = False
                DtpFrom.Visible = False
                DtpTo.Visible = False


        End Select

        ' Each code calls its own view routine to fill the grid. A code with no matching case
        ' leaves the grid as it is.
        Select Case strtransaksi
            Case "inv"
                Pviewinv()
            Case "pajak"
                PViewPajak()
            Case "sinjual"
                PviewSTP()
            Case "pof" 'purchase order 
                PviewPOF()
            Case "pos" 'purchase order supply
                PviewPOS()
            Case "dpst" 'deposit
                PviewDpst()
            Case "WPB"
                PviewSRN()
            Case "WPS"
                PViewSRNE()
            Case "WKB"
                PViewSIN() 'penerimaan NOTA
            Case "WKS"
                PViewSINE() 'penerimaan NOTA export
            Case "WKR"
                PViewSINERp() 'penerimaan NOTA export revaluasi
            Case "WOS"
                PViewKOm()
            Case "APB"
                PViewAP() 'pembelian
            Case "APN"
                PViewAR() 'NOTA penjualan umum
            Case "APN2"
                PViewRefInv()
            Case "APA" 'saldo awal AR
                PViewSaAR() 'Alokasi saldo awal piutang
            Case "APK"
                PViewSB()
            Case "WSO"
                PViewSOP()
            Case "INPnolunas"
                PViewINP_nolunas()
            Case "spitk"
                PViewSPIK()
            Case "spd"
                PViewSPD()
            Case "sek"
                PViewSEK()
            Case "sm"
                PViewSM()
            Case "spp"
                PViewSPP()
            Case "sppk"
                PViewSPPK()
            Case "sp"
                PviewSP()
            Case "jvc" 'jurnal umum
                Pviewjv()
            Case "jbk"
                Pviewjbk()
        End Select

        ' The sales combo is bound to DtSales only after the view routine has run.
        CboSales.DataSource = DtSales
        If DtGrid.Rows.Count > 0 Then
            DtGrid.Rows(0).Activated = True
            DtGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rows at odd indexes (1, 3, 5 and so on) get a Thistle to GhostWhite gradient, which gives
    ''' alternating shading. Even rows keep the default look. Any error while styling is ignored.
    ''' </summary>
    Private Sub DtGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles DtGrid.InitializeRow
        Try
            If e.Row.Index Mod 2 = 1 Then
                e.Row.CellAppearance.BackColor = Color.Thistle
                e.Row.CellAppearance.BackColor2 = Color.GhostWhite
                e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DtGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtGrid.KeyDown
        ' Short holds the column index read from the mybrwcol settings.
        Dim inti1, inti2, inti3 As Short
        Select Case e.KeyData
            Case Keys.Enter
                If DtGrid.Rows.Count > 0 Then
                    ' The first cell is always copied as display text, whatever the mybrwcol
                    ' settings say.
                    mybrw1 = DtGrid.ActiveRow.Cells(0).Text
                    If mybrwcol1 <> "" Then
                        ' The text in mybrwcol1 is converted implicitly for this numeric
                        ' comparison. For example, "2" against a 4-column band gives 4 > 2, so the
                        ' third cell's text goes to mybrw2. "4" gives 4 > 4, which is false, so
                        ' mybrw2 keeps its earlier value. An empty setting skips the lookup
                        ' entirely.
                        If DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol1 Then
                            inti1 = Int(mybrwcol1)
                            mybrw2 = DtGrid.ActiveRow.Cells(inti1).Text
                        End If
                    End If
                    If mybrwcol2 <> "" Then
                        If DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol2 Then
                            inti2 = Int(mybrwcol2)
                            ' mybrw3 and mybrw4 take the cell Value, while mybrw2 takes the
                            ' displayed Text.
                            mybrw3 = DtGrid.ActiveRow.Cells(inti2).Value
                        End If
                    End If

                    If mybrwcol3 <> "" Then
                        If DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol3 Then
                            inti3 = Int(mybrwcol3)
                            mybrw4 = DtGrid.ActiveRow.Cells(inti3).Value
                        End If
                    End If
                End If
                ' The form closes on Enter even when the grid has no rows. In that case the mybrw
                ' variables are left unchanged.
                Me.Close()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' A right-click anywhere on the grid closes the form without reading any cell.
    ''' </summary>
    Private Sub DtGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DtGrid.MouseDown
        Select Case e.Button
            Case MouseButtons.Right
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Double-click follows the same steps as Enter but without the row-count check, since a row
    ''' has just been double-clicked.
    ''' </summary>
    Private Sub DtGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles DtGrid.DoubleClickRow
        Dim inti1, inti2, inti3 As Short
        mybrw1 = DtGrid.ActiveRow.Cells(0).Text
        If mybrwcol1 <> "" Then
            If DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol1 Then
                inti1 = Int(mybrwcol1)
                mybrw2 = DtGrid.ActiveRow.Cells(inti1).Text
            End If
        End If
        If mybrwcol2 <> "" Then
            If DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol2 Then
                inti2 = Int(mybrwcol2)
                mybrw3 = DtGrid.ActiveRow.Cells(inti2).Value

            End If
        End If
        ' The third optional column follows the same range rule as the first two, and the form
        ' closes whether or not any index matched.
        If mybrwcol3 <> "" Then
            If DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol3 Then
                inti3 = Int(mybrwcol3)
                mybrw4 = DtGrid.ActiveRow.Cells(inti3).Value
            End If
        End If
        Me.Close()
    End Sub

End Class
