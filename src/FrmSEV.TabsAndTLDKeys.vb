' Event handlers of the SEV form that respond to grid row activation, tab switches and typing in
' the TLD and superdealer detail fields. Activating a grid row sets boobra by comparing the row's
' three-character prefix with strgbra, then passes the row's keys to Ptampil_SEV. Switching tabs
' rebuilds name and MSISDN pick lists from MySQL tables, filtered by the same strgbra value. The
' field handlers move focus to the next field when Enter is pressed. On any other key they compare
' the field with its stored Old* value and enable toolbar tool 1 when it differs. That also needs
' intCreate or intEdit (chosen by boobaru) to be 1, and boobra in most fields; nothing here
' disables the tool again.
Imports NorneMex.NorneMexMod
Imports NorneMex.NorneMex1
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports NorneMex.ISPNETMod

Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form

#Region "2. TABGROUP1"
    'TOTAL LEVEL DISTRIBUTOR
    Private Sub Grdtld_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdTLD.AfterRowActivate
        ' Rows with an empty second cell are ignored, so activating a blank row leaves boobra and
        ' the shown record unchanged. Otherwise the first three characters of that cell count as
        ' the branch prefix. boobra is reset to False and becomes True only when the prefix equals
        ' strgbra, for example a cell "ABC123" with strgbra "ABC". The field handlers use boobra
        ' to decide whether edits may enable the toolbar.
        If GrdTLD.ActiveRow.Cells(1).Text <> "" Then
            boobra = False
            If Microsoft.VisualBasic.Left(GrdTLD.ActiveRow.Cells(1).Text, 3) = strgbra Then
                boobra = True
            End If
            ' For a TLD row the third cell is the key and the last argument is empty. The
            ' superdealer and repayment grids pass two cells instead.
            Call Ptampil_SEV(Microsoft.VisualBasic.Left(GrdTLD.ActiveRow.Cells(1).Text, 3), GrdTLD.ActiveRow.Cells(2).Text, "")
        End If
    End Sub
    'MASTER SE SUPERDEALER
    Private Sub GrdSSD_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdSSD.AfterRowActivate
        If GrdSSD.ActiveRow.Cells(1).Text <> "" Then
            boobra = False
            If Microsoft.VisualBasic.Left(GrdSSD.ActiveRow.Cells(1).Text, 3) = strgbra Then
                boobra = True
            End If
            ' Same branch test as the TLD grid, but here the fourth cell goes in the second
            ' argument and the third cell in the third. This grid's column order must therefore
            ' match the order Ptampil_SEV expects.
            Call Ptampil_SEV(Microsoft.VisualBasic.Left(GrdSSD.ActiveRow.Cells(1).Text, 3), GrdSSD.ActiveRow.Cells(3).Text, GrdSSD.ActiveRow.Cells(2).Text)
        End If
    End Sub
    'SE REPAYMENT
    Private Sub GrdRRS_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdRRs.AfterRowActivate
        If GrdRRs.ActiveRow.Cells(1).Text <> "" Then
            boobra = False
            If Microsoft.VisualBasic.Left(GrdRRs.ActiveRow.Cells(1).Text, 3) = strgbra Then
                boobra = True
            End If
            ' Identical to the superdealer handler apart from the grid, so both grids must keep
            ' the same column layout for Ptampil_SEV.
            Call Ptampil_SEV(Microsoft.VisualBasic.Left(GrdRRs.ActiveRow.Cells(1).Text, 3), GrdRRs.ActiveRow.Cells(3).Text, GrdRRs.ActiveRow.Cells(2).Text)
        End If
    End Sub
    'PO JUAL
    Private Sub GridRSJual_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridRSJual.AfterRowActivate
        ' Only rows whose second cell holds a positive value are loaded; zero or negative leaves
        ' the editors as they were. Unlike the other grids, boobra is set True with no branch
        ' check. Setting boobaru False marks the row as an existing line being edited rather than
        ' a new one.
        If GridRSJual.ActiveRow.Cells(1).Value > 0 Then
            boobra = True
            boobaru = False
            CEdtRSDenom.Value = GridRSJual.ActiveRow.Cells(4).Value
            CEdtRSTopUp.Value = GridRSJual.ActiveRow.Cells(1).Value
            CEdtRSHarga.Value = GridRSJual.ActiveRow.Cells(2).Value
            ' The fourth cell is kept so later code can compare against the value the line had
            ' when it was activated.
            OldIntRsHargLine = GridRSJual.ActiveRow.Cells(3).Value
            CEdtRSDenom.Focus()
            ' Tool 2 is enabled only when intDelete is 1. It is not disabled here when the flag is
            ' 0, so it keeps whatever state it had before.
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        End If
    End Sub
