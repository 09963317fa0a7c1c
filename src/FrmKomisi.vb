' Edits per-branch sales settings for the branch in strgbra: a commission for each product, a
' weight (bobot) and perunggu value for each target line, and four setup figures. Ptampil fills
' DTProduk and DtTarget and the four text boxes from MySQL, then PSaved writes them back or clears
' them, and the toolbar handler reloads through Ptampil after each save or delete. Each of the two
' routines opens its own connection from NorneMex1.F_con with the shared server, user, password
' and database globals, and closes it when done. The remaining handlers set toolbar rights, band
' grid rows, and move focus or the active cell on key presses.
Imports MySql.Data.MySqlClient
Imports MySql.Data

Public Class FrmKomisi
    ''' <summary>
    ''' Used only to build the MySQL connection that Ptampil and PSaved open.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Used only to run F_frmrights for the current group against the form key "penjualan532".
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean

    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL, strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Reapplies the rights check and toolbar state each time the form gets focus, not only when it
    ''' loads. Tool 2 is always disabled, and tool 3 (print) is enabled when either the preview or
    ''' the print flag equals 1.
    ''' </summary>
    Private Sub FrmKomisi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "penjualan532")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same toolbar setup as the GotFocus handler, then loads the data once.
    ''' </summary>
    Private Sub FrmKomisi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "penjualan532")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        Ptampil()
    End Sub
    ''' <summary>
    ''' Rebuilds both tables from scratch in four reads: products, then commission overlays, then
    ''' target lines, then setup values. Any exception stops the remaining reads and shows its
    ''' message, so the tables can be left partly filled. The connection is closed and the cursor
    ''' restored in either case.
    ''' </summary>
    Public Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        Dim mycnx As New MySqlConnection
        mycnx = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DTProduk.Rows.Clear()
        DtTarget.Rows.Clear()

        Try
            mycnx.Open()
            Dim sql As String
            Dim mycmd As MySqlCommand
            Dim aReader As MySqlDataReader
            Dim i As Integer
            ' Every product starts with commission 0 and a running number from 1. Products with no
            ' stored commission therefore still show and save as zero.
            sql = "SELECT DISTINCT `product`,`desc` FROM `master_product`"
            mycmd = New MySqlCommand(sql, mycnx)
            aReader = mycmd.ExecuteReader
            While aReader.Read
                Dim kode, desc As String
                kode = IIf(IsDBNull(aReader.Item("product")), "", aReader.Item("product"))
                desc = IIf(IsDBNull(aReader.Item("desc")), "", aReader.Item("desc"))
                Dim baris As DataRow = DTProduk.NewRow
                i = i + 1
                baris(0) = i
                baris(1) = kode
                baris(2) = desc
                baris(3) = 0
                DTProduk.Rows.Add(baris)
            End While
            aReader.Close()

            Dim dr As DataRow
            Dim komisi As String
            ' Overlays stored commissions onto the product rows by matching the product code. A
            ' code missing from master_product is dropped silently. When several rows match, only
            ' the first is set.
            sql = "SELECT DISTINCT `product`, `komisi` FROM `mu_product_komisi` WHERE `branch`=@branch"
            mycmd = New MySqlCommand(sql, mycnx)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            aReader = mycmd.ExecuteReader
            While aReader.Read
                Dim kode As String
                kode = IIf(IsDBNull(aReader.Item("product")), "", aReader.Item("product"))
                ' Quotes are doubled for the DataTable filter syntax, so a code such as O'Neil
                ' becomes 'O''Neil' and does not break the expression.
                Dim bariss As DataRow() = DTProduk.Select("kode='" & kode.Replace("'", "''") & "'", "kode")
                For Each dr In bariss
                    dr(3) = IIf(IsDBNull(aReader.Item("komisi")), 0, aReader.Item("komisi"))
                    Exit For
                Next
            End While
            aReader.Close()
            ' The row counter is reset so target lines are numbered from 1 independently of
            ' products.
            i = 0

            sql = "SELECT DISTINCT `line`,`name`,`bobot`,`perunggu` FROM `mu_target` WHERE `branch`=@branch"
            mycmd = New MySqlCommand(sql, mycnx)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            aReader = mycmd.ExecuteReader
            While aReader.Read

                Dim baris As DataRow = DtTarget.NewRow
                i = i + 1
                baris(0) = i
                baris(1) = IIf(IsDBNull(aReader.Item("name")), "", aReader.Item("name")) 'syarat
                baris(2) = IIf(IsDBNull(aReader.Item("bobot")), 0, aReader.Item("bobot"))
                baris(3) = IIf(IsDBNull(aReader.Item("perunggu")), 0, aReader.Item("perunggu"))
                ' The line key goes into column 7, which PSaved later uses as the WHERE key.
                ' Columns 4 to 6 are left unset here.
                baris(7) = IIf(IsDBNull(aReader.Item("line")), 0, aReader.Item("line"))
                DtTarget.Rows.Add(baris)
            End While
            aReader.Close()

            ' Only four of the six selected columns are shown. If several setup rows exist for the
            ' branch, the values from the last row read stay in the boxes.
            sql = "SELECT DISTINCT `prestasi_perunggu`,`prestasi_perak`,`RS_Min_bon`,`prestasi_emas`,`prestasi_platinum`,`RS_Min_total_trx` FROM `mu_setup` WHERE `branch`=@branch"
            mycmd = New MySqlCommand(sql, mycnx)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            aReader = mycmd.ExecuteReader
            While aReader.Read
                TBoxMinKPI.Value = CDec(IIf(IsDBNull(aReader.Item("RS_Min_bon")), 0, aReader.Item("RS_Min_bon")))
                TBoxTransport.Value = CDec(IIf(IsDBNull(aReader.Item("prestasi_emas")), 0, aReader.Item("prestasi_emas")))
                TBoxBensin.Value = CDec(IIf(IsDBNull(aReader.Item("prestasi_platinum")), 0, aReader.Item("prestasi_platinum")))
                TBoxPulsa.Value = CDec(IIf(IsDBNull(aReader.Item("RS_Min_total_trx")), 0, aReader.Item("RS_Min_total_trx")))
            End While
            aReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycnx.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Tools are dispatched by position, so reordering the toolbar changes which action runs. Save
    ''' and delete both reload, so the grids show what the database now holds.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
            Case 1
                'add record
                PSaved("")
                Ptampil()
            Case 2
                PSaved("D")
                Ptampil()
            Case 3
                ' Opens the print form as an MDI child of this form's own MDI parent, which is
                ' cast to FrmMain.
                Dim frmDt As New FrmHitKomisiPrint
                frmDt.MdiParent = CType(Me.MdiParent, FrmMain)
                frmDt.Show()
            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Odd-indexed rows (the 2nd, 4th and so on) get a khaki-to-white gradient, which gives
    ''' alternate banding. GrdTarget and GridFinal use the same rule below.
    ''' </summary>
    Private Sub GrdProduk_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdProduk.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub
    Private Sub GrdTarget_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdTarget.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub
    Private Sub GridFinal_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    ''' <summary>
    ''' strstat "D" clears the branch's commissions and zeroes its setup figures. Any other value
    ''' saves the grids and text boxes. One success message is shown only if no statement threw.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        ' Commits cell edits still in progress in both grids to their data, so the rows read below
        ' hold what the user typed.
        GrdProduk.UpdateData()
        Me.GrdTarget.UpdateData()
        Dim rb As Boolean = False

        Dim mycnx As New MySqlConnection
        Dim Sqlcmd As New MySqlCommand
        mycnx = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strkomisi As String = ""

        ' Non-numeric box values are replaced with 0 so the setup parameters below always carry
        ' numbers.
        If Not IsNumeric(TBoxMinKPI.Value) Then TBoxMinKPI.Value = 0
        If Not IsNumeric(TBoxTransport.Value) Then TBoxTransport.Value = 0
        If Not IsNumeric(TBoxBensin.Value) Then TBoxBensin.Value = 0
        If Not IsNumeric(TBoxPulsa.Value) Then TBoxPulsa.Value = 0

        Try
            mycnx.Open()
            ' The delete and the setup reset run as one multi-statement command sharing @branch.
            ' Target lines in mu_target are not touched.
            If strstat = "D" Then
                strkomisi = "DELETE FROM mu_product_komisi WHERE `branch`=@branch;"
                strkomisi = strkomisi & " " & _
                "UPDATE mu_setup SET `prestasi_perunggu`=0,`prestasi_perak`=0,`prestasi_emas`=0,`prestasi_platinum`=0,`RS_Min_total_trx`=0,`RS_Min_bon`=0 WHERE `branch`=@branch;"

                Sqlcmd = New MySqlCommand(strkomisi, mycnx)
                Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
                Sqlcmd.ExecuteNonQuery()
            Else
                Dim drs As DataRow
                Dim prm As New List(Of MySqlParameter)
                Dim n As Integer = 0
                strkomisi = ""
                ' Only products with a commission above zero are saved. Each row gets numbered
                ' parameters, while @branch is shared. Example: two such products give
                ' "values(@branch,@product0,@komisi0)" followed by
                ' ",(@branch,@product1,@komisi1)".
                For Each drs In DTProduk.Select("komisi>0")
                    If strkomisi.Trim = "" Then
                        strkomisi = " values(@branch,@product" & n & ",@komisi" & n & ")"
                    Else
                        strkomisi = strkomisi & vbNewLine & " ,(@branch,@product" & n & ",@komisi" & n & ")"
                    End If
                    prm.Add(New MySqlParameter("@product" & n, drs(1)))
                    prm.Add(New MySqlParameter("@komisi" & n, drs(3)))
                    n = n + 1
                Next
                ' Old rows for the branch are always deleted, so when no product has a commission
                ' above zero the stored rows are removed. The DELETE and INSERT run in one
                ' transaction, so if the INSERT fails the stored rows are kept.
                If strkomisi <> "" Then
                    strkomisi = "START TRANSACTION; DELETE FROM mu_product_komisi WHERE `branch`=@branch; INSERT INTO mu_product_komisi (`branch`,`product`,`komisi`) " & strkomisi & "; COMMIT;"
                Else
                    strkomisi = "DELETE FROM mu_product_komisi WHERE `branch`=@branch;"
                End If
                Sqlcmd = New MySqlCommand(strkomisi, mycnx)
                Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
                Sqlcmd.Parameters.AddRange(prm.ToArray)
                Sqlcmd.ExecuteNonQuery()

                Dim drt As DataRow
                prm.Clear()
                n = 0
                strkomisi = ""
                ' An empty filter selects every target row. Each row adds one UPDATE keyed only by
                ' its line value. Example: three rows give three statements and nine parameters,
                ' @bobot0 through @line2.
                For Each drt In DtTarget.Select("")
                    If strkomisi.Trim = "" Then
                        strkomisi = "update mu_target set `bobot`=@bobot" & n & ",`perunggu`=@perunggu" & n & " WHERE line =@line" & n & ";"
                    Else
                        strkomisi = strkomisi & vbNewLine & " update mu_target set `bobot`=@bobot" & n & ",`perunggu`=@perunggu" & n & " WHERE line =@line" & n & ";"
                    End If
                    prm.Add(New MySqlParameter("@bobot" & n, drt(2)))
                    prm.Add(New MySqlParameter("@perunggu" & n, drt(3)))
                    prm.Add(New MySqlParameter("@line" & n, drt(7)))
                    n = n + 1
                Next
                If strkomisi <> "" Then
                    Sqlcmd = New MySqlCommand(strkomisi, mycnx)
                    Sqlcmd.Parameters.AddRange(prm.ToArray)
                    Sqlcmd.ExecuteNonQuery()
                End If

                ' Only four setup columns are written on save. prestasi_perunggu and
                ' prestasi_perak keep their stored values. The box-to-column mapping matches
                ' Ptampil: MinKPI to RS_Min_bon, Transport to prestasi_emas, Bensin to
                ' prestasi_platinum, and Pulsa to RS_Min_total_trx.
                strkomisi = "update mu_setup set `RS_Min_bon`=@minbon" & _
                ",`prestasi_emas`=@transport" & _
                ",`prestasi_platinum`=@bensin" & _
                ",`RS_Min_total_trx`=@pulsa" & _
                " WHERE `branch`=@branch;"

                If strkomisi <> "" Then
                    Sqlcmd = New MySqlCommand(strkomisi, mycnx)
                    Sqlcmd.Parameters.AddWithValue("@minbon", TBoxMinKPI.Value)
                    Sqlcmd.Parameters.AddWithValue("@transport", TBoxTransport.Value)
                    Sqlcmd.Parameters.AddWithValue("@bensin", TBoxBensin.Value)
                    Sqlcmd.Parameters.AddWithValue("@pulsa", TBoxPulsa.Value)
                    Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
                    ' When the update reports no affected rows, the branch is taken to have no
                    ' setup row yet, and one is inserted with the same values.
                    If Sqlcmd.ExecuteNonQuery() = 0 Then
                        strkomisi = "insert into mu_setup(branch,`RS_Min_bon`,`prestasi_emas`,`prestasi_platinum`,`RS_Min_total_trx` ) " & _
                                    "values(" & _
                        "@branch," & _
                        "@minbon," & _
                        "@transport," & _
                        "@bensin," & _
                        "@pulsa);"

                        Sqlcmd = New MySqlCommand(strkomisi, mycnx)
                        Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
                        Sqlcmd.Parameters.AddWithValue("@minbon", TBoxMinKPI.Value)
                        Sqlcmd.Parameters.AddWithValue("@transport", TBoxTransport.Value)
                        Sqlcmd.Parameters.AddWithValue("@bensin", TBoxBensin.Value)
                        Sqlcmd.Parameters.AddWithValue("@pulsa", TBoxPulsa.Value)
                        Sqlcmd.ExecuteNonQuery()
                    End If
                End If
            End If

            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(" Data telah dihapus ")
            Else
                MessageBox.Show(" Data telah disimpan")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycnx.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Delete and Backspace are ignored so normal cell editing is not disturbed, and nothing
    ''' happens without an active cell. After each move, F2 is sent to put the newly active cell
    ''' into edit mode.
    ''' </summary>
    Private Sub GrdProduk_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdProduk.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdProduk.ActiveCell) Then Exit Sub
        Dim IsNullField As Boolean
        Dim CellIndex, RowIndex, ColIndex As Integer

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                IsNullField = False

                ' Enter or Right on the no, kode or name columns jumps to the commission cell
                ' (index 3) of the same row. On the commission column it goes to the next row's
                ' commission cell, and it stays put on the last row.
                Select Case GrdProduk.ActiveCell.Column.ToString.ToLower
                    Case "no", "kode", "name"
                        GrdProduk.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "komisi"
                        CellIndex = GrdProduk.ActiveCell.Column.Index
                        If GrdProduk.ActiveRow.Index < GrdProduk.Rows.Count - 1 Then
                            GrdProduk.Rows(GrdProduk.ActiveRow.Index + 1).Activate()
                            GrdProduk.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case Else

                End Select
            ' Down moves to the same column in the next row unless the active row is already the
            ' last one. Up does the same toward the first row.
            Case Keys.Down
                RowIndex = GrdProduk.ActiveCell.Column.Index
                If GrdProduk.ActiveRow.Index <> GrdProduk.Rows.Count - 1 Then
                    If GrdProduk.ActiveRow.Index < GrdProduk.Rows.Count - 1 Then
                        GrdProduk.Rows(GrdProduk.ActiveRow.Index + 1).Activate()
                        GrdProduk.ActiveRow.Cells(RowIndex).Activate()
                        SendKeys.Send("{F2}")
                    End If
                End If
            Case Keys.Up
                ColIndex = GrdProduk.ActiveCell.Column.Index
                If GrdProduk.ActiveRow.Index > 0 Then
                    GrdProduk.Rows(GrdProduk.ActiveRow.Index - 1).Activate()
                    GrdProduk.ActiveRow.Cells(ColIndex).Activate()
                    SendKeys.Send("{F2}")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Works like the product grid handler, but Enter or Right steps from no or syarat to bobot
    ''' (index 2), then to perunggu (index 3). From perunggu it goes to the next row's bobot, so
    ''' entry walks the two editable columns row by row.
    ''' </summary>
    Private Sub GrdTarget_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdTarget.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdTarget.ActiveCell) Then Exit Sub
        Dim IsNullField As Boolean
        Dim CellIndex, RowIndex, ColIndex As Integer

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                IsNullField = False

                Select Case GrdTarget.ActiveCell.Column.ToString.ToLower
                    Case "no", "syarat"
                        GrdTarget.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "bobot"
                        GrdTarget.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "perunggu"
                        CellIndex = GrdTarget.ActiveCell.Column.Index
                        If GrdTarget.ActiveRow.Index < GrdTarget.Rows.Count - 1 Then
                            GrdTarget.Rows(GrdTarget.ActiveRow.Index + 1).Activate()
                            GrdTarget.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case Else

                End Select
            ' Moves vertically within the current column and stops at the first and last rows.
            Case Keys.Down
                RowIndex = GrdTarget.ActiveCell.Column.Index
                If GrdTarget.ActiveRow.Index <> GrdTarget.Rows.Count - 1 Then
                    If GrdTarget.ActiveRow.Index < GrdTarget.Rows.Count - 1 Then
                        GrdTarget.Rows(GrdTarget.ActiveRow.Index + 1).Activate()
                        GrdTarget.ActiveRow.Cells(RowIndex).Activate()
                        SendKeys.Send("{F2}")
                    End If
                End If
            Case Keys.Up
                ColIndex = GrdTarget.ActiveCell.Column.Index
                If GrdTarget.ActiveRow.Index > 0 Then
                    GrdTarget.Rows(GrdTarget.ActiveRow.Index - 1).Activate()
                    GrdTarget.ActiveRow.Cells(ColIndex).Activate()
                    SendKeys.Send("{F2}")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus through the four setup boxes in a loop: MinKPI, Transport, Bensin, Pulsa
    ''' and back to MinKPI.
    ''' </summary>
    Private Sub TBoxMinKPI_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxMinKPI.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.TBoxTransport.Focus()
        End If
    End Sub

    Private Sub TBoxTransport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTransport.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.TBoxBensin.Focus()
        End If
    End Sub

    Private Sub TBoxBensin_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxBensin.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.TBoxPulsa.Focus()
        End If
    End Sub

    Private Sub TBoxPulsa_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPulsa.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.TBoxMinKPI.Focus()
        End If
    End Sub
End Class
