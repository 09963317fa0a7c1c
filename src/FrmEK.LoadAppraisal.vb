' Loads one saved employee appraisal from MySQL and shows it on the form. The row is keyed by the
' current branch, the given employee number and the evaluation date in DTPTgl, and each column is
' copied into a form-level Old* field, with nulls replaced by today, zero or an empty string. The
' code then fills the form's controls from those fields. The appraisal type picks which Kinerja
' and Pribadi tabs are visible, and department, section and position codes are turned into display
' text through the DtDep, DtBagian and DtJab tables. Percentages and subtotals are recomputed from
' the stored parts, and the delete tool is re-enabled only when a row was found and the dst and
' intDelete checks allow it.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Partial Public Class FrmEK
    Inherits Form

    ''' <summary>
    ''' Returns True when at least one matching row was read. The function has no declared return
    ''' type, so callers receive the Boolean boxed as Object.
    ''' </summary>
    Public Function FTampil1(ByVal strnik As String)
        ' Both toolbar tools are disabled up front. Only tool 2 is turned back on, and only by the
        ' checks at the end; nothing here turns tool 1 back on.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' The connection is built from the form-level server, user, password and
        ' personnel-database values; it is opened inside the Try and closed after it.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' The join on branch and nik brings in the employee name from the personal table. DISTINCT
        ' collapses duplicate joined rows but still allows several rows for one key.
        mySQL = "select distinct a.`type`,a.`dt_evaluasi`,a.`dt_mulai`,a.`Dt_naik_gaji`,a.`gaji_terakhir`,a.`nik`,b.`namek`,a.`penyelia`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`alasan`,a.`KS_Target1`,a.`KS_Target2`,a.`KS_Target3`,a.`KS_Target4`,a.`KS_Target5`,a.`KS_Real1`,a.`KS_Real2`,a.`KS_Real3`,a.`KS_Real4`,a.`KS_Real5`,a.`KS_Nil1`,a.`KS_Nil2`,a.`KS_Nil3`,a.`KS_Nil4`,a.`KS_Nil5`,a.`KS_NilTot`,a.`KN_Har`,a.`KN_Mgg`,a.`KN_Bln`,a.`KN_HarK`,a.`KN_MggK`,a.`KN_BlnK`,a.`KN_NilTot`,a.`T_1`,a.`T_2`,a.`T_3`,a.`T_4`,a.`T_5`,a.`T_1K`,a.`T_2K`,a.`T_3K`,a.`T_4K`,a.`T_5K`,a.`T_NilTot`,a.`I_1`,a.`I_2`,a.`I_3`,a.`I_4`,a.`I_1K`,a.`I_2K`,a.`I_3K`,a.`I_4K`,a.`I_NilTot`,a.`PS_1`,a.`PS_2`,a.`PS_3`,a.`PS_1K`,a.`PS_2K`,a.`PS_3K`,a.`PS_NilTot`,a.`PN_1`,a.`PN_2`,a.`PN_1K`,a.`PN_2K`,a.`PN_NilTot`,a.`R_Posisi`,a.`R_promisi_ke`,a.`R_pindah_ke`,a.`R_Gaji`,a.`R_pelatihan`,a.`R_lain`,a.`R_dtdiskusi`,a.`dst` from `trhsekfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`nik`=@nik and a.`dt_evaluasi`=@dtevl"
        ' Cleared so that a load which finds no row leaves no dst value behind from an earlier
        ' record.
        OldStrdst = ""
        Dim infDB As Boolean = False
        Try
            Dim Str1 As String
            Dim drow As DataRow
            Dim Str2 As String
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            ' The evaluation date is sent as an eight-character yyyyMMdd string taken from the
            ' picker's date part, so the picker's time of day never affects the match.
            myCommand.Parameters.AddWithValue("@dtevl", DTPTgl.Value.Date.ToString("yyyyMMdd"))
            myReader = myCommand.ExecuteReader
            ' Each row rewrites every field and control, so if the key matches several rows the
            ' last one read is what the form shows.
            While myReader.Read
                infDB = True
                ' Marks the form as holding an existing record rather than a new one.
                boobaru = False
                OldStrdst = "006"
                ' IIf evaluates both branches, which is harmless here because reading the column
                ' by name returns DBNull instead of throwing. A null date defaults to today.
                OldDtEvl = IIf(IsDBNull(myReader("dt_evaluasi")), Now.Date, myReader("dt_evaluasi"))
                OldDtMulai = IIf(IsDBNull(myReader("dt_mulai")), Now.Date, myReader("dt_mulai"))
                OldDtNGaji = IIf(IsDBNull(myReader("Dt_naik_gaji")), Now.Date, myReader("Dt_naik_gaji"))
                OldIntGTerakhir = IIf(IsDBNull(myReader("gaji_terakhir")), 0, myReader("gaji_terakhir"))
                OldStrNik = IIf(IsDBNull(myReader("nik")), "", myReader("nik"))
                Str1 = IIf(IsDBNull(myReader("namek")), "", myReader("namek"))
                OldStrPenyelia = IIf(IsDBNull(myReader("penyelia")), "", myReader("penyelia"))
                StrDep = IIf(IsDBNull(myReader("cd_dep")), "", myReader("cd_dep"))
                StrJab = IIf(IsDBNull(myReader("cd_jab")), "", myReader("cd_jab"))
                StrBag = IIf(IsDBNull(myReader("cd_bagian")), "", myReader("cd_bagian"))
                OldStrJenis = IIf(IsDBNull(myReader("type")), "", myReader("type"))
                OldStrAlasan = IIf(IsDBNull(myReader("alasan")), "", myReader("alasan"))
                ' The short-circuiting If is used with the typed getters because GetInt64 would
                ' throw on DBNull, and IIf would call it even when the column is null.
                OldIntKSK1 = If(IsDBNull(myReader("KS_Target1")), 0, myReader.GetInt64("KS_Target1"))
                OldIntKSK2 = If(IsDBNull(myReader("KS_Target2")), 0, myReader.GetInt64("KS_Target2"))
                OldIntKSK3 = If(IsDBNull(myReader("KS_Target3")), 0, myReader.GetInt64("KS_Target3"))
                OldIntKSK4 = If(IsDBNull(myReader("KS_Target4")), 0, myReader.GetInt64("KS_Target4"))
                OldIntKSK5 = If(IsDBNull(myReader("KS_Target5")), 0, myReader.GetInt64("KS_Target5"))

                OldIntKSR1 = If(IsDBNull(myReader("KS_Real1")), 0, myReader.GetInt64("KS_Real1"))
                OldIntKSR2 = If(IsDBNull(myReader("KS_Real2")), 0, myReader.GetInt64("KS_Real2"))
                OldIntKSR3 = If(IsDBNull(myReader("KS_Real3")), 0, myReader.GetInt64("KS_Real3"))
                OldIntKSR4 = If(IsDBNull(myReader("KS_Real4")), 0, myReader.GetInt64("KS_Real4"))
                OldIntKSR5 = If(IsDBNull(myReader("KS_Real5")), 0, myReader.GetInt64("KS_Real5"))

                OldDecKSN1 = If(IsDBNull(myReader("KS_Nil1")), 0, myReader.GetDecimal("KS_Nil1"))
                OldDecKSN2 = If(IsDBNull(myReader("KS_Nil2")), 0, myReader.GetDecimal("KS_Nil2"))
                OldDecKSN3 = If(IsDBNull(myReader("KS_Nil3")), 0, myReader.GetDecimal("KS_Nil3"))
                OldDecKSN4 = If(IsDBNull(myReader("KS_Nil4")), 0, myReader.GetDecimal("KS_Nil4"))
                OldDecKSN5 = If(IsDBNull(myReader("KS_Nil5")), 0, myReader.GetDecimal("KS_Nil5"))
                OldDecKSTot = If(IsDBNull(myReader("KS_NilTot")), 0, myReader.GetDecimal("KS_NilTot"))

                ' GetInt16 needs the stored value to fit in a 16-bit integer, or the read throws
                ' and the Catch reports it.
                OldIntKN1 = If(IsDBNull(myReader("KN_Har")), 0, myReader.GetInt16("KN_Har"))
                OldIntKN2 = If(IsDBNull(myReader("KN_Mgg")), 0, myReader.GetInt16("KN_Mgg"))
                OldIntKN3 = If(IsDBNull(myReader("KN_Bln")), 0, myReader.GetInt16("KN_Bln"))
                OldStrKN1 = IIf(IsDBNull(myReader("KN_Hark")), "", myReader("KN_Hark"))
                OldStrKN2 = IIf(IsDBNull(myReader("KN_Mggk")), "", myReader("KN_Mggk"))
                OldStrKN3 = IIf(IsDBNull(myReader("KN_Blnk")), "", myReader("KN_Blnk"))
                OldDecKNTot = If(IsDBNull(myReader("KN_NilTot")), 0, myReader.GetDecimal("KN_NilTot"))
                OldIntT1 = If(IsDBNull(myReader("T_1")), 0, myReader.GetInt16("T_1"))
                OldIntT2 = If(IsDBNull(myReader("T_2")), 0, myReader.GetInt16("T_2"))
                OldIntT3 = If(IsDBNull(myReader("T_3")), 0, myReader.GetInt16("T_3"))
                OldIntT4 = If(IsDBNull(myReader("T_4")), 0, myReader.GetInt16("T_4"))
                OldIntT5 = If(IsDBNull(myReader("T_5")), 0, myReader.GetInt16("T_5"))

                OldStrT1 = IIf(IsDBNull(myReader("T_1K")), "", myReader("T_1K"))
                OldStrT2 = IIf(IsDBNull(myReader("T_2K")), "", myReader("T_2K"))
                OldStrT3 = IIf(IsDBNull(myReader("T_3K")), "", myReader("T_3K"))
                OldStrT4 = IIf(IsDBNull(myReader("T_4K")), "", myReader("T_4K"))
                OldStrT5 = IIf(IsDBNull(myReader("T_5K")), "", myReader("T_5K"))

                OldDecTTot = If(IsDBNull(myReader("T_NilTot")), 0, myReader.GetDecimal("T_NilTot"))
                OldIntI1 = If(IsDBNull(myReader("I_1")), 0, myReader.GetInt16("I_1"))
                OldIntI2 = If(IsDBNull(myReader("I_2")), 0, myReader.GetInt16("I_2"))
                OldIntI3 = If(IsDBNull(myReader("I_3")), 0, myReader.GetInt16("I_3"))
                OldIntI4 = If(IsDBNull(myReader("I_4")), 0, myReader.GetInt16("I_4"))

                OldDecITot = If(IsDBNull(myReader("I_NilTot")), 0, myReader.GetDecimal("I_NilTot"))
                OldStrI1 = IIf(IsDBNull(myReader("I_1K")), "", myReader("I_1K"))
                OldStrI2 = IIf(IsDBNull(myReader("I_2K")), "", myReader("I_2K"))
                OldStrI3 = IIf(IsDBNull(myReader("I_3K")), "", myReader("I_3K"))
                OldStrI4 = IIf(IsDBNull(myReader("I_4K")), "", myReader("I_4K"))
                OldIntPS1 = If(IsDBNull(myReader("PS_1")), 0, myReader.GetInt16("PS_1"))
                OldIntPS2 = If(IsDBNull(myReader("PS_2")), 0, myReader.GetInt16("PS_2"))
                OldIntPS3 = If(IsDBNull(myReader("PS_3")), 0, myReader.GetInt16("PS_3"))
                OldDecPSTot = If(IsDBNull(myReader("PS_NilTot")), 0, myReader.GetDecimal("PS_NilTot"))
                OldStrPS1 = IIf(IsDBNull(myReader("PS_1K")), "", myReader("PS_1K"))
                OldStrPS2 = IIf(IsDBNull(myReader("PS_2K")), "", myReader("PS_2K"))
                OldStrPS3 = IIf(IsDBNull(myReader("PS_3K")), "", myReader("PS_3K"))
                OldIntPN1 = If(IsDBNull(myReader("PN_1")), 0, myReader.GetInt16("PN_1"))
                OldIntPN2 = If(IsDBNull(myReader("PN_2")), 0, myReader.GetInt16("PN_2"))
                OldDecPNTot = If(IsDBNull(myReader("PN_NilTot")), 0, myReader.GetDecimal("PN_NilTot"))
                OldStrPN1 = IIf(IsDBNull(myReader("PN_1K")), "", myReader("PN_1K"))
                OldStrPN2 = IIf(IsDBNull(myReader("PN_2K")), "", myReader("PN_2K"))
                OldStrRPosisi = IIf(IsDBNull(myReader("R_Posisi")), "", myReader("R_Posisi"))
                OldStrPromosi = IIf(IsDBNull(myReader("R_promisi_ke")), "", myReader("R_promisi_ke"))
                OldStrPindah = IIf(IsDBNull(myReader("R_pindah_ke")), "", myReader("R_pindah_ke"))
                OldStrLatih = IIf(IsDBNull(myReader("R_pelatihan")), "", myReader("R_pelatihan"))
                OldStrLain = IIf(IsDBNull(myReader("R_lain")), "", myReader("R_lain"))
                OldIntRGaji = If(IsDBNull(myReader("R_Gaji")), 0, myReader.GetInt64("R_Gaji"))
                OldDtDiskusi = IIf(IsDBNull(myReader("R_dtdiskusi")), Now.Date, myReader("R_dtdiskusi"))
                ' Only types "1" and "2" are handled. Any other value leaves the radio buttons and
                ' tab visibility as they were before this load.
                If OldStrJenis = "1" Then
                    RbtnJ1.Checked = True
                    TabKinerja.Tabs(0).Visible = True
                    TabKinerja.Tabs(1).Visible = False
                    TabPribadi.Tabs(0).Visible = True
                    TabPribadi.Tabs(1).Visible = False
                End If
                If OldStrJenis = "2" Then
                    RbtnJ2.Checked = True
                    TabKinerja.Tabs(0).Visible = False
                    TabKinerja.Tabs(1).Visible = True
                    TabPribadi.Tabs(0).Visible = False
                    TabPribadi.Tabs(1).Visible = True
                End If
                ' Setting DTPTgl here writes back the same date that was used as the query key.
                TBoxNik.Text = OldStrNik
                DTPTgl.Value = OldDtEvl
                DTPTgl1.Value = OldDtMulai
                TBoxNama.Text = Str1
                TBoxPenyelia.Text = OldStrPenyelia
                ' Reason codes "1" to "3" select the matching radio button; other values leave the
                ' current selection unchanged.
                Select Case OldStrAlasan
                    Case "1"
                        RBtnE1.Checked = True
                    Case "2"
                        RBtnE2.Checked = True
                    Case "3"
                        RBtnE3.Checked = True
                End Select
                ' The code is matched against column 1 of DtDep after trimming, and column 0
                ' supplies the display text. The first match wins; with no match or an empty code,
                ' TBoxDep keeps its previous text.
                If Not StrDep.Trim = "" Then
                    For Each drow In DtDep.Rows
                        If drow(1).ToString.Trim = StrDep.Trim Then
                            TBoxDep.Text = drow(0)
                            Exit For
                        End If
                    Next
                End If
                ' Builds "section / position". For example, if the section is found as "Produksi"
                ' but the position code has no match, the text becomes "Produksi / ". When neither
                ' is found, it is just " / ".
                Str2 = ""
                If Not StrBag.Trim = "" Then
                    For Each drow In DtBagian.Rows
                        If drow(1).ToString.Trim = StrBag.Trim Then
                            Str2 = drow(0)
                            Exit For
                        End If
                    Next
                End If
                Str2 = Str2 & " / "
                If Not StrJab.Trim = "" Then
                    For Each drow In DtJab.Rows
                        If drow(1).ToString.Trim = StrJab.Trim Then
                            Str2 = Str2 & drow(0)
                            Exit For
                        End If
                    Next
                End If
                TBoxJab.Text = Str2
                TBoxGTerakhir.Value = OldIntGTerakhir
                DTPTgl2.Value = OldDtNGaji
                TBoxKT1.Value = OldIntKSK1
                TBoxKT2.Value = OldIntKSK2
                TBoxKT3.Value = OldIntKSK3
                TBoxKT4.Value = OldIntKSK4
                TBoxKT5.Value = OldIntKSK5
                TBoxKT6.Value = OldDecKSTot
                TBoxKR1.Value = OldIntKSR1
                TBoxKR2.Value = OldIntKSR2
                TBoxKR3.Value = OldIntKSR3
                TBoxKR4.Value = OldIntKSR4
                TBoxKR5.Value = OldIntKSR5

                ' Achievement is realisation divided by target, as a percentage capped at 100.
                ' VB's "/" gives a Double, so 60/120 shows 50, and 150/120 would be 125 but is
                ' capped to 100. If either value is zero, TBoxKS1 keeps whatever it held before.
                If OldIntKSR1 > 0 And OldIntKSK1 > 0 Then
                    TBoxKS1.Value = IIf(OldIntKSR1 / OldIntKSK1 * 100 > 100, 100, OldIntKSR1 / OldIntKSK1 * 100)
                End If
                If OldIntKSR2 > 0 And OldIntKSK2 > 0 Then
                    TBoxKS2.Value = IIf(OldIntKSR2 / OldIntKSK2 * 100 > 100, 100, OldIntKSR2 / OldIntKSK2 * 100)
                End If
                If OldIntKSR3 > 0 And OldIntKSK3 > 0 Then
                    TBoxKS3.Value = IIf(OldIntKSR3 / OldIntKSK3 * 100 > 100, 100, OldIntKSR3 / OldIntKSK3 * 100)
                End If
                If OldIntKSR4 > 0 And OldIntKSK4 > 0 Then
                    TBoxKS4.Value = IIf(OldIntKSR4 / OldIntKSK4 * 100 > 100, 100, OldIntKSR4 / OldIntKSK4 * 100)
                End If
                If OldIntKSR5 > 0 And OldIntKSK5 > 0 Then
                    TBoxKS5.Value = IIf(OldIntKSR5 / OldIntKSK5 * 100 > 100, 100, OldIntKSR5 / OldIntKSK5 * 100)
                End If
                TBoxKN1.Value = OldDecKSN1
                TBoxKN2.Value = OldDecKSN2
                TBoxKN3.Value = OldDecKSN3
                TBoxKN4.Value = OldDecKSN4
                TBoxKN5.Value = OldDecKSN5
                ' Recomputed from the five loaded scores; for example, 1.5 + 2 + 0 + 3 + 1 shows
                ' 7.5.
                TBoxKN6.Value = OldDecKSN1 + OldDecKSN2 + OldDecKSN3 + OldDecKSN4 + OldDecKSN5
                TBoxKSN1.Value = OldIntKN1
                TBoxKSN2.Value = OldIntKN2
                TBoxKSN3.Value = OldIntKN3
                TBoxKSN11.Text = OldStrKN1
                TBoxKSN21.Text = OldStrKN2
                TBoxKSN31.Text = OldStrKN3
                ' This subtotal is the sum of the three raw counts, and TBoxKSN5 shows the stored
                ' KN_NilTot next to it.
                TBoxKSN4.Value = OldIntKN1 + OldIntKN2 + OldIntKN3
                TBoxKSN5.Value = OldDecKNTot

                TBoxT1.Value = OldIntT1
                TBoxT2.Value = OldIntT2
                TBoxT3.Value = OldIntT3
                TBoxT4.Value = OldIntT4
                TBoxT5.Value = OldIntT5
                ' As in the other groups, the raw values are summed here (for example 3 + 4 + 2 +
                ' 5 + 1 = 15), while the stored weighted total goes to the box after the sum.
                TBoxT6.Value = OldIntT1 + OldIntT2 + OldIntT3 + OldIntT4 + OldIntT5
                TBoxT7.Value = OldDecTTot
                TBoxT11.Text = OldStrT1
                TBoxT21.Text = OldStrT2
                TBoxT31.Text = OldStrT3
                TBoxT41.Text = OldStrT4
                TBoxT51.Text = OldStrT5

                TBoxI1.Value = OldIntI1
                TBoxI2.Value = OldIntI2
                TBoxI3.Value = OldIntI3
                TBoxI4.Value = OldIntI4

                TBoxI5.Value = OldIntI1 + OldIntI2 + OldIntI3 + OldIntI4
                TBoxI6.Value = OldDecITot
                TBoxI11.Text = OldStrI1
                TBoxI21.Text = OldStrI2
                TBoxI31.Text = OldStrI3
                TBoxI41.Text = OldStrI4

                TBoxPS1.Value = OldIntPS1
                TBoxPS2.Value = OldIntPS2
                TBoxPS3.Value = OldIntPS3
                TBoxPS4.Value = OldIntPS1 + OldIntPS2 + OldIntPS3
                TBoxPS5.Value = OldDecPSTot
                TBoxPS11.Text = OldStrPS1
                TBoxPS21.Text = OldStrPS2
                TBoxPS31.Text = OldStrPS3
                TBoxPN1.Value = OldIntPN1
                TBoxPN2.Value = OldIntPN2
                TBoxPN3.Value = OldIntPN1 + OldIntPN2
                TBoxPN4.Value = OldDecPNTot
                TBoxPN11.Text = OldStrPN1
                TBoxPN21.Text = OldStrPN2


                ' Reset first so a type-2 record, or a type other than "1", shows zero rather than
                ' an earlier record's grand total.
                TBoxR0.Value = 0
                Select Case OldStrRPosisi
                    Case "1"
                        RBtnR11.Checked = True
                    Case "2"
                        RBtnR12.Checked = True
                    Case "3"
                        RBtnR13.Checked = True
                End Select
                TBoxR11.Text = OldStrPromosi
                TBoxR12.Text = OldStrPindah
                TBoxR2.Value = OldIntRGaji
                TBoxR3.Text = OldStrLatih
                TBoxR4.Text = OldStrLain
                DTPR5.Value = OldDtDiskusi
                ' For type 1 the grand total adds the stored totals shown in TBoxKT6, TBoxT7,
                ' TBoxI6 and TBoxPS5. For example, 20 + 15 + 10 + 5 gives 50. The KN and PN totals
                ' are not included in this sum.
                If RbtnJ1.Checked = True Then
                    TBoxR0.Value = TBoxKT6.Value + TBoxT7.Value + TBoxI6.Value + TBoxPS5.Value
                End If
                ' For type 2 the KN subtotal is summed again from the control values rather than
                ' the loaded fields.
                If RbtnJ2.Checked = True Then
                    TBoxKSN4.Value = TBoxKSN1.Value + TBoxKSN2.Value + TBoxKSN3.Value
                End If
                ' The real dst value replaces the provisional "006" and is what the delete check
                ' at the end tests.
                OldStrdst = IIf(IsDBNull(myReader("dst")), "", myReader("dst"))


            End While
            myReader.Close()

        Catch myerror As Exception
            ' Errors are shown and not rethrown, so the function still returns normally. infDB can
            ' already be True if a row was read before the failure.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Runs whether or not the Try succeeded.
        mycn.Close()
        ' Tool 2 is enabled only when all three conditions hold: a row was read, its dst is not
        ' "006", and intDelete equals 1.
        If infDB = True Then
            If Not OldStrdst = "006" Then
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
            End If
        End If
        Me.Cursor = Cursors.Default
        ' If no row matched, infDB is False. In that case the controls keep their earlier values
        ' apart from the toolbar state and the cursor.
        FTampil1 = infDB
    End Function
End Class