#End Region


#Region "3. TABMASTER"
    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        ' This parses as (Key = Nothing) = False, so the body runs only when the tab has a key. In
        ' Visual Basic an empty string compares equal to Nothing, so an empty key is skipped as
        ' well.
        If e.Tab.Key = Nothing = False Then
            ' When BooLoad is set, Ptampil runs before the per-tab work, so the general display is
            ' refreshed before any list is rebuilt.
            If BooLoad Then
                Call Ptampil()
            End If
            ' The string key is matched against integer cases through Visual Basic's implicit
            ' conversion, so tab keys have to be numeric text such as "1". Keys outside 0 to 5
            ' fall through with no action.
            Select Case e.Tab.Key
                Case 0
                    ' Tab 0 hides the search box and its label. It also puts the cursor on
                    ' TBoxTKode, where the Enter chain of the TLD fields starts and ends.
                    TBoxCari.Visible = False
                    Label50.Visible = False
                    TBoxTKode.Focus()
                Case 1
                    ' The list is cleared first so each visit to the tab rebuilds it instead of
                    ' adding duplicates.
                    CBoxSTLD.Items.Clear()
                    ' A new connection is made on every visit. It is closed after the Try block,
                    ' so it is released whether or not the query fails.
                    mycn = F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim myDReader As MySqlDataReader
                    Dim strMSISDN As String
                    Dim strNama As String
                    Try
                        mycn.Open()
                        mySQL = "select name, msisdn from master_sev_tld WHERE `branch`=@branch ORDER BY name "
                        myCommand = New MySqlCommand(mySQL, mycn)
                        ' The branch is passed as a parameter, so only the current branch's TLDs
                        ' are listed, ordered by name.
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myDReader = myCommand.ExecuteReader()
                        Do While myDReader.Read
                            ' Null columns become empty strings so the concatenation and the
                            ' Length call below always get a string.
                            strMSISDN = IIf(IsDBNull(myDReader("msisdn")) = True, "", myDReader("msisdn"))
                            strNama = IIf(IsDBNull(myDReader("name")) = True, "", myDReader("name"))
                            ' The number is right-aligned in a 15-character field. For example,
                            ' "0812345678" (10 characters) gets 5 spaces, so Strings.Right(text,
                            ' 15).Trim in the CBoxSTLD handlers returns exactly the number. A
                            ' number longer than 15 characters gives Space a negative count, which
                            ' throws. The Catch then shows the message, and the list keeps only
                            ' the rows added before that point.
                            CBoxSTLD.Items.Add(strNama & " - " & Space(15 - strMSISDN.Length) & strMSISDN)
                        Loop
                        myDReader.Close()
                    Catch myerror As Exception
                        ' Any failure while opening or reading appears as a message box, and the
                        ' method still goes on to close the connection.
                        MessageBox.Show("Error Code " & myerror.Message)
                    End Try
                    ' Runs after the Try/Catch in every case, including when Open itself failed.
                    mycn.Close()
                    TBoxCari.Visible = False
                    Label50.Visible = False
                Case 2
                    CBoxRSD.Items.Clear()
                    mycn = F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim myDReader As MySqlDataReader
                    Dim strMSISDN As String
                    Dim strNama As String
                    Try
                        mycn.Open()
                        ' Only rows with jenis '1' are read. Grouping by msisdn gives each number
                        ' a single entry even when several rows share it, and the list is ordered
                        ' by number, not by name.
                        mySQL = "select name, msisdn from master_sev_sd WHERE `branch`=@branch and `jenis`='1' GROUP BY `msisdn` ORDER BY `msisdn`"
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myDReader = myCommand.ExecuteReader()
                        Do While myDReader.Read
                            strMSISDN = IIf(IsDBNull(myDReader("msisdn")) = True, "", myDReader("msisdn"))
                            strNama = IIf(IsDBNull(myDReader("name")) = True, "", myDReader("name"))
                            ' Same right-aligned 15-character padding as the TLD list, so the last
                            ' 15 characters of an item always hold its number.
                            CBoxRSD.Items.Add(strNama & " - " & Space(15 - strMSISDN.Length) & strMSISDN)
                        Loop
                        myDReader.Close()
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " & myerror.Message)
                    End Try
                    mycn.Close()
                    ' Tab 2 is the only case that shows the search box and its label; tabs 0, 1
                    ' and 3 hide them.
                    TBoxCari.Visible = True
                    Label50.Visible = True
                Case 3
                    TBoxCari.Visible = False
                    Label50.Visible = False
                Case 4
                    ' Tab 4 uses the same query as tab 2. It leaves TBoxCari and Label50 as they
                    ' were on the previously active tab.
                    CBoxGSD.Items.Clear()
                    mycn = F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim myDReader As MySqlDataReader
                    Dim strMSISDN As String
                    Dim strNama As String
                    Try
                        mycn.Open()
                        mySQL = "select name, msisdn from master_sev_sd WHERE `branch`=@branch and `jenis`='1' GROUP BY `msisdn` ORDER BY `msisdn`"
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myDReader = myCommand.ExecuteReader()
                        Do While myDReader.Read
                            strMSISDN = IIf(IsDBNull(myDReader("msisdn")) = True, "", myDReader("msisdn"))
                            strNama = IIf(IsDBNull(myDReader("name")) = True, "", myDReader("name"))
                            CBoxGSD.Items.Add(strNama & " - " & Space(15 - strMSISDN.Length) & strMSISDN)
                        Loop
                        myDReader.Close()
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " & myerror.Message)
                    End Try
                    mycn.Close()
                Case 5
                    ' Tab 5 clears both the combo and the checked list before refilling them from
                    ' a single reader.
                    CBoxkeSDe.Items.Clear()
                    ChkLBoxSDE.Items.Clear()
                    mycn = F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim myDReader As MySqlDataReader
                    Dim strMSISDN As String
                    Dim strNama As String
                    Try
                        mycn.Open()
                        mySQL = "select name, msisdn from master_sev_sd WHERE `branch`=@branch and `jenis`='1' GROUP BY `msisdn` ORDER BY `msisdn`"
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myDReader = myCommand.ExecuteReader()
                        Do While myDReader.Read
                            strMSISDN = IIf(IsDBNull(myDReader("msisdn")) = True, "", myDReader("msisdn"))
                            strNama = IIf(IsDBNull(myDReader("name")) = True, "", myDReader("name"))
                            CBoxkeSDe.Items.Add(strNama & " - " & Space(15 - strMSISDN.Length) & strMSISDN)
                            ' Both lists get identical text in the same order, so items at the
                            ' same index in the two controls refer to the same number.
                            ChkLBoxSDE.Items.Add(strNama & " - " & Space(15 - strMSISDN.Length) & strMSISDN)
                        Loop
                        myDReader.Close()
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " & myerror.Message)
                    End Try
                    ' As in the other cases, the connection is closed whether or not the read
                    ' succeeded.
                    mycn.Close()
            End Select
        End If
    End Sub
