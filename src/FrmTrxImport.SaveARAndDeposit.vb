Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class FrmTrxImport
  Inherits System.Windows.Forms.Form

  Sub PSaveInvAr()
    Me.Cursor = Cursors.WaitCursor
    Dim LDebit As Decimal
    Dim lkredit As Decimal
    Dim Ldate As Date
    Dim lnomor As Integer
    Dim MyConn1 As New MySqlConnection
    Dim MyComm1 As MySqlCommand
    Dim MyRead1 As MySqlDataReader
    Dim Sqlstr1 As String
    Dim rchtxt1 As New RichTextBox
    MyConn1 = NorneMex1.F_con(StrSvr, strusr, strpass, StrdbGL)
    lnomor = 0
    Try
      MyConn1.Open()
      Sqlstr1 = "SELECT `number` FROM master_running_number WHERE `branch`=@branch AND `formcode`='JVC'"
      MyComm1 = New MySqlCommand(Sqlstr1, MyConn1)
      MyComm1.Parameters.AddWithValue("@branch", strgbra)
      MyRead1 = MyComm1.ExecuteReader
      While MyRead1.Read
        lnomor = IIf(IsDBNull(MyRead1![number]) = True, 0, MyRead1![number])
        Exit While
      End While
      MyRead1.Close()
      Sqlstr1 = "UPDATE `master_running_number` SET `number`=" & lnomor + Dttrx.Rows.Count & " WHERE `branch`=@branch AND `formcode`='JVC'"
      MyComm1 = New MySqlCommand(Sqlstr1, MyConn1)
      MyComm1.Parameters.AddWithValue("@branch", strgbra)
      MyComm1.ExecuteNonQuery()
      '======SimpanClosing=======
      Sqlstr1 = ""
      For Each aq In ChkLBox.CheckedItems
        If Sqlstr1 = "" Then
          Sqlstr1 = " (@usr,'" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & aq, 2) & "',@branch,'APN') "
        Else
          Sqlstr1 = Sqlstr1 & "," & vbCrLf & " (@usr,'" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & aq, 2) & "',@branch,'APN') "
        End If
      Next
      If Sqlstr1 <> "" Then
        Sqlstr1 = "INSERT INTO `master_closing_harian` (`user_edit`,`date`,`branch`,`jenis_trx`) VALUES " & vbCrLf & Sqlstr1 & "; COMMIT;"
        MyComm1 = New MySqlCommand(Sqlstr1, MyConn1)
        MyComm1.Parameters.AddWithValue("@usr", strusr)
        MyComm1.Parameters.AddWithValue("@branch", strgbra)
        MyComm1.ExecuteNonQuery()
      End If
    Catch myerror As Exception
      MessageBox.Show(myerror.Message) : MyConn1.Close() : Me.Cursor = Cursors.Default : Exit Sub
    End Try
    MyConn1.Close()
    For Each rwhdr In Dttrx.Rows
      lnomor += 1
      rwhdr(8) = lnomor
    Next
    LDebit = 0
    lkredit = 0
    lnomor = 0
    For Each rwhdr In Dttrx.Rows
      LDebit = 0
      lkredit = 0
      Sqlstr1 = ""
      Ldate = rwhdr(2)
      For Each rwDP As DataRow In DtTrxd.Select("no=" & rwhdr(0), "no")
        If Sqlstr1 = "" Then
          Sqlstr1 = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & rwhdr(8) & "','" & MySqlHelper.EscapeString(rwDP.Item(0).ToString.Replace("-", "")) & "',''," & FSqlNum(rwDP.Item(2)) & "," & FSqlNum(rwDP.Item(3)) & ",'" & MySqlHelper.EscapeString(rwDP.Item(7).ToString) & "','" & MySqlHelper.EscapeString(rwDP.Item(4).ToString) & "')"
        Else
          Sqlstr1 = Sqlstr1 & " ,('" & strusr & "','" & strgrp & "','" & strgbra & "','" & rwhdr(8) & "','" & MySqlHelper.EscapeString(rwDP.Item(0).ToString.Replace("-", "")) & "',''," & FSqlNum(rwDP.Item(2)) & "," & FSqlNum(rwDP.Item(3)) & ",'" & MySqlHelper.EscapeString(rwDP.Item(7).ToString) & "','" & MySqlHelper.EscapeString(rwDP.Item(4).ToString) & "')"
        End If
        LDebit += rwDP(2)
        lkredit += rwDP(3)
      Next
      If Sqlstr1 <> "" Then
        lnomor += 1
        Sqlstr1 = "INSERT INTO `trdjvfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`debet`,`kredit`,`noref`,`Remarks`) " & Sqlstr1 & "; "
        Sqlstr1 = Sqlstr1 & " INSERT INTO trhjvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`kd_jurnal`,`Remarks`,`debet`,`kredit`)"
        Sqlstr1 = Sqlstr1 & " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & rwhdr(8) & "','" & Ldate.ToString("yyyyMMdd") & "','3','" & MySqlHelper.EscapeString(rwhdr(3).ToString) & "','','" & MySqlHelper.EscapeString(rwhdr(5).ToString) & "'," & FSqlNum(LDebit) & "," & FSqlNum(lkredit) & ");"
        rchtxt1.AppendText(Sqlstr1 & vbNewLine)
      End If
      If lnomor = 100 Then
        PSavedother(rchtxt1.Text)
        lnomor = 0
        rchtxt1.Text = ""
      End If
    Next
    If lnomor > 0 Then
      PSavedother(rchtxt1.Text)
      rchtxt1.Text = ""
    End If
    Me.Cursor = Cursors.Default
  End Sub
  Sub PSaveDepositSDB()
    Me.Cursor = Cursors.WaitCursor
    Dim LDebit As Decimal
    Dim lkredit As Decimal
    Dim Ldate As Date
    Dim lnomor As Integer
    Dim MyConn1 As New MySqlConnection
    Dim MyComm1 As MySqlCommand
    Dim MyRead1 As MySqlDataReader
    Dim Sqlstr1 As String
    Dim rchtxt1 As New RichTextBox
    MyConn1 = NorneMex1.F_con(StrSvr, strusr, strpass, StrdbGL)
    Try
      MyConn1.Open()
      Sqlstr1 = "SELECT `number` FROM master_running_number WHERE `branch`=@branch AND `formcode`='JBK'"
      MyComm1 = New MySqlCommand(Sqlstr1, MyConn1)
      MyComm1.Parameters.AddWithValue("@branch", strgbra)
      MyRead1 = MyComm1.ExecuteReader
      While MyRead1.Read
        lnomor = IIf(IsDBNull(MyRead1![number]) = True, 0, MyRead1![number])
        Exit While
      End While
      MyRead1.Close()
      Sqlstr1 = "UPDATE `master_running_number` SET `number`=" & lnomor + Dttrx.Rows.Count & " WHERE `branch`=@branch AND `formcode`='JBK'"
      MyComm1 = New MySqlCommand(Sqlstr1, MyConn1)
      MyComm1.Parameters.AddWithValue("@branch", strgbra)
      MyComm1.ExecuteNonQuery()
      '======SimpanClosing=======
      Sqlstr1 = ""
      For Each aq In ChkLBox.CheckedItems
        If Sqlstr1 = "" Then
          Sqlstr1 = " (@usr,'" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & aq, 2) & "',@branch,'DPU') "
        Else
          Sqlstr1 = Sqlstr1 & "," & vbCrLf & " (@usr,'" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & aq, 2) & "',@branch,'DPU') "
        End If
      Next
      If Sqlstr1 <> "" Then
        Sqlstr1 = "INSERT INTO `master_closing_harian` (`user_edit`,`date`,`branch`,`jenis_trx`) VALUES " & vbCrLf & Sqlstr1 & "; COMMIT;"
        MyComm1 = New MySqlCommand(Sqlstr1, MyConn1)
        MyComm1.Parameters.AddWithValue("@usr", strusr)
        MyComm1.Parameters.AddWithValue("@branch", strgbra)
        MyComm1.ExecuteNonQuery()
      End If
    Catch myerror As Exception
      MessageBox.Show(myerror.Message) : MyConn1.Close() : Me.Cursor = Cursors.Default : Exit Sub
    End Try
    MyConn1.Close()
    For Each rwhdr In Dttrx.Rows
      lnomor += 1
      rwhdr(8) = lnomor
    Next
    lnomor = 0
    LDebit = 0
    lkredit = 0
    lnomor = 0
    For Each rwhdr In Dttrx.Rows
      LDebit = 0
      lkredit = 0
      Sqlstr1 = ""
      Ldate = rwhdr(2)
      For Each rwDP As DataRow In DtTrxd.Select("no=" & rwhdr(0), "no")
        If Sqlstr1 = "" Then
          Sqlstr1 = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & rwhdr(8) & "','" & MySqlHelper.EscapeString(rwDP.Item(0).ToString.Replace("-", "")) & "',''," & FSqlNum(rwDP.Item(2) + rwDP.Item(3)) & ",'" & MySqlHelper.EscapeString(rwDP.Item(7).ToString) & "','" & MySqlHelper.EscapeString(rwDP.Item(4).ToString) & "')"
        Else
          Sqlstr1 = Sqlstr1 & " ,('" & strusr & "','" & strgrp & "','" & strgbra & "','" & rwhdr(8) & "','" & MySqlHelper.EscapeString(rwDP.Item(0).ToString.Replace("-", "")) & "',''," & FSqlNum(rwDP.Item(2) + rwDP.Item(3)) & ",'" & MySqlHelper.EscapeString(rwDP.Item(7).ToString) & "','" & MySqlHelper.EscapeString(rwDP.Item(4).ToString) & "')"
        End If
        LDebit += rwDP(2)
        lkredit += rwDP(3)
      Next
      If Sqlstr1 <> "" Then
        lnomor += 1
        Sqlstr1 = "INSERT INTO `trdjbfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`jumlah`,`noref`,`Remarks`) " & Sqlstr1 & "; "
        Sqlstr1 = Sqlstr1 & " INSERT INTO trhjbfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`norek`,`Remarks`,`total`)"
        Sqlstr1 = Sqlstr1 & " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & rwhdr(8) & "','" & Ldate.ToString("yyyyMMdd") & "','1','" & MySqlHelper.EscapeString(rwhdr(3).ToString) & "','" & MySqlHelper.EscapeString(rwhdr(9).ToString.Replace("-", "")) & "','" & MySqlHelper.EscapeString(rwhdr(5).ToString) & "'," & FSqlNum(LDebit + lkredit) & ");"
        rchtxt1.AppendText(Sqlstr1 & vbNewLine)
      End If
      If lnomor = 100 Then
        PSavedother(rchtxt1.Text)
        lnomor = 0
        rchtxt1.Text = ""
      End If
    Next
    If lnomor > 0 Then
      PSavedother(rchtxt1.Text)
      rchtxt1.Text = ""
    End If
    Me.Cursor = Cursors.Default
  End Sub
End Class
