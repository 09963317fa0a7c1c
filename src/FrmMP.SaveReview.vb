' Saves or deletes one row of the trhsmpfa table, keyed by the branch in strgbra and the NIK typed
' on the form, all from the single routine PSaved. It first validates the form. It then turns the
' two date pickers and the radio choice into the values the table stores, and opens the connection
' mycn. A delete removes the row by branch and NIK, an insert sends every form value, and an
' update compares each control with its matching Old field and writes only the columns whose value
' differs. The SQL text and command are kept in mySQL and myCommand, which live beyond one call,
' so the routine empties mySQL before building each statement.
Imports MySql.Data.MySqlClient
Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strstat "D" deletes the record for the current branch and NIK. Any other value saves it:
    ''' boobaru chooses between inserting every column and updating only the changed ones. The
    ''' success message and PClear follow whichever path runs; after a caught error the form keeps
    ''' its input.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        ' The wait cursor is set first, and each of the three exits below sets Cursors.Default
        ' again: the validation exit, the catch block and the success path.
        Me.Cursor = Cursors.WaitCursor
        ' noerr becomes True when a validation check fails, so despite its name a True value means
        ' the save must stop. Both checks run before it is tested, so the NIK and salary errors
        ' can appear together.
        Dim noerr As Boolean = False
        Dim vBranchCode As New ObteNiaTra
        Dim vDtnil As String
        Dim vstr As String
        Dim vDtberhenti As String

        ' The trimmed NIK in vstr is the key used by all three statements, so spaces typed around
        ' it never reach a WHERE clause or the inserted row. A box holding only spaces counts as
        ' empty and is rejected.
        vstr = TBoxNik.Text.Trim
        If vstr = "" Then
            ' The error provider only marks the box here; the save stops later at the noerr test,
            ' so the salary check below still runs on the same click.
            ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
            noerr = True
        End If
        ' The salary is required only when RBtn1 is checked. For example, a TBoxGaji value of 0 is
        ' flagged with RBtn1 checked, while the same 0 with RBtn2 checked passes and is saved.
        If RBtn1.Checked And TBoxGaji.Value <= 0 Then
            ErrProv.SetError(TBoxGaji, "Gaji tidak boleh kosong")
            noerr = True
        End If

        ' This exit returns before mycn is opened, so there is no connection to close; only the
        ' cursor needs restoring.
        If noerr = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' mySQL keeps its text from earlier calls, so it is emptied before any statement is built.
        mySQL = ""
        Dim wstr As String
        Dim wjenis As String = ""

        ' Both pickers become eight-digit strings of year, month and day with no separators, and
        ' that is the form the dt_nilai and dt_berhenti parameters carry. The time of day is
        ' dropped.
        vDtnil = DTPTgl.Value.ToString("yyyyMMdd")
        vDtberhenti = Dtp3.Value.ToString("yyyyMMdd")
        ' wjenis is "1" for RBtn1 and "2" for RBtn2, and it stays empty when neither is checked.
        ' RBtn2 is tested last, so if both ever read as checked the stored value is "2". The
        ' update path compares this same string with Oldstrjenis.
        If RBtn1.Checked Then
            wjenis = "1"
        End If
        If RBtn2.Checked Then
            wjenis = "2"
        End If

        Try
            ' The connection is opened inside the Try, so a failed open is reported by the catch
            ' block like any other database error and the form keeps its input.
            mycn.Open()
            mySQL = ""
            ' sqlParams collects the parameters for the insert or the update and is attached to
            ' the command only once the SQL text is final. The delete path adds its two parameters
            ' straight to its own command and never uses this list.
            Dim sqlParams As New List(Of MySqlParameter)

            If strstat = "D" Then 'DELETE RECORD
                ' The delete matches on branch and NIK only. The row count returned by
                ' ExecuteNonQuery is not checked, so the success message appears even when no row
                ' matched.
                mySQL = "DELETE FROM trhsmpfa WHERE `branch`=@p_branch AND `nik`=@p_nik"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@p_branch", strgbra)
                myCommand.Parameters.AddWithValue("@p_nik", vstr)
                myCommand.ExecuteNonQuery()

            Else 'Save Record

                ' The update builder below decides whether to write a leading comma by testing
                ' whether mySQL is empty, so it must start empty here.
                mySQL = ""
                If boobaru Then 'INSERT RECORD
                    ' The column list names 72 columns, and the VALUES text built on the following
                    ' lines has one placeholder for each, in the same order. Adding a column means
                    ' touching three places: this list, the placeholder text and a sqlParams entry
                    ' with exactly the same name.
                    mySQL = "INSERT INTO trhsmpfa(`user_edit`,`grpe`,`branch`,`dt_nilai`,`nik`,`cd_dep`,`cd_jab`,`cd_bagian`,`rekomendasi`,`gaji`,`fasilitas`,`dt_berhenti`,`1Sakit`,`1Ijin`,`1Alpa`,`1Lambat`,`2Sakit`,`2Ijin`,`2Alpa`,`2Lambat`,`3Sakit`,`3Ijin`,`3Alpa`,`3Lambat`,`1A1`,`1A2`,`1A3`,`1A4`,`1A5`,`1A6`,`1A7`,`2A1`,`2A2`,`2A3`,`2A4`,`2A5`,`2A6`,`2A7`,`3A1`,`3A2`,`3A3`,`3A4`,`3A5`,`3A6`,`3A7`,`AP1`,`AP2`,`AP3`,`AP4`,`AP5`,`AP6`,`AP7`,`I_1`,`I_2`,`I_3`,`I_4`,`I_5`,`I_NilTot`,`I_1K`,`I_2K`,`I_3K`,`I_4K`,`I_5K`,`T1`,`T2`,`T3`,`T4`,`T_SASARAN`,`T_1K`,`T_2K`,`T_3K`,`T_4K`)"
                    ' The VALUES text is split across several statements only for length. The
                    ' pieces join into one comma-separated list, and only the last piece closes
                    ' the parenthesis.
                    mySQL = mySQL & " VALUES(@p_user_edit,@p_grpe,@p_branch,@p_dt_nilai,@p_nik,@p_cd_dep,@p_cd_jab,@p_cd_bagian,@p_rekomendasi," _
                                  & "@p_gaji,@p_fasilitas,@p_dt_berhenti,@p_1Sakit,@p_1Ijin,@p_1Alpa,@p_1Lambat," _
                                  & "@p_2Sakit,@p_2Ijin,@p_2Alpa,@p_2Lambat,@p_3Sakit,@p_3Ijin,@p_3Alpa,@p_3Lambat"
                    ' The four placeholder runs match the grid boxes by the second digit of each
                    ' box name: TBox11 to TBox71 feed 1A1 to 1A7, TBox12 to TBox72 feed 2A1 to
                    ' 2A7, TBox13 to TBox73 feed 3A1 to 3A7, and TBox14 to TBox74 feed AP1 to AP7.
                    mySQL = mySQL & ",@p_1A1,@p_1A2,@p_1A3,@p_1A4,@p_1A5,@p_1A6,@p_1A7"
                    mySQL = mySQL & ",@p_2A1,@p_2A2,@p_2A3,@p_2A4,@p_2A5,@p_2A6,@p_2A7"
                    mySQL = mySQL & ",@p_3A1,@p_3A2,@p_3A3,@p_3A4,@p_3A5,@p_3A6,@p_3A7"
                    mySQL = mySQL & ",@p_AP1,@p_AP2,@p_AP3,@p_AP4,@p_AP5,@p_AP6,@p_AP7"
                    mySQL = mySQL & ",@p_I_1,@p_I_2,@p_I_3,@p_I_4,@p_I_5,@p_I_NilTot,@p_I_1K"
                    mySQL = mySQL & ",@p_I_2K,@p_I_3K,@p_I_4K,@p_I_5K"
                    mySQL = mySQL & ",@p_T1,@p_T2,@p_T3,@p_T4,@p_T_SASARAN,@p_T_1K,@p_T_2K,@p_T_3K,@p_T_4K)"

                    ' A new row records strusr and strgrp in user_edit and grpe. The update path
                    ' writes the same two values to user_update and grpu instead.
                    sqlParams.Add(New MySqlParameter("@p_user_edit", strusr))
                    sqlParams.Add(New MySqlParameter("@p_grpe", strgrp))
                    sqlParams.Add(New MySqlParameter("@p_branch", strgbra))
                    ' Parameters are matched to placeholders by name, so these Add calls need not
                    ' follow the column order, but every name must match a placeholder exactly.
                    sqlParams.Add(New MySqlParameter("@p_dt_nilai", vDtnil))
                    sqlParams.Add(New MySqlParameter("@p_nik", vstr))
                    sqlParams.Add(New MySqlParameter("@p_cd_dep", Strdep))
                    sqlParams.Add(New MySqlParameter("@p_cd_jab", StrJab))
                    sqlParams.Add(New MySqlParameter("@p_cd_bagian", StrBag))
                    ' rekomendasi takes wjenis as it stands, so a form with neither radio button
                    ' checked inserts an empty string here.
                    sqlParams.Add(New MySqlParameter("@p_rekomendasi", wjenis))
                    sqlParams.Add(New MySqlParameter("@p_gaji", TBoxGaji.Value))
                    sqlParams.Add(New MySqlParameter("@p_fasilitas", TBoxFasilitas.Text))
                    ' The insert writes both picker dates every time, whether or not the user
                    ' touched the pickers.
                    sqlParams.Add(New MySqlParameter("@p_dt_berhenti", vDtberhenti))
                    ' On insert, as on update, a blank count or score box is sent as 0.
                    sqlParams.Add(New MySqlParameter("@p_1Sakit", IIf(TBoxS1.Text.Trim = "", 0, TBoxS1.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1Ijin", IIf(TBoxI1.Text.Trim = "", 0, TBoxI1.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1Alpa", IIf(TBoxA1.Text.Trim = "", 0, TBoxA1.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1Lambat", IIf(TBoxL1.Text.Trim = "", 0, TBoxL1.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2Sakit", IIf(TBoxS2.Text.Trim = "", 0, TBoxS2.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2Ijin", IIf(TBoxI2.Text.Trim = "", 0, TBoxI2.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2Alpa", IIf(TBoxA2.Text.Trim = "", 0, TBoxA2.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2Lambat", IIf(TBoxL2.Text.Trim = "", 0, TBoxL2.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3Sakit", IIf(TBoxS3.Text.Trim = "", 0, TBoxS3.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3Ijin", IIf(TBoxI3.Text.Trim = "", 0, TBoxI3.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3Alpa", IIf(TBoxA3.Text.Trim = "", 0, TBoxA3.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3Lambat", IIf(TBoxL3.Text.Trim = "", 0, TBoxL3.Text)))
                    ' Blank grid boxes fall under the same IIf rule as the attendance counts and
                    ' are sent as 0.
                    sqlParams.Add(New MySqlParameter("@p_1A1", IIf(TBox11.Text.Trim = "", 0, TBox11.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1A2", IIf(TBox21.Text.Trim = "", 0, TBox21.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1A3", IIf(TBox31.Text.Trim = "", 0, TBox31.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1A4", IIf(TBox41.Text.Trim = "", 0, TBox41.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1A5", IIf(TBox51.Text.Trim = "", 0, TBox51.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1A6", IIf(TBox61.Text.Trim = "", 0, TBox61.Text)))
                    sqlParams.Add(New MySqlParameter("@p_1A7", IIf(TBox71.Text.Trim = "", 0, TBox71.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2A1", IIf(TBox12.Text.Trim = "", 0, TBox12.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2A2", IIf(TBox22.Text.Trim = "", 0, TBox22.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2A3", IIf(TBox32.Text.Trim = "", 0, TBox32.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2A4", IIf(TBox42.Text.Trim = "", 0, TBox42.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2A5", IIf(TBox52.Text.Trim = "", 0, TBox52.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2A6", IIf(TBox62.Text.Trim = "", 0, TBox62.Text)))
                    sqlParams.Add(New MySqlParameter("@p_2A7", IIf(TBox72.Text.Trim = "", 0, TBox72.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3A1", IIf(TBox13.Text.Trim = "", 0, TBox13.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3A2", IIf(TBox23.Text.Trim = "", 0, TBox23.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3A3", IIf(TBox33.Text.Trim = "", 0, TBox33.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3A4", IIf(TBox43.Text.Trim = "", 0, TBox43.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3A5", IIf(TBox53.Text.Trim = "", 0, TBox53.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3A6", IIf(TBox63.Text.Trim = "", 0, TBox63.Text)))
                    sqlParams.Add(New MySqlParameter("@p_3A7", IIf(TBox73.Text.Trim = "", 0, TBox73.Text)))
                    ' The AP boxes and the K text boxes further down are sent exactly as typed,
                    ' with no blank-to-zero rule, so an empty box sends an empty string.
                    sqlParams.Add(New MySqlParameter("@p_AP1", TBox14.Text))
                    sqlParams.Add(New MySqlParameter("@p_AP2", TBox24.Text))
                    sqlParams.Add(New MySqlParameter("@p_AP3", TBox34.Text))
                    sqlParams.Add(New MySqlParameter("@p_AP4", TBox44.Text))
                    sqlParams.Add(New MySqlParameter("@p_AP5", TBox54.Text))
                    sqlParams.Add(New MySqlParameter("@p_AP6", TBox64.Text))
                    sqlParams.Add(New MySqlParameter("@p_AP7", TBox74.Text))
                    sqlParams.Add(New MySqlParameter("@p_I_1", MTboxT1.Value))
                    sqlParams.Add(New MySqlParameter("@p_I_2", MTboxT2.Value))
                    sqlParams.Add(New MySqlParameter("@p_I_3", MTboxT3.Value))
                    sqlParams.Add(New MySqlParameter("@p_I_4", MTboxT4.Value))
                    sqlParams.Add(New MySqlParameter("@p_I_5", MTboxT5.Value))
                    sqlParams.Add(New MySqlParameter("@p_I_NilTot", MTboxT7.Value))
                    sqlParams.Add(New MySqlParameter("@p_I_1K", MTBoxT11.Text))
                    sqlParams.Add(New MySqlParameter("@p_I_2K", mTBoxT12.Text))
                    sqlParams.Add(New MySqlParameter("@p_I_3K", mTBoxT13.Text))
                    sqlParams.Add(New MySqlParameter("@p_I_4K", MTBoxT14.Text))
                    sqlParams.Add(New MySqlParameter("@p_I_5K", MTBoxT15.Text))
                    sqlParams.Add(New MySqlParameter("@p_T1", Mtbox1.Value))
                    sqlParams.Add(New MySqlParameter("@p_T2", Mtbox2.Value))
                    sqlParams.Add(New MySqlParameter("@p_T3", Mtbox3.Value))
                    sqlParams.Add(New MySqlParameter("@p_T4", Mtbox4.Value))
                    sqlParams.Add(New MySqlParameter("@p_T_SASARAN", Mtbox6.Value))
                    sqlParams.Add(New MySqlParameter("@p_T_1K", Mtbox11.Text))
                    sqlParams.Add(New MySqlParameter("@p_T_2K", Mtbox12.Text))
                    sqlParams.Add(New MySqlParameter("@p_T_3K", Mtbox13.Text))
                    sqlParams.Add(New MySqlParameter("@p_T_4K", Mtbox14.Text))

                Else 'UPDATE RECORD
                    'Update when changes
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
                        ' Every changed column follows this pattern. The first fragment is written
                        ' bare and later ones get a leading comma, and the parameter is added
                        ' inside the same If, so the SET text and sqlParams always name the same
                        ' columns. For example, if only gaji and AP3 differ, mySQL becomes
                        ' "`gaji`=@p_gaji,`AP3`=@p_AP3" and sqlParams holds just those two entries
                        ' until the audit and key parameters are added.
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_nilai`=@p_dt_nilai"
                        Else
                            mySQL = mySQL & ",`dt_nilai`=@p_dt_nilai"
                        End If
                        ' The date test above formats both sides to eight digits, so a picker that
                        ' differs from OldDtTgl only in its time of day leaves dt_nilai out of the
                        ' statement.
                        sqlParams.Add(New MySqlParameter("@p_dt_nilai", vDtnil))
                    End If

                    ' Because the derived string is compared, switching the radio button away and
                    ' back to its loaded choice before saving writes nothing.
                    If wjenis <> Oldstrjenis Then
                        If mySQL.Trim = "" Then
                            mySQL = "`rekomendasi`=@p_rekomendasi"
                        Else
                            mySQL = mySQL & ",`rekomendasi`=@p_rekomendasi"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_rekomendasi", wjenis))
                    End If

                    ' The salary is compared through the control's Value rather than its text, so
                    ' only a change in the number itself writes gaji.
                    If TBoxGaji.Value <> OldIntGaji Then
                        If mySQL.Trim = "" Then
                            mySQL = "`gaji`=@p_gaji"
                        Else
                            mySQL = mySQL & ",`gaji`=@p_gaji"
                        End If
                        ' The parameter takes the current Value, so a zero entered while RBtn2 is
                        ' checked is written as zero.
                        sqlParams.Add(New MySqlParameter("@p_gaji", TBoxGaji.Value))
                    End If

                    ' The facilities text is compared exactly and untrimmed, so adding or removing
                    ' only a trailing space still counts as a change and rewrites the column.
                    If TBoxFasilitas.Text <> OldstrFasilitas Then
                        If mySQL.Trim = "" Then
                            mySQL = "`fasilitas`=@p_fasilitas"
                        Else
                            mySQL = mySQL & ",`fasilitas`=@p_fasilitas"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_fasilitas", TBoxFasilitas.Text))
                    End If

                    ' Dtp3 is checked against OldDtTgl1 in the same eight-digit form, so only a
                    ' change of day, month or year writes dt_berhenti.
                    If Dtp3.Value.ToString("yyyyMMdd") <> OldDtTgl1.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_berhenti`=@p_dt_berhenti"
                        Else
                            mySQL = mySQL & ",`dt_berhenti`=@p_dt_berhenti"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_dt_berhenti", vDtberhenti))
                    End If

                    ' Attendance boxes compare their raw Text with the Old values, but the value
                    ' sent turns a blank box into 0. So a box loaded with "3" and cleared to empty
                    ' counts as changed and writes 0. A box whose only change is a surrounding
                    ' space also counts as changed and sends its untrimmed text.
                    If TBoxS1.Text <> OldIntS1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1Sakit`=@p_1Sakit"
                        Else
                            mySQL = mySQL & ",`1Sakit`=@p_1Sakit"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1Sakit", IIf(TBoxS1.Text.Trim = "", 0, TBoxS1.Text)))
                    End If
                    If TBoxI1.Text <> OldIntI1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1Ijin`=@p_1Ijin"
                        Else
                            mySQL = mySQL & ",`1Ijin`=@p_1Ijin"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1Ijin", IIf(TBoxI1.Text.Trim = "", 0, TBoxI1.Text)))
                    End If
                    ' Within each period the checks run Sakit, Ijin, Lambat, Alpa, unlike the
                    ' insert order. The order of the SET text follows the checks and does not
                    ' affect the result, because each column is assigned once.
                    If TBoxL1.Text <> OldIntL1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1Lambat`=@p_1Lambat"
                        Else
                            mySQL = mySQL & ",`1Lambat`=@p_1Lambat"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1Lambat", IIf(TBoxL1.Text.Trim = "", 0, TBoxL1.Text)))
                    End If
                    If TBoxA1.Text <> OldIntA1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1Alpa`=@p_1Alpa"
                        Else
                            mySQL = mySQL & ",`1Alpa`=@p_1Alpa"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1Alpa", IIf(TBoxA1.Text.Trim = "", 0, TBoxA1.Text)))
                    End If

                    ' The second period's boxes TBoxS2, TBoxI2, TBoxL2 and TBoxA2 use the same
                    ' compare-and-send rule against their own Old fields.
                    If TBoxS2.Text <> OldIntS2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2Sakit`=@p_2Sakit"
                        Else
                            mySQL = mySQL & ",`2Sakit`=@p_2Sakit"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2Sakit", IIf(TBoxS2.Text.Trim = "", 0, TBoxS2.Text)))
                    End If
                    If TBoxI2.Text <> OldIntI2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2Ijin`=@p_2Ijin"
                        Else
                            mySQL = mySQL & ",`2Ijin`=@p_2Ijin"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2Ijin", IIf(TBoxI2.Text.Trim = "", 0, TBoxI2.Text)))
                    End If
                    If TBoxL2.Text <> OldIntL2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2Lambat`=@p_2Lambat"
                        Else
                            mySQL = mySQL & ",`2Lambat`=@p_2Lambat"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2Lambat", IIf(TBoxL2.Text.Trim = "", 0, TBoxL2.Text)))
                    End If
                    If TBoxA2.Text <> OldIntA2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2Alpa`=@p_2Alpa"
                        Else
                            mySQL = mySQL & ",`2Alpa`=@p_2Alpa"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2Alpa", IIf(TBoxA2.Text.Trim = "", 0, TBoxA2.Text)))
                    End If

                    ' The third period's boxes follow the same rule and feed the columns that
                    ' start with 3.
                    If TBoxS3.Text <> OldIntS3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3Sakit`=@p_3Sakit"
                        Else
                            mySQL = mySQL & ",`3Sakit`=@p_3Sakit"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3Sakit", IIf(TBoxS3.Text.Trim = "", 0, TBoxS3.Text)))
                    End If
                    If TBoxI3.Text <> OldIntI3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3Ijin`=@p_3Ijin"
                        Else
                            mySQL = mySQL & ",`3Ijin`=@p_3Ijin"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3Ijin", IIf(TBoxI3.Text.Trim = "", 0, TBoxI3.Text)))
                    End If
                    If TBoxL3.Text <> OldIntL3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3Lambat`=@p_3Lambat"
                        Else
                            mySQL = mySQL & ",`3Lambat`=@p_3Lambat"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3Lambat", IIf(TBoxL3.Text.Trim = "", 0, TBoxL3.Text)))
                    End If
                    If TBoxA3.Text <> OldIntA3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3Alpa`=@p_3Alpa"
                        Else
                            mySQL = mySQL & ",`3Alpa`=@p_3Alpa"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3Alpa", IIf(TBoxA3.Text.Trim = "", 0, TBoxA3.Text)))
                    End If

                    ' The grid boxes are checked the same way. TBox11 to TBox71 are compared with
                    ' OldIntA11 to OldIntA17 for 1A1 to 1A7, and the first digit of each box name
                    ' gives the column number.
                    If TBox11.Text <> OldIntA11 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1A1`=@p_1A1"
                        Else
                            mySQL = mySQL & ",`1A1`=@p_1A1"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1A1", IIf(TBox11.Text.Trim = "", 0, TBox11.Text)))
                    End If
                    If TBox21.Text <> OldIntA12 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1A2`=@p_1A2"
                        Else
                            mySQL = mySQL & ",`1A2`=@p_1A2"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1A2", IIf(TBox21.Text.Trim = "", 0, TBox21.Text)))
                    End If
                    If TBox31.Text <> OldIntA13 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1A3`=@p_1A3"
                        Else
                            mySQL = mySQL & ",`1A3`=@p_1A3"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1A3", IIf(TBox31.Text.Trim = "", 0, TBox31.Text)))
                    End If
                    If TBox41.Text <> OldIntA14 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1A4`=@p_1A4"
                        Else
                            mySQL = mySQL & ",`1A4`=@p_1A4"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1A4", IIf(TBox41.Text.Trim = "", 0, TBox41.Text)))
                    End If
                    If TBox51.Text <> OldIntA15 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1A5`=@p_1A5"
                        Else
                            mySQL = mySQL & ",`1A5`=@p_1A5"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1A5", IIf(TBox51.Text.Trim = "", 0, TBox51.Text)))
                    End If
                    If TBox61.Text <> OldIntA16 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1A6`=@p_1A6"
                        Else
                            mySQL = mySQL & ",`1A6`=@p_1A6"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1A6", IIf(TBox61.Text.Trim = "", 0, TBox61.Text)))
                    End If
                    If TBox71.Text <> OldIntA17 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`1A7`=@p_1A7"
                        Else
                            mySQL = mySQL & ",`1A7`=@p_1A7"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_1A7", IIf(TBox71.Text.Trim = "", 0, TBox71.Text)))
                    End If

                    ' The second grid column, TBox12 to TBox72, is compared with OldIntA21 to
                    ' OldIntA27 and feeds 2A1 to 2A7.
                    If TBox12.Text <> OldIntA21 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2A1`=@p_2A1"
                        Else
                            mySQL = mySQL & ",`2A1`=@p_2A1"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2A1", IIf(TBox12.Text.Trim = "", 0, TBox12.Text)))
                    End If
                    If TBox22.Text <> OldIntA22 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2A2`=@p_2A2"
                        Else
                            mySQL = mySQL & ",`2A2`=@p_2A2"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2A2", IIf(TBox22.Text.Trim = "", 0, TBox22.Text)))
                    End If
                    If TBox32.Text <> OldIntA23 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2A3`=@p_2A3"
                        Else
                            mySQL = mySQL & ",`2A3`=@p_2A3"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2A3", IIf(TBox32.Text.Trim = "", 0, TBox32.Text)))
                    End If
                    If TBox42.Text <> OldIntA24 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2A4`=@p_2A4"
                        Else
                            mySQL = mySQL & ",`2A4`=@p_2A4"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2A4", IIf(TBox42.Text.Trim = "", 0, TBox42.Text)))
                    End If
                    If TBox52.Text <> OldIntA25 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2A5`=@p_2A5"
                        Else
                            mySQL = mySQL & ",`2A5`=@p_2A5"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2A5", IIf(TBox52.Text.Trim = "", 0, TBox52.Text)))
                    End If
                    If TBox62.Text <> OldIntA26 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2A6`=@p_2A6"
                        Else
                            mySQL = mySQL & ",`2A6`=@p_2A6"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2A6", IIf(TBox62.Text.Trim = "", 0, TBox62.Text)))
                    End If
                    If TBox72.Text <> OldIntA27 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`2A7`=@p_2A7"
                        Else
                            mySQL = mySQL & ",`2A7`=@p_2A7"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_2A7", IIf(TBox72.Text.Trim = "", 0, TBox72.Text)))
                    End If

                    ' The third grid column, TBox13 to TBox73, is compared with OldIntA31 to
                    ' OldIntA37 and feeds 3A1 to 3A7.
                    If TBox13.Text <> OldIntA31 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3A1`=@p_3A1"
                        Else
                            mySQL = mySQL & ",`3A1`=@p_3A1"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3A1", IIf(TBox13.Text.Trim = "", 0, TBox13.Text)))
                    End If

                    If TBox23.Text <> OldIntA32 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3A2`=@p_3A2"
                        Else
                            mySQL = mySQL & ",`3A2`=@p_3A2"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3A2", IIf(TBox23.Text.Trim = "", 0, TBox23.Text)))
                    End If

                    If TBox33.Text <> OldIntA33 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3A3`=@p_3A3"
                        Else
                            mySQL = mySQL & ",`3A3`=@p_3A3"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3A3", IIf(TBox33.Text.Trim = "", 0, TBox33.Text)))
                    End If
                    If TBox43.Text <> OldIntA34 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3A4`=@p_3A4"
                        Else
                            mySQL = mySQL & ",`3A4`=@p_3A4"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3A4", IIf(TBox43.Text.Trim = "", 0, TBox43.Text)))
                    End If
                    If TBox53.Text <> OldIntA35 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3A5`=@p_3A5"
                        Else
                            mySQL = mySQL & ",`3A5`=@p_3A5"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3A5", IIf(TBox53.Text.Trim = "", 0, TBox53.Text)))
                    End If
                    If TBox63.Text <> OldIntA36 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3A6`=@p_3A6"
                        Else
                            mySQL = mySQL & ",`3A6`=@p_3A6"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3A6", IIf(TBox63.Text.Trim = "", 0, TBox63.Text)))
                    End If
                    If TBox73.Text <> OldIntA37 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`3A7`=@p_3A7"
                        Else
                            mySQL = mySQL & ",`3A7`=@p_3A7"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_3A7", IIf(TBox73.Text.Trim = "", 0, TBox73.Text)))
                    End If

                    ' The AP boxes compare and send raw text, as the insert does, so a cleared box
                    ' writes an empty string rather than 0.
                    If TBox14.Text <> OldStrAP1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`AP1`=@p_AP1"
                        Else
                            mySQL = mySQL & ",`AP1`=@p_AP1"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_AP1", TBox14.Text))
                    End If
                    If TBox24.Text <> OldStrAP2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`AP2`=@p_AP2"
                        Else
                            mySQL = mySQL & ",`AP2`=@p_AP2"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_AP2", TBox24.Text))
                    End If
                    If TBox34.Text <> OldStrAP3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`AP3`=@p_AP3"
                        Else
                            mySQL = mySQL & ",`AP3`=@p_AP3"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_AP3", TBox34.Text))
                    End If
                    If TBox44.Text <> OldStrAP4 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`AP4`=@p_AP4"
                        Else
                            mySQL = mySQL & ",`AP4`=@p_AP4"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_AP4", TBox44.Text))
                    End If
                    If TBox54.Text <> OldStrAP5 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`AP5`=@p_AP5"
                        Else
                            mySQL = mySQL & ",`AP5`=@p_AP5"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_AP5", TBox54.Text))
                    End If
                    If TBox64.Text <> OldStrAP6 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`AP6`=@p_AP6"
                        Else
                            mySQL = mySQL & ",`AP6`=@p_AP6"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_AP6", TBox64.Text))
                    End If
                    If TBox74.Text <> OldStrAP7 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`AP7`=@p_AP7"
                        Else
                            mySQL = mySQL & ",`AP7`=@p_AP7"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_AP7", TBox74.Text))
                    End If
                    If MTboxT1.Value <> OldIntMI1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_1`=@p_I_1"
                        Else
                            mySQL = mySQL & ",`I_1`=@p_I_1"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_1", MTboxT1.Value))
                    End If
                    If MTboxT2.Value <> OldIntMI2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_2`=@p_I_2"
                        Else
                            mySQL = mySQL & ",`I_2`=@p_I_2"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_2", MTboxT2.Value))
                    End If
                    If MTboxT3.Value <> OldIntMI3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_3`=@p_I_3"
                        Else
                            mySQL = mySQL & ",`I_3`=@p_I_3"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_3", MTboxT3.Value))
                    End If
                    If MTboxT4.Value <> OldIntMI4 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_4`=@p_I_4"
                        Else
                            mySQL = mySQL & ",`I_4`=@p_I_4"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_4", MTboxT4.Value))
                    End If
                    If MTboxT5.Value <> OldIntMI5 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_5`=@p_I_5"
                        Else
                            mySQL = mySQL & ",`I_5`=@p_I_5"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_5", MTboxT5.Value))
                    End If
                    ' MTboxT7 is paired with OldDecMITot and feeds I_NilTot. This routine does not
                    ' work the total out; it stores whatever the box holds.
                    If MTboxT7.Value <> OldDecMITot Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_NilTot`=@p_I_NilTot"
                        Else
                            mySQL = mySQL & ",`I_NilTot`=@p_I_NilTot"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_NilTot", MTboxT7.Value))
                    End If
                    ' The K text boxes are compared as typed with oldStrMI1 to oldStrMI5 and are
                    ' sent unchanged.
                    If MTBoxT11.Text <> oldStrMI1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_1K`=@p_I_1K"
                        Else
                            mySQL = mySQL & ",`I_1K`=@p_I_1K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_1K", MTBoxT11.Text))
                    End If
                    If mTBoxT12.Text <> oldStrMI2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_2K`=@p_I_2K"
                        Else
                            mySQL = mySQL & ",`I_2K`=@p_I_2K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_2K", mTBoxT12.Text))
                    End If
                    If mTBoxT13.Text <> oldStrMI3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_3K`=@p_I_3K"
                        Else
                            mySQL = mySQL & ",`I_3K`=@p_I_3K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_3K", mTBoxT13.Text))
                    End If
                    If MTBoxT14.Text <> oldStrMI4 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_4K`=@p_I_4K"
                        Else
                            mySQL = mySQL & ",`I_4K`=@p_I_4K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_4K", MTBoxT14.Text))
                    End If
                    If MTBoxT15.Text <> oldStrMI5 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`I_5K`=@p_I_5K"
                        Else
                            mySQL = mySQL & ",`I_5K`=@p_I_5K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_I_5K", MTBoxT15.Text))
                    End If
                    ' Mtbox1 to Mtbox4 feed T1 to T4 against OldMI1 to OldMI4, and Mtbox6 feeds
                    ' T_SASARAN against OldDecMTot further down.
                    If Mtbox1.Value <> OldMI1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T1`=@p_T1"
                        Else
                            mySQL = mySQL & ",`T1`=@p_T1"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T1", Mtbox1.Value))
                    End If
                    If Mtbox2.Value <> OldMI2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T2`=@p_T2"
                        Else
                            mySQL = mySQL & ",`T2`=@p_T2"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T2", Mtbox2.Value))
                    End If
                    If Mtbox3.Value <> OldMI3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T3`=@p_T3"
                        Else
                            mySQL = mySQL & ",`T3`=@p_T3"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T3", Mtbox3.Value))
                    End If
                    If Mtbox4.Value <> OldMI4 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T4`=@p_T4"
                        Else
                            mySQL = mySQL & ",`T4`=@p_T4"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T4", Mtbox4.Value))
                    End If
                    If Mtbox6.Value <> OldDecMTot Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T_SASARAN`=@p_T_SASARAN"
                        Else
                            mySQL = mySQL & ",`T_SASARAN`=@p_T_SASARAN"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T_SASARAN", Mtbox6.Value))
                    End If
                    ' Mtbox11 to Mtbox14 hold the text for T_1K to T_4K and are compared and sent
                    ' as typed.
                    If Mtbox11.Text <> oldStrM1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T_1K`=@p_T_1K"
                        Else
                            mySQL = mySQL & ",`T_1K`=@p_T_1K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T_1K", Mtbox11.Text))
                    End If
                    If Mtbox12.Text <> oldStrM2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T_2K`=@p_T_2K"
                        Else
                            mySQL = mySQL & ",`T_2K`=@p_T_2K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T_2K", Mtbox12.Text))
                    End If
                    If Mtbox13.Text <> oldStrM3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T_3K`=@p_T_3K"
                        Else
                            mySQL = mySQL & ",`T_3K`=@p_T_3K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T_3K", Mtbox13.Text))
                    End If
                    If Mtbox14.Text <> oldStrM4 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`T_4K`=@p_T_4K"
                        Else
                            mySQL = mySQL & ",`T_4K`=@p_T_4K"
                        End If
                        sqlParams.Add(New MySqlParameter("@p_T_4K", Mtbox14.Text))
                    End If

                    ' The statement is finished only when at least one column changed. The audit
                    ' columns go in front, and the branch and NIK parameters are added last for
                    ' the WHERE clause. Continuing the gaji and AP3 example, the final text is
                    ' "UPDATE `trhsmpfa` SET
                    ' `user_update`=@p_user_update,`grpu`=@p_grpu,`gaji`=@p_gaji,`AP3`=@p_AP3
                    ' WHERE `branch`=@p_branch AND `nik`=@p_nik" with six parameters.
                    If mySQL.Trim <> "" Then
                        ' user_update and grpu are written only alongside a real change, so saving
                        ' a loaded record with nothing changed leaves them as they were.
                        mySQL = "`user_update`=@p_user_update,`grpu`=@p_grpu," & mySQL
                        mySQL = "UPDATE `trhsmpfa` SET " & mySQL &
                            " WHERE `branch`=@p_branch AND `nik`=@p_nik"
                        ' The WHERE parameters use the same strgbra and vstr values as the delete,
                        ' so the update targets the same row the delete would remove.
                        sqlParams.Add(New MySqlParameter("@p_user_update", strusr))
                        sqlParams.Add(New MySqlParameter("@p_grpu", strgrp))
                        sqlParams.Add(New MySqlParameter("@p_branch", strgbra))
                        sqlParams.Add(New MySqlParameter("@p_nik", vstr))
                    End If
                End If

                ' An insert always reaches this point with text. An update with no changed column
                ' leaves mySQL empty, so nothing is sent, yet the success message below still
                ' appears and PClear still runs.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    ' All collected parameters are attached at once. Each name appears at most
                    ' once in sqlParams on either path, because the update adds each name inside
                    ' its own If and the insert adds each name once.
                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                    myCommand.ExecuteNonQuery()
                End If

            End If
            wstr = ""
            If strstat = "D" Then
                ' The message takes the name from TBoxNama. It is shown while the connection is
                ' still open, because the connection closes only after the Try ends.
                MessageBox.Show("Masa Percobaan " & TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show("Masa Percobaan " & TBoxNama.Text & " telah disimpan ")
            End If
        Catch ex As Exception
            ' A failure keeps the input: the connection is closed and the cursor restored here,
            ' and PClear is skipped.
            MessageBox.Show("Error code: " & ex.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' This runs on the success path only. It does not run on the validation exit above, which
        ' returns before the connection is opened.
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' PClear runs last, after the connection is closed and the cursor restored, so the form is
        ' reset only after a statement has completed without error or none was needed.
        PClear()
        Exit Sub

    End Sub
End Class
