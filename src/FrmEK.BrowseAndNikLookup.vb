' Lets the user pick an employee or an evaluation record from a modal browse grid, then fills the
' form's employee fields from the personnel table. FBrw branches on a lowercase key. One branch
' opens a dedicated picker. The others load a MySQL query into a DataSet, relabel its columns, pad
' and mask the NIK column and preselect a row that matches the passed text. Every branch shows a
' dialog and reads the choice back through the shared mybrw1 to mybrw3 variables. FTampilnik reads
' one NIK with a parameterized query and turns its department, section and position codes into
' names through the DtDep, DtBagian and DtJab tables, so those tables must already be filled.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class FrmEK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns myvar2 unchanged when the key matches no case or the dialog yields no selection;
    ''' otherwise it returns the chosen value. Some branches also set DTPTgl from the selection.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        Dim StrCol As String, StrSql As String = ""
        Dim DtSet As DataSet
        Dim DaTable As MySqlDataAdapter
        Dim DaColumn As DataColumn
        Dim mCol As Int16
        ' The checks after each ShowDialog treat any non-empty mybrw value as a selection, so all
        ' of them are cleared first; otherwise a choice from an earlier call would be read as this
        ' one.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        DtSet = New DataSet
        ' The key is lowercased, so "NIK" and "nik" take the same branch. Keys that match no case
        ' fall through to the Return with myvar2 untouched.
        Select Case LCase(myvar1)
            Case "nika"
                mybrwcol1 = "6"
                mybrwcol2 = "0"
                Dim FrmBrw As New FrmBrowse1
                FrmBrw.strtransaksi = "sek"
                FrmBrw.ShowDialog()
                If mybrw2 <> "" Then
                    ' Right(Space(10) & x, 10) left-pads to width 10, so "12345" becomes five
                    ' spaces followed by "12345". A value longer than 10 keeps only its last 10
                    ' characters.
                    myvar2 = Microsoft.VisualBasic.Right(Space(10) & mybrw2.Trim, 10)
                End If
                If mybrw3 <> "" Then
                    ' CDate throws if mybrw3 is not text that can be read as a date.
                    DTPTgl.Value = CDate(mybrw3)
                End If


            Case "nik"
                mybrwcol1 = "2"
                Dim FrmBrw As New FrmBrowse
                Dim ACon As New MySqlConnection
                ACon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' Lists only rows with pelamar '1' whose tgl_mskkrj is on or before today. Today
                ' is formatted yyyyMMdd and compared as text. nik is selected a second time as
                ' nika, which stays unpadded and hidden for the prefix search below.
                StrSql = "select distinct " & _
                         "`nik`,`namek`,`nik` as `nika` from `apk_pribadi` " & _
                         "where `pelamar`='1' and `tgl_mskkrj`<='" & Now.Date.ToString("yyyyMMdd") & "' order by `namek`"
                DaTable = New MySqlDataAdapter(StrSql, ACon)
                DaColumn = New DataColumn
                DaTable.Fill(DtSet, "MyTable")
                ' mCol starts at 0 and advances once per column, so Columns(mCol) is always the
                ' column the For Each is on. Columns not named in the Select keep their database
                ' name.
                For Each DaColumn In DtSet.Tables("MyTable").Columns
                    StrCol = DaColumn.ColumnName
                    Select Case DaColumn.ColumnName
                        Case "nik"
                            StrCol = "NIK"
                        Case "namek"
                            StrCol = "Nama Karyawan"
                    End Select
                    DtSet.Tables("MyTable").Columns(mCol).ColumnName = StrCol
                    mCol = mCol + 1
                Next
                FrmBrw.DtGrid.Text = "Daftar Karyawan"
                FrmBrw.DtGrid.DataSource = DtSet
                FrmBrw.DtGrid.DataMember = "MyTable"
                FrmBrw.Name = "frmBrowse"
                Dim mrow As Integer
                Dim dRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each dRow In FrmBrw.DtGrid.Rows
                    ' Padding to 10 characters fills the ten digit slots of the 999999-9999 mask
                    ' set on this column below.
                    dRow.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) & dRow.Cells(0).Value.ToString.Trim, 10)
                    mrow = mrow + 1
                    ' mrow is incremented before the test, so the 1st, 3rd, 5th and later odd rows
                    ' get the striped colours.
                    If mrow Mod 2 = 1 Then
                        dRow.CellAppearance.BackColor = Color.Thistle
                        dRow.CellAppearance.BackColor2 = Color.GhostWhite
                        dRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True

                ' Activates the first row whose hidden nika starts with the trimmed input,
                ' ignoring case. For example, "1203" activates a row whose nika is "12034567".
                ' With no match, no row is activated.
                If myvar2.Trim <> "" Then
                    Dim pRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                    For Each pRow In FrmBrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(pRow.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            pRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                FrmBrw.ShowDialog()
                ' A non-empty mybrw1 means a row was chosen, and it replaces the value passed in.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If

            Case "___nika"
                mybrwcol1 = "9"
                mybrwcol2 = "0"
                Dim FrmBrw As New FrmBrowse
                Dim ACon As New MySqlConnection
                ACon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' When intspecial is 1, every evaluation is listed. Otherwise the list is limited
                ' to evaluations whose grpe is a group of a master_user with department strodep,
                ' which is passed as a parameter.
                If intspecial = 1 Then
                    StrSql = "select distinct " & _
                             "a.`dt_evaluasi`,b.`namek`,a.`nik`,a.`penyelia`,a.`type`,a.`alasan`,a.`cd_dep`,a.`cd_jab`,a.`cd_bag`,a.`nik` as `nika` " & _
                             "from `trhsekfa` a,`apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` order by a.`dt_evaluasi`,b.`namek`"
                Else
                    StrSql = "select distinct " & _
                         "a.`dt_evaluasi`,b.`namek`,a.`nik`,a.`penyelia`,a.`type`,a.`alasan`,a.`cd_dep`,a.`cd_jab`,a.`cd_bag`,a.`nik` as `nika` " & _
                         "from `trhsekfa` a,`apk_pribadi` b,nornemex.`master_user` c " & _
                         "where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`grpe`=c.`group` and c.`dep`=@dep " & _
                         "order by a.`dt_evaluasi`,b.`namek`"
                End If
                DaTable = New MySqlDataAdapter(StrSql, ACon)
                If intspecial <> 1 Then
                    ' If strodep is Nothing, an empty string is bound instead.
                    DaTable.SelectCommand.Parameters.AddWithValue("@dep", If(strodep, ""))
                End If
                DaColumn = New DataColumn
                DaTable.Fill(DtSet, "MyTable")
                ' Renames the columns by position, the same way as in the nik branch.
                For Each DaColumn In DtSet.Tables("MyTable").Columns
                    StrCol = DaColumn.ColumnName
                    Select Case DaColumn.ColumnName
                        Case "dt_evaluasi"
                            StrCol = "Tgl Evaluasi"
                        Case "nik"
                            StrCol = "NIK"
                        Case "namek"
                            StrCol = "Nama Karyawan"
                        Case "penyelia"
                            StrCol = "Penyelia"
                        Case "type"
                            StrCol = "Jenis"
                        Case "alasan"
                            StrCol = "Alasan Evaluasi"
                        Case "cd_dep"
                            StrCol = "Departemen / Bagian / Jabatan"
                    End Select
                    DtSet.Tables("MyTable").Columns(mCol).ColumnName = StrCol
                    mCol = mCol + 1
                Next
                FrmBrw.DtGrid.Text = "Daftar Evaluasi Karyawan"
                FrmBrw.DtGrid.DataSource = DtSet
                FrmBrw.DtGrid.DataMember = "MyTable"
                FrmBrw.Name = "frmBrowse"
                Dim mrow As Integer
                Dim dRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each dRow In FrmBrw.DtGrid.Rows
                    ' NIK sits in column 2 here. It is padded to width 10 for the same mask.
                    dRow.Cells(2).Value = Microsoft.VisualBasic.Right(Space(10) & dRow.Cells(2).Value.ToString.Trim, 10)
                    Dim myrow As DataRow
                    Dim Strrumus As String = ""
                    ' Builds "department / section / position" from code columns 6, 8 and 7. Each
                    ' lookup table holds the code in column 1 and the name in column 0. A blank
                    ' code or one with no match adds nothing. Names A, B, C give "A / B / C"; with
                    ' no department match the text starts with " / ".
                    If dRow.Cells(6).Value <> "" Then
                        For Each myrow In DtDep.Rows
                            If myrow.Item(1).ToString.Trim = dRow.Cells(6).Value Then
                                Strrumus = myrow.Item(0)
                                Exit For
                            End If
                        Next
                    End If
                    If dRow.Cells(8).Value <> "" Then
                        For Each myrow In DtBagian.Rows
                            If myrow.Item(1).ToString.Trim = dRow.Cells(8).Value Then
                                Strrumus &= " / " & myrow.Item(0)
                                Exit For
                            End If
                        Next
                    End If
                    If dRow.Cells(7).Value <> "" Then
                        For Each myrow In DtJab.Rows
                            If myrow.Item(1).ToString.Trim = dRow.Cells(7).Value Then
                                Strrumus &= " / " & myrow.Item(0)
                                Exit For
                            End If
                        Next
                    End If
                    ' Column 6 is replaced only when some name was found; otherwise the raw
                    ' department code stays visible.
                    If Strrumus <> "" Then
                        dRow.Cells(6).Value = Strrumus
                    End If
                    mrow = mrow + 1
                    If mrow Mod 2 = 1 Then
                        dRow.CellAppearance.BackColor = Color.Thistle
                        dRow.CellAppearance.BackColor2 = Color.GhostWhite
                        dRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 80
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 200
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "999999-9999"
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 100
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 400
                ' The code columns are hidden because their names are now folded into column 6.
                ' nika stays as the hidden key for the search.
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(7).Hidden = True
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(8).Hidden = True
                FrmBrw.DtGrid.DisplayLayout.Bands(0).Columns(9).Hidden = True

                If myvar2.Trim <> "" Then
                    Dim pRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                    For Each pRow In FrmBrw.DtGrid.Rows
                        ' Prefix matching works as in the nik branch, but against column 9.
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(pRow.Cells(9).Text.ToLower, myvar2.Trim.Length) Then
                            pRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                FrmBrw.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                    ' In this branch mybrw2 carries the evaluation date, and CDate throws if it is
                    ' not a date.
                    DTPTgl.Value = CDate(mybrw2)
                End If
        End Select
        Return myvar2

    End Function

    ''' <summary>
    ''' Returns True only if at least one row was read for the NIK. It fills the name, department,
    ''' position and NIK boxes, and leaves StrDep, StrJab, StrBag and Strstatus holding the row's
    ''' codes for other code on the form.
    ''' </summary>
    Function FTampilnik(ByVal strnik As String) As Boolean
        Dim myDrow As DataRow
        Dim Strbagian As String
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select distinct " & _
                "`nik`,`namek`,`cd_branch`,`cd_dep`,`cd_jab`,`cd_bagian`,`pelamar` from `apk_pribadi` " & _
                "where `nik`=@nik"
        ' Stays False when no row is read or the open or query fails before any row.
        FTampilnik = False
        Dim myDR As MySqlDataReader
        Dim mystr As String = ""
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            ' If strnik is Nothing, an empty string is bound.
            myCommand.Parameters.AddWithValue("@nik", If(strnik, ""))
            myDR = myCommand.ExecuteReader
            ' Cleared before reading, so a NIK with no row leaves Strstatus empty.
            Strstatus = ""
            ' The distinct query can return more than one row for a NIK. Each row overwrites the
            ' fields, so the last one read wins.
            Do While myDR.Read
                TBoxNama.Text = IIf(IsDBNull(myDR.Item("namek")), "", myDR.Item("namek"))
                StrDep = IIf(IsDBNull(myDR.Item("cd_dep")), "", myDR.Item("cd_dep"))
                StrJab = IIf(IsDBNull(myDR.Item("cd_jab")), "", myDR.Item("cd_jab"))
                StrBag = IIf(IsDBNull(myDR.Item("cd_bagian")), "", myDR.Item("cd_bagian"))
                Strstatus = IIf(IsDBNull(myDR.Item("pelamar")), "", myDR.Item("pelamar"))
                If StrDep.Trim <> "" Then
                    For Each myDrow In DtDep.Rows
                        If myDrow.Item(1).ToString.Trim = StrDep.Trim Then
                            ' TBoxDep changes only on a match. With a blank or unknown department
                            ' code it keeps whatever text it had before.
                            TBoxDep.Text = myDrow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                Strbagian = ""
                If StrBag.Trim <> "" Then
                    For Each myDrow In DtBagian.Rows
                        If myDrow.Item(1).ToString.Trim = StrBag.Trim Then
                            Strbagian = myDrow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                ' The separator is always added, so a record with neither section nor position
                ' shows " / ", and section "X" without a position shows "X / ".
                Strbagian += " / "
                If StrJab.Trim <> "" Then
                    For Each myDrow In DtJab.Rows
                        If myDrow.Item(1).ToString.Trim = StrJab.Trim Then
                            Strbagian += myDrow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                TBoxJab.Text = Strbagian
                ' TBoxNik is set only when a row is found, so a miss leaves the box as it was.
                TBoxNik.Text = strnik.Trim
                FTampilnik = True
            Loop
            myDR.Close()
        Catch myerror As Exception
            ' Errors are shown and not rethrown. The method still returns whatever FTampilnik
            ' held, and the connection and cursor are reset on the lines after the Try.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Function
End Class
