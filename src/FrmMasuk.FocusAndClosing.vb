' Handles focus and closing for the form: activation puts the cursor in TBoxNo, gaining focus
' calls EMCorpuser1.F_frmrights and sets toolbar tools 2 and 3, and closing clears the parent's
' status bar. When boobaru is True and TBoxNo holds a number, closing also deletes the trdserfa
' rows for strgbra, strformcode and that number.
Imports MySql.Data.MySqlClient

Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    Private Sub FrmMasuk_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    Private Sub FrmMasuk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "srn")
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' Tool 3 is enabled when either flag is 1, e.g. intPreview 0 and intPrint 1 enables it.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmMasuk_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Main As FrmMain
        Dim trno As Integer
        Dim MySqlConn As MySqlConnection = New MySqlConnection

        ' This requires the form to be an MDI child of FrmMain.
        Main = DirectCast(Me.MdiParent, FrmMain)
        Main.StBar.Panels(0).Text = ""

        If boobaru = True Then
            If TBoxNo.Text.Trim = "" Then
                Exit Sub
            Else

                Dim Mymod As ObteNiaTra = New ObteNiaTra()

                MySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

                Try
                    ' Text like "12a" makes Parse throw, so the DELETE is skipped. Text like "007"
                    ' is sent as "7".
                    trno = Integer.Parse(TBoxNo.Text)
                    MySqlConn.Open()
                    mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@form_code AND `trno`=@trno"
                    myCommand = New MySqlCommand(mySQL, MySqlConn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@form_code", strformcode)
                    myCommand.Parameters.AddWithValue("@trno", CStr(trno))
                    myCommand.ExecuteNonQuery()

                Catch myerror As Exception
                    ' Errors are only shown and do not cancel the close.
                    MessageBox.Show("Error Code " & myerror.Message)
                End Try

                MySqlConn.Close()


            End If
        End If
    End Sub
End Class