#End Region


#Region "TOTAL LEVEL DISTRIBUTOR"
    ''' <summary>
    ''' Enter moves to DTPTBerdiri. Other keys do nothing here, because changes to the code field
    ''' are handled in TextChanged.
    ''' </summary>
    Private Sub TBoxtKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTKode.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTBerdiri.Focus()
        End If
    End Sub

    Private Sub TBoxtKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxTKode.TextChanged
        ' The code is locked only for an existing record (boobaru False). Any change is undone by
        ' restoring OldStrTkode, and an error marker is shown. Assigning Text raises TextChanged
        ' again, but the text then equals OldStrTkode, so it stops after one round.
        If boobaru = False Then
            If TBoxTKode.Text <> OldStrTkode Then
                ' The error marker stays on the field after the revert, since nothing in this
                ' handler clears it.
                ErrProv.SetError(TBoxTKode, "MSISDN tidak boleh diganti")
                TBoxTKode.Text = OldStrTkode
                TBoxTKode.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only KeyUp checks the picker, so a date changed with the mouse is not compared with
    ''' OldDTPTBerdiri until a key is released on the control.
    ''' </summary>
    Private Sub DTPTBerdiri_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTBerdiri.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTNama.Focus()
            Case Else
                If DTPTBerdiri.Value <> OldDTPTBerdiri Then
                    ' This test is repeated in every field handler. A new record (boobaru True)
                    ' needs intCreate = 1, an existing one needs intEdit = 1, and both need
                    ' boobra, meaning the record's prefix matched strgbra. The tool is only ever
                    ' enabled, so it stays on even if the field is typed back to its old value.
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxTPemilik. Other keys compare the name with OldStrTNama under the same
    ''' create, edit and boobra test.
    ''' </summary>
    Private Sub TBoxTNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTPemilik.Focus()
            Case Else
                If TBoxTNama.Text <> OldStrTNama Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxTAlamat. Other keys apply the same create, edit and boobra test as the
    ''' other fields.
    ''' </summary>
    Private Sub TBoxTPemilik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTPemilik.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTAlamat.Focus()
            Case Else
                If TBoxTPemilik.Text <> OldStrTalamat Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to TBoxTKota. Other keys compare the address with OldStrTalamat.
    ''' </summary>
    Private Sub TBoxTalamat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTAlamat.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTKota.Focus()
            Case Else
                If TBoxTAlamat.Text <> OldStrTalamat Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to TBoxTPos. Other keys compare the text with OldStrTKota.
    ''' </summary>
    Private Sub TboxTkota_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTKota.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTPos.Focus()
            Case Else
                If TBoxTKota.Text <> OldStrTKota Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxTTlp. Other keys compare the text with OldStrTPos.
    ''' </summary>
    Private Sub TboxTpos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTPos.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTTlp.Focus()
            Case Else
                If TBoxTPos.Text <> OldStrTPos Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxTFax. Other keys compare the text with OldStrTTlp.
    ''' </summary>
    Private Sub TboxTtlp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTTlp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTFax.Focus()
            Case Else
                If TBoxTTlp.Text <> OldStrTTlp Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to TBoxTPerson. Other keys compare the text with OldStrTFax.
    ''' </summary>
    Private Sub TboxTfax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTFax.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTPerson.Focus()
            Case Else
                If TBoxTFax.Text <> OldStrTFax Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxTHP. Other keys compare the text with OldStrTPerson.
    ''' </summary>
    Private Sub TboxTperson_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTPerson.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTHP.Focus()
            Case Else
                If TBoxTPerson.Text <> OldStrTPerson Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to TBoxTWeb. Other keys compare the text with OldStrTHP.
    ''' </summary>
    Private Sub TboxThp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTHP.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTWeb.Focus()
            Case Else
                If TBoxTHP.Text <> OldStrTHP Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxTEmail. Other keys compare the text with OldStrTWeb.
    ''' </summary>
    Private Sub TboxTWeb_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTWeb.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTEmail.Focus()
            Case Else
                If TBoxTWeb.Text <> OldStrTWeb Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Last field of the chain. Enter sends focus back to TBoxTKode, so pressing Enter repeatedly
    ''' cycles through every TLD field.
    ''' </summary>
    Private Sub TboxTemail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTEmail.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTKode.Focus()
            Case Else
                If TBoxTEmail.Text <> OldStrTEmail Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

