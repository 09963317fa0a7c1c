' Loads one transfer transaction from the personnel database into this form's controls, and opens
' lookup dialogs that hand back a chosen key. FTampil1 reads the rows for a transaction number
' into shared form fields such as OldStrJenis, StrDep and OldStrdst. For each stored code it finds
' the row in DtBra, DtDep, DtBagian, DtJab or Dtlevel whose column 1 matches and shows that row's
' column 0. It then decides which toolbar tools and the transfer button are enabled. FBrw shows
' either a transaction browser or an employee grid, and returns mybrw1 once the dialog has filled
' it, otherwise the caller's value.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSM
    Inherits System.Windows.Forms.Form

    Public Function FTampil1(ByVal strtrno As String)

        ' Toolbar tools 1 and 2 and the transfer button start disabled and are only re-enabled at
        ' the end when a row was found, so an empty or failed lookup leaves them off.
        TBarM.Tools(1).SharedProps.Enabled = False

        TBarM.Tools(2).SharedProps.Enabled = False

        BtnTransf.Enabled = False

        Me.Cursor = Cursors.WaitCursor

        ' A fresh connection is built on every call from the shared server and login fields, and
        ' it is closed after the Try block even when the query fails.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        ' With intspecial = 1 the query skips the master_user join and the @dep filter, so any
        ' transaction of the branch is returned. Otherwise a row is returned only when its grpe
        ' matches a master_user group whose dep equals strodep.
        If intspecial = 1 Then
            mySQL = "select distinct a.`trdate`,a.`jenis`,a.`nik`,b.`namek`,a.`ncd_bra`,a.`ncd_dep`,a.`ncd_jab`,a.`ncd_bagian`,a.`ncd_level`,a.`nstatus`,a.`ocd_dep`,a.`ocd_jab`,a.`ocd_bagian`,a.`ocd_level`,a.`ostatus`,a.`dst` from `trhsmfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`trno`=@trno and a.`branch`=@bra"
        Else
            mySQL = "select distinct a.`trdate`,a.`jenis`,a.`nik`,c.`namek`,a.`ncd_bra`,a.`ncd_dep`,a.`ncd_jab`,a.`ncd_bagian`,a.`ncd_level`,a.`nstatus`,a.`ocd_dep`,a.`ocd_jab`,a.`ocd_bagian`,a.`ocd_level`,a.`ostatus`,a.`dst` from `trhsmfa` a, nornemex.`master_user` b,`apk_pribadi` c where a.`branch`=c.`branch` and a.`nik`=c.`nik` and a.`grpe`=b.`group` and a.`trno`=@trno and a.`branch`=@bra and b.`dep`=@dep"
        End If
        ' OldStrdst is set to "006" as each row starts and is then overwritten by the dst column
        ' at the end of the row, so after the loop it holds the last row's dst, or "" when that is
        ' null.
        OldStrdst = ""
        Dim buka = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            If intspecial <> 1 Then
                myCommand.Parameters.AddWithValue("@dep", strodep)
            End If
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()
            ' If several distinct rows come back, each one overwrites the fields and controls, so
            ' the last row read is what the form shows.
            While myReader.Read
                buka = True
                boobaru = False
                OldStrdst = "006"
                OldStrno = strtrno
                ' IIf evaluates both branches before choosing. A null trdate falls back to the
                ' current time, and null levels fall back to "0" rather than "".
                OldDttgl = IIf(IsDBNull(myReader("trdate")), Now, myReader("trdate"))
                OldStrJenis = IIf(IsDBNull(myReader("jenis")), "", myReader("jenis"))
                Oldstrnik = IIf(IsDBNull(myReader("nik")), "", myReader("nik"))
                Oldstrbra = IIf(IsDBNull(myReader("ncd_bra")), "", myReader("ncd_bra"))
                OldstrDep = IIf(IsDBNull(myReader("ncd_dep")), "", myReader("ncd_dep"))
                OldstrBag = IIf(IsDBNull(myReader("ncd_bagian")), "", myReader("ncd_bagian"))
                OldstrJab = IIf(IsDBNull(myReader("ncd_jab")), "", myReader("ncd_jab"))
                OldstrLvl = IIf(IsDBNull(myReader("ncd_level")), "0", myReader("ncd_level"))
                OldstrSK = IIf(IsDBNull(myReader("nstatus")), "", myReader("nstatus"))
                StrDep = IIf(IsDBNull(myReader("ocd_dep")), "", myReader("ocd_dep"))
                StrBag = IIf(IsDBNull(myReader("ocd_bagian")), "", myReader("ocd_bagian"))
                StrJab = IIf(IsDBNull(myReader("ocd_jab")), "", myReader("ocd_jab"))
                Strlvl = IIf(IsDBNull(myReader("ocd_level")), "0", myReader("ocd_level"))
                Strsk = IIf(IsDBNull(myReader("ostatus")), "", myReader("ostatus"))

                ' Codes other than the listed ones leave the radio buttons and TBoxStatus as they
                ' were before this call.
                Select Case OldStrJenis.Trim
                    Case "1"
                        RBtnJ1.Checked = True
                    Case "2"
                        RBtnJ2.Checked = True
                    Case "3"
                        RBtnJ3.Checked = True
                End Select

                Select Case OldstrSK.Trim
                    Case "1"
                        RBtnS1.Checked = True
                    Case "2"
                        RBtnS2.Checked = True
                End Select


                Select Case Strsk.Trim
                    Case "1"
                        TBoxStatus.Text = "Tetap"
                    Case "2"
                        TBoxStatus.Text = "Harian Lepas"
                End Select

                DTPTgl.Value = OldDttgl
                TBoxNik.Text = Oldstrnik

                ' Each lookup stops at the first trimmed match in column 1, and no match leaves
                ' the combo text unchanged. For example, ncd_dep " D01 " matches a DtDep row whose
                ' column 1 is "D01" and shows that row's column 0.
                If Oldstrbra.Trim <> "" Then
                    For Each DRow As DataRow In DtBra.Rows
                        If DRow(1).ToString.Trim = Oldstrbra.Trim Then
                            CboBra.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                If OldstrDep.Trim <> "" Then
                    For Each DRow As DataRow In DtDep.Rows
                        If DRow(1).ToString.Trim = OldstrDep.Trim Then
                            CBoDep.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                If OldstrBag.Trim <> "" Then
                    For Each DRow As DataRow In DtBagian.Rows
                        If DRow(1).ToString.Trim = OldstrBag.Trim Then
                            CboBag.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                If OldstrJab.Trim <> "" Then
                    For Each DRow As DataRow In DtJab.Rows
                        If DRow(1).ToString.Trim = OldstrJab.Trim Then
                            CboJab.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                ' OldstrLvl falls back to "0" when null, so this check passes and "0" is looked up
                ' like any other level code.
                If OldstrLvl.Trim <> "" Then
                    For Each DRow As DataRow In Dtlevel.Rows
                        If DRow(1).ToString.Trim = OldstrLvl.Trim Then
                            CboLevel.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If


                ' The ocd_ codes fill the text boxes, while the ncd_ codes above fill the combo
                ' boxes, using the same lookup tables.
                If StrDep.Trim <> "" Then
                    For Each DRow As DataRow In DtDep.Rows
                        If DRow(1).ToString.Trim = StrDep.Trim Then
                            TBoxDep.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                If StrBag.Trim <> "" Then
                    For Each DRow As DataRow In DtBagian.Rows
                        If DRow(1).ToString.Trim = StrBag.Trim Then
                            TBoxBag.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                If StrJab.Trim <> "" Then
                    For Each DRow As DataRow In DtJab.Rows
                        If DRow(1).ToString.Trim = StrJab.Trim Then
                            TBoxJab.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                If Strlvl.Trim <> "" Then
                    For Each DRow As DataRow In Dtlevel.Rows
                        If DRow(1).ToString.Trim = Strlvl.Trim Then
                            TBoxlevel.Text = DRow(0)
                            Exit For
                        End If
                    Next
                End If

                TBoxNama.Text = IIf(IsDBNull(myReader("namek")), "", myReader("namek"))
                OldStrdst = IIf(IsDBNull(myReader("dst")), "", myReader("dst"))
            End While
            myReader.Close()

        Catch myerror As Exception
            ' Only the message is shown. buka stays True if rows were read before the failure, so
            ' the buttons can still be enabled below.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()

        If buka = True Then
            ' Transfer is allowed only when jenis radio 1 is checked and a NIK is present.
            If RBtnJ1.Checked And Not TBoxNik.Text.Trim = "" Then
                BtnTransf.Enabled = True
            End If

            ' Tool 2 is enabled only when the record's dst is not "006" and intDelete is 1.
            If Not OldStrdst = "006" And intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If

        End If

        Me.Cursor = Cursors.Default
        ' True only when at least one row was read. The function declares no return type, so
        ' callers receive it as Object.
        Return buka
    End Function


    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' mybrw1 is checked after each dialog. Clearing it first means a closed dialog that sets
        ' nothing falls through to return myvar2.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        Dim strBRW As String = ""
        Dim DS_GA As New DataSet

        ' myvar1 is matched case-insensitively. Any value other than "trno" or "nik" returns
        ' myvar2 unchanged.
        Select Case LCase(myvar1)
            Case "trno"
                Dim zbrw As New FrmBrowse1
                zbrw.strtransaksi = "sm"
                zbrw.ShowDialog()

                If Not mybrw1 = "" Then
                    Return mybrw1
                End If
            Case "nik"
                mybrwcol1 = "2"
                Dim zbrw As New FrmBrowse
                Dim mycn2 As New MySqlConnection
                mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' Lists only rows with pelamar '1' whose tgl_mskkrj is not after today, formatted
                ' as yyyyMMdd. The nika column repeats nik, so an unpadded copy survives after
                ' column 0 is padded below.
                strBRW = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<='" & Now.Date.ToString("yyyyMMdd") & "' " & " order by `namek`"

                Dim DAdapter = New MySqlDataAdapter(strBRW, mycn2)
                Dim column As New DataColumn
                ' mycn2 is never opened here. The data adapter opens and closes it itself during
                ' Fill.
                DAdapter.Fill(DS_GA, "MyTable")
                Dim x As Int16
                Dim headerText As String
                ' x starts at 0 and advances once per column, so Columns(x) is the column being
                ' visited. nik becomes "NIK" and namek becomes "Nama Karyawan", while nika keeps
                ' its name.
                For Each column In DS_GA.Tables("MyTable").Columns
                    headerText = column.ColumnName
                    Select Case column.ColumnName
                        Case "nik"
                            headerText = "NIK"
                        Case "namek"
                            headerText = "Nama Karyawan"
                    End Select
                    DS_GA.Tables("MyTable").Columns(x).ColumnName = headerText
                    x = x + 1
                Next

                zbrw.DtGrid.Text = "Daftar Karyawan"
                zbrw.DtGrid.DataSource = DS_GA
                zbrw.DtGrid.DataMember = "MyTable"

                zbrw.Name = "frmBrowse"

                'Color alternating of rows 
                Dim i As Integer = 0
                For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In zbrw.DtGrid.Rows
                    ' The NIK is right-aligned in ten characters: "12345" becomes five spaces
                    ' followed by "12345", and longer values keep only their last ten characters.
                    r.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) & r.Cells(0).Value.ToString.Trim, 10)
                    i = i + 1
                    ' Rows 1, 3, 5 and so on get the Thistle background.
                    If i Mod 2 = 1 Then
                        r.CellAppearance.BackColor = System.Drawing.Color.Thistle
                        r.CellAppearance.BackColor2 = System.Drawing.Color.GhostWhite
                        r.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If


                Next

                zbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                zbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                zbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                zbrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                ' Hiding column 2 keeps the unpadded nika available for the prefix search below
                ' without showing it twice.
                zbrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True


                If Not myvar2.Trim = "" Then
                    For Each RUnit As Infragistics.Win.UltraWinGrid.UltraGridRow In zbrw.DtGrid.Rows
                        ' Case-insensitive prefix match on nika. For example, myvar2 "12"
                        ' activates the first row whose nika starts with "12", so the dialog opens
                        ' on that row.
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(RUnit.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            RUnit.Activated = True
                            Exit For
                        End If
                    Next
                End If


                zbrw.ShowDialog()
                If Not mybrw1 = "" Then
                    Return mybrw1
                End If

        End Select
        ' Returned when the dialog leaves mybrw1 empty or myvar1 matched no case, so the caller's
        ' value is kept.
        Return myvar2
    End Function
End Class
