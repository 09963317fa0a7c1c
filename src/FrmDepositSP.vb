' Maintains deposit transactions made of a header in trhdpstfa and detail lines in trddpstfa,
' keyed by the current branch in NorneMexMod.strgbra and a transaction number. A number typed or
' browsed into MTBoxNo is loaded by FTampil1 into the date, the remarks, the jenis radio buttons
' and DTDeposit, whose rows GrdDeposit shows; a blank number starts a new transaction. Grid rows
' carry flags in column 3 (added on the form) and column 4 (edited after loading). PSaved reads
' these flags to choose between INSERT and UPDATE, while stored rows removed from the grid are
' deleted at once by the BeforeRowsDeleted handler. Toolbar buttons follow the rights flags in
' NorneMexMod, and the boobaru flag and the Old* fields, set by Load, Pclear and FTampil1, tell
' PSaved whether the transaction is new and which header fields changed.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Public Class FrmDepositSP
    ''' <summary>
    ''' NorneMex1 supplies connections through F_con, built from the server, user, password and
    ''' database values held in NorneMexMod.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' EMCorpuser1.F_frmrights is called with the user group and "deposit"; the handlers read
    ''' intCreate, intEdit, intDelete, intPrint and intPreview from NorneMexMod right after it.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' boobaru is True while the form holds a new, unsaved transaction (set by Load and Pclear) and
    ''' False once FTampil1 finds a stored one; PSaved uses it to choose between F_Generate with
    ''' INSERT and the typed number with UPDATE.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' mycn is replaced by F_con in Load and FTampil1; PSaved opens whichever connection was
    ''' assigned last, so it relies on one of those having run.
    ''' </summary>
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' mySQL is a shared text buffer: PSaved reuses it for the header statement and then for each
    ''' detail fragment, resetting it to "" between uses.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    ''' <summary>
    ''' strformcode "dpst" is passed both to F_formcode for the prefix shown in TBoxCons and to
    ''' F_Generate for the running number.
    ''' </summary>
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    Dim OldStrkode As String
    Dim OldStrnama As String
    Dim OldStrJns As String
    ''' <summary>
    ''' OldStrdst holds the dst of the loaded header; while it equals "006" the handlers leave save
    ''' and delete off for existing data and cancel row deletion.
    ''' </summary>
    Dim OldStrdst As String
    Dim OldStrNo As String
    ''' <summary>
    ''' DtBra has the branch name at index 0 and its code at index 1, filled in Load; FTampil1 uses
    ''' it to turn codes into names and PSaved uses it to turn names back into codes.
    ''' </summary>
    Dim DtBra As New Data.DataTable
    ''' <summary>
    ''' CboBra is created in code with DtBra as its source and serves only as the ValueList of grid
    ''' column 1; FTampil1 puts names into that cell and PSaved maps the cell text back to a code.
    ''' </summary>
    Dim CboBra As New Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' OldDTPTgl and OldStrket hold the loaded header date and remarks; PSaved and DTPTgl_KeyUp
    ''' compare against them to decide whether a header UPDATE is needed.
    ''' </summary>
    Private OldDTPTgl As Date
    Private OldStrket As String

    Private Sub FrmDepositSP_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The user starts at the transaction number, the entry point both for loading a stored
        ' transaction and for starting a new one.
        Me.MTBoxNo.Select()
    End Sub
    ''' <summary>
    ''' Rights are reloaded each time the form gets focus, because the flags in NorneMexMod are
    ''' shared and may have been set for another form. Tool indices are 0 new, 1 save, 2 delete, 3
    ''' print, 4 exit.
    ''' </summary>
    Private Sub FrmDepositSP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "deposit")
        ' Delete stays off until FTampil1 loads a transaction that may be deleted.
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub FrmDepositSP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "deposit")
        ' The form opens in new-transaction mode; the number box stays empty until the user types
        ' or browses a number.
        boobaru = True
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If

        strformcode = "dpst"
        Dim clsTra As New ObteNiaTra
        ' TBoxCons shows the prefix from F_formcode, which PSaved later places before the number
        ' in its confirmation message.
        TBoxCons.Text = clsTra.F_formcode(strformcode)

        Dim DcKode As New Data.DataColumn
        Dim DcNama As New Data.DataColumn
        DcNama.Caption = "Nama"
        DcKode.Caption = "Kode"
        ' Name is added before code, so position 0 is the name and position 1 the code; FTampil1
        ' and PSaved index DtBra by these positions.
        DtBra.Columns.Add(DcNama)
        DtBra.Columns.Add(DcKode)

        ' A failed branch query is reported and the form still opens, with DtBra holding whatever
        ' rows were read before the failure.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            mySQL = "select name, code from master_branch_all order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim myReader2 As MySqlDataReader
            myReader2 = myCommand.ExecuteReader

            While myReader2.Read
                Dim DrNew As Data.DataRow
                DrNew = DtBra.NewRow
                ' Null names or codes become empty strings, so the later lookups can call
                ' ToString.Trim on the cells.
                DrNew(0) = IIf(IsDBNull(myReader2!name), "", myReader2!name)
                DrNew(1) = IIf(IsDBNull(myReader2!code), "", myReader2!code)
                DtBra.Rows.Add(DrNew)
            End While
            myReader2.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()

        Me.CboBra.DataSource = DtBra
        With CboBra.DisplayLayout.Bands(0)
            .Columns(0).Width = 150
            .Columns(1).Width = 60
        End With
        ' The initial layout matches the RBtn2 layout: quantity column 2 hidden, kebutuhan and
        ' pembayaran columns 6 and 7 shown.
        With GrdDeposit.DisplayLayout.Bands(0)
            .Columns(1).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            .Columns(1).ValueList = CboBra
            .Columns(2).Hidden = True
            .Columns(6).Hidden = False
            .Columns(7).Hidden = False
        End With

    End Sub
    ''' <summary>
    ''' Save passes "" and delete passes "D" to PSaved; print hands the TBoxCons prefix and the
    ''' print right to FrmDepositSPPrint, opened as a child of the same MDI parent.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0 : Call Pclear()
            Case 1 : Call PSaved("")
            Case 2 : Call PSaved("D")
            Case 3
                Dim FrmDepProd1Rpt1 As New FrmDepositSPPrint
                Dim MyMdi As FrmMain = Me.MdiParent
                FrmDepProd1Rpt1.strcons = Me.TBoxCons.Text
                FrmDepProd1Rpt1.intfprint = NorneMexMod.intPrint
                FrmDepProd1Rpt1.MdiParent = MyMdi
                FrmDepProd1Rpt1.Show()
            Case 4 : Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Returns the form to a blank new transaction: it clears the header controls and DTDeposit,
    ''' selects RBtn2, re-enables the jenis group that FTampil1 disables, and sets boobaru so the
    ''' next save inserts. PSaved calls it at its end, after success or a caught error.
    ''' </summary>
    Sub Pclear()
        ' Save and delete stay off until a key press or an edit enables them under the user's
        ' rights.
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        OldDTPTgl = Now
        OldStrket = ""
        ' OldStrJns is a String, so the integer 2 is stored as "2", matching RBtn2.
        Me.OldStrJns = 2
        Me.TBoxKet.Text = ""
        Me.MTBoxNo.Text = ""
        DTPTgl.Value = Now
        RBtn2.Checked = True
        GBoxJenis.Enabled = True
        DTDeposit.Rows.Clear()
        ErrProv.Clear()
        boobaru = True
        Me.MTBoxNo.Focus()
    End Sub
    ''' <summary>
    ''' Jenis 1 shows quantity column 2 and hides kebutuhan and pembayaran; RBtn2_CheckedChanged
    ''' does the reverse. The visible value column also decides which value PSaved tests when it
    ''' picks rows to save.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        If RBtn1.Checked Then
            Try
                With GrdDeposit.DisplayLayout.Bands(0)
                    .Columns(2).Hidden = False
                    .Columns(6).Hidden = True
                    .Columns(7).Hidden = True
                End With
            Catch ex As Exception
            End Try
        End If
        ' Focus returns to the number box whether the button was checked or unchecked.
        Me.MTBoxNo.Focus()
    End Sub
    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        If RBtn2.Checked Then
            Try
                With GrdDeposit.DisplayLayout.Bands(0)
                    .Columns(2).Hidden = True
                    .Columns(6).Hidden = False
                    .Columns(7).Hidden = False
                End With
            Catch ex As Exception
            End Try
        End If
        Me.MTBoxNo.Focus()
    End Sub
    ''' <summary>
    ''' F1 fills the box from the browse dialog. Enter with a number loads it through FTampil1 and
    ''' clears the form when nothing matches for the current branch; Enter on an empty box starts a
    ''' new transaction, enabling save only with the create right while boobaru is still True.
    ''' </summary>
    Private Sub MTBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.MTBoxNo.Text = FBrw("trno", Me.MTBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Me.MTBoxNo.Text.Trim <> "" Then
                If FTampil1(Me.MTBoxNo.Text) = False Then
                    ErrProv.SetError(Me.MTBoxNo, "No. Deposit tidak ketemu")
                    Call Pclear()
                    MTBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If NorneMexMod.intCreate = 1 And boobaru Then
                    Me.TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' Both the loaded path and the new path continue to the date picker; the not-found
            ' path has already returned.
            DTPTgl.Focus()
        End If
    End Sub
    Private Sub MTBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MTBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Right-click opens the same browse as F1.
            Me.MTBoxNo.Text = FBrw("trno", Me.MTBoxNo.Text)
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to the remarks. Any other key compares the picked date with OldDTPTgl at day
    ''' level, so a change in the time alone leaves save as it was. A new transaction needs the
    ''' create right; a loaded one needs the edit right and a dst other than "006".
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then Me.TBarM.Tools(1).SharedProps.Enabled = True
                    ElseIf NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                        Me.TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Clears the shared browse results, then for "trno" (in any letter case) opens FrmBrowse1 for
    ''' transaction "dpst" as a modal dialog. The text is replaced only when the dialog left a value
    ''' in mybrw1; if the dialog closes without a choice, or myvar1 is anything else, myvar2 comes
    ''' back unchanged.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Clearing first keeps a value from an earlier browse from being taken as this dialog's
        ' result.
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""
        Dim strbrw As String = ""
        Dim DtsetBrw As New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                Dim FrmBrowse As New FrmBrowse1
                FrmBrowse.strtransaksi = "dpst"
                FrmBrowse.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
        End Select

        Return myvar2
    End Function
    ''' <summary>
    ''' Loads the header and detail rows of transaction strtrno for the current branch and returns
    ''' True when a header row exists. On a hit it sets boobaru False and the Old* snapshot that
    ''' PSaved compares against. It disables the jenis group whether or not a row was found, so a
    ''' loaded transaction keeps its jenis.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        ' Both radio buttons are unchecked first, so setting the stored jenis below raises
        ' CheckedChanged and applies that column layout even if the same button was checked
        ' before.
        RBtn1.Checked = False
        RBtn2.Checked = False
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Me.mySQL = "select distinct `branch`,`trno`,`trdate`,`jenis`,`Remarks`,`dst` " & _
                "from `trhdpstfa` " & _
                "where `trno`=@trno " & _
                "and `branch`=@branch"
        ' OldStrdst starts empty, so a miss does not keep the previous transaction's value.
        OldStrdst = ""
        Dim boo As Boolean = False
        Dim myRow As Integer
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim myReader2 As MySqlDataReader
            myReader2 = myCommand.ExecuteReader
            While myReader2.Read
                boo = True
                boobaru = False
                OldStrdst = "006"
                OldStrNo = strtrno
                OldDTPTgl = IIf(IsDBNull(myReader2.GetDateTime("trdate")), Now, myReader2.GetDateTime("trdate"))
                OldStrket = IIf(IsDBNull(myReader2!remarks), "", myReader2!remarks)
                OldStrJns = IIf(IsDBNull(myReader2!jenis), "", myReader2!jenis)
                ' A jenis other than "1" or "2" leaves both buttons unchecked, and PSaved's detail
                ' filter then matches no row.
                Select Case OldStrJns
                    Case "1" : Me.RBtn1.Checked = True
                    Case "2" : Me.RBtn2.Checked = True
                End Select
                DTPTgl.Value = OldDTPTgl
                TBoxKet.Text = OldStrket
                ' The dst read here replaces the "006" assigned above, so the stored value decides
                ' the lock.
                OldStrdst = IIf(IsDBNull(myReader2!dst), "", myReader2!dst)
            End While
            myReader2.Close()
            ' Detail rows are read only after a header was found, on the same open connection.
            If boo = True Then
                Me.mySQL = "select distinct `branch`,`kd_branch`,`qty`,`kebutuhan`,`pembayaran`,`line` " & _
                            "from `trddpstfa` " & _
                            "where `trno`=@trno " & _
                            "and `branch`=@branch"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myReader2 = myCommand.ExecuteReader
                DTDeposit.Rows.Clear()
                While myReader2.Read
                    ' Rows are renumbered 1, 2, 3 in read order; the stored line number is kept
                    ' separately in column 5, and UPDATE and DELETE use that line number.
                    myRow = myRow + 1
                    Dim drNew As Data.DataRow
                    drNew = DTDeposit.NewRow
                    drNew(0) = myRow
                    drNew(1) = IIf(IsDBNull(myReader2!kd_branch), "", myReader2!kd_branch)
                    ' The stored code is replaced by the branch name from DtBra so the drop-down
                    ' shows it; a code with no match stays as the code.
                    For xx As Integer = 0 To DtBra.Rows.Count - 1
                        If drNew(1).ToString.Trim = DtBra.Rows(xx).Item(1).ToString.Trim Then
                            drNew(1) = DtBra.Rows(xx).Item(0)
                        End If
                    Next
                    drNew(2) = IIf(IsDBNull(myReader2.GetDecimal("qty")), 0, myReader2.GetDecimal("qty"))
                    ' Column 3 = 0 marks a stored row and column 4 = 0 an unedited one;
                    ' GrdDeposit_CellChange sets column 4 to 1 on edit, and PSaved updates only
                    ' rows where it is 1.
                    drNew(3) = 0
                    drNew(4) = 0
                    drNew(5) = IIf(IsDBNull(myReader2.GetInt32("line")), 0, myReader2.GetInt32("line"))
                    drNew(6) = IIf(IsDBNull(myReader2.GetDecimal("kebutuhan")), 0, myReader2.GetDecimal("kebutuhan"))
                    drNew(7) = IIf(IsDBNull(myReader2.GetDecimal("pembayaran")), 0, myReader2.GetDecimal("pembayaran"))
                    DTDeposit.Rows.Add(drNew)
                End While
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' The close sits after the Try block, so it runs both on success and after a caught error.
        mycn.Close()
        GBoxJenis.Enabled = False
        ' Row selectors and the delete tool are turned on only for a found transaction whose dst
        ' is not "006" when the user has the delete right.
        If boo = True Then
            If OldStrdst <> "006" And NorneMexMod.intDelete = 1 Then
                Me.TBarM.Tools(2).SharedProps.Enabled = True
                GrdDeposit.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            Else
                GrdDeposit.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End If
        End If
        ' Rows at odd positions 1, 3, 5 get a khaki background; the key and mouse handlers apply
        ' the same rule to the rows they append.
        Dim row As UltraGridRow
        Dim rowcont As Integer
        For Each row In GrdDeposit.Rows
            rowcont += 1
            If rowcont Mod 2 = 1 Then
                row.CellAppearance.BackColor = Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Cursor = Cursors.Default
        Return boo
    End Function

    ''' <summary>
    ''' Saves the form when strstat is "" and deletes the header when it is "D". The order is:
    ''' commit grid edits, refuse closed dates, check that some branch was entered, get the number,
    ''' write the header, then write all detail changes in one command. A caught database error is
    ''' shown and the form is still cleared.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Cursor = Cursors.WaitCursor
        Dim boosave As Boolean = False

        ' UpdateData commits the cell being edited, so a value still in the editor is included in
        ' the checks and the save.
        GrdDeposit.UpdateData()

        Dim clsTra As New ObteNiaTra
        ' Unless BooPOSEdit is set, F_edit returning 1 for the picked date stops the save or
        ' delete with a message; this applies to new and existing transactions alike.
        If NorneMexMod.BooPOSEdit = False Then
            If NorneMexMod.BooPOSEdit = False And clsTra.F_edit(DTPTgl.Value) = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' Only a save needs data: at least one row whose branch cell is not empty. Deletion skips
        ' this check.
        If strstat <> "D" Then
            If DTDeposit.Rows.Count <= 0 Then
                MessageBox.Show("Data belum di input")
                boosave = True
            Else
                Dim b As Boolean = True
                For i As Integer = 0 To GrdDeposit.Rows.Count - 1
                    If GrdDeposit.Rows(i).Cells(1).Value <> "" Then
                        b = False
                        Exit For
                    End If
                Next
                If b Then
                    MessageBox.Show("Data belum di input")
                    boosave = True
                End If
            End If
        End If
        If boosave = True Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        Dim s As String
        Dim bkj As Integer
        mySQL = ""
        s = DTPTgl.Value.ToString("yyyyMMdd")
        Dim jenis As String = ""
        If RBtn1.Checked Then jenis = "1"
        If RBtn2.Checked Then jenis = "2"
        Try
            mycn.Open()
            ' A new transaction takes its number from F_Generate for the branch and form code,
            ' where 0 means no running number is set up; an existing one reuses the number in
            ' MTBoxNo, which must parse as an Integer.
            If boobaru Then
                bkj = clsTra.F_Generate(NorneMexMod.strgbra, strformcode)
                If bkj = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' The number is written back as CStr(bkj), so the key sent is the integer's plain
                ' text; for example "0042" in the box becomes "42".
                bkj = Integer.Parse(MTBoxNo.Text)
            End If
            mySQL = ""
            If strstat = "D" Then
                mySQL = "DELETE FROM trhdpstfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(bkj))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru Then
                    mySQL = "INSERT INTO trhdpstfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis`,`Remarks`)"
                    mySQL = mySQL & _
                    " VALUES(@usr,@grp,@branch,@trno,@trdate,@jenis,@remarks)"
                Else
                    ' For a loaded transaction only the changed header fields are set, and jenis
                    ' is never part of the UPDATE. Example: if only the remarks differ from
                    ' OldStrket, the text becomes UPDATE `trhdpstfa` SET
                    ' `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks WHERE ...; if neither the
                    ' date nor the remarks changed, mySQL stays empty and no header statement
                    ' runs.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If TBoxKet.Text <> OldStrket Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhdpstfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                ' All seven parameters are added whatever the statement is; the date goes in as
                ' yyyyMMdd text.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(bkj))
                    myCommand.Parameters.AddWithValue("@trdate", s)
                    myCommand.Parameters.AddWithValue("@jenis", jenis)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.ExecuteNonQuery()
                End If

                'Detail
                Dim strdet As String = ""
                Dim strHarus As String = ""
                Dim bcab As String
                Dim bqty As Decimal
                Dim bkeb As Decimal
                Dim bpem As Decimal
                Dim jkb As Short
                Dim bjns As Short
                Dim bln As Short
                ' All detail statements share detCommand. Each saved row gets parameters suffixed
                ' with its own counter, so @cab1, @cab2 and so on never clash, and the header
                ' values @usr, @grp, @branch and @trno are added once after the loop.
                Dim detCommand As New MySqlCommand
                Dim prmNo As Integer
                For Each Row As UltraGridRow In GrdDeposit.Rows
                    bcab = Row.Cells(1).Text
                    bqty = Row.Cells(2).Value
                    bkeb = Row.Cells(6).Value
                    bpem = Row.Cells(7).Value
                    jkb = Row.Cells(3).Value
                    bjns = Row.Cells(4).Value
                    bln = Row.Cells(5).Value
                    ' The branch cell holds a name, which is swapped for its DtBra code before
                    ' saving; a name with no match is saved as it is.
                    For xx As Integer = 0 To DtBra.Rows.Count - 1
                        If bcab.ToString.Trim = DtBra.Rows(xx).Item(0).ToString.Trim Then
                            bcab = DtBra.Rows(xx).Item(1)
                        End If
                    Next

                    ' A row is written only when it has a branch and a positive value in the
                    ' column its jenis shows: qty for jenis 1, kebutuhan for jenis 2. Other rows
                    ' are skipped, and stored rows that fail the test stay unchanged in the table.
                    If (bcab.Trim <> "" And bqty > 0 And jenis = "1") Or (bcab.Trim <> "" And bkeb > 0 And jenis = "2") Then
                        mySQL = ""
                        prmNo += 1
                        detCommand.Parameters.AddWithValue("@cab" & prmNo, bcab)
                        detCommand.Parameters.AddWithValue("@qty" & prmNo, bqty)
                        detCommand.Parameters.AddWithValue("@keb" & prmNo, bkeb)
                        detCommand.Parameters.AddWithValue("@pem" & prmNo, bpem)
                        detCommand.Parameters.AddWithValue("@line" & prmNo, bln)
                        ' Rows added on the form (column 3 = 1) become tuples of one multi-row
                        ' INSERT; stored rows become UPDATEs by line, but only when column 4 marks
                        ' them edited. Example: a new row, an edited stored row and another new
                        ' row give counters 1, 2 and 3, strdet " VALUES(...@cab1...),
                        ' (...@cab3...)" and strHarus "UPDATE ... `line`=@line2; ".
                        If jkb = 1 Then
                            If strdet = "" Then
                                mySQL = mySQL & _
                                    " VALUES(@usr,@grp,@branch,@trno,@cab" & prmNo & ",@qty" & prmNo & ",@keb" & prmNo & ",@pem" & prmNo & ")"
                                strdet = mySQL
                            Else
                                mySQL = mySQL & _
                                    ", (@usr,@grp,@branch,@trno,@cab" & prmNo & ",@qty" & prmNo & ",@keb" & prmNo & ",@pem" & prmNo & ")"
                                strdet = strdet & mySQL
                            End If
                        Else
                            If bjns = 1 Then
                                mySQL = "`user_update`=@usr,`grpu`=@grp,`kd_branch`=@cab" & prmNo & ",`qty`=@qty" & prmNo & ",`kebutuhan`=@keb" & prmNo & ",`pembayaran`=@pem" & prmNo
                                mySQL = "UPDATE `trddpstfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line" & prmNo & "; "
                                If strHarus = "" Then
                                    strHarus = mySQL
                                Else
                                    strHarus = strHarus & " " & mySQL
                                End If
                            End If
                        End If
                    End If
                Next
                ' The INSERT column list is placed before the collected tuples once, after the
                ' loop.
                If strdet <> "" Then
                    strdet = "INSERT INTO `trddpstfa`(`user_edit`,`grpe`,`branch`,`trno`,`kd_branch`,`qty`,`kebutuhan`,`pembayaran`)" & strdet & ";"
                End If
                ' The UPDATEs come first, then the INSERT, and the whole text runs in a single
                ' ExecuteNonQuery, so this relies on the connection accepting several statements
                ' in one command.
                If strdet <> "" Or strHarus <> "" Then
                    strdet = strHarus & " " & strdet
                    myCommand = detCommand
                    myCommand.CommandText = strdet
                    myCommand.Connection = mycn
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(bkj))
                    myCommand.ExecuteNonQuery()
                End If
            End If
            Dim strsave As String = ""
            ' The confirmation names the transaction as the TBoxCons prefix, a dot and the number.
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & bkj & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & bkj & " telah disimpan ")
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        ' Pclear runs after success and after a caught error alike; the early exits above leave
        ' the form as it was.
        Call Pclear()
    End Sub
    ''' <summary>
    ''' Replaces the grid's own prompt with one that names the active row. Deletion is cancelled
    ''' without the delete right, for dst "006", or for a closed date. The delete for stored rows
    ''' happens here on its own connection, apart from any save; rows added on the form simply leave
    ''' the grid.
    ''' </summary>
    Private Sub GrdDeposit_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdDeposit.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        If NorneMexMod.intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        If NorneMexMod.BooPOSEdit = False Then
            Dim clsTra As New ObteNiaTra
            If NorneMexMod.BooPOSEdit = False And clsTra.F_edit(DTPTgl.Value) = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' The prompt names only the active row's number, even when several rows are being deleted.
        Dim MsgResult As DialogResult = MessageBox.Show("Hapus baris " & GrdDeposit.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Each stored row (cell 3 = 0) among the rows in e.Rows is deleted by its line.
        Dim delRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim booStored As Boolean = False
        For Each delRow In e.Rows
            If delRow.Cells(3).Value = 0 Then booStored = True
        Next
        If Windows.Forms.DialogResult.No = MsgResult Then
            e.Cancel = True
        ElseIf booStored Then
            Dim bln As Integer
            Dim bkj As Integer
            Dim mycnd As New MySqlConnection
            ' The header number comes from MTBoxNo; stored rows exist only for a loaded
            ' transaction, whose number is in that box.
            bkj = Integer.Parse(MTBoxNo.Text)
            mycnd = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
            Try
                mycnd.Open()
                For Each delRow In e.Rows
                    If delRow.Cells(3).Value = 0 Then
                        bln = delRow.Cells(5).Value
                        mySQL = "DELETE FROM trddpstfa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                        myCommand = New MySqlCommand(mySQL, mycnd)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.Parameters.AddWithValue("@trno", CStr(bkj))
                        myCommand.Parameters.AddWithValue("@line", bln)
                        myCommand.ExecuteNonQuery()
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
                ' A database error cancels the grid deletion, so the rows stay visible; statements
                ' that ran before the error are not undone.
                e.Cancel = True
            End Try
            mycnd.Close()
        End If
    End Sub
    ''' <summary>
    ''' Marks edits and enables save. A row added on the form (column 3 = 1) needs the create right;
    ''' a stored row needs the edit right and gets column 4 set to 1 so PSaved writes an UPDATE for
    ''' it. Both paths are blocked while dst is "006".
    ''' </summary>
    Private Sub GrdDeposit_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdDeposit.CellChange
        If e.Cell.DataChanged = True Then
            If GrdDeposit.ActiveRow.Cells(3).Value = 1 Then
                If NorneMexMod.intCreate = 1 And OldStrdst <> "006" Then
                    Me.TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    GrdDeposit.ActiveRow.Cells(4).Value = 1
                    Me.TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' A branch chosen in column 1 is checked against every other row by comparing the
            ' branch text and the No column; a repeat is blanked and reported with the 1-based
            ' position of the row it clashes with, so a clash with the first row reports 1.
            ' Otherwise focus moves to the value column for the current jenis.
            If GrdDeposit.ActiveCell.Column.Index = 1 Then
                For i As Integer = 0 To GrdDeposit.Rows.Count - 1
                    If GrdDeposit.ActiveRow.Cells(1).Text.Trim = GrdDeposit.Rows(i).Cells(1).Text.Trim And GrdDeposit.ActiveRow.Cells(0).Text.Trim <> GrdDeposit.Rows(i).Cells(0).Text.Trim Then
                        GrdDeposit.ActiveRow.Cells(1).Value = ""
                        MessageBox.Show("Cabang duplikat dengan baris " & i + 1)
                        Exit Sub
                    End If
                Next
                If RBtn1.Checked Then
                    GrdDeposit.ActiveRow.Cells(2).Activate()
                    SendKeys.Send("{F2}")
                End If
                If RBtn2.Checked Then
                    GrdDeposit.ActiveRow.Cells(6).Activate()
                    SendKeys.Send("{F2}")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Delete, Backspace, or any key while no cell is active act only when the grid is also empty:
    ''' a first row numbered 1 and flagged as new is added and its branch cell opened. Other keys
    ''' move between cells and rows and send F2 after each move.
    ''' </summary>
    Private Sub GrdDeposit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdDeposit.KeyUp
        Dim cabangindex As Integer
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdDeposit.ActiveCell) Then
            If IsNothing(GrdDeposit.ActiveCell) And GrdDeposit.Rows.Count = 0 Then
                Dim drnew As Data.DataRow = DTDeposit.NewRow()
                drnew(0) = 1
                drnew(3) = 1
                DTDeposit.Rows.Add(drnew)
                GrdDeposit.Refresh()
                GrdDeposit.Rows(DTDeposit.Rows.Count - 1).Activate()
                GrdDeposit.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
            End If
        Else
            Select Case e.KeyCode
                ' Enter and Right follow No, then branch, then qty for jenis 1, or kebutuhan and
                ' then pembayaran for jenis 2. From the last value column focus goes to the next
                ' row's branch; on the last row a new row is appended with a No one higher than
                ' the current row's, so after row 3 the new row is 4.
                Case Keys.Enter, Keys.Right
                    Select Case GrdDeposit.ActiveCell.Column.ToString.ToLower
                        Case "no" : GrdDeposit.ActiveRow.Cells(1).Activate() : SendKeys.Send("{F2}")
                        Case "cabang"
                            If RBtn1.Checked Then
                                GrdDeposit.ActiveRow.Cells(2).Activate() : SendKeys.Send("{F2}")
                            End If
                            If RBtn2.Checked Then
                                GrdDeposit.ActiveRow.Cells(6).Activate() : SendKeys.Send("{F2}")
                            End If
                        Case "kebutuhan" : GrdDeposit.ActiveRow.Cells(7).Activate() : SendKeys.Send("{F2}")
                        Case "jumlah", "pembayaran"
                            cabangindex = GrdDeposit.ActiveCell.Column.Index
                            If GrdDeposit.ActiveRow.Index < GrdDeposit.Rows.Count - 1 Then
                                GrdDeposit.Rows(GrdDeposit.ActiveRow.Index + 1).Activate()
                                GrdDeposit.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            ElseIf GrdDeposit.ActiveRow.Index = GrdDeposit.Rows.Count - 1 Then
                                Dim drnew As Data.DataRow = DTDeposit.NewRow()
                                drnew(0) = GrdDeposit.ActiveRow.Cells(0).Value + 1
                                drnew(3) = 1
                                DTDeposit.Rows.Add(drnew)
                                GrdDeposit.Refresh()
                                GrdDeposit.Rows(DTDeposit.Rows.Count - 1).Activate()
                                ' Shading follows the row count after the add, so a new fifth row
                                ' is khaki, matching FTampil1's odd-position rule.
                                If GrdDeposit.Rows.Count Mod 2 = 1 Then
                                    GrdDeposit.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GrdDeposit.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GrdDeposit.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                End If
                                GrdDeposit.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                    End Select
                ' Down on the last row appends a new row in the same way and keeps the column; on
                ' any other row it moves down one row in the same column.
                Case Keys.Down
                    cabangindex = GrdDeposit.ActiveCell.Column.Index
                    If GrdDeposit.ActiveRow.Index = GrdDeposit.Rows.Count - 1 Then
                        Dim drnew As Data.DataRow = DTDeposit.NewRow()
                        drnew(0) = GrdDeposit.ActiveRow.Cells(0).Value + 1
                        drnew(3) = 1
                        DTDeposit.Rows.Add(drnew)
                        GrdDeposit.Refresh()
                        GrdDeposit.Rows(DTDeposit.Rows.Count - 1).Activate()
                        GrdDeposit.ActiveRow.Cells(cabangindex).Activate()
                        If GrdDeposit.Rows.Count Mod 2 = 1 Then
                            GrdDeposit.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GrdDeposit.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdDeposit.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GrdDeposit.ActiveRow.Index < GrdDeposit.Rows.Count - 1 Then
                        GrdDeposit.Rows(GrdDeposit.ActiveRow.Index + 1).Activate()
                        GrdDeposit.ActiveRow.Cells(cabangindex).Activate()
                        SendKeys.Send("{F2}")
                    End If
                ' Up stops at the first row.
                Case Keys.Up
                    cabangindex = GrdDeposit.ActiveCell.Column.Index
                    If GrdDeposit.ActiveRow.Index > 0 Then
                        GrdDeposit.Rows(GrdDeposit.ActiveRow.Index - 1).Activate()
                        GrdDeposit.ActiveRow.Cells(cabangindex).Activate()
                        SendKeys.Send("{F2}")
                    End If
                ' Left walks the Enter order backwards; from No it goes to the previous row's
                ' branch cell.
                Case Keys.Left
                    Select Case GrdDeposit.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            If GrdDeposit.ActiveRow.Index > 0 Then
                                GrdDeposit.Rows(GrdDeposit.ActiveRow.Index - 1).Activate()
                                GrdDeposit.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "cabang" : GrdDeposit.ActiveRow.Cells(0).Activate() : SendKeys.Send("{F2}")
                        Case "jumlah" : GrdDeposit.ActiveRow.Cells(1).Activate() : SendKeys.Send("{F2}")
                        Case "kebutuhan" : GrdDeposit.ActiveRow.Cells(1).Activate() : SendKeys.Send("{F2}")
                        Case "pembayaran" : GrdDeposit.ActiveRow.Cells(6).Activate() : SendKeys.Send("{F2}")
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' A click on an empty grid creates the first row, numbered 1 and flagged as added on the form,
    ''' shades it and opens its branch cell; clicks on a grid that already has rows do nothing here.
    ''' </summary>
    Private Sub GrdDeposit_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdDeposit.MouseClick
        If GrdDeposit.Rows.Count = 0 Then
            Dim drnew As Data.DataRow = DTDeposit.NewRow()
            drnew(0) = 1
            drnew(3) = 1
            DTDeposit.Rows.Add(drnew)
            GrdDeposit.Refresh()
            GrdDeposit.Rows(0).Activate()
            GrdDeposit.ActiveRow.Cells(1).Activate()
            If GrdDeposit.Rows.Count Mod 2 = 1 Then
                GrdDeposit.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdDeposit.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdDeposit.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub
End Class
