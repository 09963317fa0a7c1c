' Sets up and resets a data-entry form whose lookup lists come from two MySQL databases. On load
' it applies user rights, sets which toolbar buttons start enabled, attaches tooltips, fills five
' DataTables from master tables and binds them to the grid combos. It then resets the tracking
' fields. Toolbar clicks are routed by tool index to clearing, to PSaved with "" or "D", to a
' preview form, or to closing. PClear returns the controls and the same tracking fields (boobaru,
' the Old* and Str* values) to the new-entry state that FrmSM_Load leaves behind.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmSM
    Inherits System.Windows.Forms.Form

    Private Sub FrmSM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rights are applied for the current group under the key "pkpromosi" before any toolbar
        ' button is enabled or disabled.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "pkpromosi")
        ' Tool indexes match TbarM_ToolClick (1 Save, 2 Delete, 3 Preview), so a new form cannot
        ' save or delete until something later enables these tools.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Preview is offered when either the preview flag or the print flag equals 1. For example,
        ' intPreview 0 with intPrint 1 still enables it.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        'TToolTip
        TTips.SetToolTip(Me.TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & _
                                    "<INPUT NO. SM> untuk panggil No. SM yang sudah ada" & vbCrLf & _
                                    "<RightMouse> OR <F1> Daftar No. SM ")
        TTips.SetToolTip(Me.TBoxNik, "<RightMouse> OR <F1> Daftar Karyawan, Isi dengan NIK karyawan ")
        TTips.SetToolTip(Me.TBoxNama, "Nama Karyawan " & Chr(40) & " Nama Karyawan akan muncul otomatis jika NIK di isi" & Chr(41))
        TTips.SetToolTip(Me.CboBra, "Ditempatkan di Cabang ")
        TTips.SetToolTip(Me.CBoDep, "Ditempatkan di Departemen ")
        TTips.SetToolTip(Me.CboBag, "Ditempatkan di Bagian")
        TTips.SetToolTip(Me.CboJab, "Ditempatkan dengan Jabatan")
        TTips.SetToolTip(Me.CboLevel, "Ditempatkan dengan Level Jabatan")
        TTips.SetToolTip(Me.TBoxDep, "Nama Departemen sebelumnya")
        TTips.SetToolTip(Me.TBoxBag, "Nama Bagian sebelumnya")
        TTips.SetToolTip(Me.TBoxJab, "Status Jabatan sebelumnya")
        TTips.SetToolTip(Me.TBoxlevel, "Status Level Jabatan sebelumnya")
        TTips.SetToolTip(Me.TBoxStatus, "Status Karyawan sebelumnya")

        'Panggil ComboNilai
        Dim DtColKode, DtColNama, DtColKodeDep, DtColNamaDep, DtColKodeGol, _
           DtColNamaGol, DtColKodeDiv, DtColNamaDiv, DtColKodeBag, DtColNamaBag As New DataColumn

        ' Columns get only captions and no names, so the code below reads and writes them by
        ' position rather than by name.
        DtColKode.Caption = "Kode"
        DtColNama.Caption = "Nama"
        DtColKodeDep.Caption = "Kode"
        DtColNamaDep.Caption = "Nama"
        DtColKodeGol.Caption = "Kode"
        DtColNamaGol.Caption = "Nama"
        DtColKodeBag.Caption = "Kode"
        DtColNamaBag.Caption = "Nama"

        DtColKodeDiv.Caption = "Kode"
        DtColNamaDiv.Caption = "Nama"

        ' DtBra gets its name column first; every loop below writes the name to index 0 and the
        ' code to index 1.
        DtBra.Columns.Add(DtColNama)
        DtBra.Columns.Add(DtColKode)
        DtDep.Columns.Add(DtColKodeDep)
        DtDep.Columns.Add(DtColNamaDep)
        DtJab.Columns.Add(DtColKodeGol)
        DtJab.Columns.Add(DtColNamaGol)
        DtBagian.Columns.Add(DtColKodeBag)
        DtBagian.Columns.Add(DtColNamaBag)
        Dtlevel.Columns.Add(DtColKodeDiv)
        Dtlevel.Columns.Add(DtColNamaDiv)

        ' The form code "SPD" is turned into the text of TBoxCons, which the Preview tool later
        ' passes to FrmSMPrint as strcons.
        Dim NorneMexTra1 As New ObteNiaTra

        ' Branch, department, bagian and sales level come from the main database; only jabatan is
        ' read from the personalia database further down.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' boobaru True marks the form as holding a new, unsaved entry; PClear sets it the same
        ' way.
        boobaru = True
        strformcode = "SPD"
        TBoxCons.Text = NorneMexTra1.F_formcode(strformcode)

        Dim myReader As MySqlDataReader
        Dim StrNo, StrNama As String

        ' All four lookups share one Try, so an error in any query skips the queries after it,
        ' shows the message, and leaves those tables partly filled or empty.
        Try
            'Open Connection
            mycn.Open()
            'Branch

            mySQL = "select name, code from master_branch_all order by name"
            ' Each query reuses mycn and the shared myCommand. The previous reader must be closed
            ' first, because a MySQL connection allows only one open reader at a time.
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            'Read all rows of query

            While myReader.Read()
                'Assign the value of each row in the respective variable
                StrNo = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                ' IIf evaluates both branches, and a DBNull value becomes "". For example, a row
                ' with a null code is stored with an empty code but keeps its name.
                StrNama = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))

                'Add data to DataTable from source of Combo
                Dim Dr1 As DataRow = DtBra.NewRow
                ' Name goes to column 0 and code to column 1, matching the 240/60 widths set when
                ' the combos are bound.
                Dr1(0) = StrNama
                Dr1(1) = StrNo
                DtBra.Rows.Add(Dr1)
            End While

            myReader.Close()

            'Department

            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            'Read all rows of query

            While myReader.Read()
                'Assign the value of each row in the respective variable
                StrNo = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                StrNama = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))

                'Add data to DataTable from source of Combo
                Dim Dr2 As DataRow = DtDep.NewRow
                Dr2(0) = StrNama
                Dr2(1) = StrNo
                DtDep.Rows.Add(Dr2)
            End While

            myReader.Close()

            'Bagian

            mySQL = "select name, code from master_bagian order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            'Read all rows of query

            While myReader.Read()
                'Assign the value of each row in the respective variable
                StrNo = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                StrNama = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))

                'Add data to DataTable from source of Combo
                Dim Dr2 As DataRow = DtBagian.NewRow
                Dr2(0) = StrNama
                Dr2(1) = StrNo
                DtBagian.Rows.Add(Dr2)
            End While

            myReader.Close()

            'Level

            mySQL = "select name, code from master_sales_level order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            'Read all rows of query

            While myReader.Read()
                'Assign the value of each row in the respective variable
                StrNo = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                StrNama = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))

                'Add data to DataTable from source of Combo
                Dim Dr2 As DataRow = Dtlevel.NewRow
                Dr2(0) = StrNama
                Dr2(1) = StrNo
                Dtlevel.Rows.Add(Dr2)
            End While

            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try 'EndTry Database
