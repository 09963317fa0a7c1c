' This partial form class loads each level's targets and weights for the current branch (strgbra)
' into DtTarget, and fills the maximum-weight boxes from the branch's setup row. It also resets
' the entry fields. Pclear clears the visible fields and their Old* copies, sets boobaru and
' disables toolbar tools 1 and 2. It then reloads the list for the active tab. BtnSNew and BtnLNew
' do narrower resets for the fields focused on tab 0 and tab 1, and they enable tool 1 instead of
' disabling it.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a wait cursor while it runs and restores the default cursor afterwards. Any database
    ''' error is shown in a message box instead of being raised, so rows added before the failure
    ''' stay in DtTarget.
    ''' </summary>
    Public Sub PtampilNilai()
        Me.Cursor = Cursors.WaitCursor
        Dim MyConS As New MySqlConnection
        MyConS = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Clearing happens before the connection opens, so repeated calls never stack duplicate
        ' rows, and a failed open leaves the table empty.
        DtTarget.Rows.Clear()
        Try
            MyConS.Open()
            Dim strCS As String = ""
            Dim myCmd As MySqlCommand
            Dim MyData1 As MySqlDataReader

            ' DISTINCT compares every selected column, so two rows with the same code but
            ' different targets still produce two grid rows.
            strCS = "SELECT DISTINCT `code`,`name`,`target_sev`,`target_sev_bobot`,`target_sev_nota`,`target_sev_nota_bobot`,`target_multi`,`target_multi_bobot`,`target_multi_nota`,`target_multi_nota_bobot`,`target_vch`,`target_vch_bobot`,`target_vch_nota`,`target_vch_nota_bobot`,`target_sp`,`target_sp_bobot`,`target_sp_nota`,`target_sp_nota_bobot`,`target_hadir`,`target_hadir_bobot` FROM `master_sales_level` where branch=@branch"
            myCmd = New MySqlCommand(strCS, MyConS)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            MyData1 = myCmd.ExecuteReader
            Do While MyData1.Read = True
                Dim newRowTrans As DataRow
                newRowTrans = DtTarget.NewRow
                ' DtTarget columns follow a fixed layout: 0 is the name, 1–18 are the
                ' target/weight pairs in query order, 19 is filled locally and 20 is the code. A
                ' NULL becomes "" for the name and 0 for the numbers, so a NULL target_sev puts 0
                ' in column 1. IIf evaluates both branches, which works here because reading a
                ' NULL item returns DBNull instead of throwing.
                newRowTrans.Item(0) = IIf(IsDBNull(MyData1.Item("name")), "", MyData1.Item("name"))
                newRowTrans.Item(1) = IIf(IsDBNull(MyData1.Item("target_sev")), 0, MyData1.Item("target_sev"))
                newRowTrans.Item(2) = IIf(IsDBNull(MyData1.Item("target_sev_bobot")), 0, MyData1.Item("target_sev_bobot"))
                newRowTrans.Item(3) = IIf(IsDBNull(MyData1.Item("target_sev_nota")), 0, MyData1.Item("target_sev_nota"))
                newRowTrans.Item(4) = IIf(IsDBNull(MyData1.Item("target_sev_nota_bobot")), 0, MyData1.Item("target_sev_nota_bobot"))
                newRowTrans.Item(5) = IIf(IsDBNull(MyData1.Item("target_multi")), 0, MyData1.Item("target_multi"))
                newRowTrans.Item(6) = IIf(IsDBNull(MyData1.Item("target_multi_bobot")), 0, MyData1.Item("target_multi_bobot"))
                newRowTrans.Item(7) = IIf(IsDBNull(MyData1.Item("target_multi_nota")), 0, MyData1.Item("target_multi_nota"))
                newRowTrans.Item(8) = IIf(IsDBNull(MyData1.Item("target_multi_nota_bobot")), 0, MyData1.Item("target_multi_nota_bobot"))
                newRowTrans.Item(9) = IIf(IsDBNull(MyData1.Item("target_vch")), 0, MyData1.Item("target_vch"))
                newRowTrans.Item(10) = IIf(IsDBNull(MyData1.Item("target_vch_bobot")), 0, MyData1.Item("target_vch_bobot"))
                newRowTrans.Item(11) = IIf(IsDBNull(MyData1.Item("target_vch_nota")), 0, MyData1.Item("target_vch_nota"))
                newRowTrans.Item(12) = IIf(IsDBNull(MyData1.Item("target_vch_nota_bobot")), 0, MyData1.Item("target_vch_nota_bobot"))
                newRowTrans.Item(13) = IIf(IsDBNull(MyData1.Item("target_sp")), 0, MyData1.Item("target_sp"))
                newRowTrans.Item(14) = IIf(IsDBNull(MyData1.Item("target_sp_bobot")), 0, MyData1.Item("target_sp_bobot"))
                newRowTrans.Item(15) = IIf(IsDBNull(MyData1.Item("target_sp_nota")), 0, MyData1.Item("target_sp_nota"))
                newRowTrans.Item(16) = IIf(IsDBNull(MyData1.Item("target_sp_nota_bobot")), 0, MyData1.Item("target_sp_nota_bobot"))
                newRowTrans.Item(17) = IIf(IsDBNull(MyData1.Item("target_hadir")), 0, MyData1.Item("target_hadir"))
                newRowTrans.Item(18) = IIf(IsDBNull(MyData1.Item("target_hadir_bobot")), 0, MyData1.Item("target_hadir_bobot"))
                ' Column 19 is never read from the database and always starts at 0.
                newRowTrans.Item(19) = 0
                newRowTrans.Item(20) = IIf(IsDBNull(MyData1.Item("code")), 0, MyData1.Item("code"))
                DtTarget.Rows.Add(newRowTrans)
            Loop
            ' The first reader must be closed before the second command runs on the same
            ' connection, because a MySqlConnection allows only one open reader at a time.
            MyData1.Close()
            strCS = "SELECT `Max_bobot_DE`,`Max_bobot_NE`,`Max_Bobot_DM`,`Max_Bobot_NM`,`Max_bobot_VF`,`Max_bobot_NV`,`Max_bobot_SP`,`Max_bobot_NS`,`Max_bobot_Hadir` FROM `master_setup` where branch=@branch"
            myCmd = New MySqlCommand(strCS, MyConS)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            MyData1 = myCmd.ExecuteReader

            ' If the branch has several setup rows, the last one read wins. If it has none, the
            ' boxes keep whatever values they already showed.
            Do While MyData1.Read = True
                TboxMDE.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_DE")), 0, MyData1.Item("Max_bobot_DE"))
                TboxMNE.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_NE")), 0, MyData1.Item("Max_bobot_NE"))
                TboxMDM.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_DM")), 0, MyData1.Item("Max_bobot_DM"))
                TboxMNM.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_NM")), 0, MyData1.Item("Max_bobot_NM"))
                TboxMVF.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_VF")), 0, MyData1.Item("Max_bobot_VF"))
                TboxMNV.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_NV")), 0, MyData1.Item("Max_bobot_NV"))
                TboxMSP.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_SP")), 0, MyData1.Item("Max_bobot_SP"))
                TboxMNS.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_NS")), 0, MyData1.Item("Max_bobot_NS"))
                TboxMK.Value = IIf(IsDBNull(MyData1.Item("Max_bobot_HADIR")), 0, MyData1.Item("Max_bobot_HADIR"))

            Loop
            MyData1.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConS.Close()
        Me.Cursor = Cursors.Default
        TBoxLNama.Focus()
    End Sub

    ''' <summary>
    ''' Does a full reset across both tabs and then reloads data. It clears fields that the New
    ''' buttons leave alone, such as NIK, type, level name and the TSev targets. It does not clear
    ''' TBoxPass, which BtnSNew does clear.
    ''' </summary>
    Public Sub Pclear()
        ' Both tools stay disabled after a full clear, while the New buttons enable tool 1.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        ErrProv.Clear()
        ' Sets the same flag that both New buttons set.
        boobaru = True
        TBoxkode.Text = ""
        TBoxNama.Text = ""
        TBoxalamat.Text = ""
        TBoxTlp.Text = ""
        TBoxHP.Text = ""
        TBoxEmail.Text = ""
        TBoxRem.Text = ""
        CBoxLevel.Text = ""
        DTPtgl.Value = Now()
        DTPtgl1.Value = Now()
        LblLKode.Text = ""
        TBoxLNama.Text = ""
        TBoxNik.Text = ""
        TBoxASls.Text = ""
        TBoxYM.Text = ""
        CBoJenis.Text = ""
        TBoxNorekGL.Text = ""
        TBoxTSevB.Value = 0
        TBoxTSevI.Value = 0
        TBoxAutoDep.Value = 0
        ' The Old* copies are reset along with the fields, so each field and its copy start from
        ' the same empty or current value.
        OldStrkode = ""
        OldStrNama = ""
        OldStralamat = ""
        OldStrTlp = ""
        OldStrHP = ""
        OldStrEmail = ""
        OldStrRem = ""
        OldStrLevel = ""
        OldDTPtgl = Now()
        OldDTPtgl1 = Now()
        OldStrLNama = ""
        OldStrPass = ""
        OldStrNik = ""
        OldStrASls = ""
        OldStrYm = ""
        OldStrPrestasi = ""
        OldStrjenis = ""
        OldStrnorekGL = ""
        OldDecTargetB = 0
        OldDecTargetI = 0
        OldDecAutoDep = 0

        ' A tab key other than 0 or 1 reloads nothing and leaves focus where it was.
        Select Case TabCtrl.ActiveTab.Key
            Case 0
                Ptampil()
                TBoxkode.Focus()
            Case 1
                Ptampilx()
                TBoxLNama.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Resets only the fields used with tab 0 and does not reload the list. Unlike Pclear, it also
    ''' clears the password box and its old copy.
    ''' </summary>
    Private Sub BtnSNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSNew.Click
        boobaru = True
        TBoxkode.Text = ""
        TBoxNama.Text = ""
        TBoxalamat.Text = ""
        TBoxTlp.Text = ""
        TBoxHP.Text = ""
        TBoxEmail.Text = ""
        TBoxRem.Text = ""
        CBoxLevel.Text = ""
        DTPtgl.Value = Now()
        DTPtgl1.Value = Now()
        TBoxPass.Text = ""
        TBoxASls.Text = ""
        TBoxYM.Text = ""
        TBoxNorekGL.Text = ""
        TBoxAutoDep.Value = 0

        OldStrkode = ""
        OldStrNama = ""
        OldStralamat = ""
        OldStrTlp = ""
        OldStrHP = ""
        OldStrEmail = ""
        OldStrRem = ""
        OldStrLevel = ""
        OldDTPtgl = Now()
        OldDTPtgl1 = Now()
        OldStrPass = ""
        OldStrASls = ""
        OldStrYm = ""
        OldStrPrestasi = ""
        OldStrnorekGL = ""
        OldDecAutoDep = 0

        ' Tool 1 is enabled and tool 2 disabled, the opposite of Pclear's state for tool 1.
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False

        ErrProv.Clear()

        TBoxkode.Focus()
    End Sub

    ''' <summary>
    ''' Resets only the level-name entry (TBoxLNama, LblLKode and OldStrLNama) and leaves tab 0
    ''' fields and DtTarget untouched.
    ''' </summary>
    Private Sub BtnLNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLNew.Click
        TBoxLNama.Text = ""
        LblLKode.Text = ""
        OldStrLNama = ""
        boobaru = True

        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()


        TBoxLNama.Focus()
    End Sub
End Class
