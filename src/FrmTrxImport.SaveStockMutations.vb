#Region "Imports"

Imports System
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
#End Region

Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form


#Region "Save"
    Sub PSaveMutasiM()
        Me.Cursor = Cursors.WaitCursor
        Dim deb, kred As Decimal
        Dim strsql As String

        Dim cn As New MySqlConnection
        Dim ad As MySqlCommand

        Dim dRd2 As MySqlDataReader
        Dim tgl As Date
        Dim rch As New RichTextBox
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim Jmlrek As Integer
        Jmlrek = 0
        Try
            cn.Open()

            strsql = "SELECT `number` FROM master_running_number WHERE `branch`='" & strgbra & "' AND `formcode`='JVC'"
            ad = New MySqlCommand(strsql, cn)
            dRd2 = ad.ExecuteReader
            While dRd2.Read

                Jmlrek = IIf(IsDBNull(dRd2("number")) = True, 0, dRd2("number"))
                Exit While
            End While
            dRd2.Close()


            strsql = "UPDATE `master_running_number` SET `number`=" & Jmlrek + Dttrx.Rows.Count &
                     " WHERE `branch`='" & strgbra & "' AND `formcode`='JVC'"
            ad = New MySqlCommand(strsql, cn)
            ad.ExecuteNonQuery()

            strsql = ""
            For Each itm In ChkLBox.CheckedItems

                If strsql = "" Then
                    strsql = " ('" & strusr & "','" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & itm, 2) & "','" & strgbra & "','WPB') "
                Else
                    strsql = strsql & "," & vbCrLf & " ('" & strusr & "','" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & itm, 2) & "','" & strgbra & "','WPB') "
                End If
            Next

            If strsql <> "" Then
                strsql = "INSERT INTO `master_closing_harian` (`user_edit`,`date`,`branch`,`jenis_trx`) VALUES " &
                    vbCrLf & strsql & "; COMMIT;"

                ad = New MySqlCommand(strsql, cn)
                ad.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message) : cn.Close() : Me.Cursor = Cursors.Default : Exit Sub
        End Try
        cn.Close()
        For Each r1 In Dttrx.Rows
            Jmlrek = Jmlrek + 1
            r1(8) = Jmlrek
        Next
        deb = 0 : kred = 0
        Jmlrek = 0
        For Each r In Dttrx.Rows
            deb = 0 : kred = 0
            strsql = ""
            tgl = r(2)
            For Each r1 As DataRow In DtTrxd.Select("no=" & r(0), "no")
                If strsql = "" Then
                    strsql = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & r(8) & "','" & MySqlHelper.EscapeString(r1(0).ToString.Replace("-", "")) &
                        "',''," & FSqlNum(r1(2)) & "," & FSqlNum(r1(3)) & ",'" & MySqlHelper.EscapeString(r1(7).ToString) & "','" & MySqlHelper.EscapeString(r1(4).ToString) & "')"
                Else
                    strsql = strsql & " ,('" & strusr & "','" & strgrp & "','" & strgbra & "','" & r(8) & "','" & MySqlHelper.EscapeString(r1(0).ToString.Replace("-", "")) &
                            "',''," & FSqlNum(r1(2)) & "," & FSqlNum(r1(3)) & ",'" & MySqlHelper.EscapeString(r1(7).ToString) & "','" & MySqlHelper.EscapeString(r1(4).ToString) & "')"
                End If
                deb = deb + r1(2)
                kred = kred + r1(3)
            Next
            If strsql <> "" Then
                Jmlrek = Jmlrek + 1
                strsql = "INSERT INTO `trdjvfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`debet`,`kredit`,`noref`,`Remarks`) " & strsql & "; "


                strsql = strsql & " INSERT INTO trhjvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`kd_jurnal`,`Remarks`,`debet`,`kredit`)"
                strsql = strsql & " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & r(8) & "','" & tgl.ToString("yyyyMMdd") _
                    & "','2','" & MySqlHelper.EscapeString(r(3).ToString) & "','','" & MySqlHelper.EscapeString(r(5).ToString) & "'," & FSqlNum(deb) & "," & FSqlNum(kred) & ");"
                rch.AppendText(strsql & vbCrLf)
            End If
            If Jmlrek = 100 Then
                PSavedother(rch.Text)
                Jmlrek = 0 : rch.Text = ""
            End If
        Next
        If Jmlrek > 0 Then
            PSavedother(rch.Text)
            rch.Text = ""
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Sub PSaveMutasiK()
        Me.Cursor = Cursors.WaitCursor
        Dim deb, kred As Decimal
        Dim strsql As String

        Dim cn As New MySqlConnection
        Dim ad As MySqlCommand

        Dim dRd2 As MySqlDataReader
        Dim rch As New RichTextBox
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim tgl As Date
        Dim Jmlrek As Integer
        Jmlrek = 0
        Try
            cn.Open()

            strsql = "SELECT `number` FROM master_running_number WHERE `branch`='" & strgbra & "' AND `formcode`='JVC'"
            ad = New MySqlCommand(strsql, cn)
            dRd2 = ad.ExecuteReader
            While dRd2.Read

                Jmlrek = IIf(IsDBNull(dRd2("number")) = True, 0, dRd2("number"))
                Exit While
            End While
            dRd2.Close()


            strsql = "UPDATE `master_running_number` SET `number`=" & Jmlrek + Dttrx.Rows.Count &
                     " WHERE `branch`='" & strgbra & "' AND `formcode`='JVC'"
            ad = New MySqlCommand(strsql, cn)
            ad.ExecuteNonQuery()

            strsql = ""
            For Each itm In ChkLBox.CheckedItems

                If strsql = "" Then
                    strsql = " ('" & strusr & "','" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & itm, 2) & "','" & strgbra & "','WKB') "
                Else
                    strsql = strsql & "," & vbCrLf & " ('" & strusr & "','" & DTPPeriod.Value.ToString("yyyyMM") & Microsoft.VisualBasic.Right("0" & itm, 2) & "','" & strgbra & "','WKB') "
                End If
            Next

            If strsql <> "" Then
                strsql = "INSERT INTO `master_closing_harian` (`user_edit`,`date`,`branch`,`jenis_trx`) VALUES " &
                    vbCrLf & strsql & "; COMMIT;"

                ad = New MySqlCommand(strsql, cn)
                ad.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message) : cn.Close() : Me.Cursor = Cursors.Default : Exit Sub
        End Try
        cn.Close()
        For Each r1 In Dttrx.Rows
            Jmlrek = Jmlrek + 1
            r1(8) = Jmlrek
        Next
        deb = 0 : kred = 0
        Jmlrek = 0
        For Each r In Dttrx.Rows
            deb = 0 : kred = 0
            strsql = ""
            tgl = r(2)
            For Each r1 As DataRow In DtTrxd.Select("no=" & r(0), "no")
                If strsql = "" Then
                    strsql = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & r(8) & "','" & MySqlHelper.EscapeString(r1(0).ToString.Replace("-", "")) &
                        "',''," & FSqlNum(r1(2)) & "," & FSqlNum(r1(3)) & ",'" & MySqlHelper.EscapeString(r1(7).ToString) & "','" & MySqlHelper.EscapeString(r1(4).ToString) & "')"
                Else
                    strsql = strsql & " ,('" & strusr & "','" & strgrp & "','" & strgbra & "','" & r(8) & "','" & MySqlHelper.EscapeString(r1(0).ToString.Replace("-", "")) &
                            "',''," & FSqlNum(r1(2)) & "," & FSqlNum(r1(3)) & ",'" & MySqlHelper.EscapeString(r1(7).ToString) & "','" & MySqlHelper.EscapeString(r1(4).ToString) & "')"
                End If
                deb = deb + r1(2)
                kred = kred + r1(3)
            Next
            If strsql <> "" Then
                Jmlrek = Jmlrek + 1
                strsql = "INSERT INTO `trdjvfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`debet`,`kredit`,`noref`,`Remarks`) " & strsql & "; "
                strsql = strsql & " INSERT INTO trhjvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`kd_jurnal`,`Remarks`,`debet`,`kredit`)"
                strsql = strsql & " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & r(8) & "','" & tgl.ToString("yyyyMMdd") _
                    & "','2','" & MySqlHelper.EscapeString(r(3).ToString) & "','','" & MySqlHelper.EscapeString(r(5).ToString) & "'," & FSqlNum(deb) & "," & FSqlNum(kred) & ");"
                rch.AppendText(strsql & vbCrLf)
            End If
            If Jmlrek = 100 Then
                PSavedother(rch.Text)
                Jmlrek = 0 : rch.Text = ""
            End If
        Next
        If Jmlrek > 0 Then
            PSavedother(rch.Text)
            rch.Text = ""
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Sub PSavedother(ByVal strperintah As String)
        Dim ad As MySqlCommand
        Dim cn As New MySqlConnection

        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Try
            cn.Open()
            ad = New MySqlCommand(strperintah, cn) : ad.ExecuteNonQuery()

        Catch myerror As Exception
            MessageBox.Show("saved Other: " & myerror.Message)
        End Try
        cn.Close()
    End Sub

