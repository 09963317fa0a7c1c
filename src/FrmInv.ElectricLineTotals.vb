' Recalculates the amounts on the active row of GridInvS after one of its fields is edited, then
' rebuilds the invoice total. The active row's cell 1 is looked up in DtSJenis to find a subtype,
' and the "pulsa" or "tunai" text in cell 12 decides which cell serves as the base. Totals are
' then summed from GridInv, GridInvS and GridInvSU and written to CEdtTotal and OldDecGtotalSEV.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

#Region " Public Sub phitung2(byval strbaris as string) "
    ''' <summary>
    ''' strbaris names the edited field and picks a case below; any other value skips the per-field
    ''' step but still runs the reconciliation and totals.
    ''' </summary>
    Public Sub phitung2(ByVal strbaris As String)
        ' Commits pending cell edits so ActiveRow values read below include what was just typed.
        GridInvS.UpdateData()
        Dim pGridELnjt, pGridEbrg As Decimal
        Dim rowq As UltraGridRow
        Dim StrSubtipeX As String = ""

        Dim StrSubBrg As String = GridInvS.ActiveRow.Cells(1).Text
        ' Takes the subtype from the first DtSJenis row whose column 0 matches; with no match
        ' StrSubtipeX stays blank and is handled like any subtype other than "5".
        For Each rowX As DataRow In DtSJenis.Rows
            If rowX.Item(0) = StrSubBrg Then
                StrSubtipeX = rowX.Item(1)
                Exit For
            End If
        Next
        ' Cell 8 holds a percentage and cell 9 the amount it yields; "pulsa" rows apply it to cell
        ' 10, "tunai" rows to cell 7.
        Select Case strbaris
            Case "jdisc"
                If GridInvS.ActiveRow.Cells(12).Text.ToLower = "pulsa" Then
                    GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(10).Value
                End If

                If GridInvS.ActiveRow.Cells(12).Text.ToLower = "tunai" Then
                    GridInvS.ActiveRow.Cells(10).Value = GridInvS.ActiveRow.Cells(7).Value
                End If

                If GridInvS.ActiveRow.Cells(7).Value <> 0 And GridInvS.ActiveRow.Cells(8).Value <> 0 Then
                    ' For example, cell 7 = 200000 and cell 8 = 5 gives cell 9 = 10000.
                    GridInvS.ActiveRow.Cells(9).Value = GridInvS.ActiveRow.Cells(7).Value * (GridInvS.ActiveRow.Cells(8).Value / 100)
                Else
                    GridInvS.ActiveRow.Cells(9).Value = 0
                End If
            Case "topup"
                ' Rows of subtype "5" are left unchanged by a "topup" edit.
                If StrSubtipeX <> "5" Then
                    GridInvS.ActiveRow.Cells(10).Value = GridInvS.ActiveRow.Cells(7).Value
                    If GridInvS.ActiveRow.Cells(7).Value <> 0 And GridInvS.ActiveRow.Cells(8).Value <> 0 Then
                        If GridInvS.ActiveRow.Cells(12).Text.ToLower = "pulsa" Then
                            GridInvS.ActiveRow.Cells(9).Value = GridInvS.ActiveRow.Cells(10).Value * (GridInvS.ActiveRow.Cells(8).Value / 100)
                        End If
                        If GridInvS.ActiveRow.Cells(12).Text.ToLower = "tunai" Then
                            GridInvS.ActiveRow.Cells(9).Value = GridInvS.ActiveRow.Cells(7).Value * (GridInvS.ActiveRow.Cells(8).Value / 100)
                        End If
                    Else
                        GridInvS.ActiveRow.Cells(9).Value = 0
                    End If
                End If
            Case "discp"
                If GridInvS.ActiveRow.Cells(12).Text.ToLower = "pulsa" Then
                    GridInvS.ActiveRow.Cells(9).Value = GridInvS.ActiveRow.Cells(10).Value * (GridInvS.ActiveRow.Cells(8).Value / 100)
                End If

                If GridInvS.ActiveRow.Cells(12).Text.ToLower = "tunai" Then
                    GridInvS.ActiveRow.Cells(9).Value = GridInvS.ActiveRow.Cells(7).Value * (GridInvS.ActiveRow.Cells(8).Value / 100)
                End If

            Case "disct"
                ' Inverse of the percentage step: cell 9 = 10000 over a base of 200000 sets cell 8
                ' to 5.
                If GridInvS.ActiveRow.Cells(7).Value <> 0 And GridInvS.ActiveRow.Cells(9).Value <> 0 Then
                    If GridInvS.ActiveRow.Cells(12).Text.ToLower = "pulsa" Then
                        GridInvS.ActiveRow.Cells(8).Value = GridInvS.ActiveRow.Cells(9).Value / GridInvS.ActiveRow.Cells(10).Value * 100
                    End If

                    If GridInvS.ActiveRow.Cells(12).Text.ToLower = "tunai" Then
                        GridInvS.ActiveRow.Cells(8).Value = GridInvS.ActiveRow.Cells(9).Value / GridInvS.ActiveRow.Cells(7).Value * 100
                    End If
                Else
                    GridInvS.ActiveRow.Cells(8).Value = 0
                End If
        End Select

        ' Keeps the three amounts consistent: a "pulsa" row raises cell 7 to cell 9 plus cell 10,
        ' while a "tunai" row sets cell 10 to cell 7 minus cell 9, e.g. 200000 - 10000 = 190000.
        If StrSubtipeX <> "5" Then
            If GridInvS.ActiveRow.Cells(12).Text.ToLower = "pulsa" Then
                GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(9).Value + GridInvS.ActiveRow.Cells(10).Value
            End If

            If GridInvS.ActiveRow.Cells(12).Text.ToLower = "tunai" Then
                GridInvS.ActiveRow.Cells(10).Value = GridInvS.ActiveRow.Cells(7).Value - GridInvS.ActiveRow.Cells(9).Value
            End If
        End If

        ' Adds cell 9 of each GridInv row whose cell 10 is filled.
        For Each rowq In GridInv.Rows
            If rowq.Cells(10).Value <> "" Then
                pGridEbrg += rowq.Cells(9).Value
            End If
        Next

        ' Adds cell 10 of GridInvS rows with cells 1 to 3 filled; GridInvSU rows must also have
        ' cell 11 filled.
        For Each rowq In GridInvS.Rows
            If rowq.Cells(1).Value <> "" And rowq.Cells(2).Value <> "" And rowq.Cells(3).Value <> "" Then
                pGridELnjt += rowq.Cells(10).Value
            End If
        Next
        For Each rowq In GridInvSU.Rows
            If rowq.Cells(1).Value <> "" And rowq.Cells(2).Value <> "" And rowq.Cells(3).Value <> "" And rowq.Cells(11).Value <> "" Then
                pGridELnjt += rowq.Cells(10).Value
            End If
        Next


        ' With a blank strbaris, the active row's cell 10 is removed from the sum.
        If strbaris.Trim = "" Then
            pGridELnjt -= GridInvS.ActiveRow.Cells(10).Value
        End If

        ' Keeps the GridInvS and GridInvSU part on its own; the displayed total also includes the
        ' GridInv sum.
        OldDecGtotalSEV = pGridELnjt
        CEdtTotal.Value = pGridEbrg + pGridELnjt
    End Sub
#End Region


End Class
