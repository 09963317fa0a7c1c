Imports MySql.Data.MySqlClient
''' <summary>
''' Entry of the bank journal vouchers (trhjbfa/trdjbfa) of the current branch; FrmGLJurnalBankPrint
''' prints them.
''' </summary>
Public Class FrmGLJurnalBank
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim NorneMexTra1 As New ObteNiaTra
    Private boobaru As Boolean
    Private mycn As New MySqlConnection
    Private mySQL As String
    Private myCommand As MySqlCommand

    Private Sub FrmGLJurnalBank_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Focus()
    End Sub
    Private Sub FrmGLJurnalBank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "gl3")
        If (NorneMexMod.intPreview = 1) Or (NorneMexMod.intPrint = 1) Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        Dim DtBank As New DataTable
        DtBank.Columns.Add("norek")
        DtBank.Columns.Add("bank")
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Try
            mycn.Open()
            myCommand = New MySqlCommand("select distinct `norek`,`bank` from `master_bank` order by `bank`", mycn)
            Dim myreader As MySqlDataReader = myCommand.ExecuteReader
            Do While myreader.Read = True
                DtBank.Rows.Add(IIf(IsDBNull(myreader("norek")), "", myreader("norek")), IIf(IsDBNull(myreader("bank")), "", myreader("bank")))
            Loop
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        CBoBank.DataSource = DtBank
        CBoBank.DisplayMember = "norek"
        TTips.SetToolTip(TBoxNo, "<INPUT NO. Jurnal> untuk panggil Data yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Jurnal Bank ")
        Call PClear()
    End Sub
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Call PClear()
            Case 1
                Call PSaved("")
            Case 2
                Call PSaved("D")
            Case 3
                Dim FPrint As New FrmGLJurnalBankPrint
                FPrint.intfprint = NorneMexMod.intPrint
                FPrint.MdiParent = Me.MdiParent
                FPrint.Show()
            Case 4
                Me.Close()
        End Select
    End Sub
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = "" : mybrw2 = "" : mybrw3 = "" : mybrw4 = ""
        mybrwcol1 = "" : mybrwcol2 = "" : mybrwcol3 = ""
        Dim myform As FrmBrowse1
        Select Case LCase(myvar1)
            Case "trno"
                myform = New FrmBrowse1
                myform.strtransaksi = "jbk"
                myform.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return myvar2
    End Function
    Public Sub PClear()
        ErrProv.Clear()
        TBoxNo.Text = ""
        DtpTgl.Value = Now()
        RBtnJns1.Checked = True
        TBoxBukti.Text = ""
        CBoBank.Text = ""
        TBoxCek.Text = ""
        TBoxCekNama.Text = ""
        TBoxKet.Text = ""
        DTDetail.Rows.Clear()
        CETotal.Value = 0D
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = (NorneMexMod.intCreate = 1)
        TBarM.Tools(2).SharedProps.Enabled = False
        TBoxNo.Focus()
    End Sub
    Private Sub PHitung()
        Dim TotJlh As Decimal
        For Each rw As DataRow In DTDetail.Rows
            If rw.RowState <> DataRowState.Deleted Then
                TotJlh = TotJlh + IIf(IsDBNull(rw("jumlah")), 0, rw("jumlah"))
            End If
        Next
        CETotal.Value = TotJlh
    End Sub
    Private Sub PTampil(ByVal strtrno As String)
        Cursor = Cursors.WaitCursor
        Dim blada As Boolean = False
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Try
            mycn.Open()
            mySQL = "select `trdate`,`jenis_jurnal`,`no_bukti`,`norek`,`Remarks`,`nocek`,`nocek_siapa` from `trhjbfa` where `branch`=@branch and `trno`=@trno"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            Dim myreader As MySqlDataReader = myCommand.ExecuteReader
            Do While myreader.Read = True
                blada = True
                DtpTgl.Value = myreader("trdate")
                Select Case IIf(IsDBNull(myreader("jenis_jurnal")), "", myreader("jenis_jurnal")).ToString.Trim
                    Case "2"
                        RBtnJns2.Checked = True
                    Case Else
                        RBtnJns1.Checked = True
                End Select
                TBoxBukti.Text = IIf(IsDBNull(myreader("no_bukti")), "", myreader("no_bukti"))
                CBoBank.Text = IIf(IsDBNull(myreader("norek")), "", myreader("norek"))
                TBoxCek.Text = IIf(IsDBNull(myreader("nocek")), "", myreader("nocek"))
                TBoxCekNama.Text = IIf(IsDBNull(myreader("nocek_siapa")), "", myreader("nocek_siapa"))
                TBoxKet.Text = IIf(IsDBNull(myreader("Remarks")), "", myreader("Remarks"))
            Loop
            myreader.Close()
            DTDetail.Rows.Clear()
            mySQL = "select `norek`,`kd_dep`,`jumlah`,`noref`,`Remarks` from `trdjbfa` where `branch`=@branch and `trno`=@trno"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                Dim rowh As DataRow = DTDetail.NewRow
                rowh(0) = IIf(IsDBNull(myreader("norek")), "", myreader("norek"))
                rowh(1) = IIf(IsDBNull(myreader("kd_dep")), "", myreader("kd_dep"))
                rowh(2) = IIf(IsDBNull(myreader("jumlah")), 0, myreader("jumlah"))
                rowh(3) = IIf(IsDBNull(myreader("noref")), "", myreader("noref"))
                rowh(4) = IIf(IsDBNull(myreader("Remarks")), "", myreader("Remarks"))
                DTDetail.Rows.Add(rowh)
            Loop
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        If blada = False Then
            ErrProv.SetError(TBoxNo, "No. Jurnal Bank tidak ketemu")
            Call PClear()
            Exit Sub
        End If
        Call PHitung()
        boobaru = False
        TBarM.Tools(1).SharedProps.Enabled = (NorneMexMod.intEdit = 1)
        TBarM.Tools(2).SharedProps.Enabled = (NorneMexMod.intDelete = 1)
    End Sub
    Private Sub PSaved(ByVal strstat As String)
        GrdDetail.UpdateData()
        Call PHitung()
        If NorneMexTra1.F_PeriodGl(DtpTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DtpTgl.Value & " telah di tutup atau belum tersedia")
            Exit Sub
        End If
        If strstat <> "D" Then
            If CBoBank.Text.Trim = "" Then
                MessageBox.Show("Rekening Bank tidak boleh kosong")
                Exit Sub
            End If
            If CETotal.Value = 0 Then
                MessageBox.Show("Detail jurnal tidak boleh kosong")
                Exit Sub
            End If
            If boobaru Then
                TBoxNo.Text = NorneMexTra1.F_GenerateGL(NorneMexMod.strgbra, "JBK")
                If Val(TBoxNo.Text) = 0 Then Exit Sub
            End If
        End If
        Dim strjenis As String = "1"
        If RBtnJns2.Checked Then strjenis = "2"
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Dim mytrans As MySqlTransaction = Nothing
        Try
            mycn.Open()
            mytrans = mycn.BeginTransaction()
            myCommand = New MySqlCommand("DELETE FROM `trdjbfa` WHERE `branch`=@branch AND `trno`=@trno", mycn, mytrans)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", TBoxNo.Text.Trim)
            myCommand.ExecuteNonQuery()
            If strstat = "D" Then
                mySQL = "DELETE FROM `trhjbfa` WHERE `branch`=@branch AND `trno`=@trno"
            ElseIf boobaru Then
                mySQL = "INSERT INTO trhjbfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`norek`,`Remarks`,`total`,`nocek`,`nocek_siapa`)"
                mySQL = mySQL & " VALUES(@usr,@grp,@branch,@trno,@tgl,@jenis,@bukti,@bank,@ket,@total,@cek,@ceknama)"
            Else
                mySQL = "UPDATE `trhjbfa` SET `user_update`=@usr,`grpu`=@grp,`trdate`=@tgl,`jenis_jurnal`=@jenis,`no_bukti`=@bukti,`norek`=@bank,`Remarks`=@ket,`total`=@total,`nocek`=@cek,`nocek_siapa`=@ceknama"
                mySQL = mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
            End If
            myCommand = New MySqlCommand(mySQL, mycn, mytrans)
            myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", TBoxNo.Text.Trim)
            myCommand.Parameters.AddWithValue("@tgl", DtpTgl.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@jenis", strjenis)
            myCommand.Parameters.AddWithValue("@bukti", TBoxBukti.Text.Trim)
            myCommand.Parameters.AddWithValue("@bank", CBoBank.Text.Replace("-", "").Trim)
            myCommand.Parameters.AddWithValue("@ket", TBoxKet.Text.Trim)
            myCommand.Parameters.AddWithValue("@total", CETotal.Value)
            myCommand.Parameters.AddWithValue("@cek", TBoxCek.Text.Trim)
            myCommand.Parameters.AddWithValue("@ceknama", TBoxCekNama.Text.Trim)
            myCommand.ExecuteNonQuery()
            If strstat <> "D" Then
                For Each rw As DataRow In DTDetail.Rows
                    If rw.RowState <> DataRowState.Deleted AndAlso rw("norek").ToString.Trim <> "" Then
                        mySQL = "INSERT INTO `trdjbfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`jumlah`,`noref`,`Remarks`)"
                        mySQL = mySQL & " VALUES(@usr,@grp,@branch,@trno,@norek,@dep,@jumlah,@noref,@ket)"
                        myCommand = New MySqlCommand(mySQL, mycn, mytrans)
                        myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                        myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.Parameters.AddWithValue("@trno", TBoxNo.Text.Trim)
                        myCommand.Parameters.AddWithValue("@norek", rw("norek").ToString.Replace("-", "").Trim)
                        myCommand.Parameters.AddWithValue("@dep", rw("kd_dep").ToString.Trim)
                        myCommand.Parameters.AddWithValue("@jumlah", IIf(IsDBNull(rw("jumlah")), 0, rw("jumlah")))
                        myCommand.Parameters.AddWithValue("@noref", rw("noref").ToString.Trim)
                        myCommand.Parameters.AddWithValue("@ket", rw("remarks").ToString.Trim)
                        myCommand.ExecuteNonQuery()
                    End If
                Next
            End If
            mytrans.Commit()
            If strstat = "D" Then
                MessageBox.Show("No. Jurnal Bank " & TBoxNo.Text & " telah dihapus ")
            Else
                MessageBox.Show("No. Jurnal Bank " & TBoxNo.Text & " telah disimpan ")
            End If
            Call PClear()
        Catch myerror As Exception
            If mytrans IsNot Nothing Then mytrans.Rollback()
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
    End Sub
    Private Sub TBoxNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If (e.KeyCode = Keys.F1 Or e.KeyCode = Keys.Enter) And TBoxNo.Text.Trim <> "" Then
            ErrProv.Clear()
            Call PTampil(TBoxNo.Text.Trim)
        End If
    End Sub
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
            If TBoxNo.Text.Trim <> "" Then Call PTampil(TBoxNo.Text.Trim)
        End If
    End Sub
    Private Sub DTDetail_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles DTDetail.RowChanged, DTDetail.RowDeleted
        Call PHitung()
    End Sub
End Class
