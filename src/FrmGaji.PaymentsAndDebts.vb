' Fills two Infragistics trees on the salary form with one employee's records, read from MySQL for
' the branch in CboBra and the NIK in column 4 of GrdFormal's active row. PTampilGjKarByrGaji
' groups salary component rows into month folders, or month-plus-THR-date folders, each with a
' signed subtotal. PTampilGjKarHutang groups instalment rows into year folders with outstanding
' and paid totals. Both follow the same pass: clear the tree, open mycn, stream sorted rows, find
' or create the folder node by key, and add a child line. A folder gets its TOTAL when the key
' changes, and the last folder gets one after the loop. Both reassign the shared mycn, myCommand
' and mySQL fields.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the salary payment rows from krwn_sal_byr into TreeGjByr, one top-level folder per
    ''' period key with one child per component row.
    ''' </summary>
    Public Sub PTampilGjKarByrGaji()
        Me.Cursor = Cursors.WaitCursor
        Dim vbranch As String = ""

        Try
            ' With no active row the exception is swallowed and vbranch stays empty. The query
            ' still runs with that empty value.
            vbranch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception

        End Try

        Dim vnik As String = ""
        Try
            ' Same for the NIK: a missing grid row leaves vnik empty rather than stopping the
            ' load.
            vnik = GrdFormal.ActiveRow.Cells(4).Value
        Catch ex As Exception

        End Try
        ' The tree is cleared before querying. A failed load therefore shows an empty or partly
        ' built tree, not the previous employee's data.
        TreeGjByr.Nodes.Clear()
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        ' The sort makes all rows sharing one folder key arrive together, which the running
        ' subtotal depends on. MySQL sorts NULL first in ascending order, so a month's ordinary
        ' rows come before its THR rows.
        mySQL = "select distinct `year`,`month`,`cd_kom`,`kom_faktor`,`total`,`keterangan`,`hari_bayar`,`tgl_thr` from `krwn_sal_byr` where `branch`=@branch and `nik`=@nik " _
                    + "ORDER BY `year`,`month`,`tgl_thr`,`cd_kom`"

        Dim vbkode As String
        Dim vbket As String
        Dim vbplus_min As String
        Dim vbtotal As Integer
        Dim vbbulan As Integer
        Dim vbtahun As Integer
        Dim rowKategori As DataRow
        Dim vSubTotal_Aktual As Decimal
        Dim vbukafolder As Boolean
        Dim vbisifolder As Boolean
        Dim vbupdfolder As Boolean
        Dim vbtgkar As Date
        Dim vbnamakom As String
        Dim vbTitle As String
        Dim KodeNo As String
        Dim vbharibayar As Integer
        Dim vbtgl_thr As String
        Dim vTambahDiFolder As String

        Dim bol As Boolean
        ' bol marks the first row. vkunciKODENO is seeded with its key instead of closing a
        ' nonexistent folder with key "".
        bol = True
        Dim lcekfolder As Boolean = False
        Dim lcekisi As Boolean = False
        Dim vkunciKODENO As String = ""
        vSubTotal_Aktual = 0
        vbharibayar = 0
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", vbranch)
            myCommand.Parameters.AddWithValue("@nik", vnik)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()
            vkunciKODENO = ""
            vbtgl_thr = ""
            While myReader.Read()

                ' cd_kom is the component code matched against DtKomGaji. kom_faktor acts as the
                ' sign: "-" subtracts from the subtotal and any other value adds.
                vbplus_min = Microsoft.VisualBasic.IIf(IsDBNull(myReader("cd_kom")), "", myReader("cd_kom"))
                vbkode = Microsoft.VisualBasic.IIf(IsDBNull(myReader("kom_faktor")), "", myReader("kom_faktor"))
                vbtotal = If(IsDBNull(myReader("total")), 0, myReader.GetInt32("total"))
                vbharibayar = If(IsDBNull(myReader("hari_bayar")), 0, myReader.GetInt32("hari_bayar"))
                vbtahun = If(IsDBNull(myReader("year")), 0, myReader.GetInt32("year"))
                vbbulan = If(IsDBNull(myReader("month")), 0, myReader.GetInt32("month"))
                vbket = Microsoft.VisualBasic.IIf(IsDBNull(myReader("keterangan")), "", myReader("keterangan"))
                vbnamakom = ""
                vbtgl_thr = ""
                Try
                    ' A DBNull tgl_thr fails the Date conversion, so vbtgl_thr stays "" and the
                    ' row goes to the plain month folder. vbtgkar may keep an earlier row's date,
                    ' but it is only read when vbtgl_thr was set.
                    vbtgkar = myReader("tgl_thr")
                    vbtgl_thr = vbtgkar.ToString("yyyyMMdd")

                Catch ex As Exception

                End Try

                ' Quotes are doubled for DataTable filter syntax. If several rows match, the last
                ' one's column 1 wins. With no match the component name stays empty.
                For Each rowKategori In DtKomGaji.Select("kode='" + vbplus_min.Replace("'", "''") + "'", "kode")
                    vbnamakom = rowKategori(1)

                Next

                If vbtgl_thr.Trim <> "" Then
                    ' THR key example: year 2023, month 4, day 5 gives "2023045". The month is
                    ' padded to two digits but the day is not.
                    KodeNo = vbtahun & Microsoft.VisualBasic.Right("00" & vbbulan, 2) & vbtgkar.Day
                    ' Example: kom_faktor "+", hari_bayar 22, total 1500000 gives "(+/22)". Name
                    ' and keterangan follow, padded or cut to 42 characters. Then comes a space
                    ' and "   1,500,000", right-aligned in 12 characters.
                    vbTitle = "(" & vbkode.Trim & "/" & vbharibayar.ToString.Trim & ")" &
                        Microsoft.VisualBasic.Left(vbnamakom & " " & vbket & Space(42), 42) &
                          " " & Microsoft.VisualBasic.Right(Space(12) & Format(vbtotal, "##,##0"), 12)
                    ' Mid takes three letters starting at (month-1)*3+1, so month 4 starts at
                    ' position 10 and yields "Apr"; this only lines up for months 1 to 12. Example
                    ' folder text: "2023   Apr THR 05-04-2023", which is 25 characters.
                    vTambahDiFolder = vbtahun & Space(3) & Microsoft.VisualBasic.Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (vbbulan - 1) * 3 + 1, 3) & " THR " & vbtgkar.ToString("dd-MM-yyyy")
                Else
                    KodeNo = vbtahun & Microsoft.VisualBasic.Right("00" & vbbulan, 2)
                    vbTitle = "(" & vbkode.Trim & "/" & vbharibayar.ToString.Trim & ")" &
                        Microsoft.VisualBasic.Left(vbnamakom & " " & vbket & Space(42), 42) &
                          " " & Microsoft.VisualBasic.Right(Space(12) & Format(vbtotal, "##,##0"), 12)
                    ' A plain month folder reads like "2023   Apr", 10 characters. The later
                    ' length-under-20 test relies on this to tell it from a THR folder.
                    vTambahDiFolder = vbtahun & Space(3) & Microsoft.VisualBasic.Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (vbbulan - 1) * 3 + 1, 3)
                End If


                If bol Then
                    bol = False
                    vkunciKODENO = KodeNo
                End If

                vbukafolder = False
                '=====================cek nodeKey Folder yang sama
                For Each NodeIsi In TreeGjByr.Nodes
                    With NodeIsi
                        If KodeNo = .Key Then

                            vbukafolder = True

                            Dim NewNodeIsi As New Infragistics.Win.UltraWinTree.UltraTreeNode

                            With NewNodeIsi
                                .Text = vbTitle
                                .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                                .Override.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.SelectNodeOnly
                                .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False
                            End With

                            TreeGjByr.Nodes(NodeIsi.Index).Nodes.Add(NewNodeIsi)

                            Exit For
                        End If


                    End With
                Next

                ' The new folder is added first, and the tree is then scanned again to attach the
                ' child. The rescan always finds the node just added.
                If Not vbukafolder Then
                    Dim NewNodeFolder As New Infragistics.Win.UltraWinTree.UltraTreeNode

                    With NewNodeFolder
                        .Key = KodeNo
                        .Text = vTambahDiFolder
                        .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                        .Override.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.SelectNodeOnly
                        .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False
                    End With

                    TreeGjByr.Nodes.Add(NewNodeFolder)
                    For Each NodeIsi In TreeGjByr.Nodes
                        With NodeIsi
                            If KodeNo = .Key Then

                                vbukafolder = True

                                Dim NewNodeIsi As New Infragistics.Win.UltraWinTree.UltraTreeNode

                                With NewNodeIsi
                                    .Text = vbTitle
                                    .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                                    .Override.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.SelectNodeOnly
                                    .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False
                                End With

                                TreeGjByr.Nodes(NodeIsi.Index).Nodes.Add(NewNodeIsi)

                                Exit For
                            End If


                        End With
                    Next


                End If

                lcekisi = True
                lcekfolder = True

                ' While the key is unchanged the row only adds to the running subtotal. A new key
                ' first writes the finished subtotal onto the previous folder.
                If vkunciKODENO = KodeNo Then
                    If vbkode.Trim = "-" Then
                        vSubTotal_Aktual = vSubTotal_Aktual - vbtotal
                    Else
                        vSubTotal_Aktual = vSubTotal_Aktual + vbtotal
                    End If
                Else
                    For Each NodeIsi In TreeGjByr.Nodes
                        With NodeIsi
                            If vkunciKODENO = .Key Then
                                ' Short plain month folders get wide padding before TOTAL, giving
                                ' e.g. "2023   Apr                TOTAL = 1,250,000". Longer THR
                                ' folders get a single space.
                                If NodeIsi.Text.Trim.Length < 20 Then
                                    .Text = .Text & "                TOTAL = " & Format(vSubTotal_Aktual, "##,##0")
                                Else
                                    .Text = .Text & " TOTAL = " & Format(vSubTotal_Aktual, "##,##0")
                                End If

                                .DisplayColumnSetResolved.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                                .DisplayColumnSetResolved.CellAppearance.ForeColor = Color.CornflowerBlue


                                Exit For
                            End If


                        End With
                    Next


                    ' The new folder's subtotal restarts with the current row. If a key reappeared
                    ' later in the stream, its folder would have a second TOTAL appended, which is
                    ' why the ORDER BY matters.
                    vkunciKODENO = KodeNo
                    vSubTotal_Aktual = 0

                    If vbkode.Trim = "-" Then
                        vSubTotal_Aktual = vSubTotal_Aktual - vbtotal
                    Else
                        vSubTotal_Aktual = vSubTotal_Aktual + vbtotal
                    End If
                End If

            End While
            myReader.Close()
            '---------------------------tampilkan subtotal yang terakhir
            If lcekisi And vkunciKODENO <> "" Then
                For Each NodeIsi In TreeGjByr.Nodes
                    With NodeIsi
                        If vkunciKODENO = .Key Then
                            lcekisi = False
                            If NodeIsi.Text.Trim.Length < 20 Then
                                .Text = .Text & "                TOTAL = " & Format(vSubTotal_Aktual, "##,##0")
                            Else
                                .Text = .Text & " TOTAL = " & Format(vSubTotal_Aktual, "##,##0")
                            End If

                            .DisplayColumnSetResolved.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            .DisplayColumnSetResolved.CellAppearance.ForeColor = Color.CornflowerBlue
                            Exit For
                        End If


                    End With
                Next

            End If


        Catch ex As Exception
            ' Any failure shows the message and leaves the tree as built so far. The connection is
            ' closed and the cursor restored on both paths.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Loads instalment rows from trhsppfb into TreeGjHutang, one folder per year of tgl, with a
    ''' child line per row and an outstanding/paid TOTAL per year.
    ''' </summary>
    Public Sub PTampilGjKarHutang()
        Me.Cursor = Cursors.WaitCursor
        Dim vbranch As String = ""
        Try
            vbranch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception

        End Try

        Dim vnik As String = ""
        Try
            vnik = GrdFormal.ActiveRow.Cells(4).Value
        Catch ex As Exception

        End Try
        TreeGjHutang.Nodes.Clear()
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        ' Rows are sorted by tgl, so each year's rows arrive together and its folder gets
        ' one TOTAL covering the whole year.
        mySQL = "select distinct `tgl`,`jlh_bayar`,`dt_byr`,`no_tunda`,`tunda_tgl` from `trhsppfb` where `branch`=@branch and `nik`=@nik ORDER BY `tgl`"

        Dim vbtgl As Date
        Dim vbtgl2 As Date
        Dim vbtgl3 As Date
        Dim vbjlhbyr As Integer

        Dim vkunci As String
        Dim vTitle As String
        Dim vfolder As String
        Dim vketerangan As String
        Dim vjudul As String
        Dim vstatus As String
        ' These VB locals start at 0. They hold the current year's outstanding sum (statuses B and
        ' T) and paid sum (status L).
        Dim vJTotal_Hutang As Integer
        Dim vJTotal_bayar As Integer
        Dim bol As Boolean
        Dim vbukafolder As Boolean
        Dim vbisifolder As Boolean
        Dim vbupdfolder As Boolean
        bol = True
        Dim lcekfolder As Boolean = False
        Dim lcekisi As Boolean = False
        Dim vnotunda As String
        Dim vstband As String
        Dim vstbyr As String
        vkunci = ""
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", vbranch)
            myCommand.Parameters.AddWithValue("@nik", vnik)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()
            vkunci = ""
            While myReader.Read()

                vbjlhbyr = If(IsDBNull(myReader("jlh_bayar")), 0, myReader.GetInt32("jlh_bayar"))
                ' tgl has no DBNull check. A null here throws to the outer Catch and ends the
                ' whole load.
                vbtgl = myReader.GetDateTime("tgl")
                vnotunda = Microsoft.VisualBasic.IIf(IsDBNull(myReader("no_tunda")), "", myReader("no_tunda"))

                vstbyr = ""
                vstband = ""
                ' Status starts as B. It becomes L when dt_byr reads as a date and T when
                ' tunda_tgl does; T is checked second, so it wins when both are set. A DBNull
                ' makes GetDateTime throw, and the Catch keeps the earlier status.
                vstatus = "B"
                ' A no_tunda of "0" counts as none, so the line gets no "(0)" suffix.
                If vnotunda = "0" Then
                    vnotunda = ""
                End If
                Try
                    vbtgl2 = myReader.GetDateTime("dt_byr")
                    vstbyr = vbtgl2.ToString("MM-dd-yyyy")

                    ' A formatted date is always ten characters, so this test passes whenever the
                    ' read succeeded.
                    If vstbyr.Trim <> "" And vstbyr.Trim <> "--" Then
                        vstatus = "L"
                    End If

                Catch ex As Exception

                End Try

                Try
                    vbtgl3 = myReader.GetDateTime("tunda_tgl")
                    vstband = vbtgl3.ToString("MM-dd-yyyy")
                    If vstband.Trim <> "" And vstband.Trim <> "--" Then
                        vstatus = "T"
                    End If

                Catch ex As Exception

                End Try

                ' The year serves as both folder key and folder text, e.g. "2023". Rows of one
                ' year share a folder.
                vfolder = vbtgl.Year
                ' Example: status L, tgl 2023-03-15, amount 250000, dt_byr 2023-04-01 gives "(L)
                ' 03-15-2023    250,000 04-01-2023". When both dates are set, the final Right
                ' keeps only the last ten characters, which is the tunda_tgl date.
                vketerangan = "(" & vstatus & ") " & vbtgl.ToString("MM-dd-yyyy") & " " &
                              Microsoft.VisualBasic.Right(Space(10) & Format(vbjlhbyr, "##,##0"), 10) & " " & Microsoft.VisualBasic.Right(Space(10) & vstbyr & vstband, 10) & IIf(vnotunda.Trim <> "", "(" & vnotunda & ")", "")


                vjudul = vbtgl.Year
                ' The first row seeds vkunci so that no TOTAL is written for an empty key.
                If bol Then
                    bol = False
                    vkunci = vfolder
                End If

                vbukafolder = False
                '=====================cek nodeKey Folder yang sama
                For Each NodeIsi In TreeGjHutang.Nodes
                    With NodeIsi
                        If vfolder = .Key Then

                            vbukafolder = True

                            Dim NewNodeIsi As New Infragistics.Win.UltraWinTree.UltraTreeNode

                            With NewNodeIsi
                                .Text = vketerangan
                                .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                                .Override.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.SelectNodeOnly
                                .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False
                            End With

                            TreeGjHutang.Nodes(NodeIsi.Index).Nodes.Add(NewNodeIsi)

                            Exit For
                        End If


                    End With
                Next

                If Not vbukafolder Then
                    Dim NewNodeFolder As New Infragistics.Win.UltraWinTree.UltraTreeNode

                    With NewNodeFolder
                        .Key = vfolder
                        .Text = vjudul
                        .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                        .Override.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.SelectNodeOnly
                        .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False
                    End With

                    TreeGjHutang.Nodes.Add(NewNodeFolder)

                    For Each NodeIsi In TreeGjHutang.Nodes
                        With NodeIsi
                            If vfolder = .Key Then

                                vbukafolder = True

                                Dim NewNodeIsi As New Infragistics.Win.UltraWinTree.UltraTreeNode

                                With NewNodeIsi
                                    .Text = vketerangan
                                    .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                                    .Override.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.SelectNodeOnly
                                    .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False
                                End With

                                TreeGjHutang.Nodes(NodeIsi.Index).Nodes.Add(NewNodeIsi)

                                Exit For
                            End If


                        End With
                    Next

                End If

                lcekisi = True
                lcekfolder = True

                ' Paid rows (L) add to BAYAR. Unpaid (B) and deferred (T) rows add to SISA.
                If vkunci = vfolder Then
                    If vstatus = "L" Then
                        vJTotal_bayar = vJTotal_bayar + vbjlhbyr
                    Else
                        vJTotal_Hutang = vJTotal_Hutang + vbjlhbyr
                    End If

                Else

                    ' The year changed, so the finished year's folder gets both totals appended
                    ' and is shown bold in CornflowerBlue.
                    For Each NodeIsi In TreeGjHutang.Nodes
                        With NodeIsi
                            If vkunci = .Key Then

                                .Text = .Text & " TOTAL (SISA = " & Format(vJTotal_Hutang,
                                       "##,##0") & ") (BAYAR = " & Format(vJTotal_bayar, "##,##0") & ")"

                                .DisplayColumnSetResolved.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                                .DisplayColumnSetResolved.CellAppearance.ForeColor = Color.CornflowerBlue
                                Exit For
                            End If


                        End With
                    Next

                    ' The counters restart with the current row's amount under the new year.
                    vkunci = vfolder
                    vJTotal_Hutang = 0
                    vJTotal_bayar = 0

                    If vstatus = "L" Then
                        vJTotal_bayar = vJTotal_bayar + vbjlhbyr
                    Else
                        vJTotal_Hutang = vJTotal_Hutang + vbjlhbyr
                    End If

                End If

            End While
            myReader.Close()

            ' The final year is never closed by a change of key, so it is totalled here, but only
            ' when at least one row was read.
            If lcekisi And Not vkunci = "" Then

                For Each NodeIsi In TreeGjHutang.Nodes
                    With NodeIsi
                        If vkunci = .Key Then

                            .Text = .Text & " TOTAL (SISA = " & Format(vJTotal_Hutang, "##,##0") & ") (BAYAR = " & Format(vJTotal_bayar, "##,##0") & ")"

                            .DisplayColumnSetResolved.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            .DisplayColumnSetResolved.CellAppearance.ForeColor = Color.CornflowerBlue
                            Exit For
                        End If


                    End With
                Next

            End If

        Catch ex As Exception
            ' The error is shown and the tree stays as far as it got. Closing mycn and restoring
            ' the cursor still follow.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub
End Class
