Partial Public Class FrmAkj

    ''' <summary>
    ''' PClear returns the form to the new-entry state that Load leaves it in: every text and combo
    ''' box empty, the grids' tables in DSKar emptied, the remembered password cleared and Save and
    ''' Delete disabled. The pick-list tables (DtCab, DtDep, ...) are kept.
    ''' </summary>
    Sub PClear()
        PClearBoxes(Me)
        DSKar.Clear()
        OldStrPass = ""
        boobaru = True
        TbarM.Tools(1).SharedProps.Enabled = False
        TbarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxNik.Focus()
    End Sub

    Private Sub PClearBoxes(ByVal ctl As Control)
        For Each c As Control In ctl.Controls
            If TypeOf c Is TextBoxBase Or TypeOf c Is ComboBox Then c.Text = ""
            PClearBoxes(c)
        Next
    End Sub
End Class
