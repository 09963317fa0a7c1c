Imports MySql.Data.MySqlClient

Partial Public Class FrmPersonaliaHari

    Private Sub FrmPersonaliaHari_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "kalender")
        TBarM.Tools(2).SharedProps.Enabled = False
        TBarM.Tools(3).SharedProps.Enabled = False
        BtnUNew.Enabled = (NorneMexMod.intCreate = 1)
        BtnUNew1.Enabled = (NorneMexMod.intCreate = 1)
        BtnUNew2.Enabled = (NorneMexMod.intCreate = 1)
    End Sub

    Private Sub FrmPersonaliaHari_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The day is stored as its first character, the DayOfWeek number FrmAbsensi1 looks up.
        CBoxHari.Items.AddRange(New String() {"1 - Senin", "2 - Selasa", "3 - Rabu", "4 - Kamis", "5 - Jumat", "6 - Sabtu", "0 - Minggu"})
        FrmPersonaliaHari_GotFocus(sender, e)
        boobaru = True
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Indexes follow TBarM.Tools: 0 New, 1 Save, 2 Delete, 3 Print, 4 Exit. The active tab picks
    ''' the record: "0" periods, "1" working hours, "2" holidays.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Dim Tabkey As String = TabCtr.ActiveTab.Key
        Select Case e.Tool.Index
            Case 0
                Pclear()
            Case 1, 2
                Dim strstat As String = IIf(e.Tool.Index = 2, "D", "")
                Select Case Tabkey
                    Case "0"
                        PSaved(strstat)
                    Case "1"
                        PSaved1(strstat)
                    Case "2"
                        PSaved2(strstat)
                End Select
            Case 4
                Me.Close()
                Exit Sub
        End Select
        Select Case Tabkey
            Case "0"
                Ptampil()
            Case "1"
                Ptampil1()
            Case "2"
                Ptampil2()
        End Select
    End Sub

    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click, BtnUNew1.Click, BtnUNew2.Click
        Pclear()
        ' Switches to new-entry mode: Save is enabled at once and Delete stays off.
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
    End Sub

    Public Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        NUDThn.Value = Math.Max(NUDThn.Minimum, Math.Min(NUDThn.Maximum, Now.Year))
        NUDBln.Value = Math.Max(NUDBln.Minimum, Math.Min(NUDBln.Maximum, Now.Month))
        DTPTgl.Value = Now.Date
        DTPTgl2.Value = Now.Date
        DTPTgl3.Value = Now.Date
        CBoxHari.Text = ""
        TBoxIn1.Text = ""
        TBoxOut1.Text = ""
        DTPLibur.Value = Now.Date
        TBoxKetLibur.Text = ""
        Oldintyr = 0
        Oldintmon = 0
        Olddttgl1 = Nothing
        Olddttgl2 = Nothing
        Olddttgl3 = Nothing
        Olddtlibur = Nothing
        OldStrhari = ""
        OldStrjam1 = ""
        OldStrjam2 = ""
        OldStrKet = ""
    End Sub

    ''' <summary>
    ''' Fills DTkalender with the salary periods of the branch.
    ''' </summary>
    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim i As Integer = 0
        DTkalender.Rows.Clear()
        Try
            mycn.Open()
            mySQL = "select `year`,`month`,`date_from`,`date_to`,`tgl_hitung_gaji` from master_periode_salary WHERE `branch`=@branch order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim rd As MySqlDataReader = myCommand.ExecuteReader
            While rd.Read
                i = i + 1
                Dim drBaru As DataRow = DTkalender.NewRow
                drBaru(0) = i
                drBaru(1) = rd("year")
                drBaru(2) = rd("month")
                drBaru(3) = rd("date_from")
                drBaru(4) = rd("date_to")
                drBaru(5) = rd("tgl_hitung_gaji")
                DTkalender.Rows.Add(drBaru)
            End While
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills DtJam with the working hours of the branch; hari1 holds the stored day code.
    ''' </summary>
    Sub Ptampil1()
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim i As Integer = 0
        DtJam.Rows.Clear()
        Try
            mycn.Open()
            mySQL = "select `hari`,`jam_msk`,`jam_klr` from master_jam_kerja WHERE `branch`=@branch order by `hari`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim rd As MySqlDataReader = myCommand.ExecuteReader
            While rd.Read
                i = i + 1
                Dim strhari As String = IIf(IsDBNull(rd("hari")), "", rd("hari"))
                Dim drBaru As DataRow = DtJam.NewRow
                drBaru(0) = i
                drBaru(1) = strhari
                For Each strItem As String In CBoxHari.Items
                    If Strings.Left(strItem, 1) = strhari Then drBaru(1) = strItem
                Next
                drBaru(2) = IIf(IsDBNull(rd("jam_msk")), "", rd("jam_msk"))
                drBaru(3) = IIf(IsDBNull(rd("jam_klr")), "", rd("jam_klr"))
                drBaru(4) = strhari
                DtJam.Rows.Add(drBaru)
            End While
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills DtLibur with the holidays of the branch.
    ''' </summary>
    Sub Ptampil2()
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim i As Integer = 0
        DtLibur.Rows.Clear()
        Try
            mycn.Open()
            mySQL = "select `date`,`keterangan` from master_hari_libur WHERE `branch`=@branch order by `date`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim rd As MySqlDataReader = myCommand.ExecuteReader
            While rd.Read
                i = i + 1
                Dim drBaru As DataRow = DtLibur.NewRow
                drBaru(0) = i
                drBaru(1) = rd("date")
                drBaru(2) = IIf(IsDBNull(rd("keterangan")), "", rd("keterangan"))
                DtLibur.Rows.Add(drBaru)
            End While
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves, or deletes when strstat is "D", one salary period of the branch, keyed by year and
    ''' month.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        If boobaru = True And strstat = "D" Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim mycon As New MySqlConnection
        Dim mycmd As New MySqlCommand
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim strsaved As String
        Try
            mycon.Open()
            If strstat = "D" Then
                strsaved = "DELETE FROM master_periode_salary WHERE `branch`=@branch and `year`=@oldyear and `month`=@oldmonth"
            ElseIf boobaru = True Then
                strsaved = "INSERT INTO master_periode_salary(`user_edit`,`grpe`,`branch`,`year`,`month`,`date_from`,`date_to`,`tgl_hitung_gaji`)"
                strsaved &= " VALUES(@user,@grp,@branch,@year,@month,@tgl1,@tgl2,@tgl3)"
            Else
                strsaved = "UPDATE master_periode_salary SET `year`=@year,`month`=@month,`date_from`=@tgl1,`date_to`=@tgl2,`tgl_hitung_gaji`=@tgl3,`user_update`=@user,`grpu`=@grp"
                strsaved &= " WHERE `branch`=@branch and `year`=@oldyear and `month`=@oldmonth"
            End If
            mycmd = New MySqlCommand(strsaved, mycon)
            mycmd.Parameters.AddWithValue("@user", strusr)
            mycmd.Parameters.AddWithValue("@grp", strgrp)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            mycmd.Parameters.AddWithValue("@year", CInt(NUDThn.Value))
            mycmd.Parameters.AddWithValue("@month", CInt(NUDBln.Value))
            mycmd.Parameters.AddWithValue("@tgl1", DTPTgl.Value.Date)
            mycmd.Parameters.AddWithValue("@tgl2", DTPTgl2.Value.Date)
            mycmd.Parameters.AddWithValue("@tgl3", DTPTgl3.Value.Date)
            mycmd.Parameters.AddWithValue("@oldyear", Oldintyr)
            mycmd.Parameters.AddWithValue("@oldmonth", Oldintmon)
            mycmd.ExecuteNonQuery()
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show("Periode " & Oldintyr & "/" & Oldintmon & " telah dihapus ")
            Else
                MessageBox.Show("Periode " & NUDThn.Value & "/" & NUDBln.Value & " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycon.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        mycon.Close()
        Cursor = Cursors.Default
        Pclear()
    End Sub

End Class
