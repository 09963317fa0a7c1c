Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form

    Private Sub PSaved3(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim boolerror As Boolean = False
        If CEdtRSDenom.Value = 0 Then
            ErrProv.SetError(CEdtRSDenom, "Nilai Denom tidak boleh kosong")
            boolerror = True
        End If

        If CEdtRSTopUp.Value = 0 Then
            ErrProv.SetError(CEdtRSTopUp, "Nilai Top Up tidak boleh kosong")
            boolerror = True
        End If

        If CEdtRSHarga.Value = 0 Then
            ErrProv.SetError(CEdtRSHarga, "Nilai Harga tidak boleh kosong")
            boolerror = True
        End If

        If boolerror = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Dim MyConn2 As New MySqlConnection
        Dim MyCmd As New MySqlCommand
        MyConn2 = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Dim strupd As String = ""

        Try
            MyConn2.Open()

            If strstat = "D" Then
                strupd = "DELETE FROM master_sev_rs_price WHERE `line`=@line and branch=@branch"
                MyCmd = New MySqlCommand(strupd, MyConn2)
                MyCmd.Parameters.AddWithValue("@line", OldIntRsHargLine)
                MyCmd.Parameters.AddWithValue("@branch", strgbra)
                MyCmd.ExecuteNonQuery()

            Else
                If boobaru = True Then
                    strupd = "INSERT INTO master_sev_rs_price(`user_edit`,`grpe`,`branch`,`topup`,`hrg_jual`,`denom`)"
                    strupd = strupd & " VALUES(@user,@grp,@branch,@topup,@harga,@denom)"

                Else
                    If CEdtRSDenom.Value <> OldDecRSDenom Then
                        If strupd.Trim = "" Then
                            strupd = "`denom`=@denom"
                        Else
                            strupd = strupd & ",`denom`=@denom"
                        End If
                    End If

                    If CEdtRSTopUp.Value <> OldDecRSTopUp Then
                        If strupd.Trim = "" Then
                            strupd = "`topup`=@topup"
                        Else
                            strupd = strupd & ",`topup`=@topup"
                        End If
                    End If

                    If CEdtRSHarga.Value <> OldDecRSJumlah Then
                        If strupd.Trim = "" Then
                            strupd = "`hrg_jual`=@harga"
                        Else
                            strupd = strupd & ",`hrg_jual`=@harga"
                        End If
                    End If

                    If strupd.Trim <> "" Then
                        strupd = strupd & ",`user_update`=@user,`grpu`=@grp"
                        strupd = "UPDATE master_sev_rs_price SET " & strupd & " WHERE `line`=@line and branch=@branch"
                    End If
                End If

                If strupd.Trim <> "" Then
                    MyCmd = New MySqlCommand(strupd, MyConn2)
                    MyCmd.Parameters.AddWithValue("@user", strusr)
                    MyCmd.Parameters.AddWithValue("@grp", strgrp)
                    MyCmd.Parameters.AddWithValue("@branch", strgbra)
                    MyCmd.Parameters.AddWithValue("@topup", CEdtRSTopUp.Value)
                    MyCmd.Parameters.AddWithValue("@harga", CEdtRSHarga.Value)
                    MyCmd.Parameters.AddWithValue("@denom", CEdtRSDenom.Value)
                    MyCmd.Parameters.AddWithValue("@line", OldIntRsHargLine)
                    MyCmd.ExecuteNonQuery()
                End If
            End If

            strpes = ""
            If strstat = "D" Then
                MessageBox.Show("Denom " & CEdtRSDenom.Value & " telah dihapus ")
            Else
                MessageBox.Show("Denom " & CEdtRSDenom.Value & " telah disimpan")

            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            MyConn2.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        MyConn2.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub


    Public Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Dim row As UltraGridRow
        Dim MyConn2 As New MySqlConnection
        MyConn2 = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Dim MyCmd As MySqlCommand
        Dim MyRd As MySqlDataReader
        Dim i, j, k As Integer

        Select Case TabCtrl.ActiveTab.Key
            Case 0
                Me.DTSEV.Rows.Clear()
            Case 1
                Me.DTSD.Rows.Clear()
            Case 2
                Me.DTRS.Rows.Clear()
            Case 3
                Me.DTHargaRs.Rows.Clear()
            Case 6
                Me.DtPricePlan.Rows.Clear()
        End Select

        Try
            Dim strtran As String
            MyConn2.Open()
            strtran = ""
            Select Case TabCtrl.ActiveTab.Key
                Case 0
                    strtran = "SELECT DISTINCT a.`branch`,b.`name` as `nameb`,a.`msisdn`,a.`name`,a.`addr`,a.`phone`,a.`saldo`,a.`hrg_modal`,a.`bbq`,a.`bbq_rp` FROM `master_sev_tld` a,`master_branch` b WHERE a.`branch`=b.`branch` and a.`branch`=b.`code` and a.`branch`=@branch ORDER BY a.`branch`,a.`name`"
                Case 1
                    strtran = "SELECT DISTINCT a.`branch`,b.`name` as `nameb`,a.`msisdn_tld`,a.`msisdn`,a.`name`,a.`addr`,a.`phone`,a.`saldo`,a.`hrg_modal`,a.`bbq`,a.`bbq_rp` FROM `master_sev_sd` a,`master_branch` b WHERE a.`branch`=b.`branch` and a.`branch`=b.`code` and a.`jenis`='1' and a.`branch`=@branch ORDER BY a.`branch`,a.`name`"
                Case 2
                    strtran = "SELECT DISTINCT a.`branch`,b.`name` as `nameb`,a.`msisdn_sd`,a.`msisdn`,a.`name`,a.`addr`,a.`phone`,a.`saldo`,a.`hrg_modal`,a.`bbq`,a.`bbq_rp` FROM `master_sev_rs` a,`master_branch` b WHERE a.`branch`=b.`branch` and a.`branch`=b.`code` and a.`jenis`='1' and a.`branch`=@branch ORDER BY a.`branch`,a.`name`"
                Case 3
                    strtran = "SELECT DISTINCT `denom`,`topup`,`hrg_jual`,`line` FROM `master_sev_rs_price` WHERE `branch`=@branch ORDER BY `topup`"
            End Select
            If strtran.Trim <> "" Then
                MyCmd = New MySqlCommand(strtran, MyConn2)
                MyCmd.Parameters.AddWithValue("@branch", strgbra)
                MyRd = MyCmd.ExecuteReader
                i = 0
                j = 0
                Dim strbra As String = ""
                Dim strnmebra As String = ""
                Dim strmsi As String = ""
                Dim strmsisan As String = ""
                Dim strname As String = ""
                Dim stream As String = ""
                Dim strph As String = ""
                Dim decsal As Decimal = 0
                Dim dechrgmod As Decimal = 0
                Dim decdncode As Decimal = 0
                Dim dendenom As Decimal
                Dim dechrg As Decimal = 0

                Dim bbq As Decimal = 0
                Dim bbqrp As Decimal = 0

                Dim rowEV As DataRow
                Dim rowD As DataRow
                Dim rowS As DataRow
                Dim rowR As DataRow

                While MyRd.Read
                    If TabCtrl.ActiveTab.Key = 3 Then
                        dendenom = If(IsDBNull(MyRd.Item("denom")), 0D, MyRd.GetDecimal("denom"))
                        dechrg = If(IsDBNull(MyRd.Item("topup")), 0D, MyRd.GetDecimal("topup"))
                        decdncode = If(IsDBNull(MyRd.Item("hrg_jual")), 0D, MyRd.GetDecimal("hrg_jual"))
                        j = If(IsDBNull(MyRd.Item("line")), 0, CInt(MyRd.GetInt16("line")))
                    Else
                        strbra = IIf(IsDBNull(MyRd.Item("branch")) = True, "", MyRd.Item("branch"))
                        strnmebra = IIf(IsDBNull(MyRd.Item("nameb")) = True, "", MyRd.Item("nameb"))
                        strmsi = IIf(IsDBNull(MyRd.Item("msisdn")) = True, "", MyRd.Item("msisdn"))
                        strname = IIf(IsDBNull(MyRd.Item("name")) = True, "", MyRd.Item("name"))
                        stream = IIf(IsDBNull(MyRd.Item("addr")) = True, "", MyRd.Item("addr"))
                        strph = IIf(IsDBNull(MyRd.Item("phone")) = True, "", MyRd.Item("phone"))
                        decsal = If(IsDBNull(MyRd.Item("saldo")) = True, 0D, MyRd.GetDecimal("saldo"))
                        dechrgmod = If(IsDBNull(MyRd.Item("hrg_modal")) = True, 0D, MyRd.GetDecimal("hrg_modal"))

                        bbq = If(IsDBNull(MyRd.Item("bbq")) = True, 0D, MyRd.GetDecimal("bbq"))
                        bbqrp = If(IsDBNull(MyRd.Item("bbq_rp")) = True, 0D, MyRd.GetDecimal("bbq_rp"))
                    End If
                    strmsisan = ""
                    Select Case TabCtrl.ActiveTab.Key
                        Case 0
                            rowEV = Me.DTSEV.NewRow
                            i = i + 1
                            rowEV.Item(0) = i
                            rowEV.Item(1) = strbra & " - " & strnmebra
                            rowEV.Item(2) = strmsi
                            rowEV.Item(3) = strname
                            rowEV.Item(4) = stream
                            rowEV.Item(5) = strph
                            rowEV.Item(6) = decsal
                            rowEV.Item(7) = strmsisan
                            rowEV.Item(8) = dechrgmod

                            rowEV.Item(9) = bbq
                            rowEV.Item(10) = bbqrp
                            Me.DTSEV.Rows.Add(rowEV)

                        Case 1
                            strmsisan = IIf(IsDBNull(MyRd.Item("msisdn_tld")) = True, "", MyRd.Item("msisdn_tld"))
                            rowD = Me.DTSD.NewRow
                            i = i + 1
                            rowD.Item(0) = i
                            rowD.Item(1) = strbra & " - " & strnmebra
                            rowD.Item(2) = strmsisan
                            rowD.Item(3) = strmsi
                            rowD.Item(4) = strname
                            rowD.Item(5) = stream
                            rowD.Item(6) = strph
                            rowD.Item(7) = decsal
                            rowD.Item(8) = dechrgmod

                            rowD.Item(9) = bbq
                            rowD.Item(10) = bbqrp
                            Me.DTSD.Rows.Add(rowD)

                        Case 2
                            strmsisan = IIf(IsDBNull(MyRd.Item("msisdn_sd")) = True, "", MyRd.Item("msisdn_sd"))
                            rowS = Me.DTRS.NewRow
                            i = i + 1
                            rowS.Item(0) = i
                            rowS.Item(1) = strbra & " - " & strnmebra
                            rowS.Item(2) = strmsisan
                            rowS.Item(3) = strmsi
                            rowS.Item(4) = strname
                            rowS.Item(5) = stream
                            rowS.Item(6) = strph
                            rowS.Item(7) = decsal
                            rowS.Item(8) = dechrgmod

                            rowS.Item(9) = bbq
                            rowS.Item(10) = bbqrp
                            Me.DTRS.Rows.Add(rowS)

                        Case 3
                            rowR = Me.DTHargaRs.NewRow
                            i = i + 1
                            rowR.Item(0) = i
                            rowR.Item(1) = dechrg
                            rowR.Item(2) = decdncode
                            rowR.Item(3) = j
                            rowR.Item(4) = dendenom
                            Me.DTHargaRs.Rows.Add(rowR)
                    End Select
                End While
                MyRd.Close()
            End If

        Catch err As Exception
            MessageBox.Show("Error Code " & err.Message)
        End Try

        MyConn2.Close()
        Me.Cursor = Cursors.Default

        Select Case TabCtrl.ActiveTab.Key
            Case 0
                For Each row In GrdTLD.Rows
                    k = k + 1
                    If k Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                Me.TBoxTKode.Focus()
            Case 1
                For Each row In GrdSSD.Rows
                    k = k + 1
                    If k Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                Me.TBoxSKode.Focus()
            Case 2
                For Each row In GrdRRs.Rows
                    k = k + 1
                    If k Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                Me.TBoxRKode.Focus()
            Case 3
                For Each row In GridRSJual.Rows
                    k = k + 1
                    If k Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                Me.CEdtRSTopUp.Focus()
        End Select

    End Sub


End Class
