' Recalculates the active row of GridInv after one of its columns changes, then refreshes the
' form's grand total. phitung1 takes the name of the edited column and recomputes column 6, the
' discount amount in column 8 or the discount percent in column 7. It then sets the row's net in
' column 9 as column 6 minus column 8. Finally it adds the nets of GridInv to column 10 of
' qualifying GridInvS and GridInvSU rows, keeps the latter two grids' share in OldDecGtotalSEV and
' shows the sum in CEdtTotal.
Imports System.Runtime.InteropServices
Imports NorneMex.BDbengine
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports NorneMex.ObteNiaTra

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    Public Sub phitung1(ByVal strbaris As String)
        Dim DecGTotalF As Decimal
        Dim DecGTotalSEV As Decimal
        ' Commits the cell being edited so the values read below include what was just typed.
        GridInv.UpdateData()
        Dim drow As UltraGridRow
        Try
            ' Matching ignores case; a blank or unknown name skips straight to the net and total
            ' steps below.
            Select Case strbaris.ToLower
                Case "qty"

                    ' For StrTipe "014", column 6 is quantity times price when both are nonzero,
                    ' becomes column 4 alone when only that is nonzero, and is left as it was when
                    ' column 4 is zero.
                    If StrTipe = "014" Then
                        If GridInv.ActiveRow.Cells(4).Value <> 0 _
                        And GridInv.ActiveRow.Cells(5).Value <> 0 Then

                            GridInv.ActiveRow.Cells(6).Value = GridInv.ActiveRow.Cells(4).Value _
                            * GridInv.ActiveRow.Cells(5).Value
                        ElseIf GridInv.ActiveRow.Cells(4).Value <> 0 Then
                            GridInv.ActiveRow.Cells(6).Value = GridInv.ActiveRow.Cells(4).Value

                        End If
                        ' The discount amount is recomputed from the percent only when it already
                        ' holds a positive value and column 6 is positive; otherwise it is reset
                        ' to 0.
                        If GridInv.ActiveRow.Cells(8).Value > 0 _
                        And GridInv.ActiveRow.Cells(6).Value > 0 Then
                            ' With column 6 at 200000 and column 7 at 10, column 8 becomes 20000.
                            GridInv.ActiveRow.Cells(8).Value = GridInv.ActiveRow.Cells(6).Value _
                            * (GridInv.ActiveRow.Cells(7).Value / 100)
                        Else
                            GridInv.ActiveRow.Cells(8).Value = 0
                        End If
                    Else
                        If StrTipe = "005" Then


                            ' For StrTipe "005" the price is looked up by the column 10 text and
                            ' the form date as an integer such as 20240131; other types pass
                            ' column 5 instead.
                            GridInv.ActiveRow.Cells(4).Value = _
                            ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text,
                            Integer.Parse(DTpTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
                        Else

                            GridInv.ActiveRow.Cells(4).Value = _
                            ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text, CDec(GridInv.ActiveRow.Cells(5).Value), "fisik")
                        End If
                        ' Column 11 keeps a copy of the looked-up price.
                        GridInv.ActiveRow.Cells(11).Value = _
                        GridInv.ActiveRow.Cells(4).Value
                        GridInv.ActiveRow.Cells(6).Value = GridInv.ActiveRow.Cells(4).Value _
                        * GridInv.ActiveRow.Cells(5).Value
                        If GridInv.ActiveRow.Cells(8).Value > 0 _
                        And GridInv.ActiveRow.Cells(6).Value > 0 Then
                            GridInv.ActiveRow.Cells(8).Value = GridInv.ActiveRow.Cells(6).Value _
                            * (GridInv.ActiveRow.Cells(7).Value / 100)
                        Else
                            GridInv.ActiveRow.Cells(8).Value = 0
                        End If
                    End If

                Case "harga"
                    If StrTipe = "014" Then
                        If GridInv.ActiveRow.Cells(4).Value <> 0 _
                        And GridInv.ActiveRow.Cells(5).Value <> 0 Then

                            GridInv.ActiveRow.Cells(6).Value = GridInv.ActiveRow.Cells(4).Value _
                            * GridInv.ActiveRow.Cells(5).Value
                        ElseIf GridInv.ActiveRow.Cells(4).Value <> 0 Then
                            GridInv.ActiveRow.Cells(6).Value = GridInv.ActiveRow.Cells(4).Value

                        End If
                        If GridInv.ActiveRow.Cells(8).Value > 0 _
                        And GridInv.ActiveRow.Cells(6).Value > 0 Then
                            GridInv.ActiveRow.Cells(8).Value = GridInv.ActiveRow.Cells(6).Value _
                            * (GridInv.ActiveRow.Cells(7).Value / 100)
                        Else
                            GridInv.ActiveRow.Cells(8).Value = 0
                        End If
                    Else
                        GridInv.ActiveRow.Cells(6).Value = GridInv.ActiveRow.Cells(4).Value _
                        * GridInv.ActiveRow.Cells(5).Value
                        If GridInv.ActiveRow.Cells(8).Value > 0 _
                        And GridInv.ActiveRow.Cells(6).Value > 0 Then
                            GridInv.ActiveRow.Cells(8).Value = GridInv.ActiveRow.Cells(6).Value _
                            * (GridInv.ActiveRow.Cells(7).Value / 100)
                        Else
                            GridInv.ActiveRow.Cells(8).Value = 0
                        End If
                    End If

                ' Unlike the other cases, this always sets the amount from the percent, even when
                ' the amount was 0.
                Case "discp"
                    GridInv.ActiveRow.Cells(8).Value = GridInv.ActiveRow.Cells(6).Value _
                            * (GridInv.ActiveRow.Cells(7).Value / 100)


                Case "disct"
                    ' Derives the percent back from the amount: 20000 against 200000 gives 10.
                    ' When column 6 is 0, the error lands in the Catch below.
                    If GridInv.ActiveRow.Cells(8).Value > 0 Then
                        GridInv.ActiveRow.Cells(7).Value = GridInv.ActiveRow.Cells(8).Value _
                                                / GridInv.ActiveRow.Cells(6).Value * 100
                    Else
                        GridInv.ActiveRow.Cells(7).Value = 0

                    End If
            End Select
        Catch ex As Exception
            ' A failed step shows its message and leaves without updating the net or any total.
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        GridInv.ActiveRow.Cells(9).Value = GridInv.ActiveRow.Cells(6).Value - GridInv.ActiveRow.Cells(8).Value

        ' Only rows with a non-empty column 10 count toward the total.
        For Each drow In GridInv.Rows
            If drow.Cells(10).Value <> "" Then
                DecGTotalF = CDec(DecGTotalF + drow.Cells(9).Value)
            End If
        Next
        ' A blank argument leaves the active row's net out of the total.
        If strbaris.Trim = "" Then
            DecGTotalF = CDec(DecGTotalF - GridInv.ActiveRow.Cells(9).Value)
        End If

        ' All three conditions are evaluated because And does not short-circuit; GridInvSU rows
        ' below also need column 11 filled.
        For Each drow In GridInvS.Rows
            If drow.Cells(1).Value <> "" _
            And drow.Cells(2).Value <> "" And _
            drow.Cells(3).Value <> "" Then
                DecGTotalSEV = CDec(DecGTotalSEV + drow.Cells(10).Value)
            End If
        Next

        For Each drow In GridInvSU.Rows
            If drow.Cells(1).Value <> "" _
            And drow.Cells(2).Value <> "" And _
            drow.Cells(3).Value <> "" And _
            drow.Cells(11).Value <> "" Then
                DecGTotalSEV = CDec(DecGTotalSEV + drow.Cells(10).Value)
            End If
        Next
        ' Holds only the GridInvS and GridInvSU share, without the GridInv nets.
        OldDecGtotalSEV = DecGTotalSEV
        CEdtTotal.Value = DecGTotalF + DecGTotalSEV

    End Sub


End Class
