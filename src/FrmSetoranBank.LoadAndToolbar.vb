' Sets up a bank-deposit entry form and handles its toolbar and transaction-number lookup. On load
' it sets the toolbar from the user's rights, fills the sales and bank lookup tables from MySQL
' for the current branch, and binds them to the grid combos. It then resets the Old* snapshot
' fields and calls FTampil1 with the receipt date. Toolbar clicks go by tool index to Pclear,
' PSaved, the print form or Close, and Pclear puts the form back into the same new-entry state
' that Load sets up. FBrw opens a browse dialog, reads the pick back from the shared mybrw1 field,
' and returns it, or returns the input unchanged.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmSetoranBank
    Inherits System.Windows.Forms.Form

    Private Sub FrmSetoranBank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "setorbank")  'buat crud hak akses user level
        ' Edit (1) and Delete (2) start disabled; Pclear turns them off again the same way.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Print is enabled if either flag is 1, e.g. intPreview=0 and intPrint=1 still enables it.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        'Set delegate TOOLTIPS caption
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " &
                                 vbCrLf & "<INPUT NO. Setor> untuk panggil Transaksi Penyetoran Ke Bank yang sudah ada" &
                                 vbCrLf & "<RightMouse> Daftar No. Setor ")
        TTips.SetToolTip(DTPTgl1, "Isi dengan tanggal Penerimaan Penjualan yang akan disetor ke bank" &
                                 vbCrLf & "maka semua Penerimaan Penjualan yang belum disetor ke bank akan muncul" &
                                 vbCrLf & "Tgl Terima ini tidak akan disimpan saat simpan setoran bank")

        ' boobaru=True marks new-transaction mode; Pclear sets it again.
        boobaru = True  'set buat tambah baru
        ' The same formcode is passed to FrmBrowse1 as strtransaksi in FBrw's "trno" case, so the
        ' document number and the browse list both use "APK".
        strformcode = "APK" 'set formcode buat docno
        Dim ObteNiaTra1 As New ObteNiaTra
        TBoxCons.Text = ObteNiaTra1.F_formcode(strformcode) 'isi docno

        'isi boxdata sales dan bank, lalu bind ke combo
        Dim dtcsales As New DataColumn, dtcsalescode As New DataColumn
        ' The column variable names are swapped against their captions. Because of the add order,
        ' column 0 is captioned "Nama" and holds the name, column 1 is "Kode" and holds the code,
        ' and bank column 2 holds the account number. The readers below and FBrw's lookup rely on
        ' this order.
        Dim dtcbank As New DataColumn, dtcbankcode As New DataColumn
        Dim dtcnorek As New DataColumn
        dtcsales.Caption = "Kode"
        dtcsalescode.Caption = "Nama"
        dtcbank.Caption = "Kode"
        dtcbankcode.Caption = "Nama"
        dtcnorek.Caption = "No. Rek"
        DtSales.Columns.Add(dtcsalescode)
        DtSales.Columns.Add(dtcsales)
        DtBank.Columns.Add(dtcbankcode)
        DtBank.Columns.Add(dtcbank)
        DtBank.Columns.Add(dtcnorek)

        Dim TheConnection As New MySqlConnection
        ' F_con only builds the connection; Open happens inside the Try, so a failed open is
        ' reported by the Catch below.
        TheConnection = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            TheConnection.Open()
            'keterangan: lihat Method F_con untuk setting koneksi
            'urutan = Strsvr, strusr, strpass, StrdbMain
            mySQL = "select name, code from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, TheConnection)
            ' strgbra limits both lookups to the current branch, so the combos never offer sales
            ' people or banks from other branches.
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim datareader As MySqlDataReader = myCommand.ExecuteReader
            Do While datareader.Read()
                Dim myrowsales As DataRow = DtSales.NewRow
                ' DBNull becomes "" so the bound combos and FBrw's Trim comparison never meet a
                ' null.
                myrowsales(0) = IIf(IsDBNull(datareader.Item("name")) = True, "", datareader.Item("name"))
                myrowsales(1) = IIf(IsDBNull(datareader.Item("code")) = True, "", datareader.Item("code"))
                DtSales.Rows.Add(myrowsales)
            Loop
            ' The reader must be closed before the next ExecuteReader, because a MySqlConnection
            ' allows only one open reader at a time.
            datareader.Close()

            mySQL = "select name, code,norek from master_bank where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, TheConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            datareader = myCommand.ExecuteReader
            Do While datareader.Read()
                Dim myrowbank As DataRow = DtBank.NewRow
                myrowbank(0) = IIf(IsDBNull(datareader.Item("name")) = True, "", datareader.Item("name"))
                myrowbank(1) = IIf(IsDBNull(datareader.Item("code")) = True, "", datareader.Item("code"))
                myrowbank(2) = IIf(IsDBNull(datareader.Item("norek")) = True, "", datareader.Item("norek"))
                DtBank.Rows.Add(myrowbank)
            Loop
            datareader.Close()
        Catch ex As Exception
            ' On any error, the rows read so far stay in the tables and Load goes on to bind
            ' whatever was filled.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close sits after the Try, so it runs on both paths, since the Catch does not rethrow.
        TheConnection.Close()
        ErrProv.Clear()
        ' The Old* fields get a blank baseline: empty strings, today's dates, zero deposit, and
        ' bank "0" rather than "".
        OldStrdst = ""
        OldStrNo = ""
        OldstrSales = ""
        OldstrRem = ""
        OldstrNoRek = ""
        OldDTPTgl = Now
        OldDTPTglStr = Now
        OldDecSetor = 0
        OldstrBank = "0"
        CboSales.DataSource = DtSales  'bind datatable ke grid combo
        ' The widths follow the column order above: 210 for the name, then the code.
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 210
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 80
        CBoBank.DataSource = DtBank  'bind datatable ke grid combo
        CBoBank.DisplayLayout.Bands(0).Columns(0).Width = 210
        CBoBank.DisplayLayout.Bands(0).Columns(1).Width = 40
        CBoBank.DisplayLayout.Bands(0).Columns(2).Width = 100
        ' Going by DTPTgl1's tooltip, this date picks the sales receipts not yet deposited; the
        ' date itself is not saved with the deposit.
        FTampil1(DTPTgl1.Value)
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Dispatch goes by tool position, not key, so reordering toolbar tools changes what each
        ' click does. Indexes 1–3 here match the ones Load and Pclear enable and disable.
        Select Case e.Tool.Index
            Case 0  ' new
                Call Pclear()
            Case 1  'edit
                ' PSaved gets "" for edit/save and "D" for delete.
                Call PSaved("")
            Case 2  'delete
                Call PSaved("D")
            Case 3  'print
                Dim frmcpBayar As New FrmSetoranBankPrint
                ' The print form is given this form's MDI parent and the current document number
                ' from TBoxCons, plus the intPrint flag.
                Dim mymain As FrmMain = CType(Me.MdiParent, FrmMain)
                frmcpBayar.strcons = TBoxCons.Text
                frmcpBayar.intfprint = intPrint
                frmcpBayar.MdiParent = mymain
                frmcpBayar.Show()
            Case 4  'close
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets every input and Old* snapshot to the same values Load uses, so a cleared form and a
    ''' newly opened one begin from the same state.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False  'Edit
        TBarM.Tools(2).SharedProps.Enabled = False  'Delete
        ErrProv.Clear()
        boobaru = True
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        DTPTgl1.Value = Now
        CboSales.Text = ""
        DtpStr.Value = Now
        TBoxNoRek.Text = ""
        TBoxRem.Text = ""
        CEdtSetor.Value = 0
        CBoBank.Text = ""
        OldStrdst = ""
        OldStrNo = ""
        OldstrSales = ""
        OldstrRem = ""
        OldstrNoRek = ""
        OldDTPTgl = Now
        OldDTPTglStr = Now
        OldDecSetor = 0
        OldstrBank = "0"
        ' The deposit rows are cleared before FTampil1 runs again with today's date.
        DTSetor.Rows.Clear()
        TBoxNo.Focus()
        ' Both labels and the receipt-date picker are made visible again here.
        Label10.Visible = True
        Label11.Visible = True
        DTPTgl1.Visible = True
        FTampil1(DTPTgl1.Value)
    End Sub

    ''' <summary>
    ''' Returns the chosen transaction number, or myvar2 unchanged if the dialog returned nothing or
    ''' myvar1 is not a known key. The key is compared lowercased, so "TrNo" acts like "trno".
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        'myvar1 = nama field dari tabel / tabel
        'myvar2 = data mentahan dari txtbox
        mybrw1 = "" 'buat nampung data balikan dari BROWSE
        ' All the shared browse results are cleared first, so a value left over from an earlier
        ' browse is not mistaken for a new pick after the dialog closes.
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim sqlstr As String = ""
        Dim dsa As New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                Dim frmbrw As New FrmBrowse1
                frmbrw.strtransaksi = strformcode
                frmbrw.ShowDialog()
                If mybrw1 <> "" Then    'kalau dari frmbrorse1 berisi berarti data nya ada.
                    'pada frmbrowse1 nanti data nya hanya 1(mybrw1) row namun bisa berisi array
                    myvar2 = mybrw1
                End If

            ' If intspecial is 1, every transaction in the branch is listed. Otherwise only
            ' transactions whose grpe matches the group of a user in department strodep are
            ' listed.
            Case "trnoxx"
                Dim frmbrw As New FrmBrowse
                Dim TheConnection As New MySqlConnection
                TheConnection = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                If intspecial = 1 Then
                    sqlstr = "select distinct `trno`,`trdate`,`penyetor`,`tgl_setor`,`no_rek`,`setoran`,`remarks` from `trhsbkfa` where `branch`=@branch order by `trno`"
                Else
                    sqlstr = "select distinct a.`trno`,a.`trdate`,a.`penyetor`,a.`tgl_setor`,a.`no_rek`,a.`setoran`,a.`remarks` from `trhsbkfa` a,`master_user` c where a.`grpe`=c.`group` and a.`branch`=@branch and c.`dep`=@dep order by a.`trno`"
                End If
                Dim da As New MySqlDataAdapter(sqlstr, TheConnection)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                ' @dep is added in both cases, though only the joined query uses it.
                da.SelectCommand.Parameters.AddWithValue("@dep", strodep)
                Dim ColumnHeader As New DataColumn
                da.Fill(dsa, "MyTable")
                Dim orow As Integer
                Dim i As Short
                ' i walks the columns in the same order as For Each, so Columns(i) is the column
                ' being renamed. Names not in the list keep their field name.
                For Each ColumnHeader In dsa.Tables("MyTable").Columns
                    Dim NewColumnHeader As String = ColumnHeader.ColumnName
                    Select Case ColumnHeader.ColumnName
                        Case "trno"
                            NewColumnHeader = "No. Setor"
                        Case "trdate"
                            NewColumnHeader = "Tanggal"
                        Case "penyetor"
                            NewColumnHeader = "Nama Penyetor"
                        Case "no_rek"
                            NewColumnHeader = "No. Rekening Bank"
                        Case "tgl_setor"
                            NewColumnHeader = "Tgl Setoran"
                        Case "setoran"
                            NewColumnHeader = "Jumlah Setoran"
                        Case "remarks"
                            NewColumnHeader = "Keterangan"
                    End Select
                    dsa.Tables("MyTable").Columns(i).ColumnName = NewColumnHeader
                    i += 1
                Next
                frmbrw.DtGrid.Text = "Daftar Setoran Ke Bank "
                frmbrw.DtGrid.DataSource = dsa
                frmbrw.DtGrid.DataMember = "MyTable"
                frmbrw.Name = "frmBrowse"
                Dim urow As UltraGridRow
                For Each urow In frmbrw.DtGrid.Rows
                    orow = orow + 1
                    ' orow counts from 1, so rows 1, 3, 5 and so on get the khaki background, and
                    ' even rows keep the default.
                    If orow Mod 2 = 1 Then
                        urow.CellAppearance.BackColor = Color.Khaki
                        urow.CellAppearance.BackColor2 = Color.White
                        urow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                    ' Cell 2 (the depositor) is compared with each sales code (DtSales column 1),
                    ' and on a match it is shown as the sales name (column 0). A value that
                    ' matches no code is left as stored.
                    For iRow As Integer = 0 To DtSales.Rows.Count - 1
                        If urow.Cells(2).Text.Trim = DtSales.Rows(iRow).Item(1).ToString.Trim Then
                            urow.Cells(2).Value = DtSales.Rows(iRow).Item(0)
                            Exit For
                        End If
                    Next
                Next
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(6).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 200
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(6).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 300
                ' Activates the first row whose number starts with the typed text, ignoring case.
                ' For example, input "x1" activates the first row whose number begins "X1".
                If myvar2.Trim <> "" Then
                    Dim uurow As UltraGridRow
                    For Each uurow In frmbrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(uurow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            uurow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrw.ShowDialog()
                ' FrmBrowse reports the pick through the same shared mybrw1 field as FrmBrowse1.
                If mybrw1 <> "" Then    'kalau dari forwbrowse berisi berarti data nya ada.
                    myvar2 = mybrw1
                End If
            Case Else
        End Select
        Return myvar2
    End Function
End Class
