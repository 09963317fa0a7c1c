' Keeps the print filter controls in step. Choosing supplier, branch or customer relabels the name
' field, clears it and binds the shared combo to DtSup, DtCbg or DtPlg. For customers the combo is
' hidden and a checked list headed by "All" is shown instead. Editing the start date or first
' invoice box copies its value to the end field.
Partial Public Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These handlers never test Checked, so each one also runs when its button is cleared.
    ''' </summary>
    Private Sub RBtnSupp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnSupp.CheckedChanged
        Label1.Text = "Nama Supplier :"
        CboPlg.Text = ""
        CboPlg.Visible = True
        ChkLPlg.Visible = False
        CboPlg.DataSource = DtSup
        CboPlg.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboPlg.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub
    Private Sub RBtnCab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnCab.CheckedChanged
        Label1.Text = "Nama Cabang :"
        CboPlg.Text = ""
        CboPlg.Visible = True
        ChkLPlg.Visible = False
        CboPlg.DataSource = DtCbg
        CboPlg.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboPlg.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub
    Private Sub RBtnCust_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnCust.CheckedChanged
        Label1.Text = "Nama Customer :"
        CboPlg.Text = ""
        CboPlg.Visible = False
        ChkLPlg.Visible = True
        CboPlg.DataSource = DtPlg
        CboPlg.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboPlg.DisplayLayout.Bands(0).Columns(1).Width = 40
        Dim DR As DataRow
        ' With no customer rows the old list stays; otherwise a row ("A1", "X") becomes the
        ' unchecked item "A1 - X".
        If DtPlg.Rows.Count > 0 Then
            ChkLPlg.Items.Clear()
            ChkLPlg.Items.Add("All", False)
            For Each DR In DtPlg.Rows
                ChkLPlg.Items.Add(DR(0) & " - " & DR(1), False)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each change resets the range to one day; set DTpTglB afterwards for a longer span.
    ''' </summary>
    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        DTpTglB.Value = DTpTglA.Value
    End Sub
    Private Sub TBoxInvA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxInvA.TextChanged
        TBoxInvB.Text = TBoxInvA.Text
    End Sub

End Class
