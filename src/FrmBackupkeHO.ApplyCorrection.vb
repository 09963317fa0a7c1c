' Replays a SQL correction script against MySQL, splitting it into batches at its COMMIT and END;
' lines. The starting database depends on whether RBtnKD1 or RBtnKD2 is checked. A USE line sends
' later batches to another database by reopening the connection. RTBox holds the batch being built
' and is cleared after each run. A failing batch is reported and skipped, while a failing
' reconnect or final batch ends the run.
Option Explicit On
Imports System.IO
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports
Imports LumenWorks.Framework.IO.Csv

Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

#Region "Crypto"
    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum
#End Region
    Public Sub PUpdate_koreksi(ByVal strflname As String)
        Cursor = Cursors.WaitCursor
        Dim OcKarx As New MySqlConnection
        Dim k As New NorneMex
        Dim Sr As IO.StreamReader
        Dim cmd As MySqlCommand
        Dim wk, wstr As String
        Dim wpernah As Boolean
        Dim wnmdb, wnmdbsblm, wquery As String

        If RBtnKD1.Checked Then
            OcKarx.ConnectionString = "server=" & NorneMexMod.Strsvr & ";user id=" & NorneMexMod.strusr & ";pwd=" & NorneMexMod.strpass & ";database=" & NorneMexMod.StrdbMain & ";Allow User Variables=true"
        End If
        If RBtnKD2.Checked Then
            OcKarx.ConnectionString = "server=" & NorneMexMod.Strsvr & ";user id=" & NorneMexMod.strusr & ";pwd=" & NorneMexMod.strpass & ";database=" & NorneMexMod.StrdbPersonalia & ";Allow User Variables=true"
        End If

        Try
            OcKarx.Open()

            Sr = New IO.StreamReader(strflname)
            wstr = ""
            wquery = ""
            wnmdb = ""
            wnmdbsblm = ""
            RTBox.Text = ""
            wk = ""
            wnmdbsblm = ""
            wpernah = False

            While (Sr.Peek() <> -1)
                wk = Sr.ReadLine()
                ' A procedure header sets wpernah so that a COMMIT inside the procedure body does
                ' not split it; the batch then ends at END;.
                If System.Text.RegularExpressions.Regex.IsMatch(wk.Trim(), "^CREATE\s+(DEFINER\s*=\s*\S+\s+)?PROCEDURE\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then wpernah = True
                If Microsoft.VisualBasic.Left(wk, 4).ToUpper = "USE " Then
                    wnmdb = Microsoft.VisualBasic.Mid(wk, 5).Trim
                End If
                ' And binds tighter than Or, so this reads (COMMIT and not in a procedure) or
                ' END;, and END; always closes a batch.
                If Microsoft.VisualBasic.Left(wk, 6).ToUpper = "COMMIT" And wpernah = False Or Microsoft.VisualBasic.Left(wk, 4).ToUpper = "END;" Then
                    wpernah = False
                    ' The connection is reopened only when the database named by the latest USE
                    ' differs from the one last switched to.
                    If wnmdb <> wnmdbsblm Then
                        wnmdbsblm = wnmdb.Replace(";", "")
                        Try
                            OcKarx.Close()
                            OcKarx.ConnectionString = "server=" & NorneMexMod.Strsvr & ";user id=" & NorneMexMod.strusr & ";pwd=" & NorneMexMod.strpass & ";database=" & wnmdb & ";Allow User Variables=true"
                            OcKarx.Open()
                        Catch ex As Exception
                            ' The reader is closed before rethrowing, so the outer handler reports
                            ' the error and the loop stops.
                            Sr.Close()
                            Throw
                        End Try
                    End If
                    RTBox.Text += wk & vbCrLf
                    ' The whole buffered batch, including this closing line, runs as one command;
                    ' an error is only shown, and the loop goes on with the next line.
                    Try
                        cmd = New MySqlCommand(RTBox.Text, OcKarx)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show("Error Code : " & ex.Message)
                    End Try
                    RTBox.Text = ""
                Else
                    RTBox.Text += wk & vbCrLf
                End If

                ' Keeps the form responsive while a long script runs.
                Application.DoEvents()
            End While
            ' Text left after the last COMMIT or END; still runs, and any error from it is
            ' reported by the outer handler.
            If RTBox.Text.Trim <> "" Then
                Try
                    cmd = New MySqlCommand(RTBox.Text, OcKarx)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    Sr.Close()
                    Throw
                End Try
            End If
            MessageBox.Show("Koreksi Berhasil " + strflname)
            Sr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try
        ' Runs after both success and a reported error, so the connection is not left open.
        OcKarx.Close()
        Application.DoEvents()
        Cursor = Cursors.Default

    End Sub

End Class
