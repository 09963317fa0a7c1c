Public Class FrmTransaksi
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    Dim OldStrkode, OldStrnama As String

    ''' <summary>
    ''' Each time the form is activated, the cursor returns to TBoxKode, where the constanta value
    ''' of the selected row is edited.
    ''' </summary>
    Private Sub FrmTransaksi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TBoxKode.Focus()
    End Sub

    Private Sub FrmTransaksi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Rights for the group in strgrp are re-read on every focus. Delete stays disabled until a
        ' row is activated, and tool 3 is enabled when either intPreview or intPrint equals 1.
        Call EMCorpuser1.F_frmrights(strgrp, "transaksi")
        Me.TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmTransaksi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Same rights handling as on focus, plus the first grid load; boobaru starts True because
        ' no row is selected yet.
        Call EMCorpuser1.F_frmrights(strgrp, "transaksi")
        boobaru = True
        Me.TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        Call Ptampil()

    End Sub
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool indexes: 0 clears and reloads, 1 saves, 2 deletes, 4 closes. Index 3 has no handler
        ' here.
        Select Case e.Tool.Index
            Case 0
                Call Pclear()
                Call Ptampil()
            Case 1
                Call PSaved("")
            Case 2
                Call PSaved("D")
            Case 4
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Puts the form back into its no-row state, so PSaved will not write again until a grid row is
    ''' activated.
    ''' </summary>
    Sub Pclear()
        Me.TBarM.Tools.Item(1).SharedProps.Enabled = False
        Me.TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.TBoxKode.Text = ""
        Me.TBoxNama.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        boobaru = True
        Me.TBoxKode.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilds DTTran from master_transaction. Null columns become empty strings, and rows whose
    ''' code is blank are skipped, so the number in column 0 counts only kept rows. For example,
    ''' codes "A", "", "B" are numbered 1 and 2.
    ''' </summary>
    Sub Ptampil()

        Dim mydr As MySql.Data.MySqlClient.MySqlDataReader
        Dim xrow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim i, icount As Integer
        Dim boocolor As Boolean = False
        Dim StrMid As String = ""

        Me.TBarM.Tools.Item(1).SharedProps.Enabled = False
        Me.TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `code`, `name`,`constanta` from `master_transaction` order by `code`"

        i = 0
        ' The table is emptied before the query, so a failed query leaves the grid empty instead
        ' of stale.
        DTTran.Rows.Clear()

        Dim Strkode, Strnama, StrConsta As String
        Dim NewRow As DataRow

        Try
            mycn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            mydr = myCommand.ExecuteReader

            Do While mydr.Read()
                Strkode = IIf(IsDBNull((mydr!code)) = True, "", mydr!code)
                Strnama = IIf(IsDBNull((mydr!name)) = True, "", mydr!name)
                StrConsta = IIf(IsDBNull((mydr!constanta)) = True, "", mydr!constanta)

                If Strkode.Trim <> "" Then
                    i += 1
                    NewRow = DTTran.NewRow()
                    NewRow(0) = i
                    NewRow(1) = Strkode
                    NewRow(2) = Strnama
                    NewRow(3) = StrConsta
                    DTTran.Rows.Add(NewRow)
                End If

            Loop
            mydr.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try

        ' This sits outside the Try block, so the connection is closed even after a reader error.
        mycn.Close()

        'this code is to add color to the grid automatically
        For Each xrow In GrdTransaksi.Rows
            icount = icount + 1
            If icount Mod 2 = 1 Then
                xrow.CellAppearance.BackColor = Color.Khaki
                xrow.CellAppearance.BackColor2 = Color.White
                xrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next xrow
        Me.Cursor = Cursors.Default
    End Sub

    'Procedure for simpan data to the table
    Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim mycn1 As New MySql.Data.MySqlClient.MySqlConnection
        Dim myCommand2 As New MySql.Data.MySqlClient.MySqlCommand
        Dim mystr As String = ""
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn1.Open()
            If strstat = "D" Then
                mystr = "UPDATE master_transaction SET `constanta`='' WHERE `code`=@code"
                myCommand2 = New MySql.Data.MySqlClient.MySqlCommand(mystr, mycn1)
                myCommand2.Parameters.AddWithValue("@code", GrdTransaksi.ActiveRow.Cells(1).Text)
                myCommand2.ExecuteNonQuery()

            ElseIf Not boobaru AndAlso TBoxKode.Text <> OldStrkode Then
                mystr = "`user_update`=@user_update" & _
                        ",`grpu`=@grpu" & _
                        ",`constanta`=@constanta"
                mystr = "UPDATE master_transaction SET " & mystr & " WHERE `code`=@code"
                myCommand2 = New MySql.Data.MySqlClient.MySqlCommand(mystr, mycn1)
                myCommand2.Parameters.AddWithValue("@user_update", strusr)
                myCommand2.Parameters.AddWithValue("@grpu", strgrp)
                myCommand2.Parameters.AddWithValue("@constanta", TBoxKode.Text)
                ' The row is matched by the grid's code cell, not by anything typed, so the code
                ' itself is never changed here.
                myCommand2.Parameters.AddWithValue("@code", GrdTransaksi.ActiveRow.Cells(1).Text)
                myCommand2.ExecuteNonQuery()
            End If

            strpes = ""

            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
            mycn1.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn1.Close()
        Me.Cursor = Cursors.Default
        ' Reached only after a successful write. The grid is reloaded first and Pclear runs last,
        ' so the boxes, OldStrkode and the save and delete buttons end up cleared.
        Call Ptampil()
        Call Pclear()
    End Sub
    ''' <summary>
    ''' Copies the activated row into the edit boxes: cell 2 is the name and cell 3 the constanta.
    ''' Saving stays disabled until a key changes the text, and deleting is enabled only when
    ''' intDelete equals 1.
    ''' </summary>
    Private Sub GrdTransaksi_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdTransaksi.AfterRowActivate
        Dim i1 As String

        i1 = GrdTransaksi.ActiveRow.Cells(1).Text
        Me.TBarM.Tools.Item(1).SharedProps.Enabled = False
        Me.TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' The original constanta is kept so that key-up and PSaved can tell whether it was edited.
        OldStrkode = GrdTransaksi.ActiveRow.Cells(3).Text
        TBoxNama.Text = GrdTransaksi.ActiveRow.Cells(2).Text
        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        boobaru = False

        Me.ErrProv.Clear()

        If intDelete = 1 Then
            Me.TBarM.Tools.Item(2).SharedProps.Enabled = True
        End If
        TBoxKode.Focus()
    End Sub

    Private Sub TBoxKode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        Dim ekey As Keys
        ekey = e.KeyCode
        Select Case ekey
            ' Enter is ignored. Any other key release enables save when the text differs from the
            ' original and the user has create or edit rights. Retyping the original value does
            ' not disable save again.
            Case Keys.Enter
            Case Else
                If TBoxKode.Text <> OldStrkode Then
                    If intCreate = 1 Or intEdit = 1 Then
                        Me.TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select

    End Sub
End Class
