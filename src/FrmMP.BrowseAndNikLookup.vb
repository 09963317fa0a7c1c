' Browses for and looks up employee records from the personnel database. FBrw opens a modal picker
' chosen by its first argument. After the picker closes it returns the shared mybrw1 value when
' that is non-empty, otherwise the value passed in. FTampilnik reads one employee by NIK and fills
' the form's name, department, section/position text boxes and both date pickers. It turns stored
' codes into display names through the DtDep, DtBagian and DtJab tables.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing

Imports System.Windows.Forms
Imports LumenWorks.Framework.IO.Csv
Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Query text and command kept at class level; FTampilnik rebuilds both on each call.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' For a key other than "trno" or "nik", no dialog opens and myvar2 comes back unchanged.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Cleared first so a value left by an earlier browse can't be returned when the dialog
        ' closes with nothing picked.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        Dim strquery As String = ""
        Dim MyDS1 As New DataSet

        Select Case LCase(myvar1)
            Case "trno"
                Dim frm1 As New FrmBrowse1
                frm1.strtransaksi = "spitk"
                frm1.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
                frm1.Dispose()
            Case "nik"
                mybrwcol1 = "2"
                Dim frm1 As New FrmBrowse

                Dim mycn As New MySqlConnection
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

                ' Lists people with pelamar '1' and ms_percb '1' or '3' whose tgl_mskkrj is on or
                ' before today, compared against today formatted as yyyyMMdd, sorted by name.
                strquery = "select distinct `nik`,`namek`,`nik` as `nika`" & _
                            " from `apk_pribadi`" & _
                            " where `pelamar`='1' and `tgl_mskkrj`<='" + Format(Now.Date, "yyyyMMdd") + "'" & _
                            " and (`ms_percb`='1' or `ms_percb`='3') order by `namek`"
                Dim da As MySqlDataAdapter = New MySqlDataAdapter(strquery, mycn)
                Dim column As DataColumn = New DataColumn()
                da.Fill(MyDS1, "MyTable")
                Dim iCol As Int16

                ' iCol moves in step with the enumeration, so each column is renamed by its own
                ' position; only nik and namek get titles, and nika keeps its name.
                For Each column In MyDS1.Tables("MyTable").Columns
                    Dim strtitle As String = column.ColumnName
                    Select Case column.ColumnName
                        Case "nik"
                            strtitle = "NIK"
                        Case "namek"
                            strtitle = "Nama Karyawan"
                    End Select
                    MyDS1.Tables("MyTable").Columns(iCol).ColumnName = strtitle
                    iCol += 1
                Next
                frm1.DtGrid.Text = "Daftar Karyawan"
                frm1.DtGrid.DataSource = MyDS1
                frm1.DtGrid.DataMember = "MyTable"
                frm1.Name = "frmBrowse"

                Dim myrow As UltraGridRow
                Dim iRow As Int32
                For Each myrow In frm1.DtGrid.Rows
                    ' Left-pads the NIK to ten characters, so "12345" becomes five spaces plus
                    ' "12345"; a longer NIK keeps only its last ten characters.
                    myrow.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) & myrow.Cells(0).Value.ToString.Trim, 10)
                    iRow += 1
                    ' iRow is raised before the test, so the 1st, 3rd, 5th and later odd rows get
                    ' the shaded style.
                    If iRow Mod 2 = 1 Then
                        myrow.CellAppearance.BackColor = Color.Thistle
                        myrow.CellAppearance.BackColor2 = Color.GhostWhite
                        myrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                frm1.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                frm1.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                ' Shows the NIK as six digits, a dash, then four digits.
                frm1.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                frm1.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                ' Hidden from view but still read below to preselect a row.
                frm1.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True

                If myvar2.Trim <> "" Then
                    Dim myrow2 As UltraGridRow
                    For Each myrow2 In frm1.DtGrid.Rows
                        ' Case-insensitive prefix match against nika, so "12" activates the first
                        ' row, in name order, whose NIK starts with "12".
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(myrow2.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            myrow2.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frm1.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
                frm1.Dispose()

        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Returns True if at least one row matches strnik. When several rows match, each one
    ''' overwrites the form fields and the last row's values remain.
    ''' </summary>
    Public Function FTampilnik(ByVal strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select distinct `nik`,`namek`,`cd_branch`,`cd_dep`,`cd_jab`,`cd_bagian`,`tgl_mskkrj`,`ms_percb` from `apk_pribadi` where `nik`=@nik"
        Dim myreader As MySqlDataReader
        Dim myhasil As Boolean = False
        Dim strtgl As String = ""
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myreader = myCommand.ExecuteReader()
            ' Reset so a value from the previous lookup doesn't survive when no row is found.
            strpercobaan = ""
            While myreader.Read
                TBoxNama.Text = IIf(IsDBNull(myreader("namek")) = True, "", myreader("namek"))
                Strdep = IIf(IsDBNull(myreader("cd_dep")) = True, "", myreader("cd_dep"))
                StrJab = IIf(IsDBNull(myreader("cd_jab")) = True, "", myreader("cd_jab"))
                StrBag = IIf(IsDBNull(myreader("cd_bagian")) = True, "", myreader("cd_bagian"))
                ' A null start date keeps whatever DTP1 currently shows.
                Dim dtgl As Date = If(IsDBNull(myreader("tgl_mskkrj")), DTP1.Value, myreader.GetDateTime("tgl_mskkrj"))
                strpercobaan = IIf(IsDBNull(myreader("ms_percb")) = True, "", myreader("ms_percb"))
                If Strdep.Trim <> "" Then

                    Dim drows As DataRow
                    For Each drows In DtDep.Rows
                        If drows(1).ToString.Trim = Strdep.Trim Then
                            TBoxDep.Text = drows(0)
                            Exit For
                        End If
                    Next
                End If
                Dim strjabatan As String = ""
                If StrBag.Trim <> "" Then
                    Dim drow As DataRow
                    For Each drow In DtBagian.Rows
                        If drow(1).ToString.Trim = StrBag.Trim Then
                            strjabatan = drow(0)
                            Exit For
                        End If
                    Next

                End If
                ' The separator is always added, so with neither section nor position resolved the
                ' box shows " / ".
                strjabatan = strjabatan & " / "
                If StrJab.Trim <> "" Then
                    Dim drow As DataRow
                    For Each drow In DtJab.Rows
                        If drow(1).ToString.Trim = StrJab.Trim Then
                            strjabatan = strjabatan & drow(0)
                            Exit For
                        End If
                    Next

                End If
                TBoxJab.Text = strjabatan

                TBoxNik.Text = strnik
                DTP1.Value = dtgl
                ' Only ms_percb "1" sets DTP2 three months after the start; AddMonths clamps, so a
                ' start on the 31st ends on the last day of a shorter month.
                If strpercobaan = "1" Then
                    DTP2.Value = dtgl.AddMonths(3)
                Else
                    DTP2.Value = dtgl
                End If
                myhasil = True

            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Runs after both success and a caught error, closing the connection opened above.
        mycn.Close()
        Me.Cursor = Cursors.Default
        Return myhasil
    End Function

End Class
