' Runs a WinForms MDI child for creating, loading, editing and deleting rows of the MySQL table
' trhsppfa, each linked to an apk_pribadi row by NIK and branch. On load it caches department,
' bagian and jabatan name/code pairs in DataTables so that FTampil1 and FTampilnik can turn stored
' codes into display names. The form has two modes, shared through boobaru and the Old* snapshot
' fields: new mode, set by Load and PClear, and loaded mode, set by FTampil1. The change handlers
' compare the controls with that snapshot to decide whether Save is enabled. PSaved either
' inserts, deletes, or builds an UPDATE that sets only the columns that changed, and then always
' calls PClear to return to new mode.
Imports MySql.Data.MySqlClient
Public Class FrmSPP
    ''' <summary>
    ''' NorneMex1 is used only for F_con, which builds each MySqlConnection that is assigned to
    ''' mycn.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form is in new mode (after Load or PClear) and False once FTampil1 has read a
    ''' row. PSaved uses it to choose between F_Generate plus INSERT and the stored number plus
    ''' UPDATE. The change handlers use it to choose between the create right and the edit right.
    ''' </summary>
    Dim boobaru As Boolean

    ''' <summary>
    ''' mycn is replaced with a fresh connection from F_con before every database step, so nothing
    ''' depends on it staying open between calls.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' The Old* fields snapshot the values last loaded, or the defaults set by Load and PClear.
    ''' Every change handler compares a control with its snapshot, and PSaved's UPDATE only includes
    ''' columns whose control differs from it.
    ''' </summary>
    Dim OldStrno As String
    Dim OldStrTipe As String
    Dim OldStrNik As String
    Dim OldStrKeperluan As String
    Dim OldStrCP As String
    Dim OldStrP As String
    ''' <summary>
    ''' StrDep, StrBag and StrJab hold the codes from the last FTampil1 or FTampilnik read. PSaved
    ''' writes them unchanged as cd_dep, cd_bagian and cd_jab.
    ''' </summary>
    Dim StrDep As String
    Dim StrBag As String
    Dim StrJab As String
    Dim OldStrLunas As String
    ''' <summary>
    ''' Holds the dst column of the loaded row. Wherever it equals "006", the save and delete tools
    ''' stay disabled for loaded records, even if the user has the right.
    ''' </summary>
    Dim OldStrdst As String
    ''' <summary>
    ''' OldDtP1 snapshots the transaction date, OldDtP2 the dt_byr_tunda date and OldDtP3 the dt_byr
    ''' date.
    ''' </summary>
    Dim OldDtP1 As DateTime
    Dim OldDtP2 As DateTime
    Dim OldDtP3 As DateTime
    Dim OldIntPinjam As Integer
    Dim OldIntJCicil As Integer
    Dim OldIntRpCicil As Integer
    Dim OldIntSisaCicil As Integer
    ''' <summary>
    ''' Lookup caches filled once in Load. In each table, column 0 holds the name and column 1 the
    ''' code, because the rows are filled by index and the columns have no names.
    ''' </summary>
    Dim DtDep, DtJab, DtBagian As New DataTable
    ''' <summary>
    ''' Re-enables nothing for Save. It only disables Delete and sets Print from the preview/print
    ''' flags, so refocusing the form drops a Delete permission that FTampil1 granted.
    ''' </summary>
    Private Sub FrmSPP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "pspp")
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' The print tool (index 3) is available if either the preview flag or the print flag is 1.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the caret in the number box every time the form is activated, so Enter or F1 there
    ''' starts each interaction.
    ''' </summary>
    Private Sub FrmSPP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Activated
        TBoxNo.Select()
    End Sub

    ''' <summary>
    ''' Sets up toolbar state and tooltips, loads the three lookup tables, and puts the form into
    ''' new mode with default snapshot values.
    ''' </summary>
    Private Sub FrmSPP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "pspp")
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " + vbCrLf + "<INPUT NO. SPP> untuk panggil No. SPP yang sudah ada" + vbCrLf + "<RightMouse> OR <F1> Daftar No. SPP ")
        TTips.SetToolTip(TBoxNik, "<RightMouse> OR <F1> Daftar Karyawan, Isi dengan NIK karyawan ")
        TTips.SetToolTip(TBoxNama, "Nama Karyawan ( Nama Karyawan akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxDep, "Nama Departemen (Nama Departemen akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxJab, "Nama Bagian/Jabatan (Nama Bagian/Jabatan akan muncul otomatis jika NIK di isi)")

        ' Columns are added without names. Later code reads them as Item(0) and Item(1), which is
        ' why filling order, not declaration order, decides which column holds the name.
        Dim Dtdepcode As New DataColumn
        Dim Dtdepname As New DataColumn
        Dim Dtjabcode As New DataColumn
        Dim Dtjabname As New DataColumn
        Dim Dtbgcode As New DataColumn
        Dim Dtbgname As New DataColumn
        DtDep.Columns.Add(Dtdepname)
        DtDep.Columns.Add(Dtdepcode)
        DtJab.Columns.Add(Dtjabcode)
        DtJab.Columns.Add(Dtjabname)
        DtBagian.Columns.Add(Dtbgname)
        DtBagian.Columns.Add(Dtbgcode)

        ' F_formcode("SPP") supplies the prefix shown in TBoxCons. PSaved uses it in its messages,
        ' and the print form receives it.
        Dim Etra As New ObteNiaTra
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim myReader As MySqlDataReader
        Dim StrCd, StrNm As String
        boobaru = True
        strformcode = "SPP"
        TBoxCons.Text = Etra.F_formcode(strformcode)
        Try
            mycn.Open()
            ' Departments and bagian come from the StrdbMain database, while jabatan comes from
            ' StrdbPersonalia below. A failure here is shown in a message box, and loading goes on
            ' with whatever rows were read.
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read()
                StrCd = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                StrNm = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))
                Dim drow As DataRow
                drow = DtDep.NewRow()
                drow(0) = StrNm
                drow(1) = StrCd
                DtDep.Rows.Add(drow)
            Loop
            myReader.Close()

            ' A NULL code or name is stored as "", so a lookup of an empty code never reaches this
            ' table: the callers skip empty codes.
            mySQL = "select name, code from master_bagian order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read()
                StrCd = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                StrNm = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))
                Dim drow As DataRow
                drow = DtBagian.NewRow()
                drow(0) = StrNm
                drow(1) = StrCd
                DtBagian.Rows.Add(drow)
            Loop
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        ' Closing happens outside the Try, so it runs whether the reads succeeded or not.
        mycn.Close()

        ' Jabatan lives in the other database, so a second connection is built rather than reusing
        ' the first.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Try
            mycn.Open()
            mySQL = "select name, code from master_jabatan order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read()
                StrCd = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                StrNm = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))
                Dim drow As DataRow
                drow = DtJab.NewRow()
                drow(0) = StrNm
                drow(1) = StrCd
                DtJab.Rows.Add(drow)
            Loop
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycn.Close()
        ' These defaults must match what PClear sets, because the change handlers treat any
        ' difference from them as an edit in new mode.
        ErrProv.Clear()

        OldStrno = ""
        OldStrTipe = "1"
        OldStrNik = ""
        OldStrKeperluan = ""
        OldStrCP = "1"
        OldStrP = "1"
        OldDtP1 = Now.Date
        OldDtP2 = Now.Date
        OldDtP3 = Now.Date
        OldIntPinjam = 0
        OldIntJCicil = 0
        OldIntRpCicil = 0
        OldIntSisaCicil = 0
        OldStrLunas = ""
        ' Starting layout: the second-date label and picker, the lunas checkbox and GBox3 are
        ' hidden, matching type "1" with cara_byr "1".
        Label6.Text = "Tgl mulai bayar"
        Label12.Visible = False
        DtpBayar1.Visible = False
        CBoxLunas.Visible = False
        GBox3.Visible = False
    End Sub

    ''' <summary>
    ''' Maps toolbar buttons by index: 0 clears, 1 saves, 2 deletes, 3 opens the print form and 4
    ''' closes. Save and Delete both go through PSaved, with "D" selecting delete.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick

        Select Case e.Tool.Index
            Case 0 ' Clear
                PClear()
            Case 1 'Save
                PSaved("")
            Case 2 ' Delete
                PSaved("D")
            ' The print form receives the current prefix and the print flag, and it opens as a
            ' sibling MDI child under the same FrmMain parent.
            Case 3
                Dim MyPrint As New FrmSPPPrint
                Dim MyParent As FrmMain
                MyParent = Me.MdiParent
                MyPrint.strcons = TBoxCons.Text
                MyPrint.intfprint = NorneMexMod.intPrint
                MyPrint.MdiParent = MyParent
                MyPrint.Show()
            Case 4 ' Exit
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Resets the snapshot, the controls and the layout to new mode. It disables Save and Delete
    ''' until a change or load enables them, and it clears all error marks. PSaved calls it after
    ''' every attempt, including failed ones.
    ''' </summary>
    Public Sub PClear()
        OldStrno = ""
        OldStrTipe = "1"
        OldStrNik = ""
        OldStrKeperluan = ""
        OldStrCP = "1"
        OldStrP = "1"
        OldDtP1 = Now.Date
        OldDtP2 = Now.Date
        OldDtP3 = Now.Date
        OldIntPinjam = 0
        OldIntJCicil = 0
        OldIntRpCicil = 0
        OldIntSisaCicil = 0
        ' The department, bagian and jabatan codes are cleared here but not in Load. After a
        ' clear, a save with no NIK lookup writes empty codes.
        StrJab = ""
        StrBag = ""
        StrDep = ""
        OldStrLunas = ""

        TBoxNo.Text = ""
        DTPTgl.Value = Now
        RBtnT1.Checked = True
        TBoxNik.Text = ""
        TBoxNama.Text = ""
        TBoxDep.Text = ""
        TBoxJab.Text = ""
        TBoxKeperluan.Text = ""
        DtpBayar.Value = Now
        DtpBayar1.Value = Now
        TBoxPinjam.Value = 0
        RBtnCP1.Checked = True
        RBtnP1.Checked = True
        NUDCicil.Value = 0
        TBoxCicil1.Value = 0
        TBoxCicil2.Value = 0
        CBoxLunas.Checked = False
        ' Restores the type-1 layout, because RBtnT1 is checked above, and allows the type buttons
        ' again after FTampil1 has locked them.
        Label6.Text = "Tgl mulai bayar"
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Label7.Visible = True
        TBoxPinjam.Visible = True
        Label12.Visible = False
        DtpBayar1.Visible = False
        GBox2.Visible = True
        GBox3.Visible = False
        CBoxLunas.Visible = False
        RBtnT1.Enabled = True
        RBtnT2.Enabled = True
        TBoxNo.Focus()
        ' Set last, so that handlers fired by the value changes above, such as
        ' DtpBayar_ValueChanged, still see the previous mode.
        boobaru = True
    End Sub
    ''' <summary>
    ''' Loads the row with this trno for the current branch, joined to apk_pribadi on branch and
    ''' NIK. It fills the controls and the snapshot, switches to loaded mode and returns True only
    ''' if at least one row was read. With no match it returns False and leaves the controls as they
    ''' were.
    ''' </summary>
    Function FTampil1(ByVal strtrno As String)
        Dim myReader1 As MySqlDataReader
        Dim drow As DataRow

        ' Both Save and Delete start disabled. Delete is enabled only at the end if the row
        ' qualifies, and Save only when a change handler sees a difference.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        ' The join means a row whose NIK has no matching apk_pribadi row in the same branch is not
        ' found at all.
        mySQL = "select distinct a.`trdate`,a.`jenis`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`keperluan`,a.`jlh_pinjaman`,a.`dt_byr_tunda`,a.`dt_byr`,a.`cara_byr`,a.`pembayran`,a.`Lama_cicil`,a.`jlh_cicil`,a.`sisa_cicil`,a.`lunas`,a.`dst` from `trhsppfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`trno`=@trno and a.`branch`=@branch"
        ' It starts empty so that a failed lookup leaves no leftover dst from an earlier record.
        OldStrdst = ""
        Dim foundrec As Boolean = False
        CBoxLunas.Visible = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myReader1 = myCommand.ExecuteReader
            Do While myReader1.Read
                foundrec = True
                ' Setting loaded mode inside the loop means only a successful read switches modes.
                boobaru = False
                ' This placeholder is replaced by the row's own dst further down the loop. If the
                ' loop ends early with an error, it stays "006" and keeps Save and Delete
                ' disabled.
                OldStrdst = "006"
                OldStrno = strtrno
                ' A missing trdate or dt_byr_tunda falls back to the current date and time.
                OldDtP1 = IIf(IsDBNull(myReader1.GetDateTime("trdate")) = True, Now, myReader1.GetDateTime("trdate"))
                OldDtP2 = IIf(IsDBNull(myReader1.GetDateTime("dt_byr_tunda")) = True, Now, myReader1.GetDateTime("dt_byr_tunda"))
                OldStrTipe = IIf(IsDBNull(myReader1("jenis")) = True, "", myReader1("jenis"))
                OldStrNik = IIf(IsDBNull(myReader1("nik")) = True, "", myReader1("nik"))
                OldStrKeperluan = IIf(IsDBNull(myReader1("Keperluan")) = True, "", myReader1("Keperluan"))
                StrDep = IIf(IsDBNull(myReader1("cd_dep")) = True, "", myReader1("cd_dep"))
                StrBag = IIf(IsDBNull(myReader1("cd_bagian")) = True, "", myReader1("cd_bagian"))
                StrJab = IIf(IsDBNull(myReader1("cd_jab")) = True, "", myReader1("cd_jab"))

                ' A stored record's type cannot be changed from the form, since both type buttons
                ' are disabled until PClear.
                RBtnT1.Enabled = False
                RBtnT2.Enabled = False
                ' Type "1" reads the loan amount, lunas, pembayran and cara_byr. Type "2" reads
                ' only dt_byr. For type "2" the loan snapshot fields keep their earlier values,
                ' and PSaved compares them only for type "1".
                Select Case OldStrTipe.Trim
                    Case "1"
                        ' lunas "1" checks the box. Any other value, including NULL read as "",
                        ' leaves it unchecked.
                        OldStrLunas = IIf(IsDBNull(myReader1("lunas")) = True, "", myReader1("lunas"))
                        OldIntPinjam = IIf(IsDBNull(myReader1("jlh_pinjaman")) = True, 0, myReader1("jlh_pinjaman"))
                        OldStrP = IIf(IsDBNull(myReader1("pembayran")) = True, "", myReader1("pembayran"))
                        OldStrCP = IIf(IsDBNull(myReader1("cara_byr")) = True, "", myReader1("cara_byr"))
                        RBtnT1.Checked = True
                        If OldStrLunas = "1" Then
                            CBoxLunas.Checked = True
                        Else
                            CBoxLunas.Checked = False
                        End If
                    ' For type "2" the second picker shows dt_byr, and OldDtP3 keeps it so that
                    ' PSaved can tell whether it changed.
                    Case "2"
                        RBtnT2.Checked = True
                        OldDtP3 = IIf(IsDBNull(myReader1.GetDateTime("dt_byr")) = True, Now, myReader1.GetDateTime("dt_byr"))
                        DtpBayar1.Value = OldDtP3
                End Select
                ' Setting these controls can fire their ValueChanged handlers, but boobaru is
                ' already False here, so those handlers apply the edit-right rule.
                DTPTgl.Value = OldDtP1
                TBoxNik.Text = OldStrNik
                TBoxKeperluan.Text = OldStrKeperluan
                DtpBayar.Value = OldDtP2

                ' Resolves the department code to its name by a linear scan of DtDep with trimmed
                ' comparison. If no code matches, TBoxDep keeps its previous text.
                If StrDep.Trim <> "" Then
                    For Each drow In DtDep.Rows
                        If drow.Item(1).ToString.Trim = StrDep.Trim Then
                            TBoxDep.Text = drow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                ' Builds "bagian name / jabatan name". For example, codes matching names A and B
                ' give "A / B", and if neither code matches the result is just " / ".
                Dim StrTempat As String = ""
                If StrBag.Trim <> "" Then
                    For Each drow In DtBagian.Rows
                        If drow.Item(1).ToString.Trim = StrBag.Trim Then
                            StrTempat = drow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                StrTempat += " / "
                If StrJab.Trim <> "" Then
                    For Each drow In DtJab.Rows
                        If drow.Item(1).ToString.Trim = StrJab.Trim Then
                            StrTempat &= drow.Item(0)
                            Exit For
                        End If
                    Next
                End If

                ' namek comes from the joined apk_pribadi row, not from trhsppfa.
                TBoxNama.Text = IIf(IsDBNull(myReader1("namek")) = True, "", myReader1("namek"))
                TBoxJab.Text = StrTempat
                TBoxPinjam.Value = OldIntPinjam
                ' cara_byr "3" is the value that later shows GBox3. Values other than 1 to 3 leave
                ' the buttons as they were.
                Select Case OldStrCP
                    Case "1"
                        RBtnCP1.Checked = True
                    Case "2"
                        RBtnCP2.Checked = True
                    Case "3"
                        RBtnCP3.Checked = True
                End Select
                ' The instalment count, amount and remainder are read only when pembayran is "2".
                ' For "1" those controls keep the values from before the load.
                Select Case OldStrP
                    Case "1"
                        RBtnP1.Checked = True
                    Case "2"
                        RBtnP2.Checked = True
                        ' Setting NUDCicil below fires NUDCicil_ValueChanged. The snapshot is
                        ' filled first, so the handler sees no change and does not recompute the
                        ' stored amounts.
                        OldIntJCicil = IIf(IsDBNull(myReader1("Lama_cicil")) = True, 0, myReader1("Lama_cicil"))
                        OldIntRpCicil = IIf(IsDBNull(myReader1("jlh_cicil")) = True, 0, myReader1("jlh_cicil"))
                        OldIntSisaCicil = IIf(IsDBNull(myReader1("sisa_cicil")) = True, 0, myReader1("sisa_cicil"))
                        NUDCicil.Value = OldIntJCicil
                        TBoxCicil1.Value = OldIntRpCicil
                        TBoxCicil2.Value = OldIntSisaCicil
                End Select
                ' This overwrites the "006" placeholder with the row's own value. A NULL dst
                ' becomes "", which allows edit and delete.
                OldStrdst = IIf(IsDBNull(myReader1("dst")) = True, "", myReader1("dst"))
            Loop
            myReader1.Close()
            ' The layout follows the checked type button after the reader is closed. For type "1",
            ' GBox3 appears only for cara_byr "3".
            If RBtnT1.Checked Then
                Label7.Visible = True
                TBoxPinjam.Visible = True
                GBox2.Visible = True
                ' With cara_byr "3", GBox3 is shown and the lunas box appears only if lunas is
                ' already set. Otherwise the lunas box is shown for every type-1 record.
                If RBtnCP3.Checked Then
                    GBox3.Visible = True
                Else
                    GBox3.Visible = False
                End If
                Label12.Visible = False
                DtpBayar1.Visible = False
                CBoxLunas.Visible = True
                If RBtnCP3.Checked And CBoxLunas.Checked = False Then
                    CBoxLunas.Visible = False
                End If
            End If
            ' Type "2" hides the loan amount and both instalment groups and shows the second date
            ' picker.
            If RBtnT2.Checked Then
                Label7.Visible = False
                TBoxPinjam.Visible = False
                GBox2.Visible = False
                GBox3.Visible = False
                Label12.Visible = True
                DtpBayar1.Visible = True
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        mycn.Close()

        ' Delete is offered only for a found record whose dst is not "006", and only when the
        ' user's delete flag is 1.
        If foundrec = True And OldStrdst <> "006" And NorneMexMod.intDelete = 1 Then
            TBarM.Tools.Item(2).SharedProps.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        ' The caller treats False as "not found" and clears the form.
        Return foundrec
    End Function
    ''' <summary>
    ''' Opens a browse dialog for "trno" or "nik" and returns the chosen value, or myvar2 unchanged
    ''' when nothing was chosen. The dialogs report the choice through NorneMexMod.mybrw1, so the
    ''' shared browse fields are cleared first to keep an earlier choice from being taken as a new
    ''' one.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Setting these to "" before a dialog opens is what lets a later check tell "nothing
        ' chosen" from a real pick.
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""
        Dim strSearch As String = ""
        Dim MyDs As New DataSet()
        Dim mycolname As String
        Select Case LCase(myvar1)
            Case "trno"
                Dim MyBrowse1 As New FrmBrowse1
                MyBrowse1.strtransaksi = "spp"
                MyBrowse1.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "nik"
                ' This is set after the clear above, before the NIK dialog is shown.
                NorneMexMod.mybrwcol1 = "2"
                Dim EMCBrowse As New FrmBrowse
                Dim Ecn As New MySqlConnection
                Ecn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
                ' Lists the same population that FTampilnik accepts: apk_pribadi rows with pelamar
                ' '1' and tgl_mskkrj on or before today, compared as a yyyyMMdd string. The third
                ' column repeats nik as nika for matching.
                strSearch = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<=@tgl  order by `namek`"
                Dim MyAdapter As New MySqlDataAdapter(strSearch, Ecn)
                MyAdapter.SelectCommand.Parameters.AddWithValue("@tgl", Now.Date.ToString("yyyyMMdd"))
                Dim myColumn As New DataColumn
                Dim i As Short
                MyAdapter.Fill(MyDs, "MyTable")
                ' Renames the columns by position for display. i starts at 0, so nik becomes
                ' "NIK", namek becomes "Nama Karyawan", and nika keeps its name.
                For Each myColumn In MyDs.Tables("MyTable").Columns
                    mycolname = myColumn.ColumnName
                    Select Case myColumn.ColumnName
                        Case "nik"
                            mycolname = "NIK"
                        Case "namek"
                            mycolname = "Nama Karyawan"
                    End Select
                    MyDs.Tables("MyTable").Columns(i).ColumnName = mycolname
                    i = i + 1
                Next
                EMCBrowse.DtGrid.Text = "Daftar Karyawan"
                EMCBrowse.DtGrid.DataSource = MyDs
                EMCBrowse.DtGrid.DataMember = "MyTable"
                EMCBrowse.Name = "frmBrowse"
                Dim myrow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim ix As Integer
                ' Right-aligns the first column in a 10-character field, so "12345" becomes five
                ' spaces plus "12345". Values longer than 10 keep only their last 10 characters.
                ' Odd rows, counting from 1, get the shaded appearance.
                For Each myrow In EMCBrowse.DtGrid.Rows
                    myrow.Cells(0).Value = Strings.Right(Space(10) + myrow.Cells(0).Value.ToString.Trim, 10)
                    ix = ix + 1
                    If ix Mod 2 = 1 Then
                        myrow.CellAppearance.BackColor = System.Drawing.Color.Thistle
                        myrow.CellAppearance.BackColor2 = System.Drawing.Color.GhostWhite
                        myrow.CellAppearance.BackGradientStyle = CType(0, Infragistics.Win.GradientStyle)
                    End If
                Next
                EMCBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                EMCBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                ' The display mask applies to the padded first column. The hidden third column
                ' keeps the plain value that the pre-selection below compares against.
                EMCBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                EMCBrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                EMCBrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
                ' Activates the first row, in namek order, whose nika starts with the typed text,
                ' ignoring case. For example, typed "12" selects the first row whose nika begins
                ' with "12". Nothing is activated when the text is blank or nothing matches.
                If myvar2.Trim <> "" Then
                    For Each myrow In EMCBrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(myrow.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            myrow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                ' The modal dialog reports its pick through NorneMexMod.mybrw1. If that is still
                ' "", the typed text comes back unchanged.
                EMCBrowse.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If

        End Select

        Return myvar2
    End Function
    ''' <summary>
    ''' Looks up an apk_pribadi row by NIK, limited to pelamar '1' and tgl_mskkrj up to today. On a
    ''' match it fills the name, the department and the bagian/jabatan text, and keeps the codes in
    ''' StrDep, StrBag and StrJab for PSaved. It returns True only if a row was read.
    ''' </summary>
    Function FTampilnik(ByVal strnik As String) As Boolean
        Dim myReader1 As MySqlDataReader
        Dim drow As DataRow
        Dim stremp As String
        Dim StrTempat As String

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        ' Unlike FTampil1, this query has no branch condition, so a NIK that exists in several
        ' branches yields several rows, and the last one read wins.
        mySQL = "select distinct `nik`,`namek`,`cd_branch`,`cd_dep`,`cd_jab`,`cd_bagian` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<=@tgl and `nik`=@nik"
        Dim foundrec As Boolean = False
        stremp = ""
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@tgl", Now.Date.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myReader1 = myCommand.ExecuteReader
            Do While myReader1.Read
                ' Each row read overwrites the name, the codes and the display text, so with
                ' duplicates the fields reflect the last row.
                TBoxNama.Text = IIf(IsDBNull(myReader1("namek")) = True, "", myReader1("namek"))
                StrDep = IIf(IsDBNull(myReader1("cd_dep")) = True, "", myReader1("cd_dep"))
                StrJab = IIf(IsDBNull(myReader1("cd_jab")) = True, "", myReader1("cd_jab"))
                StrBag = IIf(IsDBNull(myReader1("cd_bagian")) = True, "", myReader1("cd_bagian"))
                If StrDep.Trim <> "" Then
                    For Each drow In DtDep.Rows
                        If drow.Item(1).ToString.Trim = StrDep.Trim Then
                            TBoxDep.Text = drow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                ' Same "bagian / jabatan" composition as in FTampil1. A NIK whose codes match
                ' nothing shows " / ".
                StrTempat = ""
                If StrBag.Trim <> "" Then
                    For Each drow In DtBagian.Rows
                        If drow.Item(1).ToString.Trim = StrBag.Trim Then
                            StrTempat = drow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                StrTempat += " / "
                If StrJab.Trim <> "" Then
                    For Each drow In DtJab.Rows
                        If drow.Item(1).ToString.Trim = StrJab.Trim Then
                            StrTempat &= drow.Item(0)
                            Exit For
                        End If
                    Next
                End If
                TBoxJab.Text = StrTempat
                ' The trimmed NIK is written back, so any surrounding spaces the user typed
                ' disappear on a successful lookup.
                TBoxNik.Text = strnik.Trim
                foundrec = True
            Loop
            myReader1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Return foundrec
    End Function
    ''' <summary>
    ''' Saves or, with "D", deletes the current request. It validates first, takes a new number for
    ''' new mode or the loaded number otherwise, runs one INSERT, UPDATE or DELETE, reports the
    ''' result, and then always clears the form back to new mode.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        ' Becomes True on any validation failure. All checks still run, so every empty required
        ' field gets its own error mark before returning.
        Dim stat As Boolean = False
        Me.Cursor = Cursors.WaitCursor
        Dim INumb As Integer
        Dim Etrack As New ObteNiaTra
        Dim sdt1, sdt2, sdt3, StrCP, Strp, StrTipe, StrLunas As String
        Dim NIK As String = TBoxNik.Text.Trim
        If NIK = "" Then
            ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
            stat = True
        End If
        ' The loan amount and the instalment fields are required only for type "1", and the
        ' instalment fields only when pembayran "2" is chosen.
        If RBtnT1.Checked = True Then
            If TBoxPinjam.Value = 0 Then
                ErrProv.SetError(TBoxPinjam, "Jumlah Pinjaman tidak boleh kosong")
                stat = True
            End If
            If RBtnP2.Checked Then
                If NUDCicil.Value = 0 Then
                    ErrProv.SetError(NUDCicil, "Berapa kali Cicil tidak boleh kosong")
                    stat = True
                End If
                If TBoxCicil1.Value = 0 Then
                    ErrProv.SetError(TBoxCicil1, "Jumlah Cicilan tidak boleh kosong")
                    stat = True
                End If
            End If
        End If
        If stat Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Each button group is turned into its stored code: type "1"/"2", cara_byr "1"/"2"/"3",
        ' pembayran "1"/"2", and lunas "1" or "" for unchecked.
        StrTipe = ""
        StrCP = ""
        Strp = ""
        StrLunas = ""
        If RBtnT1.Checked = True Then
            StrTipe = "1"
        End If
        If RBtnT2.Checked = True Then
            StrTipe = "2"
        End If
        If RBtnCP1.Checked = True Then
            StrCP = "1"
        End If
        If RBtnCP2.Checked = True Then
            StrCP = "2"
        End If
        If RBtnCP3.Checked = True Then
            StrCP = "3"
        End If
        If RBtnP1.Checked = True Then
            Strp = "1"
        End If
        If RBtnP2.Checked = True Then
            Strp = "2"
        End If
        If CBoxLunas.Checked = True Then
            StrLunas = "1"
        End If

        mySQL = ""
        ' Dates are stored as yyyyMMdd strings. The UPDATE also compares them in that form, so a
        ' difference only in time of day does not count as a change.
        sdt1 = DTPTgl.Value.ToString("yyyyMMdd")
        sdt2 = DtpBayar.Value.ToString("yyyyMMdd")
        sdt3 = DtpBayar1.Value.ToString("yyyyMMdd")
        Try
            If boobaru = True Then
                ' F_Generate hands out the next number for this branch and form code. A result of
                ' 0 stops the save with a message, and the form stays as it is.
                INumb = Etrack.F_Generate(NorneMexMod.strgbra, strformcode)
                If INumb = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' A loaded request keeps the number it was loaded with. Text that is not a whole
                ' number throws here and lands in the Catch.
                INumb = Integer.Parse(OldStrno)
            End If
            ' Opened only after numbering succeeds. On an early Exit Sub the connection was never
            ' opened.
            mycn.Open()
            mySQL = ""
            ' Delete uses the number from the loaded record. The toolbar offers Delete only after
            ' FTampil1 found a row.
            If strstat = "D" Then
                mySQL = "DELETE FROM trhsppfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(INumb))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                ' A new row writes every column in one INSERT, taking the codes from the last NIK
                ' lookup.
                If boobaru = True Then
                    mySQL = "INSERT INTO trhsppfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis`,`nik`,`cd_dep`,`cd_jab`,`cd_bagian`,`keperluan`,`jlh_pinjaman`,`dt_byr_tunda`,`dt_byr`,`cara_byr`,`pembayran`,`Lama_cicil`,`jlh_cicil`,`sisa_cicil`)"
                    mySQL = mySQL + " VALUES(@usr,@grp,@branch,@trno,@trdate,@jenis,@nik,@cd_dep,@cd_jab,@cd_bagian,@keperluan,@jlh_pinjaman,@dt_byr_tunda,@dt_byr,@cara_byr,@pembayran,@lama_cicil,@jlh_cicil,@sisa_cicil)"
                Else
                    ' In loaded mode the SET list is built only from fields that differ from the
                    ' snapshot. Each test prefixes a comma unless it is the first entry.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtP1.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL + ",`trdate`=@trdate"
                        End If
                    End If
                    If StrTipe <> OldStrTipe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`jenis`=@jenis"
                        Else
                            mySQL = mySQL + ",`jenis`=@jenis"
                        End If
                    End If
                    ' A changed NIK also rewrites the three codes, using whatever FTampilnik last
                    ' stored in StrDep, StrJab and StrBag.
                    If NIK <> OldStrNik Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nik`=@nik,`cd_dep`=@cd_dep,`cd_jab`=@cd_jab,`cd_bagian`=@cd_bagian"
                        Else
                            mySQL = mySQL + ",`nik`=@nik,`cd_dep`=@cd_dep,`cd_jab`=@cd_jab,`cd_bagian`=@cd_bagian"
                        End If
                    End If
                    If TBoxKeperluan.Text <> OldStrKeperluan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`keperluan`=@keperluan"
                        Else
                            mySQL = mySQL + ",`keperluan`=@keperluan"
                        End If
                    End If
                    ' A type-1 record saved as type "2" keeps its old jlh_pinjaman unless the
                    ' hidden amount box was also changed.
                    If TBoxPinjam.Value <> OldIntPinjam Then
                        If mySQL.Trim = "" Then
                            mySQL = "`jlh_pinjaman`=@jlh_pinjaman"
                        Else
                            mySQL = mySQL + ",`jlh_pinjaman`=@jlh_pinjaman"
                        End If
                    End If
                    If sdt2 <> OldDtP2.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_byr_tunda`=@dt_byr_tunda"
                        Else
                            mySQL = mySQL + ",`dt_byr_tunda`=@dt_byr_tunda"
                        End If
                    End If
                    ' dt_byr is compared only for type "2", and cara_byr, pembayran, lunas and the
                    ' instalment columns only for type "1".
                    If RBtnT2.Checked = True Then
                        If sdt3 <> OldDtP3.ToString("yyyyMMdd") Then
                            If mySQL.Trim = "" Then
                                mySQL = "`dt_byr`=@dt_byr"
                            Else
                                mySQL = mySQL + ",`dt_byr`=@dt_byr"
                            End If
                        End If
                    End If
                    If RBtnT1.Checked = True Then
                        If StrCP <> OldStrCP Then
                            If mySQL.Trim = "" Then
                                mySQL = "`cara_byr`=@cara_byr"
                            Else
                                mySQL = mySQL + ",`cara_byr`=@cara_byr"
                            End If
                        End If
                        If Strp <> OldStrP Then
                            If mySQL.Trim = "" Then
                                mySQL = "`pembayran`=@pembayran"
                            Else
                                mySQL = mySQL + ",`pembayran`=@pembayran"
                            End If
                        End If
                        If StrLunas <> OldStrLunas Then
                            If mySQL.Trim = "" Then
                                mySQL = "`lunas`=@lunas"
                            Else
                                mySQL = mySQL + ",`lunas`=@lunas"
                            End If
                        End If
                        ' The instalment columns are compared only while pembayran "2" is
                        ' selected.
                        If RBtnP2.Checked Then
                            If NUDCicil.Value <> OldIntJCicil Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`Lama_cicil`=@lama_cicil"
                                Else
                                    mySQL = mySQL + ",`Lama_cicil`=@lama_cicil"
                                End If
                            End If
                            If TBoxCicil1.Value <> OldIntRpCicil Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jlh_cicil`=@jlh_cicil"
                                Else
                                    mySQL = mySQL + ",`jlh_cicil`=@jlh_cicil"
                                End If
                            End If
                            If TBoxCicil2.Value <> OldIntSisaCicil Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`sisa_cicil`=@sisa_cicil"
                                Else
                                    mySQL = mySQL + ",`sisa_cicil`=@sisa_cicil"
                                End If
                            End If
                        End If
                    End If
                    ' If nothing changed, mySQL stays empty and no statement runs below, but the
                    ' saved message still appears and the form clears. For example, a changed
                    ' keperluan alone gives "UPDATE `trhsppfa` SET
                    ' `user_update`=@usr,`grpu`=@grp,`keperluan`=@keperluan WHERE `branch`=@branch
                    ' AND `trno`=@trno".
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," + mySQL
                        mySQL = "UPDATE `trhsppfa` SET " + mySQL + " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                ' Every parameter is added whether or not the statement names it, so one list
                ' serves both the INSERT and any partial UPDATE.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(INumb))
                    myCommand.Parameters.AddWithValue("@trdate", sdt1)
                    myCommand.Parameters.AddWithValue("@jenis", StrTipe)
                    myCommand.Parameters.AddWithValue("@nik", NIK)
                    ' If() turns a Nothing code into "", so a save before any NIK lookup still
                    ' passes a string.
                    myCommand.Parameters.AddWithValue("@cd_dep", If(StrDep, ""))
                    myCommand.Parameters.AddWithValue("@cd_jab", If(StrJab, ""))
                    myCommand.Parameters.AddWithValue("@cd_bagian", If(StrBag, ""))
                    myCommand.Parameters.AddWithValue("@keperluan", TBoxKeperluan.Text)
                    myCommand.Parameters.AddWithValue("@jlh_pinjaman", CStr(TBoxPinjam.Value))
                    myCommand.Parameters.AddWithValue("@dt_byr_tunda", sdt2)
                    myCommand.Parameters.AddWithValue("@dt_byr", sdt3)
                    myCommand.Parameters.AddWithValue("@cara_byr", StrCP)
                    myCommand.Parameters.AddWithValue("@pembayran", Strp)
                    myCommand.Parameters.AddWithValue("@lama_cicil", CStr(NUDCicil.Value))
                    myCommand.Parameters.AddWithValue("@jlh_cicil", CStr(TBoxCicil1.Value))
                    myCommand.Parameters.AddWithValue("@sisa_cicil", CStr(TBoxCicil2.Value))
                    myCommand.Parameters.AddWithValue("@lunas", StrLunas)
                    myCommand.ExecuteNonQuery()
                End If
            End If

            ' The message joins the prefix and the number with a dot. For example, prefix P and
            ' number 15 show "P.15" in the text.
            Dim msgstr As String = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & CStr(INumb) & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & CStr(INumb) & " telah disimpan ")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        ' These steps run after the Try, so the connection closes and the form clears whether the
        ' statement succeeded or failed.
        mycn.Close()
        Me.Cursor = Cursors.Default
        PClear()
    End Sub

    ''' <summary>
    ''' F1 opens the number browser. Enter loads the typed number, or, on a blank box, starts a new
    ''' request by enabling Save for users with the create right.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                ' On a miss the form is cleared first, and then the error is set. The order
                ' matters because PClear clears every error mark.
                If FTampil1(TBoxNo.Text) = False Then
                    PClear()
                    ErrProv.SetError(TBoxNo, "No. SPP tidak ketemu")
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                ' Save is enabled here only in new mode. An empty number in loaded mode enables
                ' nothing.
                If NorneMexMod.intCreate = 1 And boobaru = True Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
            DTPTgl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right click offers the same browser as F1, but it does not load the chosen number: Enter
    ''' still has to be pressed.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the NIK box. Any other key checks whether the date now differs by day from
    ''' the snapshot and enables Save. That needs the create right in new mode, or, in loaded mode,
    ''' the edit right plus a dst other than "006". The handlers below repeat this rule for their
    ''' own fields.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtP1.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The same date check as the KeyUp handler, for changes made with the mouse or the drop-down
    ''' calendar.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtP1.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' F1 browses employees and looks up the chosen NIK, ignoring whether the lookup succeeds.
    ''' Enter looks up the typed NIK and, on a miss, marks the box, empties it and keeps the focus
    ''' there.
    ''' </summary>
    Private Sub TBoxNik_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
            If TBoxNik.Text.Trim <> "" Then
                FTampilnik(TBoxNik.Text.Trim)
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNik.Text.Trim <> "" Then
                If FTampilnik(TBoxNik.Text.Trim) = False Then
                    ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Exit Sub
                End If
            Else
                ' As with the number box, Enter on a blank NIK enables Save in new mode. PSaved
                ' then rejects the empty NIK.
                If NorneMexMod.intCreate = 1 And boobaru = True Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
            TBoxKeperluan.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right click browses and looks up the chosen NIK, the same as F1.
    ''' </summary>
    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
            If TBoxNik.Text.Trim <> "" Then
                FTampilnik(TBoxNik.Text.Trim)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Tab moves to the first date picker. Other keys compare the text exactly, including case and
    ''' spaces, with the loaded keperluan.
    ''' </summary>
    Private Sub TBoxKeperluan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKeperluan.KeyUp
        Select Case e.KeyCode
            Case Keys.Tab
                DtpBayar.Focus()
            Case Else
                If TBoxKeperluan.Text <> OldStrKeperluan Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Enter jumps to the loan amount only for type "1". For type "2" that box is hidden, and Enter
    ''' leaves the focus where it is.
    ''' </summary>
    Private Sub DtpBayar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpBayar.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                If RBtnT1.Checked Then
                    TBoxPinjam.Focus()
                End If
            Case Else
                If DtpBayar.Value.ToString("yyyyMMdd") <> OldDtP2.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The mouse and calendar counterpart of the KeyUp check on the dt_byr_tunda picker.
    ''' </summary>
    Private Sub DtpBayar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpBayar.ValueChanged
        If DtpBayar.Value.ToString("yyyyMMdd") <> OldDtP2.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter does nothing. Every other key compares the loan amount with the snapshot to decide on
    ''' Save.
    ''' </summary>
    Private Sub TBoxPinjam_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPinjam.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxPinjam.Value <> OldIntPinjam Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Choosing cara_byr "1" or "2" hides GBox3, and "3" shows it. Each button enables Save when
    ''' its code differs from the snapshot.
    ''' </summary>
    Private Sub RBtnCP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnCP1.Click
        GBox3.Visible = False
        If OldStrCP <> "1" Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    Private Sub RBtnCP2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnCP2.Click
        GBox3.Visible = False
        If OldStrCP <> "2" Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    Private Sub RBtnCP3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnCP3.Click
        GBox3.Visible = True
        If OldStrCP <> "3" Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A pembayran button enables Save when its code differs from OldStrP. Visibility of the
    ''' instalment controls is not changed here.
    ''' </summary>
    Private Sub RBtnP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnP1.Click
        If OldStrP <> "1" Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    Private Sub RBtnP2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnP2.Click
        If OldStrP <> "2" Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Choosing instalments moves the focus straight to the count.
        NUDCicil.Focus()
    End Sub
    Private Sub NUDCicil_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NUDCicil.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxCicil1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A new count spreads the loan over the instalments: the amount becomes loan divided by count,
    ''' and the remainder becomes whatever that product leaves. For example, loan 1200 with count 4
    ''' gives 300 and remainder 0. A count of 0 skips the calculation but still counts as a change.
    ''' </summary>
    Private Sub NUDCicil_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDCicil.ValueChanged
        If NUDCicil.Value <> OldIntJCicil Then
            If NUDCicil.Value <> 0 Then
                TBoxCicil1.Value = TBoxPinjam.Value / NUDCicil.Value
                TBoxCicil2.Value = TBoxPinjam.Value - (TBoxCicil1.Value * NUDCicil.Value)
            End If
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' On Enter, an amount that differs from the snapshot is reconciled with the loan. For example,
    ''' with loan 1200, count 4 and remainder 0, typing 250 leaves 200 short, so the remainder
    ''' becomes 200 and 4×250+200 matches. Typing 400 overshoots, so the amount resets to
    ''' 1200/4=300, the remainder to 0, and an error mark is set.
    ''' </summary>
    Private Sub TBoxCicil1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCicil1.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TBoxCicil1.Value <> OldIntRpCicil Then
                If TBoxPinjam.Value - ((TBoxCicil1.Value * NUDCicil.Value) + TBoxCicil2.Value) > 0 Then
                    TBoxCicil2.Value = TBoxPinjam.Value - (TBoxCicil1.Value * NUDCicil.Value)
                End If
                ' Anything that still fails count × amount + remainder = loan falls back to the
                ' even split with no remainder.
                If (NUDCicil.Value * TBoxCicil1.Value) + TBoxCicil2.Value <> TBoxPinjam.Value Then
                    TBoxCicil1.Value = TBoxPinjam.Value / NUDCicil.Value
                    TBoxCicil2.Value = 0
                    ErrProv.SetError(TBoxCicil1, "Total Nilai cicilan tidak harus sama dengan jumlah pinjaman")
                End If
                If boobaru = True Then
                    If NorneMexMod.intCreate = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
            End If
            TBoxCicil1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' On Enter, a changed remainder is reconciled the same way. A shortfall is filled into the
    ''' remainder, and any other mismatch zeroes both the amount and the remainder. For example,
    ''' loan 1200, count 4, amount 300 and a typed remainder of 50 total 1250, so both become 0.
    ''' </summary>
    Private Sub TBoxCicil2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCicil2.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TBoxCicil2.Value <> OldIntSisaCicil Then
                If TBoxPinjam.Value - ((TBoxCicil1.Value * NUDCicil.Value) + TBoxCicil2.Value) > 0 Then
                    TBoxCicil2.Value = TBoxPinjam.Value - (TBoxCicil1.Value * NUDCicil.Value)
                End If
                If (NUDCicil.Value * TBoxCicil1.Value) + TBoxCicil2.Value <> TBoxPinjam.Value Then
                    TBoxCicil1.Value = 0
                    TBoxCicil2.Value = 0
                    ErrProv.SetError(TBoxCicil2, "Total Nilai cicilan tidak harus sama dengan jumlah pinjaman")
                End If
                If boobaru = True Then
                    If NorneMexMod.intCreate = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
            End If
            ' The focus returns to the instalment amount, so the user re-enters it after a reset.
            TBoxCicil1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Switches to the type-1 layout and label. GBox3 reappears only when cara_byr "3" is still
    ''' selected.
    ''' </summary>
    Private Sub RBtnT1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnT1.Click
        Label6.Text = "Tgl mulai bayar"
        If OldStrTipe <> "1" Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        Label7.Visible = True
        TBoxPinjam.Visible = True
        Label12.Visible = False
        DtpBayar1.Visible = False
        GBox2.Visible = True
        GBox3.Visible = RBtnCP3.Checked
    End Sub
    ''' <summary>
    ''' Switches to the type-2 layout and label: the loan amount and the instalment groups are
    ''' hidden, and the second date picker is shown.
    ''' </summary>
    Private Sub RBtnT2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnT2.Click
        Label6.Text = "Tunda Sampai Tgl"
        If OldStrTipe <> "2" Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        Label7.Visible = False
        TBoxPinjam.Visible = False
        Label12.Visible = True
        DtpBayar1.Visible = True
        GBox2.Visible = False
        GBox3.Visible = False
    End Sub
    ''' <summary>
    ''' Enables Save when the box's state differs from the loaded lunas value.
    ''' </summary>
    Private Sub CBoxLunas_Click(sender As Object, e As EventArgs) Handles CBoxLunas.Click
        ' Maps checked to "1" and unchecked to "", the same coding that PSaved stores and FTampil1
        ' reads back.
        Dim StrLunas As String = IIf(CBoxLunas.Checked = True, "1", "")
        If OldStrLunas <> StrLunas Then
            If boobaru = True Then
                If NorneMexMod.intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
End Class