#End Region


#Region "MASTER SE SUPERDEALER"

    ''' <summary>
    ''' Compares the TLD chosen for the superdealer record with OldStrSkode1 whenever the list
    ''' selection changes.
    ''' </summary>
    Private Sub CBoxSTLD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxSTLD.SelectedIndexChanged
        ' Relies on the padding done when the list was filled: the item text always ends with the
        ' MSISDN, so only its last 15 characters are compared. Unlike the field handlers, this does
        ' not also require boobra.
        If Strings.Right(CBoxSTLD.Text, 15).Trim <> OldStrSkode1.Trim Then
            ' A new record needs intCreate = 1 and an existing one needs intEdit = 1. As with the
            ' fields, tool 1 is enabled but never disabled here.
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyUp also catches text typed into the combo's edit part, which SelectedIndexChanged alone
    ''' would not report. Enter moves to TBoxSKode.
    ''' </summary>
    Private Sub CBoxSTLD_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxSTLD.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSKode.Focus()
            Case Else
                ' As in the selection handler, only the number in the last 15 characters is compared.
                If Strings.Right(CBoxSTLD.Text, 15).Trim <> OldStrSkode1.Trim Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to DTPSBerdiri. Changes to the code itself are handled in TextChanged.
    ''' </summary>
    Private Sub TBoxsKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSKode.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPSBerdiri.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same lock as the TLD code field: for an existing superdealer record, any edit is reverted to
    ''' OldStrSkode and flagged on ErrProv. The revert re-raises TextChanged once, which then finds
    ''' no difference.
    ''' </summary>
    Private Sub TBoxSKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxSKode.TextChanged
        If boobaru = False Then
            If TBoxSKode.Text <> OldStrSkode Then
                ErrProv.SetError(TBoxSKode, "MSISDN tidak boleh diganti")
                TBoxSKode.Text = OldStrSkode
                TBoxSKode.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxSNama. Other keys compare the date with OldDTPSBerdiri, and they require
    ''' boobra, unlike the TLD combo handlers above.
    ''' </summary>
    Private Sub DTPSBerdiri_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPSBerdiri.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSNama.Focus()
            Case Else
                If DTPSBerdiri.Value <> OldDTPSBerdiri Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxSPemilik. Other keys compare the name with OldStrSNama under the create,
    ''' edit and boobra test.
    ''' </summary>
    Private Sub TBoxSNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSPemilik.Focus()
            Case Else
                If TBoxSNama.Text <> OldStrSNama Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxSAlamat. Other keys apply the same create, edit and boobra test before
    ''' enabling tool 1.
    ''' </summary>
    Private Sub TBoxSPemilik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPemilik.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSAlamat.Focus()
            Case Else
                If TBoxSPemilik.Text <> OldStrSalamat Then
                    If boobaru Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region

End Class