'#############################################  Jabatan ### GOL #################################################
        mycn.Close()

        ' mycn is replaced with a connection to the personalia database after the main one is
        ' closed; a failure here only leaves DtJab empty.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        Try
            'Open Connection
            mycn.Open()
            'Jabatan 

            mySQL = "select name, code from master_jabatan order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            'Read all rows of query

            While myReader.Read()
                'Assign the value of each row in the respective variable
                StrNo = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                StrNama = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))

                'Add data to DataTable from source of Combo
                Dim Dr2 As DataRow = DtJab.NewRow
                Dr2(0) = StrNama
                Dr2(1) = StrNo
                DtJab.Rows.Add(Dr2)
            End While

            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try

        mycn.Close()

        ' Combos are bound only after both databases have been read, so each list shows every row
        ' that was loaded.
        CboBra.DataSource = DtBra
        ' Column 0 (name) is given the wide 240 width and column 1 (code) the narrow 60 width.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 240
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 60

        CBoDep.DataSource = DtDep
        CBoDep.DisplayLayout.Bands(0).Columns(0).Width = 240
        CBoDep.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboBag.DataSource = DtBagian
        CboBag.DisplayLayout.Bands(0).Columns(0).Width = 240
        CboBag.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboJab.DataSource = DtJab
        CboJab.DisplayLayout.Bands(0).Columns(0).Width = 240
        CboJab.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboLevel.DataSource = Dtlevel
        CboLevel.DisplayLayout.Bands(0).Columns(0).Width = 240
        CboLevel.DisplayLayout.Bands(0).Columns(1).Width = 60

        ' Clears any validation marks left on the controls.
        ErrProv.Clear()

        ' Tracking fields start at the same values PClear sets, except OldStrno, which only PClear
        ' resets.
        OldStrJenis = 1
        Oldstrnik = ""
        Oldstrbra = ""
        OldstrDep = ""
        OldstrBag = ""
        OldstrJab = ""
        OldstrLvl = ""
        OldstrSK = ""
        StrDep = ""
        StrBag = ""
        StrJab = ""
        Strlvl = ""
        Strsk = ""
        ' Only the date part is kept here, while PClear sets DTPTgl to Now including the time.
        OldDttgl = Now.Date
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Routing depends on the order of tools in TBarM; reordering them changes which action
        ' each button runs.
        Select Case e.Tool.Index
            Case 0  'New
                PClear()
            Case 1  'Save
                ' Save and Delete both go through PSaved, which is told apart only by the
                ' argument: "" for save and "D" for delete.
                PSaved("")
            Case 2  'Delete
                PSaved("D")
            Case 3  'Preview
                ' The preview form gets the current form code and print flag. It opens as a child
                ' of this form's MDI parent, which is assigned to a FrmMain variable.
                Dim MdlFrmPreview As New FrmSMPrint
                Dim frm As FrmMain
                frm = Me.MdiParent

                MdlFrmPreview.strcons = TBoxCons.Text
                MdlFrmPreview.intfprint = NorneMexMod.intPrint

                MdlFrmPreview.MdiParent = frm
                MdlFrmPreview.Show()
            Case 4  'Exit
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Returns every input and tracking field to the new-entry state. The toolbar and boobaru end
    ''' the same way as after FrmSM_Load.
    ''' </summary>
    Sub PClear()
        ' RBtnJ1 is the default choice and matches OldStrJenis = 1 below, as does RBtnS1 for the
        ' second option group.
        RBtnJ1.Checked = True
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        TBoxNik.Text = ""
        TBoxNama.Text = ""
        CboBra.Text = ""
        CBoDep.Text = ""
        CboBag.Text = ""
        CboJab.Text = ""
        CboLevel.Text = ""
        RBtnS1.Checked = True
        TBoxDep.Text = ""
        TBoxBag.Text = ""
        TBoxJab.Text = ""
        TBoxlevel.Text = ""
        TBoxStatus.Text = ""

        ' OldStrno is reset here but not in FrmSM_Load.
        OldStrno = ""
        OldStrJenis = 1
        Oldstrnik = ""
        Oldstrbra = ""
        OldstrDep = ""
        OldstrBag = ""
        OldstrJab = ""
        OldstrLvl = ""
        OldstrSK = ""
        StrDep = ""
        StrBag = ""
        StrJab = ""
        Strlvl = ""
        Strsk = ""
        OldDttgl = Now.Date

        boobaru = True
        ' Save and Delete are disabled again, so nothing can be saved or deleted until something
        ' later enables these tools.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' Focus goes to TBoxNo, where, per its tooltip, pressing Enter on an empty box starts a
        ' new transaction.
        TBoxNo.Focus()
        ' BtnTransf is disabled after each clear; nothing here enables it again.
        BtnTransf.Enabled = False
    End Sub


End Class
