' Loads the still-open lines of one transaction number for the current branch into DTMasuk and
' reports whether any were found. The query joins the header, detail and product tables. The first
' returned row also sets the source-type combo CboDari and picks the matching entry in CboDari1.
' After loading, the grid rows are shaded in alternating stripes. The function returns True only
' when at least one row was read.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    Function FTampilSIN(ByVal strtrno As String)
        ' Toolbar tools 1 and 2 are disabled here, and nothing in this function enables them
        ' again.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Cursor = Cursors.WaitCursor
        Dim i As Integer
        Dim aRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        ErrProv.Clear()

        Dim bResult As Boolean
        Dim myConn As MySqlConnection = New MySqlConnection
        myConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)


        ' jumlah is the remaining quantity qty minus qty2, and only lines where it is positive are
        ' returned: qty 10 and qty2 4 give 6, while qty 5 and qty2 5 are left out.
        mySQL = "select distinct a.`cd_to`,a.`type_to`,b.`product`,b.price,c.`desc`,b.`qty`- b.`qty2` as `jumlah`,c.`seri`,b.`line` from `trhsinfa` a,`trdsinfa` b,`master_product` c" & _
        " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`trno`=@trno and a.`branch`=@branch and b.`qty`- b.`qty2`>0 "

        OldStrdst = ""
        bResult = False

        Dim MyReader As MySqlDataReader
        Dim aRec As DataRow
        Dim bRes As Integer
        Try
            myConn.Open()
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            MyReader = myCommand.ExecuteReader
            ' The grid table is cleared only once the reader is open, so if opening or executing
            ' fails, the previous rows stay.
            DTMasuk.Rows.Clear()
            i = 0
            While MyReader.Read
                i = i + 1
                bResult = True
                boobaru = True

                ' The header values are read from the first row only, since every joined row
                ' carries the same header columns.
                If i = 1 Then
                    OldStrdari = IIf(IsDBNull(MyReader!type_to), "", MyReader!type_to)
                    OldStrdarinm = IIf(IsDBNull(MyReader!cd_to), "", MyReader!cd_to)

                    ' type_to "1" to "4" selects DtDari rows 0 to 3 and the matching source list;
                    ' any other value leaves both combos unchanged.
                    If DtDari.Rows.Count > 0 Then
                        If OldStrdari = "1" Then
                            CboDari.Text = DtDari.Rows(0).Item(0)
                            CboDari1.DataSource = DtBra
                        End If

                        If OldStrdari = "2" Then
                            CboDari.Text = DtDari.Rows(1).Item(0)
                            CboDari1.DataSource = DtSup
                        End If

                        If OldStrdari = "3" Then
                            CboDari.Text = DtDari.Rows(2).Item(0)
                            CboDari1.DataSource = DtLoc
                        End If

                        If OldStrdari = "4" Then
                            CboDari.Text = DtDari.Rows(3).Item(0)
                            CboDari1.DataSource = DtCust
                        End If
                    End If
                    ' This linear search compares cell 1 with cd_to and shows cell 0 of the first
                    ' match; if nothing matches, the current text is kept.
                    For bRes = 0 To CboDari1.Rows.Count - 1
                        If OldStrdarinm = CboDari1.Rows(bRes).Cells(1).Text Then
                            CboDari1.Text = CboDari1.Rows(bRes).Cells(0).Text
                            Exit For
                        End If
                    Next
                End If

                aRec = DTMasuk.NewRow
                ' Rows are numbered 1, 2, 3 in the order the reader returns them.
                aRec.Item(0) = i
                aRec.Item(1) = IIf(IsDBNull(MyReader!desc), "", MyReader!desc)
                aRec.Item(4) = IIf(IsDBNull(MyReader!price), 0, MyReader!price)
                aRec.Item(5) = Now
                aRec.Item(8) = IIf(IsDBNull(MyReader!product), "", MyReader!product)
                aRec.Item(9) = IIf(IsDBNull(MyReader!seri), "", MyReader!seri)
                aRec.Item(11) = 1
                aRec.Item(14) = IIf(IsDBNull(MyReader.GetDecimal("jumlah")), 0, MyReader.GetDecimal("jumlah"))
                ' Columns 14 and 18 both start at the remaining quantity.
                aRec.Item(18) = aRec.Item(14)
                aRec.Item(19) = IIf(IsDBNull(MyReader.GetInt16("line")), 0, MyReader.GetInt16("line"))
                aRec.Item(21) = 0
                aRec.Item(22) = 0
                DTMasuk.Rows.Add(aRec)

            End While
            MyReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        myConn.Close()

        Dim n As Integer
        ' n starts at 0, so the first, third and other odd rows get the khaki gradient, while even
        ' rows keep their existing look.
        For Each aRow In GridMasuk.Rows
            n = n + 1
            If n Mod 2 = 1 Then
                aRow.CellAppearance.BackColor = Color.Khaki
                aRow.CellAppearance.BackColor2 = Color.White
                aRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                aRow.Cells.Item(14).Appearance.BackColor2 = Color.Gainsboro
            End If
        Next
        Cursor = Cursors.Default
        FTampilSIN = bResult
    End Function
End Class
