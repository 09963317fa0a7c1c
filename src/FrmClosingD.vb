' Lets the user pick a month and record selected days of it as closed for the current branch in
' `master_closing_harian`. `ptampil` lists every day of the chosen month and then removes the days
' already stored for the branch, so only open days stay checkable. `BtnOK` asks for confirmation,
' then `Psaved` inserts one row per checked day and `ptampil` reloads the list. A second tab
' passes `TBoxGKodeK` text through `NorneMex.EncryptText` into `TBoxGKodeO`. Both database methods
' open their own connection from `F_con` with the shared global settings and close it afterwards.
Imports MySql.Data.MySqlClient
Public Class FrmClosingD
#Region "Form"
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub FrmClosingD_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        DTPPeriod.Focus()
    End Sub

    Private Sub FrmClosingD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TTips.SetToolTip(DTPPeriod, "Pilih Periode yang akan di closing")
        TTips.SetToolTip(BtnOK, "Tekan Tombol ini maka proses Closing akan dimulai")
        TTips.SetToolTip(BtnExit, "Tekan Tombol ini untuk keluar dari Closing")
        TTips.SetToolTip(ChkLBox, "Centangin tanggal yang akan di closing (tidak dapat diedit)")

        ' `strodep` is lowercased first, so "HO" in any case shows tab index 1, as does an
        ' `intfullaccess` of 1; every other user gets it hidden.
        If strodep.ToLower = "ho" Or intfullaccess = 1 Then
            TabCtrl.Tabs(1).Visible = True
        Else
            TabCtrl.Tabs(1).Visible = False
        End If
        ' Load fills the list once for the initial period, and `DTPPeriod_ValueChanged` refreshes
        ' it on each later change.
        ptampil()
    End Sub
#End Region


#Region "Tombol"
    Private Sub DTPPeriod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPPeriod.ValueChanged
        If IsNothing(DTPPeriod.Value) = False Then
            ptampil()
        End If

    End Sub

    Private Sub TBoxGKodeK_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxGKodeK.KeyUp
        If e.KeyCode = Keys.Enter Then
            BtnKoreksi.Focus()
        End If
    End Sub

    Private Sub BtnKoreksi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKoreksi.Click
        Dim myCls As New NorneMex
        TBoxGKodeO.Text = myCls.EncryptText(TBoxGKodeK.Text)
    End Sub

    Private Sub TBoxGKodeK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxGKodeK.TextChanged
        ' The button starts disabled and is re-enabled only for non-empty text, so an empty code
        ' never reaches `EncryptText`.
        BtnKoreksi.Enabled = False
        If Not (IsNothing(TBoxGKodeK.Text)) Then
            If TBoxGKodeK.Text <> "" Then
                BtnKoreksi.Enabled = True
            End If
        End If
    End Sub

#End Region


    Sub ptampil()
        Me.Cursor = Cursors.WaitCursor
        ' Only the month and year of the picker are used; its day part has no effect on the list.
        Dim month As Int16 = DateAndTime.Month(DTPPeriod.Value)
        Dim year As Int16 = DateAndTime.Year(DTPPeriod.Value)

        Dim i As Integer = 0
        Dim myCls As New NorneMex

        ChkLBox.Items.Clear()

        ' Items are added as Integers, for example 1 to 29 for February 2024, so that the later
        ' `Remove` can match them by the Integer `Day` of a stored date.
        For i = 1 To DateTime.DaysInMonth(year, month)
            ChkLBox.Items.Add(i)
        Next

        Dim cn As New MySqlConnection
        cn = myCls.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sSql As String = "select distinct `date` from `master_closing_harian` where `branch`=@branch AND YEAR(`date`)=@year AND MONTH(`date`)=@month"

        Try
            cn.Open()

            Dim cmd As New MySqlCommand(sSql, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@year", year)
            cmd.Parameters.AddWithValue("@month", month)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Dim dtTglClosing As New DateTime
            Do While (dr.Read())
                Try
                    dtTglClosing = dr.GetDateTime("date")
                    ' A row that fails to read or remove is skipped without a message, and the
                    ' remaining rows are still processed.
                    ChkLBox.Items.Remove(dtTglClosing.Day)
                Catch ex As Exception

                End Try
            Loop
            dr.Close()

            ChkLBox.ClearSelected()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The connection is closed after the Try even when an error message was shown.
        cn.Close()
        Me.Cursor = Cursors.Default

    End Sub
    Sub Psaved()
        Dim month As Int16 = DateAndTime.Month(DTPPeriod.Value)
        Dim year As Int16 = DateAndTime.Year(DTPPeriod.Value)

        Dim myVal As String = ""
        Dim obj As Object
        ' Each checked day becomes one value tuple with a yyyyMMdd literal, for example year 2024,
        ' month 3, day 7 gives '20240307'; `Right("0" & n, 2)` pads one-digit values.
        For Each obj In ChkLBox.CheckedItems
            If myVal = "" Then
                myVal = " (@user,'" & year & Microsoft.VisualBasic.Strings.Right("0" & month, 2) & Microsoft.VisualBasic.Strings.Right("0" & obj, 2) & "',@branch) "
            Else
                myVal = myVal & "," & vbCrLf & " (@user,'" & year & Microsoft.VisualBasic.Strings.Right("0" & month, 2) & Microsoft.VisualBasic.Strings.Right("0" & obj, 2) & "',@branch) "
            End If

        Next

        ' With nothing checked, no connection is opened and nothing is inserted.
        If myVal <> "" Then
            Dim cn As New MySqlConnection
            Dim myCls As New NorneMex
            cn = myCls.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                Dim cmd As MySqlCommand
                cn.Open()
                ' User and branch are bound as parameters, while the dates are built from the
                ' list's Integer items.
                myVal = "INSERT INTO `master_closing_harian` (`user_edit`,`date`,`branch`) VALUES " & vbCrLf & myVal & "; COMMIT;"

                cmd = New MySqlCommand(myVal, cn)
                cmd.Parameters.AddWithValue("@user", strusr)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.ExecuteNonQuery()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            cn.Close()
        End If


    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If MessageBox.Show("Yakin tanggal tersebut mau di Closing", "Closing Harian", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Saving happens before reloading, so the newly closed days drop out of the list;
            ' `ptampil` runs even if `Psaved` reported an error.
            Psaved()
            ptampil()
        End If
    End Sub

    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        Dim strKey As String = e.Tab.Key
        ' The tab key decides which control gets focus, and any other key leaves focus where it
        ' was.
        Select Case strKey
            Case 0
                DTPPeriod.Focus()
            Case 2
                TBoxGKodeK.Focus()

        End Select

    End Sub

End Class
