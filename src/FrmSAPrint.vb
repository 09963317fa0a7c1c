' Lets the user pick a range of opening-balance transaction numbers, checks each typed number
' against the trhsafa header table, and previews the matching records as a report.
' BtnPreview_Click fills the dtsa table of a DSWH dataset from a header, detail and product join.
' It then reads serial numbers from trdserfa, folds runs of consecutive serials into ranges, and
' writes them into the matching detail rows before handing the dataset to RptFrmSA in the CRptV
' viewer. Each query opens its own connection from NorneMex1.F_con, using connection settings and
' the branch code strgbra that are not declared in this class.
Imports MySql.Data.MySqlClient
Public Class FrmSAPrint
    ''' <summary>
    ''' Source of the MySqlConnection used by FTampil1 and BtnPreview_Click.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Public strpes As String
    ''' <summary>
    ''' Prefix put in front of each transaction number, with a dot, to build the number shown on the
    ''' report. It is never assigned in this class.
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print and export buttons; any other value hides them.
    ''' </summary>
    Public intfprint As Integer
    Private Sub FrmSAPrint_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, not only the first showing, so returning to this MDI child
        ' always puts the cursor back in the first number box.
        TBoxSANo1.Focus()
    End Sub

    Private Sub FrmSAPrint_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The form is 900 wide, or as wide as the parent frame when the frame is narrower; the
        ' height is always 504.
        With CType(Me.MdiParent, FrmMain)
            If .Width >= 900 Then
                Me.Size = New Size(900, 504)
            Else
                Me.Size = New Size(.Width, 504)
            End If
        End With
        TTips.SetToolTip(TBoxSANo1, "<INPUT NO. Saldo Awal> untuk panggil No. Saldo Awal yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Saldo Awal ")
        TTips.SetToolTip(TBoxSANo2, "<INPUT NO. Saldo Awal> untuk panggil No. Saldo Awal yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Saldo Awal ")
    End Sub

    ''' <summary>
    ''' Toggles the filter panel between collapsed (height 30) and expanded (height 122). The
    ''' viewer's top padding moves with it so the report is not hidden under the panel.
    ''' </summary>
    Private Sub Lblmin_Click(sender As System.Object, e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub TBoxSANo1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxSANo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The current text is passed to FrmSA.FBrw together with "trno", and whatever it
            ' returns replaces the box text, even when that is an empty string.
            TBoxSANo1.Text = FrmSA.FBrw("trno", TBoxSANo1.Text)
        End If
    End Sub

    ''' <summary>
    ''' F1 does the same as a right-click. Enter checks the typed number before focus moves on.
    ''' </summary>
    Private Sub TBoxSANo1_Keyup(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxSANo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxSANo1.Text = FrmSA.FBrw("trno", TBoxSANo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            ' An empty box skips the lookup and focus still moves to the second box, which leaves
            ' the lower bound open.
            If Not TBoxSANo1.Text.Trim = "" Then
                If Not (FTampil1(TBoxSANo1.Text)) Then
                    ErrProv.SetError(TBoxSANo1, "No. Saldo Awal tidak ketemu")
                    ' On a failed lookup the box is cleared and focus stays here, so the user
                    ' cannot reach the second box with an unknown number.
                    TBoxSANo1.Text = ""
                    TBoxSANo1.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxSANo1, "")
                    ' Copying the number into the second box makes a single-number range the
                    ' default, which the user may then widen.
                    TBoxSANo2.Text = TBoxSANo1.Text
                End If
            End If
            TBoxSANo2.Focus()
        End If

    End Sub

    Private Sub TBoxSANo2_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxSANo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxSANo2.Text = FrmSA.FBrw("trno", TBoxSANo2.Text)
        End If
    End Sub
    ''' <summary>
    ''' Same handling as the first box, but a valid or empty entry moves focus to the preview button
    ''' and nothing is copied.
    ''' </summary>
    Private Sub TBoxSANo2_Keyup(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxSANo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxSANo2.Text = FrmSA.FBrw("trno", TBoxSANo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Not TBoxSANo2.Text.Trim = "" Then
                If Not (FTampil1(TBoxSANo2.Text)) Then
                    ErrProv.SetError(TBoxSANo2, "No. Saldo Awal tidak ketemu")
                    TBoxSANo2.Text = ""
                    TBoxSANo2.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxSANo2, "")
                End If
            End If
            BtnPreview.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Returns True when at least one header row in the current branch has this transaction number.
    ''' It shows the wait cursor while the query runs.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim bolkeluar As Boolean
        Dim DTR1 As MySqlDataReader
        Dim strsql, SQLstring, strfaktur As String
        Dim int1 As Integer

        Dim ConSA As New MySqlConnection
        ConSA = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strfaktur = ""
        int1 = 0
        bolkeluar = False

        ' A count query always returns exactly one row, so the loop below reads a single value.
        SQLstring = "select count(`trno`) as jlh from trhsafa where `branch`=@branch and `trno` =@trno"

        Try
            ConSA.Open()
            Dim cmdA As New MySqlCommand(SQLstring, ConSA)
            cmdA.Parameters.AddWithValue("@branch", strgbra)
            cmdA.Parameters.AddWithValue("@trno", strSAno)
            DTR1 = cmdA.ExecuteReader
            While DTR1.Read
                int1 = IIf(IsDBNull(DTR1!jlh), 0, DTR1!jlh)
            End While
            DTR1.Close()
        Catch ex As Exception
            ' On any failure the message is shown and int1 stays 0, so the function reports the
            ' number as not found instead of throwing.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' Closing happens outside the Try, so it also runs when Open or the query failed.
        ConSA.Close()

        If int1 > 0 Then bolkeluar = True
        Me.Cursor = Cursors.Default
        Return bolkeluar
    End Function

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empty number boxes count as 0 here. Both empty passes the check, and so does only the second
    ''' filled. Only the first filled fails, because 0 is less than any number. The values are read
    ''' as Long, so every number the 10-digit mask allows fits.
    ''' </summary>
    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        Dim intsa1, intsa2 As Long
        intsa1 = 0 : intsa2 = 0
        If Not TBoxSANo1.Text.Trim = "" Then
            intsa1 = CLng(TBoxSANo1.Text.Trim)
        End If
        If Not TBoxSANo2.Text.Trim = "" Then
            intsa2 = CLng(TBoxSANo2.Text.Trim)
        End If
        ' The error is placed on the first box and the method stops before any connection is
        ' opened.
        If intsa2 < intsa1 Then
            ErrProv.SetError(TBoxSANo1, "No. Saldo Awal Sampai tidak boleh " & _
                             "lebih kecil dari No. Saldo Awal Dari")
            TBoxSANo1.Focus()
            Exit Sub
        End If
        Dim ConSA As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strSQL As String = ""
        ConSA = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        'variabel DS
        Dim Dset As New DSWH
        Dim stritm, strnopo, strsjp, strcoll, strlocatr, strnosa As String
        Dim dechrg, decqty As Decimal
        Dim dtmtrx As DateTime
        Dim int1 As Integer
        Dim dec1, dec2 As Decimal
        Try
            ConSA.Open()
            ' If either box is empty, every record of the branch is listed. So a filled second box
            ' alone does not limit the range.
            If TBoxSANo1.Text.Trim = "" Or TBoxSANo2.Text.Trim = "" Then
                strSQL = "select  a.`trno`,a.`trdate`,a.`Remarks`,b.`colli`,b.`qty`,b.`price`,b.`location`,b.`dt_born`,b.`dt_berlaku`,b.`dt_aktif`,c.`desc` as `product`,b.`product` as `product1` "
                strSQL = strSQL & "from trhsafa a,trdsafa b,master_product c where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`=c.`product` AND a.`branch`=@branch order by a.`trno`"
            Else
                strSQL = "select  a.`trno`,a.`trdate`,a.`Remarks`,b.`colli`,b.`qty`,b.`price`,b.`location`,b.`dt_born`,b.`dt_berlaku`,b.`dt_aktif`,c.`desc` as `product`,b.`product` as `product1` "
                strSQL = strSQL & "from trhsafa a,trdsafa b,master_product c where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`=c.`product` AND a.`branch`=@branch AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If

            Dim CmdA As New MySqlCommand(strSQL, ConSA)
            CmdA.Parameters.AddWithValue("@branch", strgbra)
            ' Both range parameters are added in either case; the unfiltered query simply does not
            ' reference them.
            CmdA.Parameters.AddWithValue("@trno1", TBoxSANo1.Text)
            CmdA.Parameters.AddWithValue("@trno2", TBoxSANo2.Text)
            Dim DtRA As MySqlDataReader
            DtRA = CmdA.ExecuteReader
            ' Clearing first keeps rows from an earlier preview out of this one.
            Dset.Tables("dtsa").Clear()
            Do While DtRA.Read
                int1 = IIf(IsDBNull(DtRA.GetInt32("trno")), 0, DtRA.GetInt32("trno"))
                ' Example: with strcons "SA" and transaction 15 the shown number is "SA.15".
                strnosa = strcons & "." & int1
                dtmtrx = DtRA!trdate
                strnopo = IIf(IsDBNull(DtRA!remarks), "", DtRA!remarks)
                stritm = IIf(IsDBNull(DtRA!product), "", DtRA!product)
                strsjp = IIf(IsDBNull(DtRA!product1), "", DtRA!product1)
                decqty = IIf(IsDBNull(DtRA.GetDecimal("qty")), 0, DtRA.GetDecimal("qty"))
                dechrg = IIf(IsDBNull(DtRA.GetDecimal("price")), 0, DtRA.GetDecimal("price"))
                strcoll = IIf(IsDBNull(DtRA!colli), "", DtRA!colli)
                strlocatr = IIf(IsDBNull(DtRA!location), "", DtRA!location)

                Dim dr1 As DataRow
                dr1 = Dset.Tables("dtsa").NewRow
                ' Column 3 gets the product description and column 13 the product code. Column 11
                ' is left empty here and is filled later with the serial list.
                dr1.Item(0) = int1
                dr1.Item(1) = dtmtrx
                dr1.Item(2) = strnopo
                dr1.Item(3) = stritm
                dr1.Item(4) = strcoll
                dr1.Item(5) = dechrg
                dr1.Item(6) = strlocatr
                dr1.Item(7) = decqty
                dr1.Item(8) = DtRA!dt_born
                dr1.Item(9) = DtRA!dt_berlaku
                dr1.Item(10) = DtRA!dt_aktif
                dr1.Item(12) = strnosa
                dr1.Item(13) = strsjp

                Dset.Tables("dtsa").Rows.Add(dr1)
            Loop
            DtRA.Close()

            If TBoxSANo1.Text.Trim = "" Or TBoxSANo2.Text.Trim = "" Then
                ' Sorting by length before text keeps serials of one width together and in numeric
                ' order. It also places "A99" before "A100", which the run detection below relies
                ' on.
                strSQL = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa where `form_code`='WSA' AND `branch`=@branch order by `trno`,`product`,`colli`,`location`,length(sn),sn"
            Else
                strSQL = "select `trno`,`product`,`colli`,`location`,trim(`sn`) as sn from trdserfa where `form_code`='WSA' AND `branch`=@branch AND (`trno` BETWEEN @trno1 AND @trno2) order by `trno`,`product`,`colli`,`location`,length(sn),sn"
            End If
            Dim DS As New DataSet
            Dim MyDA As MySqlDataAdapter
            MyDA = New MySqlDataAdapter(strSQL, ConSA)
            MyDA.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDA.SelectCommand.Parameters.AddWithValue("@trno1", TBoxSANo1.Text)
            MyDA.SelectCommand.Parameters.AddWithValue("@trno2", TBoxSANo2.Text)
            MyDA.Fill(DS, "MyTable")
            Dim i, x, decsample, deccount As Integer
            Dim bolSamplePCode As Boolean
            Dim decCountSampleSN As Integer
            Dim decpos As Decimal
            Dim strSNNext, strsqlDR As String
            strsqlDR = ""
            strSNNext = ""
            ' Each group of rows with the same transaction, product, colli and location becomes
            ' one comma-separated list in strsqlDR. Consecutive serials are shown as "first-tail",
            ' and a serial that breaks a run starts a new run.
            If DS.Tables("MyTable").Rows.Count > 0 Then
                For x = 0 To DS.Tables("MyTable").Rows.Count - 1
                    i = 0
                    int1 = CInt(DS.Tables("MyTable").Rows(x).Item(0))
                    stritm = CStr(DS.Tables("MyTable").Rows(x).Item(1))
                    strcoll = CStr(DS.Tables("MyTable").Rows(x).Item(2))
                    strlocatr = CStr(DS.Tables("MyTable").Rows(x).Item(3))
                    strsjp = CStr(DS.Tables("MyTable").Rows(x).Item(4))
                    ' decsample (trailing-digit count) and decCountSampleSN (full length) together
                    ' give FSnUrut the position and width of the numeric tail.
                    decsample = 0
                    ' decsample counts the trailing digits of the group's first serial. For
                    ' example "AB0107" has length 6 and 4 trailing digits. A serial with no
                    ' trailing digits skips merging and is listed as it is.
                    decCountSampleSN = Len(strsjp)
                    If decCountSampleSN > 0 Then
                        For decpos = decCountSampleSN To 1 Step -1
                            If IsNumeric(Mid(strsjp, decpos, 1)) Then
                                decsample = decsample + 1
                            Else
                                Exit For
                            End If
                        Next
                    End If
                    ' The list is reset only when the group key changes, so rows that resume
                    ' inside a group keep adding to the same list.
                    If x = 0 OrElse Not (int1 = CInt(DS.Tables("MyTable").Rows(x - 1).Item(0)) AndAlso stritm = CStr(DS.Tables("MyTable").Rows(x - 1).Item(1)) AndAlso strcoll = CStr(DS.Tables("MyTable").Rows(x - 1).Item(2)) AndAlso strlocatr = CStr(DS.Tables("MyTable").Rows(x - 1).Item(3))) Then strsqlDR = ""
                    If decsample > 0 Then
                        bolSamplePCode = False
                        dec2 = 0 : deccount = 0
                        ' Scans forward from the current row. It stops at the first serial that
                        ' breaks the run, at the end of the group, or at the end of the table.
                        For dec1 = x To DS.Tables("MyTable").Rows.Count - 1
                            If int1 = DS.Tables("MyTable").Rows(dec1).Item(0) And _
                               stritm = DS.Tables("MyTable").Rows(dec1).Item(1) And _
                               strcoll = DS.Tables("MyTable").Rows(dec1).Item(2) And _
                               strlocatr = DS.Tables("MyTable").Rows(dec1).Item(3) Then
                                If i = 0 Then
                                    If stritm = DS.Tables("MyTable").Rows(dec1).Item(1) And _
                                       int1 = DS.Tables("MyTable").Rows(dec1).Item(0) And _
                                       dec2 = 0 Then
                                        ' The first row of a scan opens a run of length 1 and
                                        ' becomes the previous serial for the next comparison.
                                        deccount = 1
                                        dec2 = dec2 + 1
                                        strSNNext = DS.Tables("MyTable").Rows(dec1).Item(4).ToString.Trim
                                        i = 0
                                    ElseIf FSnUrut(CStr(DS.Tables("MyTable").Rows(dec1).Item(4)), strSNNext, decCountSampleSN - decsample + 1, decsample) And _
                                       int1 = DS.Tables("MyTable").Rows(dec1).Item(0) Then
                                        bolSamplePCode = False
                                        ' For equal lengths, deccount becomes the length of the
                                        ' tail that differs from the run's first serial. Example:
                                        ' "AB0107" to "AB0110" first differs at position 5, so
                                        ' deccount is 2 and the range prints as "AB0107-10".
                                        If strsjp.Length = DS.Tables("MyTable").Rows(dec1).Item(4).ToString.Trim.Length Then
                                            For mcont = 1 To DS.Tables("MyTable").Rows(dec1).Item(4).ToString.Trim.Length
                                                If Mid(DS.Tables("MyTable").Rows(dec1).Item(4).ToString.Trim, mcont, 1) <> Mid(strsjp, mcont, 1) AndAlso _
                                                   bolSamplePCode = False Then
                                                    deccount = DS.Tables("MyTable").Rows(dec1).Item(4).ToString.Trim.Length - mcont + 1
                                                    Exit For
                                                End If
                                            Next
                                        Else
                                            ' The serial grew by a digit, as in "A99" to "A100",
                                            ' so the whole last serial is printed: "A99-A100".
                                            deccount = DS.Tables("MyTable").Rows(dec1).Item(4).ToString.Trim.Length
                                            bolSamplePCode = True
                                        End If
                                        i = 0
                                        dec2 = dec2 + 1
                                        strSNNext = DS.Tables("MyTable").Rows(dec1).Item(4).ToString.Trim
                                    Else
                                        ' The run is broken. A run of two or more is written as a
                                        ' range and a single serial is written as it is.
                                        If dec2 > 1 Then
                                            If strsqlDR = "" Then
                                                strsqlDR = strsjp & "-" & Microsoft.VisualBasic.Right(strSNNext, deccount)
                                            Else
                                                strsqlDR = strsqlDR & ", " & strsjp & "-" & Microsoft.VisualBasic.Right(strSNNext, deccount)
                                            End If
                                        Else
                                            If strsqlDR = "" Then
                                                strsqlDR = strsjp
                                            Else
                                                strsqlDR = strsqlDR & ", " & strsjp
                                            End If
                                        End If
                                        ' Setting x to dec1 - 1 makes the outer loop's Next land
                                        ' on the breaking serial, so that serial starts the next
                                        ' run.
                                        x = CInt(dec1 - 1)
                                        i = 0
                                        deccount = 1 : dec2 = 0
                                        strSNNext = DS.Tables("MyTable").Rows(dec1).Item(4)
                                        strsjp = DS.Tables("MyTable").Rows(dec1).Item(4)
                                        Exit For
                                    End If
                                Else
                                    x = CInt(dec1)
                                    Exit For
                                End If
                            Else
                                ' A different group was reached; the outer loop resumes at that
                                ' row after Next.
                                x = CInt(dec1 - 1)
                                Exit For
                            End If
                            If dec1 = DS.Tables("MyTable").Rows.Count - 1 Then
                                ' On the last row, x is moved to the end so the outer loop stops
                                ' after this pass.
                                x = CInt(dec1)
                            End If
                        Next
                        ' Flushes a run that ended at a group or table boundary; runs broken by a
                        ' gap were already written and reset above.
                        If dec2 > 0 Then
                            If dec2 = 1 Then
                                If strsqlDR = "" Then
                                    strsqlDR = strSNNext
                                Else
                                    strsqlDR = strsqlDR & ", " & strSNNext
                                End If
                            Else
                                If strsqlDR = "" Then
                                    strsqlDR = strsjp & "-" & Microsoft.VisualBasic.Right(strSNNext, deccount)
                                Else
                                    strsqlDR = strsqlDR & ", " & strsjp & "-" & Microsoft.VisualBasic.Right(strSNNext, deccount)
                                End If
                            End If
                            dec2 = 0 : i = 0
                        End If
                    Else
                        ' A serial without trailing digits cannot be part of a run, so it is
                        ' appended unchanged.
                        If strsqlDR = "" Then strsqlDR = strsjp Else strsqlDR = strsqlDR & ", " & strsjp
                    End If
                    i = 0
                    ' The serial list is written on every pass of the outer loop, so the last
                    ' write for a group holds its complete list. Only the first matching detail
                    ' row receives it.
                    If Not strsjp = "" Then
                        For Each dr1 As DataRow In Dset.Tables("dtsa").Rows
                            If int1 = dr1.Item(0) And _
                               stritm = dr1.Item(13) And _
                               strcoll = dr1.Item(4) And _
                               strlocatr = dr1.Item(6) Then
                                dr1.Item(11) = "SN : " & strsqlDR
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
            ' The adapter and its table are only needed to build the serial lists; the report
            ' reads from Dset alone.
            DS.Dispose()
            MyDA.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)

        End Try
        ConSA.Close()
        'Start Print
        Dim Strfp_name, strdt As String
        Dim rptCrip As New RptFrmSA
        ' User name uppercased, then the date as yyyyMMdd with padding. Hours, minutes and seconds
        ' are padded too, so 09:05:07 becomes "090507".
        Strfp_name = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & "" & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The report is bound to the filled dataset and receives the "Printed by" line as a
        ' parameter.
        rptCrip.SetDataSource(Dset)
        rptCrip.SetParameterValue("strprinted", Strfp_name)


        CRptV.Visible = True
        ' The report previously shown is disposed before it is replaced, so repeated previews do
        ' not keep old report objects alive.
        If CRptV.ReportSource IsNot rptCrip AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptCrip
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns True when the numeric tail of strSN is exactly one more than that of strSNPrev. One
    ''' extra character is read from strSN so that a carry which adds a digit still matches: "A100"
    ''' against "A99" with start 2 and length 2 compares 100 with 99. Mid returns fewer characters
    ''' at the end of the string, so equal lengths compare normally. A tail that does not parse as a
    ''' number returns False, which ends the run.
    ''' </summary>
    Private Function FSnUrut(ByVal strSN As String, ByVal strSNPrev As String, ByVal intStart As Integer, ByVal intLen As Integer) As Boolean
        Dim decSN, decPrev As Decimal
        If Not Decimal.TryParse(Mid(strSN, intStart, intLen + 1), decSN) Then Return False
        If Not Decimal.TryParse(Mid(strSNPrev, intStart, intLen), decPrev) Then Return False
        Return decSN - decPrev = 1
    End Function
End Class
