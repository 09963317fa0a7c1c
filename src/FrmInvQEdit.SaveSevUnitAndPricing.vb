' Saves edited rows of the unit grid back to the trdinvfc table and reloads a grid whenever its
' tab becomes active. It also keeps GridInv lines consistent by capping quantity increases to
' available stock and recomputing gross, discount and net. F_Harga looks up a selling price in
' master_sev_rs_price by denomination, falls back to the top-up value, and writes the top-up into
' the active GridInvS row. The save and the price lookup each open their own connection from the
' NorneMexMod settings and close it before returning. The save and the stock check call UpdateData
' first, so pending cell edits are committed before values are read.
Imports MySql.Data.MySqlClient
Imports System
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.ApplicationServices.ApplicationBase
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Data
Imports Excel = Infragistics.Documents.Excel
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Net.Mail

Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each DtSevUnit row whose column 8 is 1 as an UPDATE to trdinvfc, keyed by branch,
    ''' trno (column 1) and line (column 7); rows with any other status are passed over. Successes
    ''' and failures are listed by trno and column 10 and shown in one summary box at the end.
    ''' </summary>
    Public Sub PsaveSevUnit()
        With GridInvSU
            ' Commits any pending cell edit in GridInvSU so DtSevUnit holds it before the rows are
            ' read.
            .UpdateData()
        End With
        ' An empty table has nothing to save, so no connection is opened.
        If DtSevUnit.Rows.Count <= 0 Then Exit Sub
        Dim NorneMexT As New ObteNiaTra
        Dim ConI As New MySqlConnection
        ConI = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim IComm As MySqlCommand
        Dim Strhdrok As String = ""
        Dim Strhdrgagal As String = ""
        Dim Strhdrhps As String = ""
        Dim Strtebal As String = ""
        Dim dr As DataRow

        Try
            ConI.Open()

            For Each dr In DtSevUnit.Rows
                ' MySql is reset for each row, so one row's SET clause never carries over to the
                ' next.
                MySql = ""
                Select Case dr.Item(8) ' **Status Edit
                    Case 1 ' edit
                        ' MySql was just emptied, so the first branch always runs and the clause
                        ' becomes "`noref`=@noref,`harga_modal`=@harga_modal".
                        If MySql.Trim = "" Then
                            MySql = "`noref`=@noref"     '**No RS
                        Else
                            MySql = MySql & ",`noref`=@noref"
                        End If
                        If MySql.Trim = "" Then
                            MySql = "`harga_modal`=@harga_modal"     '**harga Modal
                        Else
                            MySql = MySql & ",`harga_modal`=@harga_modal"
                        End If

                        If MySql.Trim <> "" Then

                            ' A failing row is caught here so the loop goes on with the remaining
                            ' rows; only a failure outside this block, such as opening the
                            ' connection, stops the loop.
                            Try
                                ' Every updated row is stamped with the logged-in user and group
                                ' in user_update and grpu.
                                MySql = "UPDATE `trdinvfc` SET `user_update`=@user_update" & _
                               ",`grpu`=@grpu," & MySql & " WHERE `branch`=@branch" & _
                               " AND `trno`=@trno AND `line`=@line; "
                                IComm = New MySqlCommand(MySql, ConI)
                                IComm.Parameters.AddWithValue("@user_update", NorneMexMod.strusr)
                                IComm.Parameters.AddWithValue("@grpu", NorneMexMod.strgrp)
                                IComm.Parameters.AddWithValue("@noref", dr.Item(5).ToString)
                                IComm.Parameters.AddWithValue("@harga_modal", dr.Item(6))
                                IComm.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                                IComm.Parameters.AddWithValue("@trno", dr.Item(1).ToString)
                                IComm.Parameters.AddWithValue("@line", dr.Item(7))
                                IComm.ExecuteNonQuery()

                                ' Builds the summary text from column 1 and column 10, e.g. "TR001
                                ' (A) , TR002 (B)".
                                If Strhdrok = "" Then
                                    Strhdrok = dr.Item(1).ToString & " (" & dr.Item(10).ToString & ")"
                                Else
                                    Strhdrok = Strhdrok & " , " & dr.Item(1).ToString & " (" & dr.Item(10).ToString & ")"
                                End If

                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                                If Strhdrgagal = "" Then
                                    Strhdrgagal = dr.Item(1).ToString & " (" & dr.Item(10).ToString & " / hapus )"
                                Else
                                    Strhdrgagal = Strhdrgagal & " , " & dr.Item(1).ToString & " (" & dr.Item(10).ToString & " / hapus)"
                                End If
                            End Try
                        End If
                End Select
            Next

        Catch ex As Exception
            ' Reached when the connection cannot be opened or the loop itself throws; rows already
            ' updated stay updated because no transaction is used.
            MessageBox.Show("error " & ex.Message)

        End Try
        ConI.Close()
        ' The summary appears only when at least one row was attempted; its three parts are joined
        ' with line breaks, so an empty part leaves a blank line.
        If Strhdrok <> "" Or Strhdrgagal <> "" Or Strhdrhps <> "" Then
            If Strhdrok <> "" Then
                Strhdrok = "Transaksi yang berhasil disimpan " & Strhdrok
            End If
            If Strhdrhps <> "" Then
                Strhdrhps = "Transaksi yang berhasil dihapus " & Strhdrhps
            End If
            If Strhdrgagal <> "" Then
                Strhdrgagal = "Transaksi yang gagal disimpan " & Strhdrgagal
            End If
            MessageBox.Show(Strhdrok & vbCrLf & Strhdrhps & vbCrLf & Strhdrgagal)
        End If
    End Sub

    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        ' Tab keys "1" to "4" each reload their own grid, then activate its first row and focus it
        ' so editing starts at the top; an empty grid is left unfocused.
        Select Case e.Tab.Key
            Case "1"
                PViewHdr()
                If GridHdr.Rows.Count > 0 Then
                    GridHdr.Rows(0).Activated = True
                    GridHdr.Focus()
                End If
            Case "2"
                PViewFisik()
                If GridInv.Rows.Count > 0 Then
                    GridInv.Rows(0).Activated = True
                    GridInv.Focus()
                End If
            Case "3"
                PViewSev()
                If GridInvS.Rows.Count > 0 Then
                    GridInvS.Rows(0).Activated = True
                    GridInvS.Focus()
                End If
            Case "4"
                PViewSevUnit()
                If GridInvSU.Rows.Count > 0 Then
                    GridInvSU.Rows(0).Activated = True
                    GridInvSU.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Caps the quantity in cell 4 of the active GridInv row at what stock allows, and only when
    ''' cell 10 is 1.
    ''' </summary>
    Public Sub PValStok()
        With GridInv
            .UpdateData()
        End With
        Dim NorneMexT As New ObteNiaTra
        Dim NStok As Decimal = 0
        If GridInv.ActiveRow.Cells(10).Value = 1 Then
            Dim Strcat As String = GridInv.ActiveRow.Cells(22).Text
            Select Case Strcat
                ' These are string comparisons, so the range matches any text that sorts between
                ' "006" and "011"; those categories and "013" skip the stock check.
                Case "006" To "011"
                Case "013"
                Case Else 'Fisik Akuairs Elektrik
                    ' Only an increase over the value in cell 16 is checked against stock, so
                    ' lowering a quantity never triggers the lookup.
                    If GridInv.ActiveRow.Cells(4).Value > GridInv.ActiveRow.Cells(16).Value Then
                        NStok = NorneMexT.F_stok(GridInv.ActiveRow.Cells(2).Value, GridInv.ActiveRow.Cells(9).Value, GridInv.ActiveRow.Cells(14).Value)
                        ' Example: cell 16 holds 5, the user enters 12 and F_stok returns 4; the
                        ' increase of 7 exceeds 4, so cell 4 goes back to 5 and the remaining
                        ' stock is shown.
                        If (GridInv.ActiveRow.Cells(4).Value - GridInv.ActiveRow.Cells(16).Value) > NStok Then
                            GridInv.ActiveRow.Cells(4).Value = GridInv.ActiveRow.Cells(16).Value
                            MessageBox.Show(" Stok hanya tinggal " & NStok)
                        End If
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the active GridInv row after the column named in strbaris changes: cell 5 is cell
    ''' 3 times cell 4, cell 7 is the discount amount, cell 6 the discount percent and cell 8 the
    ''' net.
    ''' </summary>
    Public Sub phitung1(ByVal strbaris As String)
        Select Case strbaris.ToLower
            Case "qty"
                ' Example: cell 3 of 10000 and cell 4 of 3 give 30000; with cell 6 at 10 and an
                ' existing discount amount, cell 7 becomes 3000 and cell 8 ends at 27000. A line
                ' whose discount amount is 0 stays 0 here even if a percent is set.
                GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(3).Value * GridInv.ActiveRow.Cells(4).Value
                If GridInv.ActiveRow.Cells(7).Value > 0 And GridInv.ActiveRow.Cells(5).Value > 0 Then
                    GridInv.ActiveRow.Cells(7).Value = GridInv.ActiveRow.Cells(5).Value * (GridInv.ActiveRow.Cells(6).Value / 100)
                Else
                    GridInv.ActiveRow.Cells(7).Value = 0
                End If
            Case "harga"
                GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(3).Value * GridInv.ActiveRow.Cells(4).Value
                If GridInv.ActiveRow.Cells(7).Value > 0 And GridInv.ActiveRow.Cells(5).Value > 0 Then
                    GridInv.ActiveRow.Cells(7).Value = GridInv.ActiveRow.Cells(5).Value * (GridInv.ActiveRow.Cells(6).Value / 100)
                Else
                    GridInv.ActiveRow.Cells(7).Value = 0
                End If
            Case "discp"
                ' Changing the percent always recomputes the amount; no zero guard is needed
                ' because nothing is divided.
                GridInv.ActiveRow.Cells(7).Value = GridInv.ActiveRow.Cells(5).Value * (GridInv.ActiveRow.Cells(6).Value / 100)
            Case "disct"
                ' Guarded so a zero or negative gross is never divided by; e.g. 3000 of 30000
                ' gives 10.
                If GridInv.ActiveRow.Cells(7).Value > 0 And GridInv.ActiveRow.Cells(5).Value > 0 Then
                    GridInv.ActiveRow.Cells(6).Value = (GridInv.ActiveRow.Cells(7).Value / GridInv.ActiveRow.Cells(5).Value) * 100
                Else
                    GridInv.ActiveRow.Cells(6).Value = 0
                End If
        End Select
        ' Runs for every case, including an unrecognised strbaris, so the net always follows the
        ' current gross and discount.
        GridInv.ActiveRow.Cells(8).Value = GridInv.ActiveRow.Cells(5).Value - GridInv.ActiveRow.Cells(7).Value
    End Sub

    ''' <summary>
    ''' Returns the selling price for a denomination and, as a side effect, writes the matching
    ''' top-up value into cell 5 of the active GridInvS row.
    ''' </summary>
    Function F_Harga(ByVal decqty As Decimal) As Decimal
        Dim ConA As New MySqlConnection
        Dim ComA As New MySqlCommand
        Dim NorneMexK As New NorneMex
        ConA = NorneMexK.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim decharga As Decimal = 0
        Dim dechrg_jual As Decimal = 0
        Dim dectpup As Decimal = 0

        Dim DR As MySqlDataReader
        Dim Strread As String
        Try
            ConA.Open()
            Strread = "select `topup`,`hrg_jual` from `master_sev_rs_price` where `branch`=@branch and `denom`=@qty order by `denom`"
            ComA = New MySqlCommand(Strread, ConA)
            ComA.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' The quantity is sent as text from CStr, which formats it with the current culture.
            ComA.Parameters.AddWithValue("@qty", CStr(decqty))
            DR = ComA.ExecuteReader
            ' Only the first matching row is used, and null columns are read as 0.
            While DR.Read
                dechrg_jual = If(IsDBNull(DR("hrg_jual")), 0D, DR.GetDecimal("hrg_jual"))
                dectpup = If(IsDBNull(DR("topup")), 0D, DR.GetDecimal("topup"))
                Exit While
            End While
            DR.Close()
            ' A price of 0 covers both no denom match and a match whose price is 0 or null; the
            ' lookup then retries by topup, and any row it finds replaces the top-up from the
            ' first query.
            If dechrg_jual <= 0 Then
                Strread = "select `topup`,`hrg_jual` from `master_sev_rs_price` where `branch`=@branch and `topup`=@qty order by `topup`"
                ComA = New MySqlCommand(Strread, ConA)
                ComA.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                ComA.Parameters.AddWithValue("@qty", CStr(decqty))
                DR = ComA.ExecuteReader
                While DR.Read
                    dechrg_jual = If(IsDBNull(DR("hrg_jual")), 0D, DR.GetDecimal("hrg_jual"))
                    dectpup = If(IsDBNull(DR("topup")), 0D, DR.GetDecimal("topup"))
                    Exit While
                End While
                DR.Close()
            End If
            ' If an error occurs before this point, the function returns 0 and cell 5 is left
            ' unchanged.
            decharga = dechrg_jual
            GridInvS.ActiveRow.Cells(5).Value = dectpup

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ConA.Close()
        Return decharga
    End Function

End Class
