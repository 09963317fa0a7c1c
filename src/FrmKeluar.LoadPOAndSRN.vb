' Loads the lines of a purchase order (FTampilPO) or an SRN document (FTampilSRN) into the
' DTKeluar table. The lookup uses a transaction number and the branch held in strgbra. Both
' functions follow the same path: they disable Save and Delete on TBarM and open a connection from
' NorneMex1.F_con. They then run a parameterised MySQL query, clear DTKeluar and add one row per
' result. The first result row also sets OldStrke, OldStrkenm, CboKe and CboKe1 to the
' counterparty. Afterwards odd GridKeluar rows are shaded, and each function returns True only if
' at least one row was read.
Imports MySql.Data.MySqlClient


Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns False when the query yields no rows or throws, and True otherwise. It also sets
    ''' boobaru to True whenever a row is read.
    ''' </summary>
    Public Function FTampilPO(ByVal strtrno As String)
        TBarM.Tools(1).SharedProps.Enabled = False 'Save
        TBarM.Tools(2).SharedProps.Enabled = False 'Delete

        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim dRow As DataRow
        Dim Baris, i As Integer
        Dim boo As Boolean

        ' tampilin data grid

        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim data As MySqlDataReader

        Dim tipe As String
        ' The PO kind defaults to "1". If both radio buttons were checked, the second would win
        ' because it is tested last.
        tipe = "1"
        If RBtnJnsSin1.Checked = True Then
            tipe = "1"
        End If
        If RBtnJnsSin2.Checked = True Then
            tipe = "2"
        End If
        ' StrTipe picks the quantity shown. "001" takes qty_del, while "012" takes what remains,
        ' qty minus (qty_del plus qty_issue). For example, qty 10, qty_del 3 and qty_issue 2 give
        ' jumlah 5. In both cases only lines whose quantity is above zero come back.
        Select Case StrTipe
            Case "001"
                mySQL = "select distinct a.`cd_sup`,a.disc as disch,b.`product`,c.`desc`,b.`qty_del` as `jumlah`,c.`seri`,b.price,b.disc from `trhpofa` a,`trdpofa` b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & _
            "and b.`product`=c.`product` and a.`jenis_po`='" & tipe & "' and a.`trno`=@trno and a.`branch`=@branch and b.`qty_del`>0 "
            Case "012"
                mySQL = "select distinct a.`cd_sup`,a.disc as disch,b.`product`,c.`desc`,b.`qty`- (b.`qty_del`+b.`qty_issue`) as `jumlah`,c.`seri`,b.price,b.disc from `trhpofa` a,`trdpofa` b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & _
            "and b.`product`=c.`product` and a.`jenis_po`='" & tipe & "' and a.`trno`=@trno and a.`branch`=@branch and b.`qty`- (b.`qty_del`+b.`qty_issue`)>0 "
        End Select

        Dim harga, disc, disch As Decimal
        OldStrdst = ""
        boo = False
        Try
            conn.Open()


            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            data = myCommand.ExecuteReader()
            DTKeluar.Rows.Clear()
            Baris = 0
            While data.Read
                Baris += 1
                boo = True
                boobaru = True
                ' Done for the first row only. A PO's counterparty is always a supplier, so
                ' OldStrke is "2", CboKe shows the second DtKe entry and CboKe1 is bound to DtSup.
                ' CboKe1 then shows the first cell of the DtSup row whose second cell equals
                ' cd_sup.
                If Baris = 1 Then
                    OldStrke = "2"
                    OldStrkenm = IIf(IsDBNull(data("cd_sup")) = True, "", data("cd_sup"))
                    If DtKe.Rows.Count > 0 Then
                        CboKe.Text = DtKe.Rows(1).Item(0)
                    End If
                    CboKe1.DataSource = DtSup
                    For i = 0 To CboKe1.Rows.Count - 1
                        If OldStrkenm = CboKe1.Rows(i).Cells(1).Text Then
                            CboKe1.Text = CboKe1.Rows(i).Cells(0).Text
                            Exit For
                        End If
                    Next
                End If

                disch = IIf(IsDBNull(data("disch")) = True, 0, data("disch"))
                disc = IIf(IsDBNull(data("disc")) = True, 0, data("disc"))
                harga = IIf(IsDBNull(data("price")) = True, 0, data("price"))
                ' The line discount and then the header discount are applied one after the other,
                ' so they compound. Price 100 with disc 10 and disch 5 gives 90 and then 85.5, not
                ' 85. A discount of zero or less leaves the price unchanged.
                If disc > 0 Then
                    harga = harga - (harga * (disc / 100))
                End If
                If disch > 0 Then
                    harga = harga - (harga * (disch / 100))
                End If
                With DTKeluar
                    ' Add a new row to the table.

                    dRow = .NewRow
                    ' Column 0 holds the running row number, 8 is fixed at 1, 11 holds the
                    ' quantity with a copy in 16, and 23 holds the net unit price.
                    dRow(0) = Baris
                    dRow(1) = IIf(IsDBNull(data("desc")) = True, "", data("desc"))
                    dRow(5) = IIf(IsDBNull(data("product")) = True, "", data("product"))
                    dRow(6) = IIf(IsDBNull(data("seri")) = True, "", data("seri"))
                    dRow(8) = 1
                    dRow(11) = IIf(IsDBNull(data.GetDecimal("jumlah")) = True, 0, data.GetDecimal("jumlah"))
                    dRow(16) = dRow(11)
                    dRow(23) = harga

                    .Rows.Add(dRow)

                End With
            End While
            data.Close()
        Catch myerror As Exception
            ' Errors are only shown in a message box. Rows added before the failure stay in
            ' DTKeluar, and boo keeps whatever value it had reached.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        conn.Close()

        Dim i1 As Integer
        i1 = 0
        ' The grid is banded after loading. The 1st, 3rd, 5th and later odd rows get a
        ' khaki-to-white background, and their column 14 gets a Gainsboro second colour; even rows
        ' are left untouched.
        For Each row In GridKeluar.Rows
            i1 += 1
            If i1 Mod 2 = 1 Then
                row.CellAppearance.BackColor = Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                row.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
        Next

        Me.Cursor = Cursors.Default
        Return boo
    End Function
    ''' <summary>
    ''' Loads the SRN lines still outstanding, where qty minus qty2 is above zero. For example, qty
    ''' 8 with qty2 3 gives jumlah 5. The return value follows the same rule as FTampilPO.
    ''' </summary>
    Public Function FTampilSRN(ByVal strtrno As String)
        TBarM.Tools(1).SharedProps.Enabled = False 'Save
        TBarM.Tools(2).SharedProps.Enabled = False 'Delete

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim dRow As DataRow
        Dim i As Integer
        Dim boo As Boolean
        Dim conn As MySqlConnection
        Dim data As MySqlDataReader
        Dim Baris As Integer
        Dim k As Integer
        Dim Lokasi As String
        Lokasi = ""
        Me.Cursor = Cursors.WaitCursor
        'CEK JENIS
        Dim ii As Integer
        ' Lokasi is taken from the second column of the DtTipe row whose first column matches
        ' CboTipe.Text. It stays empty when nothing matches.
        For ii = 0 To DtTipe.Rows.Count - 1
            If CboTipe.Text = DtTipe.Rows(ii).Item(0) Then
                Lokasi = DtTipe.Rows(ii).Item(1)
                Exit For
            End If
        Next
        ' tampilin data grid

        ErrProv.Clear()


        conn = New MySqlConnection

        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct a.`type_from`,a.`cd_from`,b.`product`,c.`desc`,b.`qty`- b.`qty2` as `jumlah`,c.`seri`,b.`line` from `trhsrnfa` a,`trdsrnfa` b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & _
        "and b.`product`=c.`product` and a.`trno`=@trno and a.`branch`=@branch and b.`qty`- b.`qty2`>0 "
        ' Lokasi narrows the SRN header type: "003" maps to '002', "005" to '004' and "007" to
        ' '007'. Any other value, including an empty one, adds no type filter.
        Select Case Lokasi
            Case "003"
                mySQL = mySQL & " and a.`type`='002'"
            Case "005"
                mySQL = mySQL & " and a.`type`='004'"
            Case "007"
                mySQL = mySQL & " and a.`type`='007'"
        End Select
        OldStrdst = ""
        boo = False
        Try
            conn.Open()


            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            data = myCommand.ExecuteReader()
            DTKeluar.Rows.Clear()
            i = 0
            Baris = 0
            While data.Read
                i = i + 1
                boo = True
                boobaru = True
                ' On the first row, type_from decides the counterparty list. "1" selects DtKe row
                ' 0 with DtBra, "2" selects row 1 with DtSup, and "4" selects row 2 with DtCust.
                ' Any other value leaves CboKe and the data source of CboKe1 as they were before
                ' the cd_from search.
                If i = 1 Then
                    OldStrke = IIf(IsDBNull(data("type_from")) = True, "", data("type_from"))
                    OldStrkenm = IIf(IsDBNull(data("cd_from")) = True, "", data("cd_from"))
                    If DtKe.Rows.Count > 0 Then
                        If OldStrke = "1" Then
                            CboKe.Text = DtKe.Rows(0).Item(0)
                            CboKe1.DataSource = DtBra
                        End If
                        If OldStrke = "2" Then
                            CboKe.Text = DtKe.Rows(1).Item(0)
                            CboKe1.DataSource = DtSup
                        End If
                        If OldStrke = "4" Then
                            CboKe.Text = DtKe.Rows(2).Item(0)
                            CboKe1.DataSource = DtCust
                        End If

                    End If
                    For k = 0 To CboKe1.Rows.Count - 1
                        If OldStrkenm = CboKe1.Rows(k).Cells(1).Text Then
                            CboKe1.Text = CboKe1.Rows(k).Cells(0).Text
                            Exit For
                        End If
                    Next
                End If

                ' SRN rows use the same column layout as PO rows but leave the price column 23
                ' unset.
                With DTKeluar
                    ' Add a new row to the table.

                    dRow = .NewRow
                    dRow(0) = i
                    dRow(1) = IIf(IsDBNull(data("desc")) = True, "", data("desc"))
                    dRow(5) = IIf(IsDBNull(data("product")) = True, "", data("product"))
                    dRow(6) = IIf(IsDBNull(data("seri")) = True, "", data("seri"))
                    dRow(8) = 1
                    dRow(11) = IIf(IsDBNull(data.GetDecimal("jumlah")) = True, 0, data.GetDecimal("jumlah"))
                    dRow(16) = dRow(11)
                    ' The SRN detail line number is kept in column 17, which PO rows do not fill.
                    dRow(17) = IIf(IsDBNull(data.GetInt16("line")) = True, 0, data.GetInt16("line"))
                    .Rows.Add(dRow)

                End With

            End While
            data.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        conn.Close()
        Dim i1 As Integer
        i1 = 0
        ' The same odd-row banding as in FTampilPO is applied to the freshly loaded grid rows.
        For Each row In GridKeluar.Rows
            i1 = i1 + 1
            If i1 Mod 2 = 1 Then
                row.CellAppearance.BackColor = Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                row.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
        Next
        Me.Cursor = Cursors.Default
        Return boo
    End Function

End Class
