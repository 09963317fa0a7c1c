' Reopens a chosen general-ledger period for the current branch in master_periode. Period fills
' DtPeriod with the branch's open or closed periods, depending on the active tab, and loads the
' branch's profit/loss and equity account codes into form-level fields. BtnOk1 asks for
' confirmation of the period picked in CboPeriode1 and calls PReOpend, which closes the currently
' open period and opens the chosen one. Switching tabs reloads the list.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmClosingGL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both UPDATEs run in one command. The first sets every open period of the branch to 'C', and
    ''' the second sets the chosen year and month to 'O'. In this order, once both succeed, the
    ''' chosen period is the branch's only open one. Reversed, the first statement would close the
    ''' period that had just been reopened.
    ''' </summary>
    Sub PReOpend()
        Dim NorneMex1 As New NorneMex
        Dim DbconGL As New MySqlConnection
        Dim DaperiodeGL As MySqlCommand
        Dim Strperiode As String
        DbconGL = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Try
            DbconGL.Open()
            Strperiode = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='C' " & _
                                    "WHERE `branch`=@bra and `status`='O'; commit;"
            Strperiode = Strperiode & " UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='O' " & _
                                    "WHERE `branch`=@bra and `year`=@year" & _
                                    " and `month`=@month; commit;"
            DaperiodeGL = New MySqlCommand(Strperiode, DbconGL)
            DaperiodeGL.Parameters.AddWithValue("@usr", strusr)
            DaperiodeGL.Parameters.AddWithValue("@grp", strgrp)
            DaperiodeGL.Parameters.AddWithValue("@bra", strgbra)
            ' Year and month are read from cells 1 and 2 of the active row, the columns Period
            ' fills with those values. An error here, including one from a missing row, falls into
            ' the Catch.
            DaperiodeGL.Parameters.AddWithValue("@year", CboPeriode1.ActiveRow.Cells(1).Value)
            DaperiodeGL.Parameters.AddWithValue("@month", CboPeriode1.ActiveRow.Cells(2).Value)
            DaperiodeGL.ExecuteNonQuery()
        Catch ex As Exception
            ' On failure the connection is closed and the method returns before the success
            ' message.
            DbconGL.Close()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        DbconGL.Close()
        MessageBox.Show("Periode " & CboPeriode1.Text & " telah di Re-Opened")
    End Sub
    Sub Period()

        Dim NorneMex1 As New NorneMex
        Dim DbconGL As New MySqlConnection
        Dim DaperiodeGL As MySqlCommand
        Dim DrperiodeGL As MySqlDataReader
        Dim Strperiode As String
        Dim DateFrom, DateTo As Date
        Dim DrPeriodeadd As DataRow
        DbconGL = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        ' Clearing DtPeriod and the combo texts keeps rows from the other tab from lingering.
        ' strkodeequitas stays empty if the branch has no setup row.
        DtPeriod.Rows.Clear()

        CboPeriode.Text = ""
        CboPeriode1.Text = ""
        strkodeequitas = ""
        Try
            DbconGL.Open()

            Strperiode = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` "
            ' Tab key "0" lists open periods and "1" lists closed ones, both ordered by year and
            ' month.
            Select Case TabC.ActiveTab.Key
                Case Is = "0"
                    Strperiode = Strperiode & "where `status`='O' and `branch`=@bra order by `year`,`month`"
                Case Is = "1"
                    Strperiode = Strperiode & "where `status`='C' and `branch`=@bra order by `year`,`month`"

            End Select
            DaperiodeGL = New MySqlCommand(Strperiode, DbconGL)
            DaperiodeGL.Parameters.AddWithValue("@bra", strgbra)
            DrperiodeGL = DaperiodeGL.ExecuteReader
            Do While DrperiodeGL.Read
                DrPeriodeadd = DtPeriod.NewRow
                ' Columns 1 to 5 hold year, month, start date, end date and status. Column 0 holds
                ' the display label.
                DrPeriodeadd.Item(1) = IIf(IsDBNull(DrperiodeGL.GetInt32("year")), 0, DrperiodeGL.GetInt32("year"))
                DrPeriodeadd.Item(2) = IIf(IsDBNull(DrperiodeGL.GetInt32("month")), 0, DrperiodeGL.GetInt32("month"))
                DateFrom = CDate(DrperiodeGL.Item("date_from"))
                DateTo = CDate(DrperiodeGL.Item("date_to"))
                DrPeriodeadd.Item(3) = DateFrom.Date()
                DrPeriodeadd.Item(4) = DateTo.Date()
                DrPeriodeadd.Item(5) = IIf(IsDBNull(DrperiodeGL.Item("status")) = True, "", DrperiodeGL.Item("status"))
                ' The label takes three letters from the month string starting at (month-1)*3+1.
                ' For month 3 that is position 7, which gives "MAR", followed by the date range in
                ' brackets.
                DrPeriodeadd.Item(0) = DrPeriodeadd.Item(1) & " " & Mid("JANFEBMARAPRMEIJUNJULAGUSEPOKTNOVDES", ((DrPeriodeadd.Item(2) - 1) * 3) + 1, 3) & " ( " & DateFrom.Date() & " - " & DateTo.Date & ")"
                DtPeriod.Rows.Add(DrPeriodeadd)
            Loop
            DrperiodeGL.Close()
            ' If several setup rows exist for the branch, the values from the last row read remain
            ' in the fields.
            Strperiode = "select `rek_lr_thn_berjalan`,`rek_lr_thn_ditahan`,kode_rek_equitas from `master_setup1` where branch=@bra "
            DaperiodeGL = New MySqlCommand(Strperiode, DbconGL)
            DaperiodeGL.Parameters.AddWithValue("@bra", strgbra)
            DrperiodeGL = DaperiodeGL.ExecuteReader
            Do While DrperiodeGL.Read
                Strlrthnberjalan = IIf(IsDBNull(DrperiodeGL.Item("rek_lr_thn_berjalan")) = True, "", DrperiodeGL.Item("rek_lr_thn_berjalan"))
                Strlrthnditahan = IIf(IsDBNull(DrperiodeGL.Item("rek_lr_thn_ditahan")) = True, "", DrperiodeGL.Item("rek_lr_thn_ditahan"))
                strkodeequitas = IIf(IsDBNull(DrperiodeGL.Item("kode_rek_equitas")) = True, "", DrperiodeGL.Item("kode_rek_equitas"))
                If Strlrthnberjalan <> "" Then
                    ' Dashes are removed from the account code, so a value like "3-100" is stored
                    ' as "3100".
                    Strlrthnberjalan = Strlrthnberjalan.Replace("-", "")
                End If
                If Strlrthnditahan <> "" Then
                    Strlrthnditahan = Strlrthnditahan.Replace("-", "")
                End If
            Loop
            DrperiodeGL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        DbconGL.Close()
    End Sub
    Private Sub BtnOk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk1.Click
        ' An empty combo text means no period has been chosen.
        If CboPeriode1.Text = "" Then
            MessageBox.Show("Pilih Periode yang akan di Open Transaksinya")
        Else
            If MessageBox.Show("Re-Opening Periode mau dilanjutkan ??", "Re-Opening Periode", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                PReOpend()
            End If
            ' The selection is cleared whether the user confirmed or declined.
            CboPeriode1.Text = ""
        End If
    End Sub

    Private Sub BtnExit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit1.Click
        Me.Close()
    End Sub

    Private Sub TabC_ActiveTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabC.ActiveTabChanged
        ' Reloads the period list to match the newly active tab.
        Period()
    End Sub
End Class