#End Region
#Region "Normal Function"

    Private Sub GrdJ_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdJ.KeyUp
        If e.KeyCode = Keys.Enter Then
            Select Case GrdJ.ActiveCell.Column.ToString.ToLower
                Case "nobukti"
                    If MessageBox.Show("Copy No Bukti ke tanggal yang sama??", "Copy No Bukti", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        Dim jml As Integer = Dttrx.Rows.Count
                        Dim nomor, nomor1, nomorLengkap As String
                        Dim angka1 As Integer

                        Dim dr As DataRow
                        nomor = Microsoft.VisualBasic.Right(GrdJ.ActiveRow.Cells(3).Text.Trim, 5)
                        nomorLengkap = GrdJ.ActiveRow.Cells(3).Text.Trim

                        nomor1 = nomor
                        Try
                            If IsNumeric(nomor) = True Then
                                angka1 = Integer.Parse(nomor.Trim)
                                For Each dr In Dttrx.Select("trdate='" & GrdJ.ActiveRow.Cells(2).Value & "'", "trdate")
                                    nomor1 = Microsoft.VisualBasic.Left(nomor, nomor.Length - angka1.ToString.Length) & angka1.ToString
                                    dr(3) = Microsoft.VisualBasic.Left(nomorLengkap, nomorLengkap.Length - nomor1.Length) & nomor1
                                    angka1 = angka1 + 1
                                Next
                                Me.GrdJ.Refresh()
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                Case "keterangan"
                    Dim Nilai As String = GrdJ.ActiveCell.Text
                    If MessageBox.Show("Copy Keterangan ke No Trx yang sama??", "Copy Keterangan", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        Dim dr As DataRow
                        For Each dr In DtTrxd.Select("no='" & GrdJ.ActiveRow.Cells("no").Value & "'", "no")
                            dr(4) = Nilai
                        Next
                        Me.GrdJ.Refresh()
                    End If

            End Select
        End If
    End Sub

#End Region
End Class
