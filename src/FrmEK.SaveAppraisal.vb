' Saves or deletes one performance-evaluation row in the MySQL table trhsekfa from the values on
' this form. PSaved first checks the required fields. It then turns the dates into yyyyMMdd
' strings and the radio-button choices into one-character codes, and takes one of three paths.
' Delete runs when strstat is "D". A full INSERT runs when boobaru is set. Otherwise an UPDATE
' lists only the fields whose current values differ from the values kept in the form's Old*
' fields. Every path uses the form-level connection mycn, the text mySQL and myCommand. The
' connection is opened and closed inside this method, and on success PClear resets the form.
Imports System.Data.OleDb
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmEK
    Inherits System.Windows.Forms.Form

#Region "Save"
    ''' <summary>
    ''' Deletes the evaluation when strstat is "D"; any other value saves it, as an insert or an
    ''' update depending on boobaru. Errors are reported in a message box rather than thrown, and
    ''' the ErrInput flag decides whether the form is cleared afterwards.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        ' The wait cursor covers the whole database round trip and is put back to the default
        ' after the connection is closed.
        Me.Cursor = Cursors.WaitCursor
        Dim ErrInput As Boolean = False
        Dim MyTrans As New ObteNiaTra
        Dim STE, SDTEvl, SDTMulai, SDTNGaji, StrTgl2 As String
        ' Trimming makes a NIK of only spaces count as empty. The trimmed value is the key bound
        ' to @nik in the delete, insert and update statements.
        Dim StrNik As String = TBoxNik.Text.Trim
        ' Both required-field checks run before the early exit, so the user sees the error marks
        ' on NIK and supervisor together instead of one at a time.
        If StrNik = "" Then
            ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
            ErrInput = True
        End If
        ' Unlike the NIK, the supervisor text is not trimmed, so only a truly empty box stops the
        ' save here.
        If TBoxPenyelia.Text = "" Then
            ErrProv.SetError(TBoxPenyelia, "Penyelia tidak boleh kosong")
            ErrInput = True
        End If
        ' The method leaves here before any connection is opened, so nothing is written when a
        ' required field is missing.
        If ErrInput = True Then Exit Sub

        mySQL = ""
        STE = ""
        Dim StrAlasan As String
        Dim StrJenis As String = ""
        StrAlasan = ""
        ' Each date becomes a fixed eight-digit string of year, month and day with zero padding.
        ' The string is culture-independent when stored, and comparing two such strings later
        ' ignores the time-of-day part of the picker values.
        SDTEvl = DTPTgl.Value.ToString("yyyyMMdd")
        SDTMulai = DTPTgl1.Value.ToString("yyyyMMdd")
        SDTNGaji = DTPTgl2.Value.ToString("yyyyMMdd")
        StrTgl2 = DTPR5.Value.ToString("yyyyMMdd")
        ' StrJenis stays an empty string when neither button is checked. Because the checks run in
        ' sequence, a later checked button would override an earlier one.
        If RbtnJ1.Checked = True Then StrJenis = "1"
        If RbtnJ2.Checked = True Then StrJenis = "2"
        ' STE becomes "1", "2" or "3" from the three E buttons and stays empty if none is checked.
        ' It is the value written into the `alasan` column in both the insert and the update.
        If RBtnE1.Checked Then
            STE = "1"
        End If
        If RBtnE2.Checked Then
            STE = "2"
        End If
        If RBtnE3.Checked Then
            STE = "3"
        End If
        ' StrAlasan becomes "1", "2" or "3" from the three R1 buttons. Despite its name it is
        ' stored in the `R_Posisi` column, both in the INSERT and in the UPDATE comparison further
        ' down.
        If RBtnR11.Checked Then
            StrAlasan = "1"
        End If
        If RBtnR12.Checked Then
            StrAlasan = "2"
        End If
        If RBtnR13.Checked Then
            StrAlasan = "3"
        End If
        Try
            ' The connection is opened inside the Try so that a failure to connect is caught and
            ' shown like any other error.
            mycn.Open()
            mySQL = ""
            ' The delete is keyed on branch, nik and the evaluation date the row had when loaded
            ' (OldDtEvl), so only the selected evaluation row is removed.
            If strstat = "D" Then
                mySQL = "DELETE FROM trhsekfa WHERE `branch`=@branch AND `nik`=@nik AND `dt_evaluasi`=@dtevl"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@nik", StrNik)
                myCommand.Parameters.AddWithValue("@dtevl", OldDtEvl.ToString("yyyyMMdd"))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                ' boobaru selects a full INSERT of every column. Without it the code builds an
                ' UPDATE containing only changed columns.
                If boobaru Then
                    ' The column order here must match the value order built in the VALUES text
                    ' below one for one. Adding or moving a column means changing both lists at
                    ' the same position.
                    mySQL = "INSERT INTO trhsekfa(`user_edit`,`grpe`,`branch`,`type`," & _
                            "`dt_evaluasi`,`dt_mulai`,`dt_naik_gaji`,`gaji_terakhir`,`penyelia`," & _
                            "`nik`,`cd_dep`,`cd_jab`,`cd_bagian`,`alasan`," & _
                            "`KS_Target1`,`KS_Target2`,`KS_Target3`,`KS_Target4`,`KS_Target5`," & _
                            "`KS_Real1`,`KS_Real2`,`KS_Real3`,`KS_Real4`,`KS_Real5`," & _
                            "`KS_Nil1`,`KS_Nil2`,`KS_Nil3`,`KS_Nil4`,`KS_Nil5`,`KS_NilTot`," & _
                            "`KN_Har`,`KN_Mgg`,`KN_Bln`,`KN_HarK`,`KN_MggK`,`KN_BlnK`,`KN_NilTot`," & _
                            "`T_1`,`T_2`,`T_3`,`T_4`,`T_5`," & _
                            "`T_1K`,`T_2K`,`T_3K`,`T_4K`,`T_5K`,`T_NilTot`," & _
                            "`I_1`,`I_2`,`I_3`,`I_4`,`I_1K`,`I_2K`,`I_3K`,`I_4K`,`I_NilTot`," & _
                            "`PS_1`,`PS_2`,`PS_3`,`PS_1K`,`PS_2K`,`PS_3K`,`PS_NilTot`," & _
                            "`PN_1`,`PN_2`,`PN_1K`,`PN_2K`,`PN_NilTot`," & _
                            "`R_Posisi`,`R_promisi_ke`," & _
                            "`R_pindah_ke`,`R_Gaji`,`R_pelatihan`,`R_lain`,`R_dtdiskusi`)"
                    ' VALUES mixes two styles. User, group, branch, supervisor, NIK and the
                    ' department, position and section codes are bound as parameters. The type
                    ' code, the three dates, last salary, STE and the numeric scores are pasted
                    ' into the text inside single quotes.
                    mySQL = mySQL & " VALUES(@usr,@grp,@branch,'" & StrJenis & "'," & _
                             "'" & SDTEvl & "','" & SDTMulai & "','" & _
                            SDTNGaji & "','" & TBoxGTerakhir.Value & "'," & _
                            "@penyelia,@nik," & _
                            "@dep,@jab,@bag,'" & _
                            STE & "'," & _
                            "'" & TBoxKT1.Value & "','" & TBoxKT2.Value & "','" & _
                            TBoxKT3.Value & "','" & TBoxKT4.Value & "','" & _
                            TBoxKT5.Value & "',"
                    mySQL = mySQL & "'" & TBoxKR1.Value & "','" & TBoxKR2.Value & "','" & _
                           TBoxKR3.Value & "','" & TBoxKR4.Value & "','" & _
                           TBoxKR5.Value & "',"
                    ' The decimal score fields go through Convert.ToString with InvariantCulture
                    ' so the decimal separator is always a period. On a machine whose culture uses
                    ' a comma, a score of three and a half is still written as 3.5, not 3,5. The
                    ' sixth value, from TBoxKT6, fills `KS_NilTot`.
                    mySQL = mySQL & "'" & Convert.ToString(TBoxKN1.Value, CultureInfo.InvariantCulture) & "','" & Convert.ToString(TBoxKN2.Value, CultureInfo.InvariantCulture) & "','" & _
                           Convert.ToString(TBoxKN3.Value, CultureInfo.InvariantCulture) & "','" & Convert.ToString(TBoxKN4.Value, CultureInfo.InvariantCulture) & "','" & _
                           Convert.ToString(TBoxKN5.Value, CultureInfo.InvariantCulture) & "','" & Convert.ToString(TBoxKT6.Value, CultureInfo.InvariantCulture) & "'"

                    ' This block fills the KN columns: three numbers for `KN_Har`, `KN_Mgg` and
                    ' `KN_Bln`, their three remark texts bound as @ksn11, @ksn21 and @ksn31, and
                    ' the total from TBoxKSN5 in invariant format.
                    mySQL = mySQL & ",'" & TBoxKSN1.Value & "','" & TBoxKSN2.Value & "','" & _
                          TBoxKSN3.Value & "',@ksn11," & _
                          "@ksn21,@ksn31,'" & _
                          Convert.ToString(TBoxKSN5.Value, CultureInfo.InvariantCulture) & "'"

                    ' This block fills the T columns: five numbers, five remark parameters @t11 to
                    ' @t51, and the total from TBoxT7.
                    mySQL = mySQL & ",'" & TBoxT1.Value & "','" & TBoxT2.Value & "','" & _
                        TBoxT3.Value & "','" & TBoxT4.Value & "','" & _
                        TBoxT5.Value & "',@t11," & _
                        "@t21,@t31," & _
                        "@t41,@t51,'" & Convert.ToString(TBoxT7.Value, CultureInfo.InvariantCulture) & "'"

                    mySQL = mySQL & ",'" & TBoxI1.Value & "','" & TBoxI2.Value & "','" & _
                        TBoxI3.Value & "','" & TBoxI4.Value & "'," & _
                        "@i11,@i21," & _
                        "@i31,@i41,'" & Convert.ToString(TBoxI6.Value, CultureInfo.InvariantCulture) & "'"

                    ' This block fills the PS columns: three numbers, three remark parameters, and
                    ' the total from TBoxPS5.
                    mySQL = mySQL & ",'" & TBoxPS1.Value & "','" & TBoxPS2.Value & "','" & _
                        TBoxPS3.Value & "',@ps11," & _
                        "@ps21,@ps31,'" & Convert.ToString(TBoxPS5.Value, CultureInfo.InvariantCulture) & "'"


                    ' This block fills the PN columns: two numbers, two remark parameters, and the
                    ' total from TBoxPN4.
                    mySQL = mySQL & ",'" & TBoxPN1.Value & "','" & TBoxPN2.Value & "'," & _
                       "@pn11,@pn21,'" & Convert.ToString(TBoxPN4.Value, CultureInfo.InvariantCulture) & "'"

                    ' The recommendation columns come last: the position code StrAlasan, the
                    ' promotion and transfer texts as parameters, the salary from TBoxR2, the
                    ' training and other texts as parameters, then the discussion date. The
                    ' closing parenthesis ends the VALUES list.
                    mySQL = mySQL & ",'" & StrAlasan & "',@r11," & _
                       "@r12,'" & TBoxR2.Value & "'," & _
                       "@r3,@r4,'" & _
                       StrTgl2 & "')"

                Else
                    ' From here each changed field appends one assignment. The first one starts
                    ' the list without a comma and later ones are prefixed with a comma. Dates are
                    ' compared as yyyyMMdd strings, so only a change of calendar day counts.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtEvl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then mySQL = "`dt_evaluasi`='" & SDTEvl & "'" Else mySQL = mySQL & ",`dt_evaluasi`='" & SDTEvl & "'"
                    End If
                    If DTPTgl1.Value.ToString("yyyyMMdd") <> OldDtMulai.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then mySQL = "`dt_mulai`='" & SDTMulai & "'" Else mySQL = mySQL & ",`dt_mulai`='" & SDTMulai & "'"
                    End If
                    If DTPTgl2.Value.ToString("yyyyMMdd") <> OldDtNGaji.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then mySQL = "`dt_naik_gaji`='" & SDTNGaji & "'" Else mySQL = mySQL & ",`dt_naik_gaji`='" & SDTNGaji & "'"
                    End If
                    ' The type code is compared as text against OldStrJenis, so a change from an
                    ' empty string to "1" also counts as a change.
                    If StrJenis <> OldStrJenis Then
                        If mySQL.Trim = "" Then mySQL = "`type`='" & StrJenis & "'" Else mySQL = mySQL & ",`type`='" & StrJenis & "'"
                    End If
                    ' Integer fields compare the editor value with the old value converted by
                    ' CInt. For example, a last salary going from 5000000 to 5500000 appends
                    ' `gaji_terakhir`='5500000'.
                    If TBoxGTerakhir.Value <> CInt(OldIntGTerakhir) Then
                        If mySQL.Trim = "" Then mySQL = "`gaji_terakhir`='" & TBoxGTerakhir.Value & "'" Else mySQL = mySQL & ",`gaji_terakhir`='" & TBoxGTerakhir.Value & "'"
                    End If
                    ' The supervisor name is written through the @penyelia parameter, which is
                    ' bound further down whether or not this column is part of the update.
                    If TBoxPenyelia.Text <> OldStrPenyelia Then
                        If mySQL.Trim = "" Then mySQL = "`penyelia`=@penyelia" Else mySQL = mySQL & ",`penyelia`=@penyelia"
                    End If
                    ' STE is compared with OldStrAlasan and written to `alasan`, the same column
                    ' STE fills in the INSERT.
                    If STE <> OldStrAlasan Then
                        If mySQL.Trim = "" Then mySQL = "`alasan`='" & STE & "'" Else mySQL = mySQL & ",`alasan`='" & STE & "'"
                    End If
                    ' The five KS target values are whole numbers, each compared with its
                    ' CInt-converted old value.
                    If TBoxKT1.Value <> CInt(OldIntKSK1) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Target1`='" & TBoxKT1.Value & "'" Else mySQL = mySQL & ",`KS_Target1`='" & TBoxKT1.Value & "'"
                    End If
                    If TBoxKT2.Value <> CInt(OldIntKSK2) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Target2`='" & TBoxKT2.Value & "'" Else mySQL = mySQL & ",`KS_Target2`='" & TBoxKT2.Value & "'"
                    End If
                    If TBoxKT3.Value <> CInt(OldIntKSK3) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Target3`='" & TBoxKT3.Value & "'" Else mySQL = mySQL & ",`KS_Target3`='" & TBoxKT3.Value & "'"
                    End If
                    If TBoxKT4.Value <> CInt(OldIntKSK4) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Target4`='" & TBoxKT4.Value & "'" Else mySQL = mySQL & ",`KS_Target4`='" & TBoxKT4.Value & "'"
                    End If
                    If TBoxKT5.Value <> CInt(OldIntKSK5) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Target5`='" & TBoxKT5.Value & "'" Else mySQL = mySQL & ",`KS_Target5`='" & TBoxKT5.Value & "'"
                    End If
                    ' Totals are compared directly with the old decimal and not passed through
                    ' CInt, so a fractional change such as 3.5 to 3.75 still produces an
                    ' assignment.
                    If TBoxKT6.Value <> OldDecKSTot Then
                        If mySQL.Trim = "" Then mySQL = "`KS_NilTot`='" & Convert.ToString(TBoxKT6.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`KS_NilTot`='" & Convert.ToString(TBoxKT6.Value, CultureInfo.InvariantCulture) & "'"
                    End If

                    ' The five KS realisation values follow the same whole-number comparison as
                    ' the targets.
                    If TBoxKR1.Value <> CInt(OldIntKSR1) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Real1`='" & TBoxKR1.Value & "'" Else mySQL = mySQL & ",`KS_Real1`='" & TBoxKR1.Value & "'"
                    End If
                    If TBoxKR2.Value <> CInt(OldIntKSR2) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Real2`='" & TBoxKR2.Value & "'" Else mySQL = mySQL & ",`KS_Real2`='" & TBoxKR2.Value & "'"
                    End If
                    If TBoxKR3.Value <> CInt(OldIntKSR3) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Real3`='" & TBoxKR3.Value & "'" Else mySQL = mySQL & ",`KS_Real3`='" & TBoxKR3.Value & "'"
                    End If
                    If TBoxKR4.Value <> CInt(OldIntKSR4) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Real4`='" & TBoxKR4.Value & "'" Else mySQL = mySQL & ",`KS_Real4`='" & TBoxKR4.Value & "'"
                    End If
                    If TBoxKR5.Value <> CInt(OldIntKSR5) Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Real5`='" & TBoxKR5.Value & "'" Else mySQL = mySQL & ",`KS_Real5`='" & TBoxKR5.Value & "'"
                    End If

                    ' KS_Nil1 to KS_Nil5 are decimal scores: the comparison is done without CInt
                    ' and the value is written in invariant format, like the totals.
                    If TBoxKN1.Value <> OldDecKSN1 Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Nil1`='" & Convert.ToString(TBoxKN1.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`KS_Nil1`='" & Convert.ToString(TBoxKN1.Value, CultureInfo.InvariantCulture) & "'"
                    End If
                    If TBoxKN2.Value <> OldDecKSN2 Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Nil2`='" & Convert.ToString(TBoxKN2.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`KS_Nil2`='" & Convert.ToString(TBoxKN2.Value, CultureInfo.InvariantCulture) & "'"
                    End If
                    If TBoxKN3.Value <> OldDecKSN3 Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Nil3`='" & Convert.ToString(TBoxKN3.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`KS_Nil3`='" & Convert.ToString(TBoxKN3.Value, CultureInfo.InvariantCulture) & "'"
                    End If
                    If TBoxKN4.Value <> OldDecKSN4 Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Nil4`='" & Convert.ToString(TBoxKN4.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`KS_Nil4`='" & Convert.ToString(TBoxKN4.Value, CultureInfo.InvariantCulture) & "'"
                    End If
                    If TBoxKN5.Value <> OldDecKSN5 Then
                        If mySQL.Trim = "" Then mySQL = "`KS_Nil5`='" & Convert.ToString(TBoxKN5.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`KS_Nil5`='" & Convert.ToString(TBoxKN5.Value, CultureInfo.InvariantCulture) & "'"
                    End If

                    ' These three KN numbers are whole numbers compared through CInt.
                    If TBoxKSN1.Value <> CInt(OldIntKN1) Then
                        If mySQL.Trim = "" Then mySQL = "`KN_Har`='" & TBoxKSN1.Value & "'" Else mySQL = mySQL & ",`KN_Har`='" & TBoxKSN1.Value & "'"
                    End If

                    If TBoxKSN2.Value <> CInt(OldIntKN2) Then
                        If mySQL.Trim = "" Then mySQL = "`KN_Mgg`='" & TBoxKSN2.Value & "'" Else mySQL = mySQL & ",`KN_Mgg`='" & TBoxKSN2.Value & "'"
                    End If

                    If TBoxKSN3.Value <> CInt(OldIntKN3) Then
                        If mySQL.Trim = "" Then mySQL = "`KN_Bln`='" & TBoxKSN3.Value & "'" Else mySQL = mySQL & ",`KN_Bln`='" & TBoxKSN3.Value & "'"
                    End If

                    ' Remark texts are compared as strings with their Old* values and written only
                    ' through parameters, so the update text contains just the placeholder.
                    If TBoxKSN11.Text <> OldStrKN1 Then
                        If mySQL.Trim = "" Then mySQL = "`KN_Hark`=@ksn11" Else mySQL = mySQL & ",`KN_Hark`=@ksn11"
                    End If
                    If TBoxKSN21.Text <> OldStrKN2 Then
                        If mySQL.Trim = "" Then mySQL = "`KN_Mggk`=@ksn21" Else mySQL = mySQL & ",`KN_Mggk`=@ksn21"
                    End If
                    If TBoxKSN31.Text <> OldStrKN3 Then
                        If mySQL.Trim = "" Then mySQL = "`KN_Blnk`=@ksn31" Else mySQL = mySQL & ",`KN_Blnk`=@ksn31"
                    End If
                    ' The KN total is compared as a decimal, like the other totals.
                    If TBoxKSN5.Value <> OldDecKNTot Then
                        If mySQL.Trim = "" Then mySQL = "`KN_NilTot`='" & Convert.ToString(TBoxKSN5.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`KN_NilTot`='" & Convert.ToString(TBoxKSN5.Value, CultureInfo.InvariantCulture) & "'"
                    End If

                    ' The five T scores are whole numbers compared through CInt.
                    If TBoxT1.Value <> CInt(OldIntT1) Then
                        If mySQL.Trim = "" Then mySQL = "`T_1`='" & TBoxT1.Value & "'" Else mySQL = mySQL & ",`T_1`='" & TBoxT1.Value & "'"
                    End If
                    If TBoxT2.Value <> CInt(OldIntT2) Then
                        If mySQL.Trim = "" Then mySQL = "`T_2`='" & TBoxT2.Value & "'" Else mySQL = mySQL & ",`T_2`='" & TBoxT2.Value & "'"
                    End If
                    If TBoxT3.Value <> CInt(OldIntT3) Then
                        If mySQL.Trim = "" Then mySQL = "`T_3`='" & TBoxT3.Value & "'" Else mySQL = mySQL & ",`T_3`='" & TBoxT3.Value & "'"
                    End If
                    If TBoxT4.Value <> CInt(OldIntT4) Then
                        If mySQL.Trim = "" Then mySQL = "`T_4`='" & TBoxT4.Value & "'" Else mySQL = mySQL & ",`T_4`='" & TBoxT4.Value & "'"
                    End If
                    If TBoxT5.Value <> CInt(OldIntT5) Then
                        If mySQL.Trim = "" Then mySQL = "`T_5`='" & TBoxT5.Value & "'" Else mySQL = mySQL & ",`T_5`='" & TBoxT5.Value & "'"
                    End If
                    If TBoxT7.Value <> OldDecTTot Then
                        If mySQL.Trim = "" Then mySQL = "`T_NilTot`='" & Convert.ToString(TBoxT7.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`T_NilTot`='" & Convert.ToString(TBoxT7.Value, CultureInfo.InvariantCulture) & "'"
                    End If

                    ' The T remarks @t11 to @t51 follow the same text comparison as the KN
                    ' remarks.
                    If TBoxT11.Text <> OldStrT1 Then
                        If mySQL.Trim = "" Then mySQL = "`T_1k`=@t11" Else mySQL = mySQL & ",`T_1k`=@t11"
                    End If
                    If TBoxT21.Text <> OldStrT2 Then
                        If mySQL.Trim = "" Then mySQL = "`T_2k`=@t21" Else mySQL = mySQL & ",`T_2k`=@t21"
                    End If
                    If TBoxT31.Text <> OldStrT3 Then
                        If mySQL.Trim = "" Then mySQL = "`T_3k`=@t31" Else mySQL = mySQL & ",`T_3k`=@t31"
                    End If
                    If TBoxT41.Text <> OldStrT4 Then
                        If mySQL.Trim = "" Then mySQL = "`T_4k`=@t41" Else mySQL = mySQL & ",`T_4k`=@t41"
                    End If
                    If TBoxT51.Text <> OldStrT5 Then
                        If mySQL.Trim = "" Then mySQL = "`T_5k`=@t51" Else mySQL = mySQL & ",`T_5k`=@t51"
                    End If

                    If TBoxI1.Value <> CInt(OldIntI1) Then
                        If mySQL.Trim = "" Then mySQL = "`I_1`='" & TBoxI1.Value & "'" Else mySQL = mySQL & ",`I_1`='" & TBoxI1.Value & "'"
                    End If
                    If TBoxI2.Value <> CInt(OldIntI2) Then
                        If mySQL.Trim = "" Then mySQL = "`I_2`='" & TBoxI2.Value & "'" Else mySQL = mySQL & ",`I_2`='" & TBoxI2.Value & "'"
                    End If
                    If TBoxI3.Value <> CInt(OldIntI3) Then
                        If mySQL.Trim = "" Then mySQL = "`I_3`='" & TBoxI3.Value & "'" Else mySQL = mySQL & ",`I_3`='" & TBoxI3.Value & "'"
                    End If
                    If TBoxI4.Value <> CInt(OldIntI4) Then
                        If mySQL.Trim = "" Then mySQL = "`I_4`='" & TBoxI4.Value & "'" Else mySQL = mySQL & ",`I_4`='" & TBoxI4.Value & "'"
                    End If
                    If TBoxI6.Value <> OldDecITot Then
                        If mySQL.Trim = "" Then mySQL = "`I_NilTot`='" & Convert.ToString(TBoxI6.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`I_NilTot`='" & Convert.ToString(TBoxI6.Value, CultureInfo.InvariantCulture) & "'"
                    End If

                    If TBoxI11.Text <> OldStrI1 Then
                        If mySQL.Trim = "" Then mySQL = "`I_1k`=@i11" Else mySQL = mySQL & ",`I_1k`=@i11"
                    End If
                    If TBoxI21.Text <> OldStrI2 Then
                        If mySQL.Trim = "" Then mySQL = "`I_2k`=@i21" Else mySQL = mySQL & ",`I_2k`=@i21"
                    End If
                    If TBoxI31.Text <> OldStrI3 Then
                        If mySQL.Trim = "" Then mySQL = "`I_3k`=@i31" Else mySQL = mySQL & ",`I_3k`=@i31"
                    End If
                    If TBoxI41.Text <> OldStrI4 Then
                        If mySQL.Trim = "" Then mySQL = "`I_4k`=@i41" Else mySQL = mySQL & ",`I_4k`=@i41"
                    End If

                    ' The three PS scores are whole numbers compared through CInt.
                    If TBoxPS1.Value <> CInt(OldIntPS1) Then
                        If mySQL.Trim = "" Then mySQL = "`PS_1`='" & TBoxPS1.Value & "'" Else mySQL = mySQL & ",`PS_1`='" & TBoxPS1.Value & "'"
                    End If
                    If TBoxPS2.Value <> CInt(OldIntPS2) Then
                        If mySQL.Trim = "" Then mySQL = "`PS_2`='" & TBoxPS2.Value & "'" Else mySQL = mySQL & ",`PS_2`='" & TBoxPS2.Value & "'"
                    End If
                    If TBoxPS3.Value <> CInt(OldIntPS3) Then
                        If mySQL.Trim = "" Then mySQL = "`PS_3`='" & TBoxPS3.Value & "'" Else mySQL = mySQL & ",`PS_3`='" & TBoxPS3.Value & "'"
                    End If
                    If TBoxPS5.Value <> OldDecPSTot Then
                        If mySQL.Trim = "" Then mySQL = "`PS_NilTot`='" & Convert.ToString(TBoxPS5.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`PS_NilTot`='" & Convert.ToString(TBoxPS5.Value, CultureInfo.InvariantCulture) & "'"
                    End If

                    ' The PS remarks @ps11 to @ps31 are compared as text and written through
                    ' parameters.
                    If TBoxPS11.Text <> OldStrPS1 Then
                        If mySQL.Trim = "" Then mySQL = "`PS_1k`=@ps11" Else mySQL = mySQL & ",`PS_1k`=@ps11"
                    End If
                    If TBoxPS21.Text <> OldStrPS2 Then
                        If mySQL.Trim = "" Then mySQL = "`PS_2k`=@ps21" Else mySQL = mySQL & ",`PS_2k`=@ps21"
                    End If
                    If TBoxPS31.Text <> OldStrPS3 Then
                        If mySQL.Trim = "" Then mySQL = "`PS_3k`=@ps31" Else mySQL = mySQL & ",`PS_3k`=@ps31"
                    End If

                    ' The two PN scores are whole numbers compared through CInt.
                    If TBoxPN1.Value <> CInt(OldIntPN1) Then
                        If mySQL.Trim = "" Then mySQL = "`PN_1`='" & TBoxPN1.Value & "'" Else mySQL = mySQL & ",`PN_1`='" & TBoxPN1.Value & "'"
                    End If
                    If TBoxPN2.Value <> CInt(OldIntPN2) Then
                        If mySQL.Trim = "" Then mySQL = "`PN_2`='" & TBoxPN2.Value & "'" Else mySQL = mySQL & ",`PN_2`='" & TBoxPN2.Value & "'"
                    End If
                    If TBoxPN4.Value <> OldDecPNTot Then
                        If mySQL.Trim = "" Then mySQL = "`PN_NilTot`='" & Convert.ToString(TBoxPN4.Value, CultureInfo.InvariantCulture) & "'" Else mySQL = mySQL & ",`PN_NilTot`='" & Convert.ToString(TBoxPN4.Value, CultureInfo.InvariantCulture) & "'"
                    End If

                    ' The PN remarks @pn11 and @pn21 are compared as text and written through
                    ' parameters.
                    If TBoxPN11.Text <> OldStrPN1 Then
                        If mySQL.Trim = "" Then mySQL = "`PN_1k`=@pn11" Else mySQL = mySQL & ",`PN_1k`=@pn11"
                    End If
                    If TBoxPN21.Text <> OldStrPN2 Then
                        If mySQL.Trim = "" Then mySQL = "`PN_2k`=@pn21" Else mySQL = mySQL & ",`PN_2k`=@pn21"
                    End If

                    ' The position code from the R1 buttons is compared with OldStrRPosisi and
                    ' written to `R_Posisi`, matching the INSERT.
                    If StrAlasan <> OldStrRPosisi Then
                        If mySQL.Trim = "" Then mySQL = "`R_Posisi`='" & StrAlasan & "'" Else mySQL = mySQL & ",`R_Posisi`='" & StrAlasan & "'"
                    End If
                    If TBoxR11.Text <> OldStrPromosi Then
                        If mySQL.Trim = "" Then mySQL = "`R_promisi_ke`=@r11" Else mySQL = mySQL & ",`R_promisi_ke`=@r11"
                    End If
                    If TBoxR12.Text <> OldStrPindah Then
                        If mySQL.Trim = "" Then mySQL = "`R_pindah_ke`=@r12" Else mySQL = mySQL & ",`R_pindah_ke`=@r12"
                    End If
                    ' The recommended salary is a whole number compared through CInt.
                    If TBoxR2.Value <> CInt(OldIntRGaji) Then
                        If mySQL.Trim = "" Then mySQL = "`R_Gaji`='" & TBoxR2.Value & "'" Else mySQL = mySQL & ",`R_Gaji`='" & TBoxR2.Value & "'"
                    End If
                    If TBoxR3.Text <> OldStrLatih Then
                        If mySQL.Trim = "" Then mySQL = "`R_pelatihan`=@r3" Else mySQL = mySQL & ",`R_pelatihan`=@r3"
                    End If
                    If TBoxR4.Text <> OldStrLain Then
                        If mySQL.Trim = "" Then mySQL = "`R_lain`=@r4" Else mySQL = mySQL & ",`R_lain`=@r4"
                    End If
                    ' The discussion date is compared as a yyyyMMdd string, like the other dates.
                    If DTPR5.Value.ToString("yyyyMMdd") <> OldDtDiskusi.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then mySQL = "`R_dtdiskusi`='" & StrTgl2 & "'" Else mySQL = mySQL & ",`R_dtdiskusi`='" & StrTgl2 & "'"
                    End If
                    ' If no field differs from its old value, mySQL stays empty and no UPDATE is
                    ' built at all.
                    If mySQL.Trim <> "" Then
                        ' The user and group audit columns are put in front only when there is at
                        ' least one real change. For example, if only the supervisor changed, the
                        ' SET list becomes `user_update`=@usr,`grpu`=@grp,`penyelia`=@penyelia.
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        ' The row is located by the old evaluation date. When the date itself was
                        ' edited, the statement finds the original row and moves it to the new
                        ' date through the `dt_evaluasi` assignment.
                        mySQL = "UPDATE `trhsekfa` SET " & mySQL & " WHERE `branch`=@branch AND `nik`=@nik" & _
                        " AND `dt_evaluasi`='" & OldDtEvl.ToString("yyyyMMdd") & "'"
                    End If
                End If
                ' This guard only matters for the update path, where nothing changed leaves the
                ' text empty. The INSERT text is never empty.
                If mySQL <> "" Then
                    ' One parameter set is bound for both the INSERT and the UPDATE, so every
                    ' placeholder either statement can contain has a value. This includes the
                    ' department, position and section codes, which only the INSERT text contains.
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@penyelia", TBoxPenyelia.Text)
                    myCommand.Parameters.AddWithValue("@nik", StrNik)
                    myCommand.Parameters.AddWithValue("@dep", StrDep)
                    myCommand.Parameters.AddWithValue("@jab", StrJab)
                    myCommand.Parameters.AddWithValue("@bag", StrBag)
                    myCommand.Parameters.AddWithValue("@ksn11", TBoxKSN11.Text)
                    myCommand.Parameters.AddWithValue("@ksn21", TBoxKSN21.Text)
                    myCommand.Parameters.AddWithValue("@ksn31", TBoxKSN31.Text)
                    myCommand.Parameters.AddWithValue("@t11", TBoxT11.Text)
                    myCommand.Parameters.AddWithValue("@t21", TBoxT21.Text)
                    myCommand.Parameters.AddWithValue("@t31", TBoxT31.Text)
                    myCommand.Parameters.AddWithValue("@t41", TBoxT41.Text)
                    myCommand.Parameters.AddWithValue("@t51", TBoxT51.Text)
                    myCommand.Parameters.AddWithValue("@i11", TBoxI11.Text)
                    myCommand.Parameters.AddWithValue("@i21", TBoxI21.Text)
                    myCommand.Parameters.AddWithValue("@i31", TBoxI31.Text)
                    myCommand.Parameters.AddWithValue("@i41", TBoxI41.Text)
                    myCommand.Parameters.AddWithValue("@ps11", TBoxPS11.Text)
                    myCommand.Parameters.AddWithValue("@ps21", TBoxPS21.Text)
                    myCommand.Parameters.AddWithValue("@ps31", TBoxPS31.Text)
                    myCommand.Parameters.AddWithValue("@pn11", TBoxPN11.Text)
                    myCommand.Parameters.AddWithValue("@pn21", TBoxPN21.Text)
                    myCommand.Parameters.AddWithValue("@r11", TBoxR11.Text)
                    myCommand.Parameters.AddWithValue("@r12", TBoxR12.Text)
                    myCommand.Parameters.AddWithValue("@r3", TBoxR3.Text)
                    myCommand.Parameters.AddWithValue("@r4", TBoxR4.Text)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            Dim StrJudul As String = ""
            ' The success message is shown even when the update path found no changes and executed
            ' nothing.
            If strstat = "D" Then
                MessageBox.Show("Evaluasi Kinerja " & TBoxNama.Text & " tanggal " & DTPTgl.Text & " telah dihapus ")
            Else
                MessageBox.Show("Evaluasi Kinerja " & TBoxNama.Text & " tanggal " & DTPTgl.Text & "  telah disimpan ")
            End If
        Catch ex As Exception
            ' Any failure, from opening the connection to executing the statement, is shown here.
            ' Setting ErrInput keeps the form's contents for another attempt.
            MessageBox.Show("Error code: " & ex.Message)
            ErrInput = True
        End Try
        ' Closing after the Try block means the connection is closed both after success and after
        ' a caught error.
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Clears the form only when the save got past validation without an error, so entered
        ' values are kept for a retry.
        If Not ErrInput Then PClear()
    End Sub

#End Region
End Class
