' Handles the toolbar and record lookup of this form. The toolbar handler maps each tool position
' to an action: resetting the form, saving or deleting through PSaved, opening the print or setup
' window as MDI children of the main window, or closing. PClear returns every input to its blank
' state and resets the Old* snapshot fields alongside the controls, then refills the MSISDN lists.
' FBrw opens a modal browse window for transaction numbers and returns the picked number, or the
' value passed in when nothing was picked. It depends on the shared mybrw fields being cleared
' before the dialog opens.
Imports MySql.Data.MySqlClient
Imports System.Type
Imports System.String
Partial Public Class FrmKeluarSEV
    Inherits System.Windows.Forms.Form

    ' ''-----------------------------

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        With e.Tool
            ' Tools are told apart by their position in the toolbar, so reordering the tools
            ' changes which action runs.
            Select Case .Index
                Case 0  'new
                    PClear()
                Case 1  'save
                    ' An empty argument saves, while "D" on the next case makes the same routine
                    ' delete.
                    PSaved("")
                Case 2  'delete
                    PSaved("D")
                Case 3  'Print
                    ' The print window gets the text of TBoxCons and intPrint before Show, and
                    ' opens under the same main window as this form.
                    Dim FrmK As New FrmKeluarSEVPrint
                    Dim Mn As FrmMain = Me.MdiParent
                    FrmK.strcons = TBoxCons.Text
                    FrmK.intfprint = intPrint
                    FrmK.MdiParent = Mn
                    FrmK.Show()
                Case 4  'Close
                    Me.Close()
                Case 5  'Set Up SEV
                    Dim FrmK As New FrmKeluarSEVTSev
                    Dim Mn As FrmMain = Me.MdiParent
                    FrmK.MdiParent = Mn
                    FrmK.Show()
            End Select
        End With
    End Sub

    Public Sub PClear()
        'Status Button
        TBarM.Tools(1).SharedProps.Enabled = False   'Save
        ' Save and Delete start disabled after a reset.
        TBarM.Tools(2).SharedProps.Enabled = False   'Delete

        'hapus semua error
        ErrProv.Clear()
        boobaru = True
        TBoxNo.Text = ""
        DTpTgl.Value = Now
        Cboke.Text = ""
        TBoxKet.Text = ""
        RBtn1.Checked = True
        CBOMSIDNDari.Text = ""
        TboxDariNm.Text = ""
        CBOMSIDNKe.Text = ""
        TboxKeNm.Text = ""
        DtpTopUp.Value = Now
        TBoxJam.Text = ""
        CEdtJlh.Value = 0
        TboxTupNoRef.Text = ""
        '--hapus data Sql
        OldStrdst = ""
        OldstrJenis = ""
        OldStrNo = ""
        OldstrKe = ""
        OldstrKet = ""
        OldDTPTgl = Now
        OldDTPTopUp = Now
        ' Time as four digits HHMM: each part is prefixed with "0" and only the last two
        ' characters are kept, so 9:05 gives "09" & "05" = "0905" and 14:30 gives "1430".
        OldStrJam = Microsoft.VisualBasic.Right("0" & CStr(Now.Hour), 2) & Microsoft.VisualBasic.Right("0" & CStr(Now.Minute), 2)
        OldDecJlh = 0
        OldTupNoRef = ""
        OldStrMSISDNDariNo = ""
        OldStrMSISDNKeNo = ""

        OldKeBra = ""
        ' Refills the MSISDN lists for "tld" once the fields are blank.
        MSISDN_Isi("tld")
        TBoxNo.Focus()

    End Sub

    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Browse results live in shared fields; clearing them first means a non-empty mybrw1 after
        ' a dialog closes was set while that dialog was open.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        Dim DtSet As DataSet
        DtSet = New DataSet
        Dim StrSql As String = ""
        Dim StrMsg As String
        Dim myDataColumn As DataColumn
        Dim i As Short
        ' The browse kind is matched case-insensitively; any other value falls through, and myvar2
        ' comes back unchanged.
        Select Case LCase(myvar1)
            Case "trno"
                Dim frmd As New FrmBrowse1

                ' The browse window gets the form code and runs modally, so the check below runs
                ' only after it closes.
                frmd.strtransaksi = strformcode
                frmd.ShowDialog()
                If mybrw1 <> "" Then

                    myvar2 = mybrw1

                End If
            Case "trnoxx"
                Dim frmd As New FrmBrowse

                Dim intY As Integer
                Dim Conn As MySqlConnection
                Dim MyAdapter As MySqlDataAdapter

                Conn = New MySqlConnection
                Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                ' Lists this branch's transactions from trhsinefa, with the branch bound as a
                ' parameter and sorted by number.
                StrSql = "select distinct `trno`,`trdate`,`jenis`,`to_branch`,`dt_topup`,`hour_topup`,`Qty` from `trhsinefa` a " & _
                    "where `branch`=@branch order by `trno`"
                MyAdapter = New MySqlDataAdapter(StrSql, Conn)
                MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                myDataColumn = New DataColumn
                MyAdapter.Fill(DtSet, "MyTable")

                ' Columns are renamed by position, with i counting from 0 alongside the loop, so
                ' the captions follow the query's column order; any column not listed keeps its
                ' own name.
                For Each myDataColumn In DtSet.Tables("MyTable").Columns
                    StrMsg = myDataColumn.ColumnName

                    Select Case myDataColumn.ColumnName
                        Case "trno"
                            StrMsg = "No. Keluar/Mutasi"
                        Case "trdate"
                            StrMsg = "Tgl Keluar/Mutasi"
                        Case "jenis"
                            StrMsg = "Jenis Top Up"
                        Case "to_branch"
                            StrMsg = "Ke Cabang"
                        Case "dt_topup"
                            StrMsg = "Tgl Top Up"
                        Case "hour_topup"
                            StrMsg = "Jam Top Up"
                        Case "Qty"
                            StrMsg = "Jumlah Top Up"
                    End Select
                    DtSet.Tables("MyTable").Columns(i).ColumnName = StrMsg
                    i = i + 1
                Next
                Dim e As Infragistics.Win.UltraWinGrid.UltraGridRow

                frmd.DtGrid.Text = "Daftar Keluar/Mutasi Electric"
                frmd.DtGrid.DataSource = DtSet
                frmd.DtGrid.DataMember = "MyTable"
                frmd.Name = "frmBrowse"
                For Each e In frmd.DtGrid.Rows
                    ' The code in column 2 becomes a label: "1" shows TLD->SDe, "2" shows SDe->RS,
                    ' and any other value shows SDe->SDe.
                    e.Cells(2).Value = IIf(e.Cells(2).Text = "1", "TLD->SDe", _
                                           IIf(e.Cells(2).Value = "2", "SDe->RS", "SDe->SDe"))

                    If e.Cells(3).Text <> "" Then
                        Dim ii As Integer = 0
                        ' Column 3's code is looked up in DtBra's second column and replaced by
                        ' the first column of the first match; codes with no match stay as they
                        ' are.
                        For ii = 0 To DtBra.Rows.Count - 1
                            If DtBra.Rows(ii).Item(1) = e.Cells(3).Text Then
                                e.Cells(3).Value = DtBra.Rows(ii).Item(0)
                                Exit For
                            End If
                        Next
                    End If

                    ' intY is raised before the test, so rows 1, 3, 5 and so on get the khaki
                    ' background.
                    intY = intY + 1
                    If intY Mod 2 = 1 Then
                        e.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        e.CellAppearance.BackColor2 = System.Drawing.Color.White
                        e.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If
                Next
                With frmd.DtGrid.DisplayLayout.Bands(0)
                    .Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                    .Columns(1).Width = 100
                    .Columns(2).Width = 80
                    .Columns(3).Width = 200
                    .Columns(4).Width = 70
                    .Columns(5).Width = 70
                    .Columns(6).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                    .Columns(6).Width = 200
                    ' Quantity is shown through a currency-style mask with two decimals.
                    .Columns(6).MaskInput = "{LOC}" & "RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
                End With

                If myvar2.Trim <> "" Then
                    With frmd
                        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                        For Each row In .DtGrid.Rows
                            ' Prefix match that ignores case: with myvar2 "K01", a row numbered
                            ' "K0123" matches because its first three characters lowercased are
                            ' "k01"; only the first match is activated.
                            If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(row.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                                row.Activated = True
                                Exit For
                            End If
                        Next
                    End With
                End If
                frmd.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1

                End If
        End Select
        ' Returns the picked number when the dialog set one, otherwise the value passed in.
        Return myvar2
    End Function

End Class
