' Recalculates the linked money cells of the grid's active row after one of them changes, with
' strbaris naming the edited field. The row's type in cell 17, "pulsa" or "tunai", picks the base.
' For "pulsa", cell 8 is the base and cell 5 is derived from it. For "tunai", cell 5 is the base
' and cell 8 is derived. Each case fixes up the discount pair in cells 6 (a percent) and 7 (an
' amount), and the closing block rebuilds the derived cell.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    Public Sub phitung2(ByVal strbaris As String)
        ' Commits pending grid edits so the cells read below hold the value just typed.
        GridInvS.UpdateData()
        Dim kurs, tipesales As String
        tipesales = ""
        kurs = GridInvS.ActiveRow.Cells(20).Text
        Select Case strbaris
            Case "jdisc"

                If GridInvS.ActiveRow.Cells(17).Text.ToLower = "pulsa" Then
                    GridInvS.ActiveRow.Cells(8).Value = GridInvS.ActiveRow.Cells(5).Value
                End If
                If GridInvS.ActiveRow.Cells(17).Text.ToLower = "tunai" Then
                    GridInvS.ActiveRow.Cells(5).Value = GridInvS.ActiveRow.Cells(8).Value
                End If

                ' The discount amount is zero unless both the base and the percent are positive.
                If GridInvS.ActiveRow.Cells(5).Value > 0 And GridInvS.ActiveRow.Cells(6).Value > 0 Then
                    GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(5).Value * (GridInvS.ActiveRow.Cells(6).Value / 100)
                Else
                    GridInvS.ActiveRow.Cells(7).Value = 0
                End If

            Case "topup"
                If tipesales <> "5" Then
                    ' Copies cell 5 into cell 8 for every row type, so a "tunai" row ends up with
                    ' the same base as a "pulsa" row.
                    GridInvS.ActiveRow.Cells(8).Value = GridInvS.ActiveRow.Cells(5).Value
                    If GridInvS.ActiveRow.Cells(5).Value > 0 And GridInvS.ActiveRow.Cells(6).Value > 0 Then
                        If GridInvS.ActiveRow.Cells(17).Text.ToLower = "pulsa" Then
                            GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(8).Value * (GridInvS.ActiveRow.Cells(6).Value / 100)
                        End If
                        If GridInvS.ActiveRow.Cells(17).Text.ToLower = "tunai" Then
                            GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(5).Value * (GridInvS.ActiveRow.Cells(6).Value / 100)
                        End If
                    Else
                        GridInvS.ActiveRow.Cells(7).Value = 0
                    End If
                End If
            Case "discp"

                If GridInvS.ActiveRow.Cells(17).Text.ToLower = "pulsa" Then
                    GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(8).Value * (GridInvS.ActiveRow.Cells(6).Value / 100)
                End If
                If GridInvS.ActiveRow.Cells(17).Text.ToLower = "tunai" Then
                    GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(5).Value * (GridInvS.ActiveRow.Cells(6).Value / 100)
                End If

            Case "disct"
                ' For a "pulsa" row, cell 8 must be positive because it is the divisor; for a
                ' "tunai" row, cell 5 is the divisor, and it is already checked.
                If GridInvS.ActiveRow.Cells(5).Value > 0 And GridInvS.ActiveRow.Cells(7).Value > 0 And (GridInvS.ActiveRow.Cells(17).Text.ToLower <> "pulsa" OrElse GridInvS.ActiveRow.Cells(8).Value > 0) Then
                    If GridInvS.ActiveRow.Cells(17).Text.ToLower = "pulsa" Then
                        ' This turns the amount back into a percent: 5000 / 100000 * 100 gives 5.
                        GridInvS.ActiveRow.Cells(6).Value = (GridInvS.ActiveRow.Cells(7).Value / GridInvS.ActiveRow.Cells(8).Value) * 100
                    End If
                    If GridInvS.ActiveRow.Cells(17).Text.ToLower = "tunai" Then
                        GridInvS.ActiveRow.Cells(6).Value = (GridInvS.ActiveRow.Cells(7).Value / GridInvS.ActiveRow.Cells(5).Value) * 100
                    End If
                Else

                    ' Without a usable divisor, or with a non-positive amount, the percent resets
                    ' to 0.
                    GridInvS.ActiveRow.Cells(6).Value = 0
                End If

        End Select


        If tipesales <> "5" Then
            If GridInvS.ActiveRow.Cells(17).Text.ToLower = "pulsa" Then
                ' For a "pulsa" row, cell 5 is the base plus the discount: 100000 + 5000 gives
                ' 105000.
                GridInvS.ActiveRow.Cells(5).Value = GridInvS.ActiveRow.Cells(7).Value + GridInvS.ActiveRow.Cells(8).Value
            End If
            If GridInvS.ActiveRow.Cells(17).Text.ToLower = "tunai" Then
                ' For a "tunai" row, cell 8 is cell 5 minus the discount: 200000 with 10% leaves
                ' 180000.
                GridInvS.ActiveRow.Cells(8).Value = GridInvS.ActiveRow.Cells(5).Value - GridInvS.ActiveRow.Cells(7).Value
            End If
        End If

    End Sub

End Class
