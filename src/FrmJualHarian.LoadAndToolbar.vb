' Loads, resets and drives a daily sales entry form. On load and on every focus, the user's rights
' for "sinjual" decide whether the print tool and tab 5 are available. Load also fills the sales
' and branch lookup tables from MySQL for the current branch and puts the form in new-transaction
' mode (boobaru). The toolbar clears, saves according to the active tab, prints or closes. PClear
' and form closing both delete the trdserfa rows stored under the current number for this branch
' and form code, but only while the form is still in new-transaction mode.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each time the form becomes active, focus returns to the transaction number box, where a
    ''' blank entry starts a new transaction and a number recalls an existing one.
    ''' </summary>
    Private Sub FrmJualHarian_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    Private Sub FrmJualHarian_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Expects to run as a child of FrmMain; the first panel of its status bar is emptied when
        ' this form closes.
        Dim frmMdiMain As FrmMain = Me.MdiParent
        Dim Stbr As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Dim Upanel As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Stbr = frmMdiMain.StBar
        Upanel = Stbr.Panels(0)
        Upanel.Text = ""

        Dim curtrno As Integer
        ' Text that is not an integer has no rows. Routing it through Integer gives a normalised
        ' trno, e.g. "007" is sent as "7".
        If boobaru = True And Integer.TryParse(TBoxNo.Text, curtrno) Then
            Dim [myclass] As New ObteNiaTra
            Dim mycon As MySqlConnection = New MySqlConnection
            mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycon.Open()
                ' Removes the trdserfa rows that match this branch, the form code set on load
                ' ("INP") and the current number. A failure only shows a message, and closing goes
                ' on.
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch" _
                       & " AND `form_code`=@formcode" _
                       & " AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@formcode", strformcode)
                myCommand.Parameters.AddWithValue("@trno", CStr(curtrno))
                myCommand.ExecuteNonQuery()
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            ' Placed after the Try block so the connection is closed whether or not the delete
            ' failed.
            mycon.Close()
        End If
    End Sub

    Private Sub FrmJualHarian_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' This is the same rights block as in Load, run again on each focus. Tool 2 is always
        ' disabled, tool 3 (print) is enabled when either the preview or the print flag is 1, and
        ' tab 5 is shown only when the special flag is 1.
        EMCorpuser1.F_frmrights(strgrp, "sinjual")

        TBarM.Tools(2).SharedProps.Enabled = False

        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If intspecial = 1 Then
            TabCtrl.Tabs(5).Visible = True
        Else
            TabCtrl.Tabs(5).Visible = False
        End If

    End Sub

    Private Sub FrmJualHarian_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSKey As String
        Dim strSName, strBraKey, strBraName As String
        Dim DtcSKey, DtcSName, DtcBraKey, DtcBraName As DataColumn
        Dim myclasisq As ObteNiaTra
        Dim mycon As MySqlConnection
        Dim myread As MySqlDataReader
        EMCorpuser1.F_frmrights(strgrp, "sinjual")

        TBarM.Tools(2).SharedProps.Enabled = False

        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If intspecial = 1 Then
            TabCtrl.Tabs(5).Visible = True
        Else
            TabCtrl.Tabs(5).Visible = False
        End If

        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & ControlChars.NewLine _
                       & "<INPUT NO. Permintaan> untuk panggil No. Permintaan yang sudah ada" & ControlChars.NewLine _
                              & "<RightMouse> OR <F1> Daftar No. Permintaan ")
        TTips.SetToolTip(CboSales, "Pilih Nama Sales")

        ' Starts in new-transaction mode, which arms the trdserfa cleanup in PClear and on
        ' closing.
        boobaru = True

        ' This form code is used by both cleanup deletes and is passed to F_formcode to produce
        ' the text shown in TBoxCons.
        strformcode = "INP"

        myclasisq = New ObteNiaTra
        TBoxCons.Text = myclasisq.F_formcode(strformcode)

        DtcSKey = New DataColumn
        DtcSName = New DataColumn
        DtcBraKey = New DataColumn
        DtcBraName = New DataColumn
        DtcSKey.Caption = "Kode"
        DtcSName.Caption = "Nama"
        ' The name column is added before the code column, so index 0 holds the name and index 1
        ' holds the code. The row fills below and the combo widths (200 for name, 100 for code)
        ' rely on that order.
        DtSales.Columns.Add(DtcSName)
        DtSales.Columns.Add(DtcSKey)
        DtcBraKey.Caption = "Kode"
        DtcBraName.Caption = "Nama"
        DtBra.Columns.Add(DtcBraName)
        DtBra.Columns.Add(DtcBraKey)

        mycon = New MySqlConnection
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycon.Open()
            ' Selects only sales with status '1' in the current branch, sorted by name; a null
            ' name or code is stored as an empty string.
            mySQL = "select `code`, `name` from `master_sales` where `status`='1' " _
                    & "and `branch`=@branch " _
                    & "order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myread = myCommand.ExecuteReader
            Do While myread.Read()
                strSName = IIf(IsDBNull(myread("name")) = True, "", myread("name"))
                strSKey = IIf(IsDBNull(myread("code")) = True, "", myread("code"))
                Dim NewSRow As DataRow
                NewSRow = DtSales.NewRow
                NewSRow(0) = strSName
                NewSRow(1) = strSKey
                DtSales.Rows.Add(NewSRow)
            Loop
            myread.Close()

            ' Builds the branch list for the same branch value, leaving out rows whose jenis is
            ' '1'.
            mySQL = "select `code`, `name` from `master_branch` where " _
                    & "`branch`=@branch " _
                    & "and `jenis`<>'1' " _
                    & "order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myread = myCommand.ExecuteReader
            Do While myread.Read()
                strBraName = IIf(IsDBNull(myread("name")) = True, "", myread("name"))
                strBraKey = IIf(IsDBNull(myread("code")) = True, "", myread("code"))
                Dim NewSRow As DataRow
                NewSRow = DtBra.NewRow
                NewSRow(0) = strBraName
                NewSRow(1) = strBraKey
                DtBra.Rows.Add(NewSRow)
            Loop
            myread.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycon.Close()

        Me.CboSales.DataSource = DtSales
        Me.CboSales.DisplayLayout.Bands(0).Columns(0).Width = 200
        Me.CboSales.DisplayLayout.Bands(0).Columns(1).Width = 100

        ' Sets baseline values for date, destination, number and note. PClear resets the same
        ' values, except the destination.
        OldDTPTgl = Now
        OldStrdst = ""
        OldStrNo = ""
        OldStrKet = ""

        PTampilItemRec()
        ' Only the first tab is usable for a new transaction, and columns 2 and 3 of its grid are
        ' editable.
        TabCtrl.Tabs(1).Enabled = False
        TabCtrl.Tabs(2).Enabled = False
        TabCtrl.Tabs(3).Enabled = False
        Gridsa.DisplayLayout.Bands(0).Columns(2).CellActivation = Activation.AllowEdit
        Gridsa.DisplayLayout.Bands(0).Columns(3).CellActivation = Activation.AllowEdit
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Dim myprint As FrmJualHarianPrint
        Dim frmMdiMain As FrmMain
        ' Tools are chosen by position: 0 clears, 1 saves, 2 saves with "D", 3 prints and 4
        ' closes.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                Dim strkeytab As String
                ' The tab Key is text compared with numeric cases, so it is converted to a number.
                ' Keys "0" to "3" call PSaved to PSaved3, and any other numeric key does nothing.
                strkeytab = TabCtrl.ActiveTab.Key
                Select Case strkeytab
                    Case 0
                        PSaved("")
                    Case 1
                        PSaved1("")
                    Case 2
                        PSaved2("")
                    Case 3
                        PSaved3("")
                End Select
            Case 2
                Dim strkeytab As String
                strkeytab = TabCtrl.ActiveTab.Key
                Select Case strkeytab
                    Case 0
                        ' Only the first tab supports the "D" save; on any other tab this tool
                        ' does nothing.
                        PSaved("D")
                End Select
            Case 3
                ' The print form opens as another child of the same MDI parent and receives the
                ' print flag and the code from TBoxCons.
                myprint = New FrmJualHarianPrint
                frmMdiMain = Me.MdiParent
                myprint.intfprint = intPrint
                myprint.strcons = TBoxCons.Text
                myprint.MdiParent = frmMdiMain
                myprint.Show()
            Case 4
                ' Closing raises FormClosing, which runs the same trdserfa cleanup as PClear.
                Me.Close()
        End Select
    End Sub

    Public Sub PClear()
        ' Save and the "D" action are both disabled as part of the reset.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        Dim curtrno As Integer
        ' The delete must run before TBoxNo is emptied and boobaru is set below, because it needs
        ' the current number and the current mode. For example, with TBoxNo "12" and boobaru True,
        ' the rows for trno "12" are removed; with boobaru False nothing is deleted.
        If boobaru = True And Integer.TryParse(TBoxNo.Text, curtrno) Then
            Dim [myclass] As New ObteNiaTra
            Dim mycon As MySqlConnection = New MySqlConnection
            mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycon.Open()
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch" _
                       & " AND `form_code`=@formcode" _
                       & " AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@formcode", strformcode)
                myCommand.Parameters.AddWithValue("@trno", CStr(curtrno))
                myCommand.ExecuteNonQuery()
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            mycon.Close()
        End If

        RBtn1.Enabled = True
        RBtn2.Enabled = True
        CboSales.Enabled = True
        ' Returns to new-transaction mode, so the next clear or close again deletes the rows of
        ' whatever number is then entered.
        boobaru = True
        TBoxNo.Text = ""
        DTpTgl.Value = Now
        CboSales.Text = ""
        TBoxKet.Text = ""
        OldDTPTgl = Now
        OldStrKet = ""
        OldStrNo = ""
        strusrsa = ""
        strusrmtn1 = ""
        strusrmtn2 = ""
        ' Sets every payment editor and every per-tab total editor back to zero.
        CEdtBayarS.Value = 0
        CEdtBayarF.Value = 0
        CEdtSASp.Value = 0
        CEdtSAVch.Value = 0
        CEdtSATot.Value = 0
        CEdtTrkSp.Value = 0
        CEdtTrkVch.Value = 0
        CEdtTrkTot.Value = 0
        CEdtMinta1Sp.Value = 0
        CEdtMinta1Vch.Value = 0
        CEdtMinta1Tot.Value = 0
        CEdtMinta2Sp.Value = 0
        CEdtMinta2Vch.Value = 0
        CEdtMinta2Tot.Value = 0
        CEdtTS1Sp.Value = 0
        CEdtTS2Sp.Value = 0
        CEdtTS1Vch.Value = 0
        CEdtTS2Vch.Value = 0
        CEdtTS1Tot.Value = 0
        CEdtTS2Tot.Value = 0
        ' Tab 0 is activated before its key is read below, so the Select takes the branch for the
        ' newly active tab, normally the first-tab branch that reloads the item grid.
        TabCtrl.Tabs(0).Active = True
        TabCtrl.Tabs(0).Selected = True
        TabCtrl.Tabs(1).Enabled = False
        TabCtrl.Tabs(2).Enabled = False
        TabCtrl.Tabs(3).Enabled = False
        BtnSisaStok.Enabled = False

        Dim strkeytab As String
        strkeytab = TabCtrl.ActiveTab.Key
        Select Case strkeytab
            Case 0
                PTampilItemRec()
                Me.Gridsa.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.Disabled
                Me.Gridsa.DisplayLayout.Bands(0).Columns(2).CellActivation = Activation.AllowEdit
                Me.Gridsa.DisplayLayout.Bands(0).Columns(3).CellActivation = Activation.AllowEdit
            Case 1
                Me.GridTarik.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.Disabled
            Case 2
                Me.GridMinta1.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.Disabled
            Case 3
                Me.GridMinta2.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.Disabled
        End Select
        ' Drops the request rows and puts focus back in the number box for the next entry.
        DTPermintaan.Rows.Clear()
        TBoxNo.Focus()

    End Sub

End Class
