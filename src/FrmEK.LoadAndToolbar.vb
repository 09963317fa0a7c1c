' Sets up an evaluation form. On load it fills three two-column lookup tables (name, then code):
' departments and sections from the main database, and positions from the personalia database. It
' then resets every "Old" baseline field to a default and shows only the first tab of each tab
' group. Toolbar buttons are enabled after calling EMCorpuser1.F_frmrights and checking the
' module's preview/print flags, both on load and each time the form regains focus. The toolbar
' click handler dispatches by button index to clear, save, delete, print or close.
Imports MySql.Data.MySqlClient
Partial Class FrmEK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each activation puts the caret back on the date picker, so input starts from the evaluation
    ''' date.
    ''' </summary>
    Private Sub FrmEK_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTPTgl.Select()
    End Sub
    Private Sub FrmEK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' This runs on every focus before the intPreview/intPrint check below, so the print button
        ' follows whatever that call leaves in NorneMexMod at that moment.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "ppek")
        ' Tool 2 is the delete button, going by the click handler below; unlike Load, this handler
        ' leaves tool 1 (save) untouched.
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Or evaluates both sides, so the print button is on when either flag is 1; for example,
        ' intPreview = 0 with intPrint = 1 still enables it.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub FrmEK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "ppek")
        ' Save and delete start disabled here; only the print button depends on the flags.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(DTPTgl, "Tanggal Evaluasi Kinerja Karyawan ")
        TTips.SetToolTip(TBoxNik, "<RightMouse> OR <F1> Daftar Karyawan, Isi dengan NIK karyawan ")
        TTips.SetToolTip(TBoxNama, "Nama Karyawan (Nama Karyawan akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxDep, "Nama Departemen (Nama Departemen akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxJab, "Nama Bagian/Jabatan (Nama Bagian/Jabatan akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxPenyelia, "Nama Atasan yang menilai")
        TTips.SetToolTip(BtnList, "Daftar Evaluasi Karyawan")

        ' With As New, each variable in the list gets its own DataColumn. The columns are unnamed,
        ' so the code below addresses them by index: 0 holds the name and 1 holds the code.
        Dim Dcoldep1, Dcoldep2, Dcoljab1, Dcoljab2 As New DataColumn
        Dim Dcolbag1, Dcolbag2 As New DataColumn

        DtDep.Columns.Add(Dcoldep1)
        DtDep.Columns.Add(Dcoldep2)

        DtJab.Columns.Add(Dcoljab1)
        DtJab.Columns.Add(Dcoljab2)

        DtBagian.Columns.Add(Dcolbag1)
        DtBagian.Columns.Add(Dcolbag2)

        Dim tra As New ObteNiaTra
        ' This connection points at the main database; the position list below reconnects through
        ' the same mycn field to the personalia database.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        boobaru = True

        Dim dr As MySqlDataReader
        Dim StrKode, StrNama As String

        Try
            mycn.Open()

            mySQL = "select name, code from master_department order by name"

            myCommand = New MySqlCommand(mySQL, mycn)
            dr = myCommand.ExecuteReader

            Do While dr.Read()
                ' A NULL code or name becomes an empty string, so every row gets two string values
                ' instead of DBNull.
                StrKode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                StrNama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))

                Dim DRow1 As DataRow = DtDep.NewRow
                DRow1(0) = StrNama
                DRow1(1) = StrKode
                ' Rows arrive already sorted by name from the ORDER BY, so the table keeps that
                ' order.
                DtDep.Rows.Add(DRow1)

            Loop
            ' The reader has to be closed before the next ExecuteReader on this connection,
            ' because a MySQL connection permits only one open reader at a time.
            dr.Close()

            mySQL = "select name, code from master_bagian order by name"

            myCommand = New MySqlCommand(mySQL, mycn)
            dr = myCommand.ExecuteReader

            Do While dr.Read()
                StrKode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                StrNama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))

                Dim DRow1 As DataRow = DtBagian.NewRow
                DRow1(0) = StrNama
                DRow1(1) = StrKode
                DtBagian.Rows.Add(DRow1)

            Loop
            dr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' Positions live in a separate database, so a new connection replaces the closed one.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Try
            mycn.Open()
            mySQL = "select name, code from master_jabatan order by name"

            myCommand = New MySqlCommand(mySQL, mycn)
            dr = myCommand.ExecuteReader

            Do While dr.Read()
                StrKode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                StrNama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))

                Dim DRow1 As DataRow = DtJab.NewRow
                DRow1(0) = StrNama
                DRow1(1) = StrKode
                DtJab.Rows.Add(DRow1)
            Loop
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' Baselines start as empty strings, zero or today's date, except OldStrJenis and
        ' OldStrAlasan, which start as "1" and "2".
        ErrProv.Clear()
        OldStrNik = "" : OldStrPenyelia = ""
        OldDtEvl = Now.Date : OldDtMulai = Now.Date
        StrDep = "" : StrBag = "" : StrJab = ""

        OldStrJenis = "1" : OldStrAlasan = "2"

        OldIntKSK1 = 0 : OldIntKSK2 = 0 : OldIntKSK3 = 0 : OldIntKSK4 = 0 : OldIntKSK5 = 0
        OldIntKSR1 = 0 : OldIntKSR2 = 0 : OldIntKSR3 = 0 : OldIntKSR4 = 0 : OldIntKSR5 = 0
        OldDecKSN1 = 0 : OldDecKSN2 = 0 : OldDecKSN3 = 0 : OldDecKSN4 = 0 : OldDecKSN5 = 0

        OldIntKN1 = 0 : OldIntKN2 = 0 : OldIntKN3 = 0
        OldStrKN1 = "" : OldStrKN2 = "" : OldStrKN3 = ""

        OldIntT1 = 0 : OldIntT2 = 0 : OldIntT3 = 0 : OldIntT4 = 0 : OldIntT5 = 0
        OldStrT1 = "" : OldStrT2 = "" : OldStrT3 = "" : OldStrT4 = "" : OldStrT5 = ""

        OldIntI1 = 0 : OldIntI2 = 0 : OldIntI3 = 0 : OldIntI4 = 0
        OldStrI1 = "" : OldStrI2 = "" : OldStrI3 = "" : OldStrI4 = ""

        OldIntPS1 = 0 : OldIntPS2 = 0 : OldIntPS3 = 0
        OldStrPS1 = "" : OldStrPS2 = "" : OldStrPS3 = ""

        OldIntPN1 = 0 : OldIntPN2 = 0 : OldIntPN3 = 0
        OldStrRPosisi = "" : OldStrPromosi = "" : OldStrPindah = ""

        OldStrLatih = "" : OldStrLain = ""
        OldIntRGaji = 0
        OldDtDiskusi = Now.Date

        OldDecKSTot = 0 : OldDecKNTot = 0 : OldDecTTot = 0 : OldDecITot = 0 : OldDecPSTot = 0 : OldDecPNTot = 0

        OldDtNGaji = Now.Date : OldIntGTerakhir = 0

        ' Only the first tab of each tab group is visible when the form opens.
        TabKinerja.Tabs(0).Visible = True : TabKinerja.Tabs(1).Visible = False
        TabPribadi.Tabs(0).Visible = True : TabPribadi.Tabs(1).Visible = False

    End Sub
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Dispatch is by position, so reordering the toolbar's tools changes which action each
        ' button runs.
        Select Case e.Tool.Index
            Case 0                              'Data baru
                PClear()

            Case 1                              'Save
                ' Save and delete share PSaved; the argument selects the mode: "" for save, "D"
                ' for delete.
                PSaved("")

            Case 2                              'Delete
                PSaved("D")

            Case 3
                Dim FPrint As New FrmEkPrint
                ' The print form opens as a child of the same MDI parent and receives intPrint as
                ' it stands at click time.
                Dim MDIParentFrmEK As FrmMain = Me.MdiParent
                FPrint.intfprint = NorneMexMod.intPrint
                FPrint.MdiParent = MDIParentFrmEK
                FPrint.Show()
            Case 4
                Me.Close()                     'Keluar
        End Select
    End Sub

End Class
