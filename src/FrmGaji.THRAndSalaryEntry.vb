' Handles the salary form's THR calculation run, the salary-component setup tree, per-employee
' salary entries and payment deletion, plus the change tracking behind the save controls.
' PHitungTHR reads branch, employee, period and THR type from the controls and hands them to the
' sp_hitung_thr stored procedure. Selecting a tree node enters edit mode (boobaru False), fills
' the editors and copies their values into the Old* fields. The edit handlers then compare current
' input with those Old* values and enable a save control only on a difference, gated by intCreate
' in new mode or intEdit in edit mode. Tab clicks and grid row changes reset state and reload the
' matching tab.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree


Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Collects branch, an optional single employee, the payroll period and the THR type, then runs
    ''' sp_hitung_thr on the personnel database, showing a wait cursor and Label14 while it runs; an
    ''' error from the call is reported in a message box rather than raised.
    ''' </summary>
    Sub PHitungTHR()
        Dim StrBra As String = ""
        Dim StrNik As String = ""
        Dim StrPeriod As String = ""

        Dim cmd As MySqlCommand
        Dim IntI, Intso As Integer
        Dim Con As MySqlConnection


        IntI = 0
        Intso = 0
        Try
            ' When the branch combo has no active row the exception is swallowed and StrBra stays
            ' blank, and it is passed on like that.
            StrBra = CboBra.ActiveRow.Cells(1).Text

        Catch ex As Exception

        End Try


        ' An employee number is read only when RBtnTHR2 is checked; otherwise StrNik stays blank
        ' when it reaches the procedure.
        If RBtnTHR2.Checked Then
            Try
                ' Takes the first 11 characters of the combo text, drops hyphens and trims, e.g.
                ' "123-456-789 Name" gives "123-456-789" and then "123456789".
                StrNik = Microsoft.VisualBasic.Left(CBoHitTHRKar.Text, 11).Replace("-", "").Trim
            Catch ex As Exception

            End Try

        End If

        ' Columns 8 and 9 are compared as yyyyMMdd integers with the payment date in DtpHitThrbyr;
        ' a row matches when that date lies strictly between them or equals either one, and a
        ' later matching row overwrites an earlier one.
        For Each dr As DataRow In DtPeriodeHitung.Rows
            If Integer.Parse(dr.Item(8)) < Integer.Parse(DtpHitThrbyr.Value.ToString("yyyyMMdd")) And Integer.Parse(dr.Item(9)) > Integer.Parse(DtpHitThrbyr.Value.ToString("yyyyMMdd")) Then
                ' The period is column 1 followed by column 2 padded to two digits, e.g. 2024 and
                ' 3 give "2024" & Right("003", 2) = "202403".
                StrPeriod = dr.Item(1) & Microsoft.VisualBasic.Right("00" & dr.Item(2), 2)

            ElseIf Integer.Parse(dr.Item(8)) = Integer.Parse(DtpHitThrbyr.Value.ToString("yyyyMMdd")) Then
                StrPeriod = dr.Item(1) & Microsoft.VisualBasic.Right("00" & dr.Item(2), 2)
            ElseIf Integer.Parse(dr.Item(9)) = Integer.Parse(DtpHitThrbyr.Value.ToString("yyyyMMdd")) Then
                StrPeriod = dr.Item(1) & Microsoft.VisualBasic.Right("00" & dr.Item(2), 2)

            End If

        Next

        ' No period row covered the payment date, so the year and month of DtpHitThrbyr are used
        ' directly, e.g. 15 March 2024 gives "202403".
        If StrPeriod.Trim = "" Then
            StrPeriod = DtpHitThrbyr.Value.ToString("yyyy") & DtpHitThrbyr.Value.ToString("MM")
        End If
        Me.Cursor = Cursors.WaitCursor
        Label14.Visible = True
        Label14.Text = "Proses perhitungan dimulai, Silahkan menunggu"
        cmd = New MySqlCommand()
        Con = New MySqlConnection

        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Try
            Con.Open()
            cmd.Connection = Con
            ' The value is in seconds, so a long-running calculation is not cut off by the short
            ' default timeout.
            cmd.CommandTimeout = 100000
            cmd.CommandText = "sp_hitung_thr"
            cmd.CommandType = CommandType.StoredProcedure

            ' Each value is bound by name with the "?" prefix the connector uses, and every
            ' parameter is input only.
            cmd.Parameters.AddWithValue("?strbra", StrBra)
            cmd.Parameters("?strbra").Direction = ParameterDirection.Input
            cmd.Parameters.AddWithValue("?strusr", strusr)
            cmd.Parameters("?strusr").Direction = ParameterDirection.Input
            cmd.Parameters.AddWithValue("?strgrp", strgrp)
            cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
            cmd.Parameters.AddWithValue("?strnik", StrNik)
            cmd.Parameters("?strnik").Direction = ParameterDirection.Input
            ' dtnow comes from DtpHitThr, a different picker from DtpHitThrbyr, which only decides
            ' the period above.
            cmd.Parameters.AddWithValue("?dtnow", DtpHitThr.Value)
            cmd.Parameters("?dtnow").Direction = ParameterDirection.Input

            cmd.Parameters.AddWithValue("?strperiode", StrPeriod)
            cmd.Parameters("?strperiode").Direction = ParameterDirection.Input

            ' The THR type is sent as the combo's displayed text, not an underlying value.
            cmd.Parameters.AddWithValue("?strjenisthr", CBoxTHR.Text)
            cmd.Parameters("?strjenisthr").Direction = ParameterDirection.Input

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Error call procedure 'sp_hitung_thr', Error code " & ex.Message)
        End Try
        ' Reached whether or not the call failed, because every exception inside the Try is
        ' caught.
        Con.Close()

        Label14.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Enter moves focus on to the department combo.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Enter Then
            CBoDep.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A branch change runs PGenAtt first and only then refreshes the display with PTampil.
    ''' </summary>
    Private Sub CboBra_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBra.ValueChanged
        Call PGenAtt()
        Call PTampil()
    End Sub

    Private Sub CboDep_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoDep.ValueChanged

        Call PTampil()

    End Sub

    ''' <summary>
    ''' Tab "0" refreshes the list and tab "1" does nothing; for tab "3" the setup editor opens in
    ''' new mode only when the inner TabCtr3 is on tab "0".
    ''' </summary>
    Private Sub TabCtr1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabCtr1.Click
        Dim strKey As String
        strKey = TabCtr1.ActiveTab.Key

        If strKey = "0" Then
            Call PTampil()
        ElseIf strKey = "1" Then

        ElseIf strKey = "3" Then
            Dim strKey1 As String
            strKey1 = TabCtr3.ActiveTab.Key
            If strKey1 = "0" Then
                boobaru = True
                Call PTampilSetKomGaji()
                TBoxSetKompNama.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tabs "0" and "4" reset their editors to new mode before loading, the others just load;
    ''' GrdFormal_AfterRowActivate runs the same dispatch, so both must change together.
    ''' </summary>
    Private Sub TabCtr2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabCtr2.Click
        Dim strKey As String
        strKey = TabCtr2.ActiveTab.Key
        If strKey = "0" Then

            BtnGjGjSimpan.Enabled = True
            boobaru = True
            CBoGjGjKd.Text = ""
            DTPGjGjTgl.Value = Now.Date
            TBoxGjGjJlh.Value = 0
            Call PTampilGjKarGaji()

        ElseIf strKey = "1" Then
            Call PTampilGjKarByrGaji()

        ElseIf strKey = "2" Then
            Call PTampilGjKarHutang()

        ElseIf strKey = "3" Then
            Call PTambilInfoKar()
        ElseIf strKey = "4" Then
            BtnGjTbhSimpan.Enabled = True
            boobaru = True
            CBoGjTbhKd.Text = ""
            CBoGjTbhPeriod.Text = ""
            TBoxGjTbhJlh.Value = 0
            ' Clearing the baselines means any later value entered in the additional-salary editor
            ' counts as a change.
            OldStrGjTbhKd = ""
            OldStrGjTbhKet = ""
            OldIntGjTbhYr = 0
            OldIntGjTbhMon = 0
            OldIntGjTbhJlh = 0
            PTampilGjKarGajiTambahan()
        End If

    End Sub

    ''' <summary>
    ''' The node text is read by fixed positions: character 1 is the status, 4 the sign, 7 to 13 the
    ''' day tag and from 15 the name, e.g. "A  +  Harian1 Basic" gives "A", "+", "Harian1" and
    ''' "Basic".
    ''' </summary>
    Private Sub TreeSetKompGj_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeSetKompGj.AfterSelect
        Dim strFak, strKet, strStat, strHrKrj As String
        StrSetKompCode = ""
        ' A node whose key is Nothing or empty is ignored, and because StrSetKompCode was cleared
        ' just above, it stays blank for such nodes.
        If TreeSetKompGj.ActiveNode.Key <> Nothing Then

            boobaru = False

            strStat = Microsoft.VisualBasic.Strings.Left(TreeSetKompGj.ActiveNode.Text, 1)
            strFak = Microsoft.VisualBasic.Strings.Mid(TreeSetKompGj.ActiveNode.Text, 4, 1)
            strHrKrj = Microsoft.VisualBasic.Strings.Mid(TreeSetKompGj.ActiveNode.Text, 7, 7)
            strKet = Microsoft.VisualBasic.Strings.Mid(TreeSetKompGj.ActiveNode.Text, 15, 100)

            StrSetKompCode = TreeSetKompGj.ActiveNode.Key


            TBoxSetKompNama.Text = strKet

            ' A sign other than "+" or "-" leaves both radio buttons as they were.
            If strFak = "+" Then
                RBtnSetKompFak1.Checked = True
            End If
            If strFak = "-" Then
                RBtnSetKompFak2.Checked = True
            End If

            ' All five boxes are cleared first, then at most one is set by an exact
            ' seven-character match; "Harian " keeps its trailing space, and an unknown tag leaves
            ' all five unchecked.
            CBoxSetKomp.Checked = False
            CBoxSetKomp1.Checked = False
            CBoxSetKomp2.Checked = False
            CBoxSetKomp3.Checked = False
            CBoxSetKomp4.Checked = False
            If strHrKrj = "Harian " Then
                CBoxSetKomp.Checked = True
            End If
            If strHrKrj = "Harian1" Then
                CBoxSetKomp1.Checked = True
            End If
            If strHrKrj = "Harian2" Then
                CBoxSetKomp2.Checked = True
            End If
            If strHrKrj = "Harian3" Then
                CBoxSetKomp3.Checked = True
            End If
            If strHrKrj = "Harian4" Then
                CBoxSetKomp4.Checked = True
            End If
            If strStat = "A" Then
                RBtnSetKompSta1.Checked = True
            End If
            If strStat = "N" Then
                RBtnSetKompSta2.Checked = True
            End If
            ' These values are the baseline that the setup edit handlers compare against when
            ' deciding whether to enable toolbar tool 1.
            OldStrSetKomNama = strKet
            OldStrSetKomFak = strFak
            OldStrSETKomStat = strStat
            OldStrSeKomHrKrj = strHrKrj

            TBoxSetKompNama.Focus()


        End If

    End Sub

    ''' <summary>
    ''' Delete asks for confirmation, then sets StrSetKompCode from the node key before
    ''' PsavedKomGj("D") runs.
    ''' </summary>
    Private Sub TreeSetKompGj_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeSetKompGj.KeyUp
        If TreeSetKompGj.ActiveNode IsNot Nothing AndAlso TreeSetKompGj.ActiveNode.Key <> Nothing Then
            If e.KeyCode = Keys.Delete Then
                If MessageBox.Show("Ingin menghapus data ini ", "Konfirmasi Hapus", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    StrSetKompCode = TreeSetKompGj.ActiveNode.Key
                    Call PsavedKomGj("D")
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' The node key holds the component code in its first 10 characters and a yyyyMMdd date in its
    ''' last 8, and the node text holds the amount at characters 23 to 32; e.g. key "ABC
    ''' 20240315" gives code "ABC" and 15 March 2024.
    ''' </summary>
    Private Sub TreeGjGj_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeGjGj.AfterSelect
        Dim strSTgl, strJlh As String
        StrSetKompCode = ""
        If Not TreeGjGj.ActiveNode.Key = Nothing Then

            BtnGjGjSimpan.Enabled = False
            boobaru = False

            Dim strKd As String = Microsoft.VisualBasic.Strings.Left(TreeGjGj.ActiveNode.Key, 10)
            strSTgl = Microsoft.VisualBasic.Strings.Right(TreeGjGj.ActiveNode.Key, 8)

            strJlh = Microsoft.VisualBasic.Strings.Mid(TreeGjGj.ActiveNode.Text, 23, 10)

            ' Parsed from the yyyyMMdd text with the invariant culture, e.g. "20240315" becomes
            ' 15 March 2024, whatever the machine's date settings.
            DTPGjGjTgl.Value = DateTime.ParseExact(strSTgl, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
            ' CDec converts the amount text using the current culture's number format.
            TBoxGjGjJlh.Value = CDec(strJlh)

            CBoGjGjKd.Text = strKd.Trim

            ' The baseline is taken after the editors are filled, so it matches what is shown.
            OldDtGjGjtgl = DTPGjGjTgl.Value
            OldIntGjGjJlh = TBoxGjGjJlh.Value
            OldStrGjGjKd = CBoGjGjKd.Text.Trim
            ' Disabled again because filling the editors above raises their ValueChanged handlers
            ' against the previous baseline, and those can switch the button back on.
            BtnGjGjSimpan.Enabled = False

            CBoGjGjKd.Focus()
        End If
    End Sub


    ''' <summary>
    ''' After confirmation PsavedGajiKar("D") does the delete; this handler passes no key of its
    ''' own.
    ''' </summary>
    Private Sub TreeGjGj_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeGjGj.KeyUp
        If TreeGjGj.ActiveNode IsNot Nothing AndAlso TreeGjGj.ActiveNode.Key <> Nothing Then
            If e.KeyCode = Keys.Delete Then
                If MessageBox.Show("Ingin menghapus data ini ", "Konfirmasi Hapus", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Call PsavedGajiKar("D")
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Deletes salary payments for the selected month after confirmation; the node key starts with
    ''' the year (4 characters) and month (2), the branch comes from CboBra and the employee number
    ''' from cell 4 of the active GrdFormal row.
    ''' </summary>
    Private Sub TreeGjByr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeGjByr.KeyUp

        If TreeGjByr.ActiveNode IsNot Nothing AndAlso Not TreeGjByr.ActiveNode.Key = Nothing Then

            Dim Strthn, StrBulan, StrBra, StrNik As String

            If e.KeyCode = Keys.Delete Then
                If MessageBox.Show("Ingin menghapus data Pembayaran ini " & TreeGjByr.ActiveNode.Key, "Konfirmasi Hapus", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                    Strthn = Microsoft.VisualBasic.Strings.Left(TreeGjByr.ActiveNode.Key, 4)
                    StrBulan = Microsoft.VisualBasic.Strings.Mid(TreeGjByr.ActiveNode.Key, 5, 2)
                    StrBra = ""
                    StrNik = ""
                    Try
                        StrBra = CboBra.ActiveRow.Cells(1).Text
                    Catch ex As Exception
                    End Try
                    Try
                        StrNik = GrdFormal.ActiveRow.Cells(4).Value
                    Catch ex As Exception
                    End Try

                    ' All four parts must be non-blank, otherwise nothing is deleted and no
                    ' message appears.
                    If Not Strthn.Trim = "" And Not StrBulan = "" And Not StrBra = "" And Not StrNik = "" Then
                        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                        Try
                            mycn.Open()
                            ' A key of six characters or fewer, e.g. "202403", removes every
                            ' payment row for that month, while a longer key removes only that
                            ' month's rows whose tgl_thr is set.
                            If TreeGjByr.ActiveNode.Key.Trim.Length <= 6 Then

                                mySQL = "DELETE FROM `krwn_sal_byr` WHERE `branch`=?branch AND `nik`=?nik AND `year`=?year AND `month`=?month"
                            Else
                                mySQL = "DELETE FROM `krwn_sal_byr` WHERE `branch`=?branch AND `nik`=?nik AND `year`=?year AND `month`=?month and isnull(`tgl_thr`)=false"

                            End If
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("?branch", StrBra)
                            myCommand.Parameters.AddWithValue("?nik", StrNik)
                            myCommand.Parameters.AddWithValue("?year", Strthn)
                            myCommand.Parameters.AddWithValue("?month", StrBulan)
                            myCommand.ExecuteNonQuery()
                            ' The node leaves the tree only after the delete ran without error; on
                            ' failure the tree is unchanged and "Hapus Gagal" is shown.
                            TreeGjByr.ActiveNode.Remove()

                            MessageBox.Show("Pembayaran telah dihapus ")

                        Catch ex As Exception
                            MessageBox.Show("Hapus Gagal ")
                        End Try
                        mycn.Close()
                    End If

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter does nothing here; any other key enables toolbar tool 1 when the name differs from its
    ''' baseline and the intCreate (new mode) or intEdit (edit mode) flag equals 1, and nothing here
    ''' disables it again.
    ''' </summary>
    Private Sub TBoxSetKompNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSetKompNama.KeyUp
        Dim StrKey As System.Windows.Forms.Keys = e.KeyCode
        If StrKey = System.Windows.Forms.Keys.Enter Then
        Else
            If TBoxSetKompNama.Text <> OldStrSetKomNama Then

                If boobaru Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picking "+" counts as a change only when the baseline sign was something else; the mode and
    ''' flag gating is the same as for the name box.
    ''' </summary>
    Private Sub RBtnSetKompFak1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnSetKompFak1.Click
        If OldStrSetKomFak <> "+" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same check as the "+" button, with "-" as the value compared against the baseline.
    ''' </summary>
    Private Sub RBtnSetKompFak2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnSetKompFak2.Click
        If OldStrSetKomFak <> "-" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picking status "A" counts as a change only when the baseline status differs.
    ''' </summary>
    Private Sub RBtnSetKompSta1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnSetKompSta1.Click
        If OldStrSETKomStat <> "A" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same as the "A" button, with status "N" compared against the baseline.
    ''' </summary>
    Private Sub RBtnSetKompSta2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnSetKompSta2.Click
        If OldStrSETKomStat <> "N" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Checking this box clears CBoxSetKomp1 and CBoxSetKomp2, so at most one of the first three
    ''' stays checked; CBoxSetKomp3 and CBoxSetKomp4 are not touched by any of the three handlers.
    ''' </summary>
    Private Sub CBoxSetKomp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxSetKomp.Click
        ' Each of these three boxes yields its day tag "Harian ", "Harian1" or "Harian2" when checked, or "" when unchecked.
        Dim stha As String = IIf(CBoxSetKomp.Checked = True, "Harian ", "")
        If CBoxSetKomp.Checked = True Then
            CBoxSetKomp1.Checked = False
            CBoxSetKomp2.Checked = False

        End If

        ' Unchecking gives "", so it counts as a change only when the baseline had a tag, e.g.
        ' baseline "Harian " becomes "" and enables the tool.
        If OldStrSeKomHrKrj <> stha Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub CBoxSetKomp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxSetKomp1.Click
        ' Same pattern as CBoxSetKomp with tag "Harian1", clearing the other two of the first
        ' three boxes.
        Dim stha As String = IIf(CBoxSetKomp1.Checked = True, "Harian1", "")
        If CBoxSetKomp1.Checked = True Then
            CBoxSetKomp.Checked = False
            CBoxSetKomp2.Checked = False

        End If
        If OldStrSeKomHrKrj <> stha Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub CBoxSetKomp2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxSetKomp2.Click
        ' Same pattern with tag "Harian2", clearing CBoxSetKomp and CBoxSetKomp1.
        Dim stha As String = IIf(CBoxSetKomp2.Checked = True, "Harian2", "")
        If CBoxSetKomp2.Checked = True Then
            CBoxSetKomp.Checked = False
            CBoxSetKomp1.Checked = False

        End If
        If OldStrSeKomHrKrj <> stha Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter moves focus through the entry chain, code to date to amount to save button; other keys
    ''' enable BtnGjGjSimpan when the trimmed code differs from its baseline and the mode flag
    ''' allows.
    ''' </summary>
    Private Sub CBoGjGjKd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoGjGjKd.KeyUp

        Dim StrKey As System.Windows.Forms.Keys = e.KeyCode
        If StrKey = System.Windows.Forms.Keys.Enter Then
            DTPGjGjTgl.Focus()
        Else
            If CBoGjGjKd.Text.Trim <> OldStrGjGjKd Then
                If boobaru Then
                    If intCreate = 1 Then
                        BtnGjGjSimpan.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        BtnGjGjSimpan.Enabled = True
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Covers a code picked from the list without any key press, using the same comparison as the
    ''' KeyUp handler.
    ''' </summary>
    Private Sub CBoGjGjKd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoGjGjKd.ValueChanged
        If CBoGjGjKd.Text.Trim <> OldStrGjGjKd Then
            If boobaru Then
                If intCreate = 1 Then
                    BtnGjGjSimpan.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    BtnGjGjSimpan.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dates are compared as yyyyMMdd text, so only a change of day counts and the time of day is
    ''' ignored.
    ''' </summary>
    Private Sub DTPGjGjTgl_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPGjGjTgl.KeyUp

        Dim StrKey As System.Windows.Forms.Keys = e.KeyCode
        If StrKey = System.Windows.Forms.Keys.Enter Then

            TBoxGjGjJlh.Focus()
        Else
            If DTPGjGjTgl.Value.ToString("yyyyMMdd") <> OldDtGjGjtgl.ToString("yyyyMMdd") Then
                If boobaru Then
                    If intCreate = 1 Then
                        BtnGjGjSimpan.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        BtnGjGjSimpan.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Catches date changes made with the mouse, using the same day-only comparison.
    ''' </summary>
    Private Sub DTPGjGjTgl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPGjGjTgl.ValueChanged
        If DTPGjGjTgl.Value.ToString("yyyyMMdd") <> OldDtGjGjtgl.ToString("yyyyMMdd") Then
            If boobaru Then
                If intCreate = 1 Then
                    BtnGjGjSimpan.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    BtnGjGjSimpan.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub TBoxGjGjJlh_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxGjGjJlh.KeyUp


        Dim StrKey As System.Windows.Forms.Keys = e.KeyCode
        If StrKey = System.Windows.Forms.Keys.Enter Then
            BtnGjGjSimpan.Focus()
        Else

            ' The amount is compared numerically with the baseline taken when the entry was
            ' selected or reset.
            If TBoxGjGjJlh.Value <> OldIntGjGjJlh Then
                If boobaru Then
                    If intCreate = 1 Then
                        BtnGjGjSimpan.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        BtnGjGjSimpan.Enabled = True
                    End If
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' A blank code puts a message on the error provider and stops before saving; otherwise
    ''' PsavedGajiKar("") runs and the button is disabled afterwards whatever the outcome.
    ''' </summary>
    Private Sub BtnGjGjSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGjGjSimpan.Click

        If CBoGjGjKd.Text.Trim = "" Then
            ErrProv.SetError(CBoGjGjKd, "Kode Komponen Gaji tidak boleh kosong")
            Exit Sub
        End If
        Call PsavedGajiKar("")

        BtnGjGjSimpan.Enabled = False


    End Sub

    ''' <summary>
    ''' Enters new mode with blank code, today's date and zero amount, and sets the baselines to
    ''' those same values so only later input counts as a change; the save button is enabled only
    ''' when intCreate is 1.
    ''' </summary>
    Private Sub BtnGjGjBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGjGjBaru.Click
        boobaru = True
        CBoGjGjKd.Text = ""
        DTPGjGjTgl.Value = Now.Date
        TBoxGjGjJlh.Value = 0

        OldStrGjGjKd = ""
        OldDtGjGjtgl = Now.Date
        OldIntGjGjJlh = 0
        If intCreate = "1" Then
            BtnGjGjSimpan.Enabled = True
        End If

        CBoGjGjKd.Focus()
    End Sub


    ''' <summary>
    ''' A newly activated employee row reloads whichever TabCtr2 tab is showing, with the same
    ''' resets as TabCtr2_Click.
    ''' </summary>
    Private Sub GrdFormal_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdFormal.AfterRowActivate
        Dim strKey As String
        strKey = TabCtr2.ActiveTab.Key

        If strKey = "0" Then

            BtnGjGjSimpan.Enabled = True
            boobaru = True
            CBoGjGjKd.Text = ""
            DTPGjGjTgl.Value = Now.Date
            TBoxGjGjJlh.Value = 0
            Call PTampilGjKarGaji()

        ElseIf strKey = "1" Then
            Call PTampilGjKarByrGaji()

        ElseIf strKey = "2" Then
            Call PTampilGjKarHutang()

        ElseIf strKey = "3" Then
            Call PTambilInfoKar()
        ElseIf strKey = "4" Then
            BtnGjTbhSimpan.Enabled = True
            boobaru = True
            CBoGjTbhKd.Text = ""
            CBoGjTbhPeriod.Text = ""
            TBoxGjTbhJlh.Value = 0
            OldStrGjTbhKd = ""
            OldStrGjTbhKet = ""
            OldIntGjTbhYr = 0
            OldIntGjTbhMon = 0
            OldIntGjTbhJlh = 0

            Call PTampilGjKarGajiTambahan()
        End If
    End Sub
End Class
