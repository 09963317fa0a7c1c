' Handles keyboard and mouse input for the identity fields of FrmAkj. It covers looking up a
' record by NIK, opening a searchable employee list, moving focus between fields on Enter, and
' flagging the form as changed. The NIK box opens the FBrw list on right-click or F1. On Enter it
' either loads an existing record through FTampil1 or switches to new-record mode by setting
' boobaru. The remaining handlers share one change rule: when the current value differs from a
' stored Old... snapshot, they enable Tbarm.Tools(1) if boobaru is True and intCreate is 1, or if
' boobaru is False, intEdit is 1 and OldStrdst is not "006"; most of them also turn the active
' tab's caption red.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Right-click on the NIK box opens the employee list, pre-positioned on the current text, and
    ''' replaces the text with the chosen NIK. If nothing is chosen, FBrw hands back the trimmed
    ''' input.
    ''' </summary>
    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
    End Sub
    ''' <summary>
    ''' F1 opens the same list as a right-click. Enter either loads the typed NIK or, on an empty
    ''' box, starts a new record; in both successful paths focus then moves to TBoxNama.
    ''' </summary>
    Private Sub TBoxNik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        ' The F1 and Enter checks are separate If statements, so each key press is tested against
        ' both independently.
        If e.KeyCode = Keys.F1 Then TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        If e.KeyCode = Keys.Enter Then
            If TBoxNik.Text.Trim <> "" Then
                ' When FTampil1 reports False, the error icon is shown on the NIK box. Focus stays
                ' there and the Exit Sub skips the move to TBoxNama, so the user cannot leave the
                ' field with an unknown NIK by pressing Enter.
                If FTampil1(TBoxNik.Text.Trim) = False Then
                    ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Focus()
                    Exit Sub
                End If
            Else
                ' An empty NIK on Enter puts the form into new-record mode. The change handlers
                ' below read boobaru to decide whether intCreate or intEdit governs enabling
                ' Tools(1).
                boobaru = True
                ' Because boobaru was just set, only intCreate decides here: Tools(1) is enabled
                ' straight away for a blank new record when intCreate is 1, without waiting for
                ' any field to change.
                If intCreate = 1 And boobaru = True Then
                   Tbarm.Tools(1).SharedProps.Enabled = True
                End If
            End If
            TBoxNama.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter sends focus back to the NIK box. Any other key, including navigation keys, runs the
    ''' change check, which returns early while the text still equals OldStrPass. Unlike the
    ''' personal-data fields, this handler does not recolour the tab.
    ''' </summary>
    Private Sub TBoxPass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPass.KeyUp
        Dim mykeycode As Keys = e.KeyCode
        Select Case mykeycode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If TBoxPass.Text = OldStrPass Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        Tbarm.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    ' Existing-record path: both conditions are evaluated with And, and Tools(1)
                    ' is enabled only when intEdit is 1 and OldStrdst is anything other than
                    ' "006".
                    If intEdit = 1 And OldStrdst <> "006" Then
                        Tbarm.Tools(1).sharedprops.Enabled = True
                    End If
                End If
        End Select
    End Sub
    
    
    ''' <summary>
    ''' Shows a modal browse dialog chosen by myvar1, compared case-insensitively. It returns the
    ''' selected key, or myvar2 unchanged if nothing was selected or myvar1 matches neither case.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' All browse result and column fields are cleared first, so a value left over from an
        ' earlier dialog cannot be mistaken for a new selection when mybrw1 is checked after
        ' ShowDialog.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim MyDs As DataSet
        Dim StrSQL As String = ""
        MyDs = New DataSet

        Select Case LCase(myvar1)
            Case "trno"
                Dim MyFrmBrowse As New FrmBrowse1
                MyFrmBrowse.strtransaksi = "ak"
                MyFrmBrowse.ShowDialog()
                ' For "trno" the result in mybrw1 is returned without trimming, unlike the "nik"
                ' branch.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "nik"
                ' Set before the dialog is created, so the browse form can read it as it opens.
                mybrwcol1 = "2"
                Dim MyFrmBrowse As New FrmBrowse
                Dim MyBrowseConn As New MySqlConnection
                Dim MyBrowseAdapter As MySqlDataAdapter
                Dim MyBrowseColumn As DataColumn
                ' Fill opens the connection itself if it is closed and closes it again afterwards,
                ' so no explicit Open or Close is needed around it.
                MyBrowseConn = F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' nik is selected twice. The second copy, nika, keeps the raw value for the prefix
                ' search below, while column 0 is padded for display; the branch filter comes from
                ' strgbra through the @branch parameter.
                StrSQL = "select distinct `nik`,`namek`,`nik` as `nika`,pelamar,sts_kywn from `apk_pribadi` WHERE `branch`=@branch order by `namek`"
                MyBrowseAdapter = New MySqlDataAdapter(StrSQL, MyBrowseConn)
                MyBrowseAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                MyBrowseColumn = New DataColumn
                MyBrowseAdapter.Fill(MyDs, "MyTable")
                Dim i As Short = 0
                ' Renames each result column to its display header by position, using counter i in
                ' step with the For Each. nika has no Case, so it keeps its own name.
                For Each MyBrowseColumn In MyDs.Tables("MyTable").Columns
                    Dim myheadertext As String = MyBrowseColumn.ColumnName
                    Select Case MyBrowseColumn.ColumnName
                        Case "nik"
                            myheadertext = "NIK"
                        Case "namek"
                            myheadertext = "Nama Karyawan"
                        Case "pelamar"
                            myheadertext = "Status"
                        Case "sts_kywn"
                            myheadertext = "Kategori"
                    End Select
                    MyDs.Tables("MyTable").Columns(i).ColumnName = myheadertext
                    i = i + 1
                Next
                MyFrmBrowse.DtGrid.Text = "Daftar Karyawan"
                MyFrmBrowse.DtGrid.DataSource = MyDs
                MyFrmBrowse.DtGrid.DataMember = "MyTable"
                MyFrmBrowse.Name = "frmBrowse"
                Dim MyUltraRow As UltraGridRow
                Dim objectCount As Integer
                ' Three adjustments per row: right-align NIK in column 0, shade alternate rows,
                ' and replace numeric codes in Status (column 3) and Kategori (column 4) with
                ' labels.
                For Each MyUltraRow In MyFrmBrowse.DtGrid.Rows
                    ' Pads on the left to exactly 10 characters so the NIKs line up; "12345"
                    ' becomes five spaces plus "12345". A value longer than 10 characters keeps
                    ' only its last 10.
                    MyUltraRow.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) + MyUltraRow.Cells(0).Value.ToString.Trim, 10)
                    objectCount += 1
                    ' objectCount is incremented before the test, so rows 1, 3, 5 and so on
                    ' (counting from 1) get the Thistle-to-GhostWhite shading and even rows keep
                    ' the default.
                    If (objectCount Mod 2 = 1) Then
                        MyUltraRow.CellAppearance.BackColor = System.Drawing.Color.Thistle
                        MyUltraRow.CellAppearance.BackColor2 = System.Drawing.Color.GhostWhite
                        MyUltraRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                    ' Only codes "1" to "4" are translated. Any other text in the column is left
                    ' as it is, and the same holds for the Kategori mapping below.
                    Select Case MyUltraRow.Cells(3).Text
                        Case "1"
                            MyUltraRow.Cells(3).Value = "Diterima"
                        Case "2"
                            MyUltraRow.Cells(3).Value = "Tdk Diterima"
                        Case "3"
                            MyUltraRow.Cells(3).Value = "Resign"
                        Case "4"
                            MyUltraRow.Cells(3).Value = "Mutasi"
                    End Select

                    Select Case MyUltraRow.Cells(4).Text
                        Case "1"
                            MyUltraRow.Cells(4).Value = "Tetap"
                        Case "2"
                            MyUltraRow.Cells(4).Value = "Harian"
                        Case "3"
                            MyUltraRow.Cells(4).Value = "Kontrak"
                        Case "4"
                            MyUltraRow.Cells(4).Value = "Honorer"
                    End Select

                Next
                MyFrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                MyFrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                ' The input mask formats column 0 as six digits, a hyphen, then four digits, and
                ' IncludeLiterals shows the hyphen in the grid.
                MyFrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                MyFrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                ' The raw-NIK copy is hidden; it still serves as the search key in the loop below.
                MyFrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
                If myvar2.Trim <> "" Then
                    Dim MyUltraRow1 As UltraGridRow
                    For Each MyUltraRow1 In MyFrmBrowse.DtGrid.Rows
                        ' Case-insensitive prefix match against the unpadded column 2. Typing "12"
                        ' activates the first row whose NIK starts with "12"; with no match, no
                        ' row is activated by this loop.
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyUltraRow1.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            MyUltraRow1.Activated = True
                            Exit For
                        End If
                    Next
                End If
                MyFrmBrowse.ShowDialog()
                ' A selection replaces the input; otherwise the caller receives myvar2 as passed
                ' in.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1.Trim()
                End If
        End Select
        FBrw = myvar2
    End Function

    ''' <summary>
    ''' Enter moves focus to the first input of the active tab, picked by the string keys of TabCtrl
    ''' and, for tabs "1" and "3", of a nested tab control. Any other key runs the shared change
    ''' check against Oldstrnamek.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Dim mykeycode As Keys = e.KeyCode
        Select Case mykeycode
            Case Keys.Enter
                Select Case TabCtrl.ActiveTab.Key
                    Case "0"
                        Tboxtmplhr.Focus()
                    Case "1"
                        Select Case TabCtr1.ActiveTab.Key
                            Case "0"
                                ' For each grid tab, focusing an empty grid seeds one row in its
                                ' backing DataTable. Column 0 and one more column (8 here, a
                                ' different index for each table) are set to 1. The new first
                                ' row's cell 1 is then activated so typing can start at once.
                                GrdFormal.Focus()
                                If GrdFormal.Rows.Count = 0 Then
                                    Dim rowaw As DataRow = DtFormal.NewRow()
                                    rowaw.Item(0) = 1
                                    rowaw.Item(8) = 1
                                    DtFormal.Rows.Add(rowaw)
                                    GrdFormal.Refresh()
                                    GrdFormal.Rows(0).Activate()
                                    GrdFormal.ActiveRow.Cells(1).Activate()
                                    ' Right after a row is added to an empty grid the count is 1,
                                    ' so this shading branch is always taken here. Unlike the
                                    ' Khaki used for the other grids below, this grid's first row
                                    ' is Thistle.
                                    If GrdFormal.Rows.Count Mod 2 = 1 Then
                                        GrdFormal.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Thistle
                                        GrdFormal.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                        GrdFormal.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    End If
                                    ' Queues an F2 keystroke for the focused grid, which receives
                                    ' it after this handler returns.
                                    SendKeys.Send("{F2}")
                                End If
                            Case "1"
                                ' Same seeding pattern as the previous grid, applied to DtIFormal
                                ' with column 7 as the second field set to 1.
                                GrdIFormal.Focus()
                                If GrdIFormal.Rows.Count = 0 Then
                                    Dim rowaw As DataRow = DtIFormal.NewRow()
                                    rowaw.Item(0) = 1
                                    rowaw.Item(7) = 1
                                    DtIFormal.Rows.Add(rowaw)
                                    GrdIFormal.Refresh()
                                    GrdIFormal.Rows(0).Activate()
                                    GrdIFormal.ActiveRow.Cells(1).Activate()
                                    If GrdIFormal.Rows.Count Mod 2 = 1 Then
                                        GrdIFormal.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                        GrdIFormal.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                        GrdIFormal.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    End If
                                    SendKeys.Send("{F2}")
                                End If

                            Case "2"
                                ' Seeds DtBahasa, setting column 5 alongside column 0.
                                GrdBahasa.Focus()
                                If GrdBahasa.Rows.Count = 0 Then
                                    Dim rowaw As DataRow = DtBahasa.NewRow()
                                    rowaw.Item(0) = 1
                                    rowaw.Item(5) = 1
                                    DtBahasa.Rows.Add(rowaw)
                                    GrdBahasa.Refresh()
                                    GrdBahasa.Rows(0).Activate()
                                    GrdBahasa.ActiveRow.Cells(1).Activate()
                                    If GrdBahasa.Rows.Count Mod 2 = 1 Then
                                        GrdBahasa.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                        GrdBahasa.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                        GrdBahasa.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    End If
                                    SendKeys.Send("{F2}")
                                End If
                        End Select
                    Case "2"
                        GrdExp.Focus()
                        ' Seeds DtPengalaman, setting column 11 alongside column 0.
                        If GrdExp.Rows.Count = 0 Then
                            Dim rowaw As DataRow = DtPengalaman.NewRow()
                            rowaw.Item(0) = 1
                            rowaw.Item(11) = 1
                            DtPengalaman.Rows.Add(rowaw)
                            GrdExp.Refresh()
                            GrdExp.Rows(0).Activate()
                            GrdExp.ActiveRow.Cells(1).Activate()
                            If GrdExp.Rows.Count Mod 2 = 1 Then
                                GrdExp.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                GrdExp.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                GrdExp.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                            End If
                            SendKeys.Send("{F2}")
                        End If

                    Case "3"
                        Select Case TabCtr3.ActiveTab.Key
                            Case "0"
                                ' Sub-tab "0" has plain fields, so Enter only moves focus there
                                ' and no row is seeded.
                                tboxayah.Focus()
                            Case "1"
                                grdsk.Focus()
                                ' Seeds DtKeluarga, setting column 7 alongside column 0.
                                If grdsk.Rows.Count = 0 Then
                                    Dim rowaw As DataRow = DtKeluarga.NewRow()
                                    rowaw.Item(0) = 1
                                    rowaw.Item(7) = 1
                                    DtKeluarga.Rows.Add(rowaw)
                                    grdsk.Refresh()
                                    grdsk.Rows(0).Activate()
                                    grdsk.ActiveRow.Cells(1).Activate()
                                    If grdsk.Rows.Count Mod 2 = 1 Then
                                        grdsk.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                        grdsk.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                        grdsk.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    End If
                                    SendKeys.Send("{F2}")
                                End If

                            Case "2"
                                grdkenalan.Focus()
                                ' Seeds DtKenalan, setting column 5 alongside column 0.
                                If grdkenalan.Rows.Count = 0 Then
                                    Dim rowaw As DataRow = DtKenalan.NewRow()
                                    rowaw.Item(0) = 1
                                    rowaw.Item(5) = 1
                                    DtKenalan.Rows.Add(rowaw)
                                    grdkenalan.Refresh()
                                    grdkenalan.Rows(0).Activate()
                                    grdkenalan.ActiveRow.Cells(1).Activate()
                                    If grdkenalan.Rows.Count Mod 2 = 1 Then
                                        grdkenalan.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                        grdkenalan.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                        grdkenalan.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    End If
                                    SendKeys.Send("{F2}")
                                End If
                        End Select
                    Case "4"
                        grdkegiatan.Focus()
                        ' Seeds DtKegiatan, setting column 8 alongside column 0.
                        If grdkegiatan.Rows.Count = 0 Then
                            Dim rowaw As DataRow = DtKegiatan.NewRow()
                            rowaw.Item(0) = 1
                            rowaw.Item(8) = 1
                            DtKegiatan.Rows.Add(rowaw)
                            grdkegiatan.Refresh()
                            grdkegiatan.Rows(0).Activate()
                            grdkegiatan.ActiveRow.Cells(1).Activate()
                            If grdkegiatan.Rows.Count Mod 2 = 1 Then
                                grdkegiatan.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                grdkegiatan.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                grdkegiatan.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                            End If
                            SendKeys.Send("{F2}")
                        End If

                    Case "5"
                        tboxpengsamp.Focus()
                    Case "6"
                        rbtnpelamar1.Focus()
                End Select
            Case Else
                ' Returning early while the text matches the snapshot means navigation keys or
                ' retyping the same text never flag a change.
                If TBoxNama.Text = Oldstrnamek Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        Tbarm.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 And OldStrdst <> "006" Then
                        Tbarm.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
   
   
    ''' <summary>
    ''' Enter moves on to the date picker. A real edit turns both the normal and active caption
    ''' colour of the current tab red and enables Tools(1), under the same create/edit conditions as
    ''' the other fields.
    ''' </summary>
    Private Sub Tboxtmplhr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tboxtmplhr.KeyUp
        Dim mykeycode As Keys = e.KeyCode
        Select Case mykeycode
            Case Keys.Enter
                DTPTgl.Focus()
            Case Else
                If Tboxtmplhr.Text = oldstrtmplahir Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                        TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                        Tbarm.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 And OldStrdst <> "006" Then
                        TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                        TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                        Tbarm.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Dates are compared as yyyyMMdd strings, so only the calendar day counts. Two values on the
    ''' same day with different times are treated as unchanged.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        If DTPTgl.Value.Date.ToString("yyyyMMdd") <> OldDTPTgl.Date.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Tbarm.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Tbarm.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to TboxKeturunan. Other keys repeat the same day-level comparison as
    ''' ValueChanged, so a change made with the keyboard is flagged even before the value-change
    ''' event is handled.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Dim mykeycode As Keys = e.KeyCode
        Select Case mykeycode
            Case Keys.Enter
                TboxKeturunan.Focus()
            Case Else
                If DTPTgl.Value.Date.ToString("yyyyMMdd") <> OldDTPTgl.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Tbarm.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Tbarm.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to CBoxAgama. Any other key flags a change only if the text differs from
    ''' oldstrketurunan.
    ''' </summary>
    Private Sub TboxKeturunan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxKeturunan.KeyUp
        Dim mykeycode As Keys = e.KeyCode
        Select Case mykeycode
            Case Keys.Enter
                CBoxAgama.Focus()
            Case Else
                If TboxKeturunan.Text = oldstrketurunan Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                        TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                        Tbarm.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 And OldStrdst <> "006" Then
                        TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                        TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                        Tbarm.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Clicking this option counts as a change only when the stored OldsjnsKel is not "1". Focus
    ''' always moves to TboxKeturunan afterwards, whether or not anything was flagged.
    ''' </summary>
    Private Sub rbtnjk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnjk1.Click
        If OldsjnsKel <> "1" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Tbarm.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Tbarm.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
        TboxKeturunan.Focus()
    End Sub
End Class
