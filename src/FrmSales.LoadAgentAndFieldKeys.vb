' Loads one sales agent's record into the form and lists that agent's unit balances, then tracks
' edits against the loaded values. ptampil2 reads the master_sales row for a code in the current
' branch, copies each column into both a control and a matching Old* field, and marks the form as
' editing an existing record by clearing boobaru. ptampilUnit fills DtUnit with one row per
' category-3 product and the agent's quantity, if any. The KeyUp and SelectedIndexChanged handlers
' compare each control with its Old* value and enable toolbar tool 1 when they differ, gated by
' intCreate or intEdit depending on boobaru. A loader has to run first, since the handlers rely on
' the baselines it sets.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

#Region "TampilData"
    ''' <summary>
    ''' Looks up master_sales by the given code and the branch in strgbra. For each matching row it
    ''' overwrites the controls and baselines, so if several rows match, the last one wins. If none
    ''' match, the controls keep whatever they held and boobaru is left unchanged.
    ''' </summary>
    Sub ptampil2(ByVal strkey As String)
        Me.Cursor = Cursors.WaitCursor
        Dim CnGetData As New MySqlConnection
        ' F_con builds the connection from the shared server and credential fields. Opening it
        ' inside the Try sends a connection failure to the message box instead of out of the
        ' method.
        CnGetData = F_con(Strsvr, strusr, strpass, StrdbMain)
        'Main Tool
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False

        Try
            Dim strCMD1 As String
            Dim icount As Int16
            CnGetData.Open()

            ' Code and branch are bound as parameters, so strkey is never spliced into the SQL
            ' text.
            strCMD1 = "SELECT `name`,`addr`,`phone`,`hp`,`email`,`level`,`tgl_gabung`,`remarks`,`tgl_naik_level`," & _
                        "`password`,`nik`,`sales_sementara`,`yahoo_messenger`,prestasi,jenis,`rek_deposit`,target_bantuan,target_insentif,auto_deposit_limit FROM `master_sales` WHERE `code`=@code" & _
                         " and `branch`=@branch"
            Dim CmGetJr As New MySqlCommand(strCMD1, CnGetData)
            CmGetJr.Parameters.AddWithValue("@code", strkey)
            CmGetJr.Parameters.AddWithValue("@branch", strgbra)
            Dim RdGetSite As MySqlDataReader
            RdGetSite = CmGetJr.ExecuteReader

            ' The loop body runs once per matching row. With no match nothing below runs,
            ' including the reset of boobaru.
            While (RdGetSite.Read())
                'record data
                OldStrkode = strkey
                ' Null columns map to defaults: text becomes "", level becomes "0", dates become
                ' Now and the numeric targets become 0. A null date therefore loads as the time of
                ' loading, and that becomes its baseline.
                TBoxNama.Text = IIf(IsDBNull(RdGetSite.Item("name")), "", RdGetSite.Item("name"))
                ' The Old* fields are the baselines the KeyUp handlers compare against to decide
                ' whether a field has changed.
                OldStrNama = TBoxNama.Text
                OldStralamat = IIf(IsDBNull(RdGetSite.Item("addr")), "", RdGetSite.Item("addr"))
                OldStrTlp = IIf(IsDBNull(RdGetSite.Item("phone")), "", RdGetSite.Item("phone"))
                OldStrHP = IIf(IsDBNull(RdGetSite.Item("hp")), "", RdGetSite.Item("hp"))
                OldStrEmail = IIf(IsDBNull(RdGetSite.Item("email")), "", RdGetSite.Item("email"))
                OldStrLevel = IIf(IsDBNull(RdGetSite.Item("level")), "0", RdGetSite.Item("level"))
                OldStrRem = IIf(IsDBNull(RdGetSite.Item("remarks")), "", RdGetSite.Item("remarks"))
                OldDTPtgl = IIf(IsDBNull(RdGetSite.Item("tgl_gabung")), Now, RdGetSite.Item("tgl_gabung"))
                OldDTPtgl1 = IIf(IsDBNull(RdGetSite.Item("tgl_naik_level")), Now, RdGetSite.Item("tgl_naik_level"))
                OldStrPass = IIf(IsDBNull(RdGetSite.Item("password")), "", RdGetSite.Item("password"))
                OldStrNik = IIf(IsDBNull(RdGetSite.Item("nik")), "", RdGetSite.Item("nik"))
                OldStrASls = IIf(IsDBNull(RdGetSite.Item("sales_sementara")), "", RdGetSite.Item("sales_sementara"))
                OldStrYm = IIf(IsDBNull(RdGetSite.Item("yahoo_messenger")), "", RdGetSite.Item("yahoo_messenger"))
                OldStrPrestasi = IIf(IsDBNull(RdGetSite.Item("prestasi")), "", RdGetSite.Item("prestasi"))
                OldStrjenis = IIf(IsDBNull(RdGetSite.Item("jenis")), "", RdGetSite.Item("jenis"))
                OldDecTargetB = IIf(IsDBNull(RdGetSite.Item("target_bantuan")), 0, RdGetSite.Item("target_bantuan"))
                OldDecTargetI = IIf(IsDBNull(RdGetSite.Item("target_insentif")), 0, RdGetSite.Item("target_insentif"))
                OldDecAutoDep = IIf(IsDBNull(RdGetSite.Item("auto_deposit_limit")), 0, RdGetSite.Item("auto_deposit_limit"))
                TBoxNorekGL.Text = IIf(IsDBNull(RdGetSite.Item("rek_deposit")), "", RdGetSite.Item("rek_deposit"))
                ' The stored password is decrypted only when non-empty, so an empty value stays ""
                ' without calling DecryptText. Both TBoxPass and OldStrPass hold the decrypted
                ' text, which lets TBoxPass_KeyUp compare plain text with plain text.
                If OldStrPass <> "" Then
                    OldStrPass = NorneMex1.DecryptText(OldStrPass)
                End If

                TBoxPass.Text = OldStrPass
                TBoxkode.Text = OldStrkode
                TBoxalamat.Text = OldStralamat
                TBoxTlp.Text = OldStrTlp
                TBoxHP.Text = OldStrHP
                TBoxEmail.Text = OldStrEmail
                TBoxRem.Text = OldStrRem
                TBoxNik.Text = OldStrNik
                ' The date pickers are set from the same values stored as baselines, so
                ' DTPtgl_KeyUp and DTPtgl1_KeyUp see no difference until the user changes a date.
                DTPtgl.Value = OldDTPtgl
                DTPtgl1.Value = OldDTPtgl1
                TBoxASls.Text = OldStrASls
                TBoxYM.Text = OldStrYm
                CBoJenis.Text = OldStrjenis

                OldStrnorekGL = TBoxNorekGL.Text

                ' The three numeric controls show the loaded targets and limit, or 0 when the
                ' column is null.
                TBoxTSevB.Value = OldDecTargetB
                TBoxTSevI.Value = OldDecTargetI
                TBoxAutoDep.Value = OldDecAutoDep

                ' The level code is taken from the last 10 characters of each item's text,
                ' trimmed, and matched against OldStrLevel. For example, an item made of a label,
                ' nine spaces and "5" yields "5" and matches level "5". If no item matches,
                ' CBoxLevel.Text keeps its previous value.
                If CBoxLevel.Items.Count > 0 Then
                    For icount = 0 To CBoxLevel.Items.Count - 1
                        If Microsoft.VisualBasic.Right(CBoxLevel.Items(icount), 10).Trim() = OldStrLevel Then
                            CBoxLevel.Text = CBoxLevel.Items(icount)
                            Exit For
                        End If
                    Next
                End If

                ' Clearing boobaru puts the form in edit mode. TBoxKode_TextChanged then blocks
                ' code changes, and the edit handlers check intEdit instead of intCreate.
                boobaru = False
                If intDelete = 1 Then
                    TBarM.Tools.Item(2).SharedProps.Enabled = True
                End If
            End While
            RdGetSite.Close()

        Catch ex As Exception
            ' Any failure in the query or in filling the controls is only reported. Execution
            ' continues to the close and the cursor reset below.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed after the Try whether or not an error was caught, because the
        ' Catch does not rethrow.
        CnGetData.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds DtUnit with every category-3 product, left-joined to this agent's row in
    ''' api_sales_saldo_unit. The product list itself is not filtered by branch or code. Columns: 0
    ''' is a 1-based row number, 1 the product, 2 the quantity (0 when null), 3 a flag and 4 always
    ''' 0.
    ''' </summary>
    Sub ptampilUnit(ByVal strkey As String)
        Me.Cursor = Cursors.WaitCursor
        ' DtUnit is cleared before the query, so after a failure the grid stays empty instead of
        ' showing the previous agent's units.
        DtUnit.Rows.Clear()
        Dim i As Integer
        Dim CnGetData As New MySqlConnection
        CnGetData = F_con(Strsvr, strusr, strpass, StrdbMain)
        'Main Tool
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False

        Try
            CnGetData.Open()
            ' qty is selected twice. qtyx is used only to test for null, so the flag survives
            ' after qty has been replaced by 0.
            mySQL = "select a.product,a1.qty,a1.qty AS qtyx from master_product a left join api_sales_saldo_unit a1 on " & _
                " (a1.product=a.product and a1.code=@code) where a.category=3 order by a.product"
            Dim CmGetJr As New MySqlCommand(mySQL, CnGetData)
            CmGetJr.Parameters.AddWithValue("@code", strkey)
            Dim RdGetSite As MySqlDataReader
            RdGetSite = CmGetJr.ExecuteReader

            ' Example: products A and B, where only A has a saldo row with qty 5. The result rows
            ' are (1, A, 5, 0, 0) and (2, B, 0, 1, 0).
            i = 0
            While (RdGetSite.Read())
                i = i + 1
                Dim x As DataRow = DtUnit.NewRow
                x(0) = i
                x(1) = IIf(IsDBNull(RdGetSite.Item("product")), "", RdGetSite.Item("product"))
                x(2) = IIf(IsDBNull(RdGetSite.Item("qty")), 0, RdGetSite.Item("qty"))
                x(3) = 0
                x(4) = 0
                ' Column 3 becomes 1 whenever the joined qty is null. That covers products with no
                ' saldo row for this code, and also a saldo row whose qty is null.
                If IsDBNull(RdGetSite.Item("qtyx")) Then
                    x(3) = 1
                End If
                DtUnit.Rows.Add(x)

            End While
            RdGetSite.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        CnGetData.Close()
        Me.Cursor = Cursors.Default
    End Sub
#End Region
    ''' <summary>
    ''' Enter on the code field moves to the join date. Focus then runs along the chain name,
    ''' address, password, level, level date, phone, HP, NIK, YM, temporary sales and TBoxTSevB.
    ''' </summary>
    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxkode.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPtgl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' For an existing record (boobaru False), any edit to the code is reverted and flagged with an
    ''' error. Resetting Text raises this event again, but the text then equals OldStrkode, so it
    ''' does not recurse. When boobaru is True, any code is accepted.
    ''' </summary>
    Private Sub TBoxKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxkode.TextChanged
        If Not boobaru And TBoxkode.Text <> OldStrkode Then
            ErrProv.SetError(TBoxkode, "Kode Sales tidak boleh diganti")
            TBoxkode.Text = OldStrkode
            TBoxkode.Focus()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Every edit handler follows this pattern. Enter moves focus; any other key compares the
    ''' control with its baseline and enables tool 1 when they differ and the permission for the
    ''' current mode (intCreate when new, intEdit when existing) is 1. Nothing disables tool 1 again
    ''' if the user types the original value back.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxalamat.Focus()
            Case Else
                If TBoxNama.Text <> OldStrNama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves on to the password field; other keys check the address against OldStralamat.
    ''' </summary>
    Private Sub TBoxAlamat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxalamat.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPass.Focus()
            Case Else
                If TBoxalamat.Text <> OldStralamat Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The level is compared by its code suffix, the same rule ptampil2 uses to pick the item.
    ''' Reselecting the loaded level therefore does not enable tool 1.
    ''' </summary>
    Private Sub CBoxlevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxLevel.SelectedIndexChanged
        If Microsoft.VisualBasic.Right(CBoxLevel.Text, 10).Trim() <> OldStrLevel Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the level date. Other keys, such as typing in the combo, apply the same
    ''' suffix comparison as the selection handler.
    ''' </summary>
    Private Sub CBoxlevel_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxLevel.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPtgl1.Focus()
            Case Else
                If Microsoft.VisualBasic.Right(CBoxLevel.Text, 10).Trim() <> OldStrLevel Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Changing the type is gated only by intspecial, in both new and edit mode, unlike the other
    ''' fields.
    ''' </summary>
    Private Sub CBoJenis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoJenis.SelectedIndexChanged
        If CBoJenis.Text <> OldStrjenis Then
            If intspecial = 1 Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxYM; other keys apply the same intspecial-only rule.
    ''' </summary>
    Private Sub CBoJenis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoJenis.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxYM.Focus()
            Case Else
                If CBoJenis.Text <> OldStrjenis Then
                    If intspecial = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The comparison uses the full DateTime value, time part included, against the baseline set at
    ''' load.
    ''' </summary>
    Private Sub DTPtgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPtgl1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTlp.Focus()
            Case Else
                If DTPtgl1.Value <> OldDTPtgl1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to the name field; other keys compare the join date, time part included, with
    ''' OldDTPtgl.
    ''' </summary>
    Private Sub DTPtgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPtgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNama.Focus()
            Case Else
                If DTPtgl.Value <> OldDTPtgl Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to HP; other keys check the phone against OldStrTlp.
    ''' </summary>
    Private Sub TBoxTlp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTlp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxHP.Focus()
            Case Else
                If TBoxTlp.Text <> OldStrTlp Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to NIK; other keys check HP against OldStrHP.
    ''' </summary>
    Private Sub Tboxhp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxHP.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If TBoxHP.Text <> OldStrHP Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Email sits in a separate chain: Enter goes to the account field, then remarks, then back to
    ''' name.
    ''' </summary>
    Private Sub TBoxEmail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxEmail.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNorekGL.Focus()
            Case Else
                If TBoxEmail.Text <> OldStrEmail Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to remarks; other keys check the account text against OldStrnorekGL.
    ''' </summary>
    Private Sub TBoxNorekGL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNorekGL.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                If TBoxNorekGL.Text <> OldStrnorekGL Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter returns focus to the name field, closing the email, account and remarks chain.
    ''' </summary>
    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNama.Focus()
            Case Else
                If TBoxRem.Text <> OldStrRem Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus to BtnLNew; other keys compare with OldStrLNama.
    ''' </summary>
    Private Sub TBoxLNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxLNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                BtnLNew.Focus()
            Case Else
                If TBoxLNama.Text <> OldStrLNama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The password is compared in its decrypted form, since ptampil2 stores the decrypted text in
    ''' OldStrPass.
    ''' </summary>
    Private Sub TBoxPass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPass.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxLevel.Focus()
            Case Else
                If TBoxPass.Text <> OldStrPass Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' F1 replaces the NIK with the result of the FBrw browse. F1 is not Enter, so the else branch
    ''' below then compares the result with OldStrNik. On Enter, a non-empty NIK must pass
    ''' FTampilnik or it is cleared and flagged, while an empty NIK skips the check.
    ''' </summary>
    Private Sub TBoxNik_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp

        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim())
        End If

        If e.KeyCode = Keys.Enter Then
            If TBoxNik.Text.Trim() <> "" Then
                If FTampilnik(TBoxNik.Text.Trim()) = False Then
                    ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Return
                End If
            End If

            ' After a successful Enter, tool 1 is enabled by mode permission alone, even if the
            ' NIK matches its baseline.
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If

            TBoxYM.Focus()
        Else
            If TBoxNik.Text <> OldStrNik Then
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' A right click runs the same FBrw browse as F1, but it does not re-check the text against
    ''' OldStrNik.
    ''' </summary>
    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim())
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the temporary sales field; other keys check YM against OldStrYm.
    ''' </summary>
    Private Sub TBoxYM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxYM.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxASls.Focus()
            Case Else
                If TBoxYM.Text <> OldStrYm Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxTSevB, the end of this focus chain; other keys check against OldStrASls.
    ''' </summary>
    Private Sub TBoxASls_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxASls.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTSevB.Focus()
            Case Else
                If TBoxASls.Text <> OldStrASls Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub


End Class
