' Enables the first toolbar tool once the user changes any of the department, Bag, Jab or level
' combo boxes or the J and S radio-button groups away from the values held in the Old* fields.
' Every handler follows the same check: the current choice must differ from its stored old value.
' Then, when boobaru is true, intCreate must equal 1; otherwise intEdit must equal 1 and OldStrdst
' must not be "006". The handlers only ever set Enabled to True, so choosing the original value
' again leaves the tool enabled. Enter in the Bag and Jab combos moves focus to the next combo,
' and the transfer button calls PTransferData_all only when both required fields are filled.
Imports Infragistics.Win

Partial Public Class FrmSM
    Inherits System.Windows.Forms.Form

#Region "varuntuksimpan"

#End Region

    ''' <summary>
    ''' Runs whenever the department combo's value changes, including changes made by code.
    ''' </summary>
    Private Sub CboDep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoDep.ValueChanged
        Dim a As String = ""
        Try
            ' Cells(1) is the second column of the active row. If no row is active, the exception
            ' is swallowed and a stays empty. So with OldstrDep also empty, nothing is enabled.
            a = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        ' Ordinary string inequality. For example, old "A01" and new "A02" pass; the same code
        ' selected again does not.
        If a <> OldstrDep Then
            If boobaru Then
                ' This branch checks only intCreate. OldStrdst is ignored here.
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                ' VB's And evaluates both operands. Both conditions are still required, so a
                ' record whose OldStrdst is "006" never enables the tool through editing.
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter only moves focus to CboJab and skips the comparison. Every other released key,
    ''' including arrows that change the active row, reruns the same check as CboBag's ValueChanged
    ''' handler.
    ''' </summary>
    Private Sub CboBag_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBag.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboJab.Focus()
            Case Else
                Dim a As String = ""
                Try
                    a = CboBag.ActiveRow.Cells(1).Text
                Catch ex As Exception

                End Try
                ' Compared against OldstrBag, the Bag value kept before editing.
                If a <> OldstrBag Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same check as the department handler, applied to CboBag against OldstrBag.
    ''' </summary>
    Private Sub Cbobag_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboBag.ValueChanged
        Dim a As String = ""
        Try
            a = CboBag.ActiveRow.Cells(1).Text
        Catch ex As Exception

        End Try
        If a <> OldstrBag Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus on to CboLevel. Any other key repeats the Jab comparison.
    ''' </summary>
    Private Sub CboJab_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboJab.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboLevel.Focus()
            Case Else
                Dim a As String = ""
                Try
                    a = CboJab.ActiveRow.Cells(1).Text
                Catch ex As Exception
                End Try
                ' Compared against OldstrJab.
                If a <> OldstrJab Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Value-change version of the Jab check, so selecting with the mouse is covered as well as
    ''' typing.
    ''' </summary>
    Private Sub Cbojab_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboJab.ValueChanged
        Dim a As String = ""
        Try
            a = CboJab.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        If a <> OldstrJab Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CboLevel is the last combo in the Enter chain, so the Enter case does nothing here.
    ''' </summary>
    Private Sub CboLevel_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboLevel.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                Dim a As String = ""
                Try
                    a = CboLevel.ActiveRow.Cells(1).Text
                Catch ex As Exception
                End Try
                ' Compared against OldstrLvl.
                If a <> OldstrLvl Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Value-change version of the level check.
    ''' </summary>
    Private Sub Cbolvl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboLevel.ValueChanged
        Dim a As String = ""
        Try
            a = CboLevel.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        If a <> OldstrLvl Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each J button carries a fixed code: J1 is "1", J2 is "2", J3 is "3". If OldStrJenis is "2",
    ''' clicking J1 can enable the tool, but clicking J2 cannot.
    ''' </summary>
    Private Sub RBtnJ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnJ1.Click
        If OldStrJenis <> "1" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as RBtnJ1, with the code "2".
    ''' </summary>
    Private Sub RBtnJ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnJ2.Click
        If OldStrJenis <> "2" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as RBtnJ1, with the code "3".
    ''' </summary>
    Private Sub RBtnJ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnJ3.Click
        If OldStrJenis <> "3" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The S buttons compare against OldstrSK, with S1 as "1" and S2 as "2".
    ''' </summary>
    Private Sub RBtnS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnS1.Click
        If OldstrSK <> "1" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as RBtnS1, with the code "2".
    ''' </summary>
    Private Sub RBtnS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnS2.Click
        If OldstrSK <> "2" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the transfer only when both the NIK text box and the branch combo contain text.
    ''' Otherwise a message says neither may be empty.
    ''' </summary>
    Private Sub BtnTransf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransf.Click
        ' Only the NIK text is trimmed, so spaces alone there count as empty. CboBra is tested
        ' untrimmed, so a value of only spaces passes.
        If TBoxNik.Text.Trim <> "" And CboBra.Text <> "" Then
            PTransferData_all()
        Else
            MessageBox.Show("Data Nik atau Kantor Cabang (sesudahnya) tidak boleh kosong")
        End If
    End Sub

End Class
