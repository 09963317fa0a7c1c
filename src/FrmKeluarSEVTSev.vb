Imports MySql.Data.MySqlClient

''' <summary>
''' The Transfer Pulsa screen of the electric transfers (trhsinefa, FrmKeluarSEV's tool 5): the
''' controls and modem routines of FrmKeluarTSev, listing the transfers sent from the chosen
''' number; the button of a line sends its amount to to_MSISDN and writes the result back to that
''' transfer.
''' </summary>
Public Class FrmKeluarSEVTSev
    Inherits FrmKeluarTSev

    ''' <summary>
    ''' Lists the transfers sent from the chosen number in the date range, one line each with its
    ''' amount. One with a reference number counts as done, one with only a top-up hour as pending
    ''' (FrmKeluarSEV saves an empty hour as its mask's ":").
    ''' </summary>
    Protected Overrides Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DTSEV.Rows.Clear()
        If CboSDe.Text.Trim = "" Then
            ErrProv.SetError(CboSDe, "Pilih nomor pengirim")
            CboSDe.Focus()
            Exit Sub
        End If
        ErrProv.Clear()
        Dim mycon As MySqlConnection = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycon.Open()
            Dim mycmd As New MySqlCommand("select `trno`,`trdate`,`to_MSISDN`,`Remarks`,`Qty`,`dt_topup`,`hour_topup`,`Refno1` from `trhsinefa` " & _
                "where `branch`=@branch and `from_MSISDN`=@frmsisdn and `trdate` between @datefr and @dateto order by `trno`", mycon)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            mycmd.Parameters.AddWithValue("@frmsisdn", CboSDe.Text.Trim)
            mycmd.Parameters.AddWithValue("@datefr", DtpFrom.Value.ToString("yyyy-MM-dd"))
            mycmd.Parameters.AddWithValue("@dateto", DtpTo.Value.ToString("yyyy-MM-dd"))
            Dim myReader As MySqlDataReader = mycmd.ExecuteReader
            While myReader.Read
                Dim strhour As String = IIf(IsDBNull(myReader("hour_topup")), "", myReader("hour_topup"))
                Dim strref As String = IIf(IsDBNull(myReader("Refno1")), "", myReader("Refno1"))
                DTSEV.Rows.Add(DTSEV.Rows.Count + 1, myReader("trno"), myReader("trdate"), myReader("to_MSISDN"), "", myReader("Qty"), 1, _
                               IIf(strref.Trim <> "", "Sukses", IIf(strhour.Replace(":", "").Trim <> "", "Pending", "")), myReader("Remarks"), strhour, _
                               myReader("dt_topup"), strref, "Transfer")
            End While
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycon.Close()
    End Sub

    ''' <summary>
    ''' A transfer is one amount: whatever the operator, it goes through the SIM menu's amount
    ''' routine.
    ''' </summary>
    Public Overrides Sub Topup(ByVal intrx As Integer, ByVal strhp As String, ByVal strhpcab As String)
        Topup1(intrx, strhp)
    End Sub

    ''' <summary>
    ''' Writes the result to the transfer: a done or pending one gets its top-up date and hour, a
    ''' done one also the operator's reference.
    ''' </summary>
    Protected Overrides Sub PSaveResult(ByVal intno As Integer, ByVal lines As List(Of Object), ByVal strstatus As String, ByVal strkete As String, ByVal strnoref As String, ByVal strhour As String)
        If strstatus <> "S" And strstatus <> "P" Then Exit Sub
        Dim mycon As MySqlConnection = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycon.Open()
            Dim mycmd As New MySqlCommand("UPDATE `trhsinefa` SET `user_update`=@user,`grpu`=@grp,`dt_topup`=@date,`hour_topup`=@hour,`Refno1`=@refno WHERE `branch`=@branch AND `trno`=@trno", mycon)
            mycmd.Parameters.AddWithValue("@user", strusr)
            mycmd.Parameters.AddWithValue("@grp", strgrp)
            mycmd.Parameters.AddWithValue("@date", Now.Date)
            mycmd.Parameters.AddWithValue("@hour", strhour)
            mycmd.Parameters.AddWithValue("@refno", IIf(strstatus = "S", strnoref, ""))
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            mycmd.Parameters.AddWithValue("@trno", intno)
            mycmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Error Code: " & ex.Message)
        End Try
        mycon.Close()
    End Sub

End Class
