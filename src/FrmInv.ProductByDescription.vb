' Looks up a product by exact description in master_product and returns its product code, marking
' the active row of the grid on the current tab as it reads. Connection settings come from
' NorneMexMod, and the query and command live in the shared mySQL and myCommand fields.
Imports MySql.Data.MySqlClient
Imports NorneMex.NorneMexMod
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each matching row overwrites result, so the last row read wins; with no match an empty
    ''' string is returned.
    ''' </summary>
    Public Function FTampilProduk(strdesc As String) As String
        Cursor = Cursors.WaitCursor
        Dim myConn As New MySqlConnection
        myConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = "select distinct `product`,`desc`,`seri` from `master_product` where `desc`=@desc"
        Dim MyData As MySqlDataReader
        Dim result As String = ""
        Dim seri As String = ""

        Try
            myConn.Open()
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@desc", strdesc)
            MyData = myCommand.ExecuteReader
            While MyData.Read
                result = IIf(IsDBNull(MyData("product")), "", MyData("product"))
                ' A null seri becomes 0, which is not "1", so cell 16 turns white.
                seri = IIf(IsDBNull(MyData("seri")), 0, MyData("seri"))
                Select Case TabCtl.ActiveTab.Index
                    Case 0
                        GridInv.ActiveRow.Cells(15).Value = seri
                        If seri = "1" Then
                            GridInv.ActiveRow.Cells(16).Appearance.BackColor = Color.Yellow
                        Else
                            GridInv.ActiveRow.Cells(16).Appearance.BackColor = Color.White
                        End If
                    ' Other tab indexes leave the grids untouched.
                    Case 2
                        GridInvSU.ActiveRow.Cells(7).Appearance.BackColor = Color.White
                End Select
            End While
            MyData.Close()
        Catch ex As Exception
            ' Errors are shown rather than raised, so the caller still gets whatever was read
            ' before the failure.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        myConn.Close()
        Cursor = Cursors.Default
        Return result
    End Function
End Class
