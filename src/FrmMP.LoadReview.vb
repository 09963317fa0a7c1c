' Loads one stored appraisal record for an employee in the current branch and fills the form's
' controls from it. FTampil1 reads joined rows from trhsmpfa and apk_pribadi through a
' parameterised query and copies each column into form-level Old* fields. It then writes those
' fields to text boxes, date pickers and radio buttons, turning department, section and position
' codes into names through the DtDep, DtBagian and DtJab tables. It relies on the connection
' settings, strgbra, intDelete and those lookup tables being set before it is called. The Boolean
' it returns and the toolbar state it leaves tell the caller whether a record was found and
' whether toolbar tool 2 may be used.
Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True only when the query yields at least one row; because no return type is
    ''' declared, the result comes back as an Object holding a Boolean. Rows are applied in reader
    ''' order, so if several distinct rows match, the controls and Old* fields end up with the last
    ''' row's values.
    ''' </summary>
    Function FTampil1(ByVal strnika As String)
        ' Tool 1 is disabled on entry and nothing in this method enables it again; tool 2 is only
        ' ever enabled here, never disabled.
        TBarM.Tools(1).SharedProps.Enabled = False
        Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' Both filters are bound as parameters, @nik from strnika and @branch from strgbra. The
        ' join on branch and nik ties each appraisal row to the matching person row, which
        ' supplies the name, join date and ms_percb flag.
        mySQL = "select distinct a.`dt_nilai`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`rekomendasi`,a.`gaji`,a.`fasilitas`,a.`dt_berhenti`,a.`1Sakit`,a.`1Ijin`,a.`1Alpa`,a.`1Lambat`,a.`2Sakit`,a.`2Ijin`,a.`2Alpa`,a.`2Lambat`,a.`3Sakit`,a.`3Ijin`,a.`3Alpa`,a.`3Lambat`,a.`1A1`,a.`1A2`,a.`1A3`,a.`1A4`,a.`1A5`,a.`1A6`,a.`1A7`,a.`2A1`,a.`2A2`,a.`2A3`,a.`2A4`,a.`2A5`,a.`2A6`,a.`2A7`,a.`3A1`,a.`3A2`,a.`3A3`,a.`3A4`,a.`3A5`,a.`3A6`,a.`3A7`,a.`AP1`,a.`AP2`,a.`AP3`,a.`AP4`,a.`AP5`,a.`AP6`,a.`AP7`,a.`I_1`,a.`I_2`,a.`I_3`,a.`I_4`,a.`I_5`,a.`I_NilTot`,a.`I_1K`,a.`I_2K`,a.`I_3K`,a.`I_4K`,a.`I_5K`, a.`T1`,a.`T2`,a.`T3`,a.`T4`,a.`T_1K`,a.`T_2K`,a.`T_3K`,a.`T_4K`,a.`T_SASARAN` ,a.`dst`,b.`tgl_mskkrj`,b.`ms_percb` from `trhsmpfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`nik`=@nik and a.`branch`=@branch"
        ' Reset so that, when no row is read, the check after the loop sees an empty value.
        OldStrdst = ""
        Dim blncek As Boolean = False
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
        Try
            mycn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnika)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                blncek = True
                ' Cleared for every row read, so a found record leaves it False; when no row
                ' matches it keeps its previous value.
                boobaru = False
                OldStrdst = "006"
                OldStrNik = strnika
                ' If evaluates only the chosen branch, so GetDateTime is never called on a null; a
                ' null date falls back to the current time.
                OldDtTgl = If(IsDBNull(myReader("dt_nilai")), Now, myReader.GetDateTime("dt_nilai"))

                Strdep = IIf(IsDBNull(myReader("cd_dep")), "", myReader("cd_dep"))
                StrJab = IIf(IsDBNull(myReader("cd_jab")), "", myReader("cd_jab"))
                StrBag = IIf(IsDBNull(myReader("cd_bagian")), "", myReader("cd_bagian"))

                Dim dtGabung As Date = If(IsDBNull(myReader("tgl_mskkrj")), Now, myReader.GetDateTime("tgl_mskkrj"))
                Dim StrMsPercb As String = IIf(IsDBNull(myReader.Item("ms_percb")), "", myReader.Item("ms_percb"))



                ' IIf evaluates both branches, which does no harm here because the indexer returns
                ' DBNull rather than throwing; the Object result is converted to the field's type
                ' on assignment.
                OldIntS1 = IIf(IsDBNull(myReader("1Sakit")), 0, myReader("1Sakit"))
                OldIntI1 = IIf(IsDBNull(myReader("1Ijin")), 0, myReader("1Ijin"))
                OldIntA1 = IIf(IsDBNull(myReader("1alpa")), 0, myReader("1alpa"))
                OldIntL1 = IIf(IsDBNull(myReader("1lambat")), 0, myReader("1lambat"))

                OldIntS2 = IIf(IsDBNull(myReader("2Sakit")), 0, myReader("2Sakit"))
                OldIntI2 = IIf(IsDBNull(myReader("2Ijin")), 0, myReader("2Ijin"))
                OldIntA2 = IIf(IsDBNull(myReader("2alpa")), 0, myReader("2alpa"))
                OldIntL2 = IIf(IsDBNull(myReader("2lambat")), 0, myReader("2lambat"))

                OldIntS3 = IIf(IsDBNull(myReader("3Sakit")), 0, myReader("3Sakit"))
                OldIntI3 = IIf(IsDBNull(myReader("3Ijin")), 0, myReader("3Ijin"))
                OldIntA3 = IIf(IsDBNull(myReader("3alpa")), 0, myReader("3alpa"))
                OldIntL3 = IIf(IsDBNull(myReader("3lambat")), 0, myReader("3lambat"))

                Oldstrjenis = IIf(IsDBNull(myReader("rekomendasi")), "", myReader("rekomendasi"))
                OldIntA11 = IIf(IsDBNull(myReader("1A1")), 0, myReader("1A1"))
                OldIntA12 = IIf(IsDBNull(myReader("1A2")), 0, myReader("1A2"))
                OldIntA13 = IIf(IsDBNull(myReader("1A3")), 0, myReader("1A3"))
                OldIntA14 = IIf(IsDBNull(myReader("1A4")), 0, myReader("1A4"))
                OldIntA15 = IIf(IsDBNull(myReader("1A5")), 0, myReader("1A5"))
                OldIntA16 = IIf(IsDBNull(myReader("1A6")), 0, myReader("1A6"))
                OldIntA17 = IIf(IsDBNull(myReader("1A7")), 0, myReader("1A7"))

                OldIntA21 = IIf(IsDBNull(myReader("2A1")), 0, myReader("2A1"))
                OldIntA22 = IIf(IsDBNull(myReader("2A2")), 0, myReader("2A2"))
                OldIntA23 = IIf(IsDBNull(myReader("2A3")), 0, myReader("2A3"))
                OldIntA24 = IIf(IsDBNull(myReader("2A4")), 0, myReader("2A4"))
                OldIntA25 = IIf(IsDBNull(myReader("2A5")), 0, myReader("2A5"))
                OldIntA26 = IIf(IsDBNull(myReader("2A6")), 0, myReader("2A6"))
                OldIntA27 = IIf(IsDBNull(myReader("2A7")), 0, myReader("2A7"))

                OldIntA31 = IIf(IsDBNull(myReader("3A1")), 0, myReader("3A1"))
                OldIntA32 = IIf(IsDBNull(myReader("3A2")), 0, myReader("3A2"))
                OldIntA33 = IIf(IsDBNull(myReader("3A3")), 0, myReader("3A3"))
                OldIntA34 = IIf(IsDBNull(myReader("3A4")), 0, myReader("3A4"))
                OldIntA35 = IIf(IsDBNull(myReader("3A5")), 0, myReader("3A5"))
                OldIntA36 = IIf(IsDBNull(myReader("3A6")), 0, myReader("3A6"))
                OldIntA37 = IIf(IsDBNull(myReader("3A7")), 0, myReader("3A7"))

                OldStrAP1 = IIf(IsDBNull(myReader("AP1")), 0, myReader("AP1"))
                OldStrAP2 = IIf(IsDBNull(myReader("AP2")), 0, myReader("AP2"))
                OldStrAP3 = IIf(IsDBNull(myReader("AP3")), 0, myReader("AP3"))
                OldStrAP4 = IIf(IsDBNull(myReader("AP4")), 0, myReader("AP4"))
                OldStrAP5 = IIf(IsDBNull(myReader("AP5")), 0, myReader("AP5"))
                OldStrAP6 = IIf(IsDBNull(myReader("AP6")), 0, myReader("AP6"))
                OldStrAP7 = IIf(IsDBNull(myReader("AP7")), 0, myReader("AP7"))

                ' These typed getters use If rather than IIf because GetInt16 throws on a null
                ' column, and IIf would call it anyway.
                OldIntMI1 = If(IsDBNull(myReader("I_1")), 0, myReader.GetInt16("I_1"))
                OldIntMI2 = If(IsDBNull(myReader("I_2")), 0, myReader.GetInt16("I_2"))
                OldIntMI3 = If(IsDBNull(myReader("I_3")), 0, myReader.GetInt16("I_3"))
                OldIntMI4 = If(IsDBNull(myReader("I_4")), 0, myReader.GetInt16("I_4"))
                OldIntMI5 = If(IsDBNull(myReader("I_5")), 0, myReader.GetInt16("I_5"))

                OldDecMITot = If(IsDBNull(myReader("I_NilTot")), 0, myReader.GetDecimal("I_NilTot"))

                oldStrMI1 = IIf(IsDBNull(myReader("I_1K")), "", myReader("I_1K"))
                oldStrMI2 = IIf(IsDBNull(myReader("I_2K")), "", myReader("I_2K"))
                oldStrMI3 = IIf(IsDBNull(myReader("I_3K")), "", myReader("I_3K"))
                oldStrMI4 = IIf(IsDBNull(myReader("I_4K")), "", myReader("I_4K"))
                oldStrMI5 = IIf(IsDBNull(myReader("I_5K")), "", myReader("I_5K"))


                OldMI1 = If(IsDBNull(myReader("T1")), 0, myReader.GetInt16("T1"))
                OldMI2 = If(IsDBNull(myReader("T2")), 0, myReader.GetInt16("T2"))
                OldMI3 = If(IsDBNull(myReader("T3")), 0, myReader.GetInt16("T3"))
                OldMI4 = If(IsDBNull(myReader("T4")), 0, myReader.GetInt16("T4"))

                OldDecMTot = If(IsDBNull(myReader("T_SASARAN")), 0, myReader.GetDecimal("T_SASARAN"))

                oldStrM1 = IIf(IsDBNull(myReader("T_1K")), "", myReader("T_1K"))
                oldStrM2 = IIf(IsDBNull(myReader("T_2K")), "", myReader("T_2K"))
                oldStrM3 = IIf(IsDBNull(myReader("T_3K")), "", myReader("T_3K"))
                oldStrM4 = IIf(IsDBNull(myReader("T_4K")), "", myReader("T_4K"))


                ' Only "1" and "2" are handled; any other value leaves both radio buttons, the
                ' salary and facility boxes and Dtp3 as they were before the call.
                Select Case Oldstrjenis
                    Case "1"

                        RBtn1.Checked = True
                        OldIntGaji = IIf(IsDBNull(myReader("gaji")), 0, myReader("gaji"))
                        OldstrFasilitas = IIf(IsDBNull(myReader("fasilitas")), 0, myReader("fasilitas"))

                        TBoxGaji.Text = OldIntGaji
                        TBoxFasilitas.Text = OldstrFasilitas
                    Case "2"

                        RBtn2.Checked = True
                        OldDtTgl1 = If(IsDBNull(myReader("dt_berhenti")), Now, myReader.GetDateTime("dt_berhenti"))
                        Dtp3.Value = OldDtTgl1

                End Select
                DTPTgl.Value = OldDtTgl
                DTP1.Value = dtGabung
                ' A flag of "1" puts DTP2 three months after the join date. AddMonths clamps to
                ' the month's last day, so day 31 plus three months into a 30-day month gives day
                ' 30. Any other flag, including a null read as "", puts DTP2 on the join date
                ' itself.
                If StrMsPercb = "1" Then
                    DTP2.Value = dtGabung.AddMonths(3)
                Else
                    DTP2.Value = dtGabung
                End If
                If Strdep.Trim <> "" Then
                    ' Codes are compared trimmed against column 1, and the first match's column 0
                    ' is shown; with no match TBoxDep keeps its previous text.
                    For Each row As DataRow In DtDep.Rows
                        If row.Item(1).ToString.Trim = Strdep.Trim Then
                            TBoxDep.Text = row.Item(0)
                            Exit For
                        End If
                    Next
                End If

                Dim strtempBag As String = ""
                If StrBag.Trim <> "" Then
                    For Each row As DataRow In DtBagian.Rows
                        If row.Item(1).ToString.Trim = StrBag.Trim Then
                            strtempBag = row.Item(0)
                            Exit For
                        End If
                    Next
                End If
                ' The separator is added unconditionally. With neither code found the box shows "
                ' / ", and with only the section found as "A" it shows "A / ".
                strtempBag = strtempBag & " / "
                If StrJab.Trim <> "" Then
                    For Each row As DataRow In DtJab.Rows
                        If row.Item(1).ToString.Trim = StrJab.Trim Then
                            strtempBag = strtempBag & row.Item(0)
                            Exit For
                        End If
                    Next
                End If
                TBoxNama.Text = IIf(IsDBNull(myReader("namek")), "", myReader("namek"))

                TBoxJab.Text = strtempBag

                TBoxS1.Text = OldIntS1
                TBoxI1.Text = OldIntI1
                TBoxA1.Text = OldIntA1
                TBoxL1.Text = OldIntL1

                TBoxS2.Text = OldIntS2
                TBoxI2.Text = OldIntI2
                TBoxA2.Text = OldIntA2
                TBoxL2.Text = OldIntL2

                TBoxS3.Text = OldIntS3
                TBoxI3.Text = OldIntI3
                TBoxA3.Text = OldIntA3
                TBoxL3.Text = OldIntL3

                ' Each total is recomputed from the four counts for that period rather than read
                ' from the table; counts of 2, 1, 0 and 3 show 6.
                TBoxT1.Text = OldIntS1 + OldIntI1 + OldIntA1 + OldIntL1
                TBoxT2.Text = OldIntS2 + OldIntI2 + OldIntA2 + OldIntL2
                TBoxT3.Text = OldIntS3 + OldIntI3 + OldIntA3 + OldIntL3

                TBox11.Text = OldIntA11
                TBox21.Text = OldIntA12
                TBox31.Text = OldIntA13
                TBox41.Text = OldIntA14
                TBox51.Text = OldIntA15
                TBox61.Text = OldIntA16
                TBox71.Text = OldIntA17

                TBox12.Text = OldIntA21
                TBox22.Text = OldIntA22
                TBox32.Text = OldIntA23
                TBox42.Text = OldIntA24
                TBox52.Text = OldIntA25
                TBox62.Text = OldIntA26
                TBox72.Text = OldIntA27

                TBox13.Text = OldIntA31
                TBox23.Text = OldIntA32
                TBox33.Text = OldIntA33
                TBox43.Text = OldIntA34
                TBox53.Text = OldIntA35
                TBox63.Text = OldIntA36
                TBox73.Text = OldIntA37

                TBox14.Text = OldStrAP1
                TBox24.Text = OldStrAP2
                TBox34.Text = OldStrAP3
                TBox44.Text = OldStrAP4
                TBox54.Text = OldStrAP5
                TBox64.Text = OldStrAP6
                TBox74.Text = OldStrAP7

                MTboxT1.Value = OldIntMI1
                MTboxT2.Value = OldIntMI2
                MTboxT3.Value = OldIntMI3
                MTboxT4.Value = OldIntMI4
                MTboxT5.Value = OldIntMI5
                ' MTboxT6 shows the sum of I_1 to I_5 computed here, while MTboxT7 shows the
                ' stored I_NilTot, so the two can differ.
                MTboxT6.Value = OldIntMI1 + OldIntMI2 + OldIntMI3 + OldIntMI4 + OldIntMI5
                MTboxT7.Value = OldDecMITot

                MTBoxT11.Text = oldStrMI1
                mTBoxT12.Text = oldStrMI2
                mTBoxT13.Text = oldStrMI3
                MTBoxT14.Text = oldStrMI4
                MTBoxT15.Text = oldStrMI5

                Mtbox1.Value = OldMI1
                Mtbox2.Value = OldMI2
                Mtbox3.Value = OldMI3
                Mtbox4.Value = OldMI4
                ' In the same way, Mtbox5 is the computed sum of T1 to T4, while Mtbox6 shows the
                ' stored T_SASARAN.
                Mtbox5.Value = OldMI1 + OldMI2 + OldMI3 + OldMI4
                Mtbox6.Value = OldDecMTot

                Mtbox11.Text = oldStrM1
                Mtbox12.Text = oldStrM2
                Mtbox13.Text = oldStrM3
                Mtbox14.Text = oldStrM4

                OldStrdst = IIf(IsDBNull(myReader("dst")), "", myReader("dst"))

            End While
            myReader.Close()
        Catch myerror As Exception
            ' A failure anywhere in opening, querying or reading is shown and then swallowed.
            ' blncek keeps whatever value it had reached, so a failure after the first Read still
            ' returns True.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try

        ' Placed after the Try block so the connection is closed on both the normal path and the
        ' error path.
        mycn.Close()
        If blncek = True Then
            ' Tool 2 is enabled only when a row was read, its dst is not "006" and intDelete is 1.
            If Not OldStrdst = "006" And intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        End If

        ' Restored on every path, since exceptions are caught above and cannot skip this line.
        Cursor = Cursors.Default
        Return blncek
    End Function
    
End Class
