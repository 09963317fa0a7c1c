Imports MySql.Data.MySqlClient

''' <summary>
''' The main window's start: settings from Myconfig.xml, the login through FrmLoginS, the branch
''' and product choices, the timers of the screen saver, the marquee and the clock.
''' </summary>
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private DtBra As New DataTable
    Private ClsIdle1 As New clsIdle
    Private IntSaverShown As Integer

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Strsvr = NorneMex1.F_setting01("server", "name", "", False)
        StrdbMain = NorneMex1.F_setting01("server", "dbmain", "", False)
        StrdbPersonalia = NorneMex1.F_setting01("server", "dbpersonalia", "", False)
        StrdbGL = NorneMex1.F_setting01("server", "dbgl", "", False)
        intsavertime = Val(NorneMex1.F_setting01("setting", "savertime", "10", False))
        intmarqueetime = Val(NorneMex1.F_setting01("setting", "marqueetime", "5", False))
        StBar.Panels(4).Text = Strsvr
        StBar.Panels(5).Text = StrdbMain
        StBar.Panels(7).Text = NorneMex1.FSimPass(UCase(My.Computer.Name), "e")
        CMSverNm.Text = "Server : " & Strsvr
        TSCBoxProduct.SelectedIndex = 0
        PSession(False)
        Tmr.Start()
        Tmr2.Start()
    End Sub

    Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If lfrmlogin Then TSLogin.PerformClick()
    End Sub

    Private Sub FrmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If strusr <> "" AndAlso Not BooAlert Then PAlert()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Tmr.Stop()
        Tmr1.Stop()
        Tmr2.Stop()
    End Sub

    Private Sub FrmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        strusr = ""
        strpass = ""
    End Sub

    ''' <summary>
    ''' Proves the user and password by opening the main database with them, then reads the
    ''' user's group, branch, company and department and fills the branch list. A refused login leaves no session.
    ''' </summary>
    Public Function PLogin(ByVal struser As String, ByVal strpassword As String) As Boolean
        Dim con As MySqlConnection = NorneMex1.F_con(Strsvr, struser, strpassword, StrdbMain)
        Try
            con.Open()
            Dim cmd As New MySqlCommand("SELECT a.`group`,a.`branch`,a.`company`,a.`dep`,IFNULL(b.`fullaccess`,0) AS `fullaccess` FROM `master_user` a LEFT JOIN `master_group` b ON b.`code`=a.`group` WHERE a.`userid`=@userid", con)
            cmd.Parameters.AddWithValue("@userid", struser)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            If Not dr.Read Then
                dr.Close()
                con.Close()
                MessageBox.Show("Pemakai tidak terdaftar", "Informasi Login", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            strgrp = dr("group").ToString
            strgbra = dr("branch").ToString
            strobra = strgbra
            strocom = dr("company").ToString
            strodep = dr("dep").ToString
            intfullaccess = dr("fullaccess")
            dr.Close()
            DtBra = New DataTable
            Dim da As New MySqlDataAdapter("SELECT `branch`,`name` FROM `master_branch` WHERE `branch`=`code` ORDER BY `branch`", con)
            da.Fill(DtBra)
            con.Close()
        Catch ex As MySqlException
            con.Close()
            MessageBox.Show("Pemakai atau Kata Sandi salah, silahkan ulangi lagi", "Informasi Login", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        ' The branch list is filled before the session starts, so that picking the user's branch
        ' leaves the marquee to PSession instead of building it twice.
        TSCBoxBra.Items.Clear()
        For Each drw As DataRow In DtBra.Rows
            TSCBoxBra.Items.Add(drw("name"))
            If drw("branch") = strgbra Then TSCBoxBra.SelectedIndex = TSCBoxBra.Items.Count - 1
        Next
        strusr = struser
        strpass = strpassword
        StBar.Panels(1).Text = strusr
        StBar.Panels(2).Text = strgrp
        PSession(True)
        Return True
    End Function

    ''' <summary>
    ''' Turns the menus and timers on for a logged-in session, or off after a logout.
    ''' </summary>
    Private Sub PSession(ByVal booOn As Boolean)
        TbarMgr.Enabled = booOn
        TSLogin.Enabled = Not booOn
        TSLogout.Enabled = booOn
        Tstrip0.Enabled = booOn
        TSCBoxBra.Enabled = booOn
        BooAlert = False
        If booOn Then
            Marqueeinfo()
            Tmr1.Interval = Math.Max(1, CInt(intmarqueetime)) * 60000
            Tmr1.Start()
        Else
            Tmr1.Stop()
            StBarMess.Panels(0).Text = ""
            For i As Integer = 1 To 3
                StBar.Panels(i).Text = ""
            Next
        End If
    End Sub

    Private Sub TSLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSLogin.Click
        Dim FLogin As New FrmLoginS
        ' The "inv" path of FrmLoginS opens the database with the user and password typed in.
        FLogin.strkdmdl = "inv"
        FLogin.ShowDialog(Me)
        strusrapprove = ""
        If FLogin.TboxUserid.Text.Trim <> "" Then
            If PLogin(FLogin.TboxUserid.Text.Trim.ToLower, FLogin.TBoxPass.Text) Then PAlert()
        End If
    End Sub

    Private Sub TSLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSLogout.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        strusr = ""
        strpass = ""
        strgrp = ""
        intfullaccess = 0
        TSCBoxBra.Items.Clear()
        PSession(False)
    End Sub

    Private Sub TSExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub Tstrip0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tstrip0.Click
        Dim FPass As New FrmLoginC
        FPass.LblUser.Text = strusr
        FPass.ShowDialog(Me)
    End Sub

    Private Sub TSCBoxBra_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSCBoxBra.SelectedIndexChanged
        If TSCBoxBra.SelectedIndex < 0 Then Exit Sub
        strgbra = DtBra.Rows(TSCBoxBra.SelectedIndex)("branch")
        StBar.Panels(3).Text = strgbra
        If strusr <> "" Then Marqueeinfo()
    End Sub

    ''' <summary>
    ''' Shows the screen saver after intsavertime minutes without input, and closes it at the
    ''' first input after it was shown.
    ''' </summary>
    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr.Tick
        Dim FSaver As FrmSaver = Application.OpenForms.OfType(Of FrmSaver).FirstOrDefault
        Dim intidle As Integer = ClsIdle1.IdleTimeInTicks
        If FSaver Is Nothing Then
            If intidle >= CInt(intsavertime) * 60000 Then CMScrSvr.PerformClick()
        ElseIf Environment.TickCount - intidle > IntSaverShown Then
            FSaver.Close()
        End If
    End Sub

    Private Sub Tmr1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr1.Tick
        Marqueeinfo()
    End Sub

    Private Sub Tmr2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr2.Tick
        StBar.Panels(6).Text = Now.ToString("dd/MM/yyyy HH:mm:ss")
    End Sub

    Private Sub CMScrSvr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMScrSvr.Click
        Dim FSaver As New FrmSaver
        IntSaverShown = Environment.TickCount
        FSaver.Show(Me)
    End Sub

    Private Sub CMJeda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMJeda.Click
        Tmr1.Enabled = Not CMJeda.Checked AndAlso strusr <> ""
    End Sub
End Class
