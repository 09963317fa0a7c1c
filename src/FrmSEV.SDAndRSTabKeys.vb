' Handles keyboard navigation and change tracking for the form's S* and R* detail fields, the RS
' price editors and a grid search box, plus two buttons that each write one column of
' master_sev_tld to MySQL. On Enter, each KeyUp handler moves focus to the next field. On any
' other key it compares the control's value with an Old* field set elsewhere, and a difference
' enables toolbar tool 1, depending on boobaru, intCreate, intEdit and, for most text fields,
' boobra. None of these handlers disables tool 1 again. The two update buttons share the
' form-level mySQL and myCommand fields, and they call Pclear and then Ptampil only after a
' successful update.
Imports MySql.Data.MySqlClient
Imports NorneMex.NorneMex1
Imports NorneMex.NorneMexMod
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form

    '--------------------------------------------- FIRST
    Private Sub TBoxSalamat_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSAlamat.KeyUp
        ' Enter starts the S* chain: Alamat, Kota, Pos, Tlp, Fax, Person, HP, Web, Email, then
        ' TBoxSKode. Every other key, including Tab and the arrow keys, runs the change check
        ' against OldStrSalamat. The comparison is exact, so "ABC" against "ABC " counts as a
        ' change.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSKota.Focus()
            Case Else
                If TBoxSAlamat.Text = OldStrSalamat Then
                Else
                    ' When boobaru is True, tool 1 is enabled only if intCreate is 1 and boobra is
                    ' True. When boobaru is False, the test is intEdit = 1 and boobra. Typing the
                    ' original text back afterwards leaves the tool enabled.
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as the address box: Enter goes to TBoxSPos, and any other key compares the text
    ''' with OldStrSKota.
    ''' </summary>
    Private Sub TboxSkota_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSKota.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSPos.Focus()
            Case Else
                If TBoxSKota.Text = OldStrSKota Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxSTlp; other keys test the text against OldStrSPos.
    ''' </summary>
    Private Sub TboxSpos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPos.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSTlp.Focus()
            Case Else
                If TBoxSPos.Text = OldStrSPos Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxSFax; other keys test the text against OldStrSTlp under the same
    ''' boobaru/boobra rules.
    ''' </summary>
    Private Sub TboxStlp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSTlp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSFax.Focus()
            Case Else
                If TBoxSTlp.Text = OldStrSTlp Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxSPerson; other keys test the text against OldStrSFax.
    ''' </summary>
    Private Sub TboxSfax_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSFax.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSPerson.Focus()
            Case Else
                If TBoxSFax.Text = OldStrSFax Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxSHP; other keys test the text against OldStrSPerson.
    ''' </summary>
    Private Sub TboxSperson_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPerson.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSHP.Focus()
            Case Else
                If TBoxSPerson.Text = OldStrSPerson Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxSWeb; other keys test the text against OldStrSHP.
    ''' </summary>
    Private Sub TboxShp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSHP.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSWeb.Focus()
            Case Else
                If TBoxSHP.Text = OldStrSHP Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxSEmail; other keys test the text against OldStrSWeb.
    ''' </summary>
    Private Sub TboxSWeb_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSWeb.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSEmail.Focus()
            Case Else
                If TBoxSWeb.Text = OldStrSWeb Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Last box of the S* chain. Enter jumps to TBoxSKode, and other keys test the text against
    ''' OldStrSEmail.
    ''' </summary>
    Private Sub TboxSemail_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSEmail.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSKode.Focus()
            Case Else
                If TBoxSEmail.Text = OldStrSEmail Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''---------------------------------------------SECOND
    Private Sub CBoxRSD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxRSD.SelectedIndexChanged
        ' The combo's key is the number in the last 15 characters, trimmed. Unlike the text boxes,
        ' this path does not check boobra before enabling Save.
        If Microsoft.VisualBasic.Right(CBoxRSD.Text, 15).Trim = OldStrRkode1 Then
        Else
            ' If CBoxRSD.Text is shorter than 15 characters, Right returns all of it, so the whole
            ' trimmed text is compared. With boobaru True, only intCreate = 1 is needed; otherwise
            ' intEdit = 1 is needed.
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            ElseIf intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The same test also runs on KeyUp, so typing in the combo's edit box is tracked as well as
    ''' picking a list item. Enter moves on to TBoxRKode.
    ''' </summary>
    Private Sub CBoxRSD_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxRSD.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRKode.Focus()
            Case Else
                ' Only the number in the last 15 characters, trimmed, is compared with OldStrRkode1.
                If Microsoft.VisualBasic.Right(CBoxRSD.Text, 15).Trim = OldStrRkode1 Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Only Enter is handled here, so typing in TBoxRKode never enables tool 1 from this handler;
    ''' TextChanged guards its content instead.
    ''' </summary>
    Private Sub TBoxRKode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRKode.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPRBerdiri.Focus()
        End Select
    End Sub
    Private Sub TBoxRKode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxRKode.TextChanged
        ' When boobaru is False, any edit that makes the text differ from OldStrRkode is reverted,
        ' and an error is shown on the box. Assigning OldStrRkode raises TextChanged again, but
        ' that pass finds the texts equal and does nothing, so there is no loop. This handler
        ' never clears the error; BtnAddHarga_Click calls ErrProv.Clear().
        If Not boobaru And Not TBoxRKode.Text = OldStrRkode Then
            ErrProv.SetError(TBoxRKode, "MSISDN tidak boleh diganti")
            TBoxRKode.Text = OldStrRkode
            TBoxRKode.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Compares the picker's Value with OldDTPRBerdiri, so changes made with the arrow keys count.
    ''' A date chosen with the mouse raises no KeyUp and is not tracked by this handler.
    ''' </summary>
    Private Sub DTPRBerdiri_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPRBerdiri.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRNama.Focus()
            Case Else
                If DTPRBerdiri.Value = OldDTPRBerdiri Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRPemilik; other keys test the text against OldStrRNama.
    ''' </summary>
    Private Sub TBoxRNama_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRPemilik.Focus()
            Case Else
                If TBoxRNama.Text = OldStrRNama Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRAlamat; other keys run the boobaru/boobra change test.
    ''' </summary>
    Private Sub TBoxRPemilik_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRPemilik.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRAlamat.Focus()
            Case Else
                If TBoxRPemilik.Text = OldStrRalamat Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRKota; other keys test the text against OldStrRalamat.
    ''' </summary>
    Private Sub TBoxRalamat_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRAlamat.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRKota.Focus()
            Case Else
                If TBoxRAlamat.Text = OldStrRalamat Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRPos; other keys test the text against OldStrRKota.
    ''' </summary>
    Private Sub TboxRkota_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRKota.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRPos.Focus()
            Case Else
                If TBoxRKota.Text = OldStrRKota Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRTlp; other keys test the text against OldStrRPos.
    ''' </summary>
    Private Sub TboxRpos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRPos.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRTlp.Focus()
            Case Else
                If TBoxRPos.Text = OldStrRPos Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRFax; other keys test the text against OldStrRTlp.
    ''' </summary>
    Private Sub TboxRtlp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRTlp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRFax.Focus()
            Case Else
                If TBoxRTlp.Text = OldStrRTlp Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRPerson; other keys test the text against OldStrRFax.
    ''' </summary>
    Private Sub TboxRfax_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRFax.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRPerson.Focus()
            Case Else
                If TBoxRFax.Text = OldStrRFax Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select


    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRHP; other keys test the text against OldStrRPerson.
    ''' </summary>
    Private Sub TboxRperson_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRPerson.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRHP.Focus()
            Case Else
                If TBoxRPerson.Text = OldStrRPerson Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxRWeb; other keys test the text against OldStrRHP.
    ''' </summary>
    Private Sub TboxRhp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRHP.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRWeb.Focus()
            Case Else
                If TBoxRHP.Text = OldStrRHP Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TBoxREmail; other keys test the text against OldStrRWeb.
    ''' </summary>
    Private Sub TboxRWeb_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRWeb.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxREmail.Focus()
            Case Else
                If TBoxRWeb.Text = OldStrRWeb Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter wraps back to TBoxRKode, closing the R* loop; other keys test the text against
    ''' OldStrREmail.
    ''' </summary>
    Private Sub TboxRemail_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxREmail.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRKode.Focus()
            Case Else
                If TBoxREmail.Text = OldStrREmail Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 And boobra = True Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 And boobra = True Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ' --------------------------------------------------HARGA RS
    Private Sub BtnAddHarga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAddHarga.Click
        ' Resets the three RS editors and their Old* baselines, so the next key-up compares
        ' against this cleared state. OldIntRsHargLine stays 0 until a denom lookup fills it from
        ' column 3.
        CEdtRSDenom.Value = 0
        CEdtRSTopUp.Value = 0
        CEdtRSHarga.Value = 0
        OldDecRSDenom = Nothing
        OldDecRSTopUp = Nothing
        OldDecRSJumlah = Nothing
        OldIntRsHargLine = 0
        ' Setting boobaru to True switches the RS key-up handlers to the intCreate test. Tool 1 is
        ' enabled at once and tool 2 is disabled.
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        CEdtRSDenom.Focus()
    End Sub
    Private Sub CEdtRSDenom_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtRSDenom.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' The lookup runs only for a positive denom; 0 or less goes straight to TopUp. It
                ' takes the first DTHargaRs row whose column 4 equals the denom. For example,
                ' denom 5000 matching a row with 5100 in column 1 and 5200 in column 2 fills TopUp
                ' with 5100 and Harga with 5200. If no row matches, the editors and
                ' OldIntRsHargLine keep their values.
                If CEdtRSDenom.Value > 0 Then
                    For Each row As DataRow In DTHargaRs.Rows
                        If row(4) = CEdtRSDenom.Value Then
                            CEdtRSDenom.Value = row(4)
                            CEdtRSTopUp.Value = row(1)
                            CEdtRSHarga.Value = row(2)
                            OldIntRsHargLine = row(3)
                            Exit For
                        End If
                    Next
                End If
                CEdtRSTopUp.Focus()
            Case Else
                ' The RS editors skip boobra; only boobaru with intCreate or intEdit decides. The
                ' Old* baselines are not updated by a lookup, so loaded values compare against the
                ' cleared ones.
                If CEdtRSDenom.Value = OldDecRSDenom Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to CEdtRSHarga; other keys test the value against OldDecRSTopUp.
    ''' </summary>
    Private Sub CEdtRSTopUp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtRSTopUp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtRSHarga.Focus()
            Case Else
                If CEdtRSTopUp.Value = OldDecRSTopUp Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter leaves focus on CEdtRSHarga, ending the RS chain. Other keys test the value against
    ''' OldDecRSJumlah.
    ''' </summary>
    Private Sub CEdtRSHarga_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtRSHarga.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtRSHarga.Focus()
            Case Else
                If CEdtRSHarga.Value = OldDecRSJumlah Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    ElseIf intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub


    Private Sub TBoxCari_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxCari.TextChanged
        Dim cari As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Runs on every keystroke in TBoxCari and walks the grid rows in order.
        If GrdRRs.Rows.Count > 0 Then
            For Each cari In GrdRRs.Rows
                ' Compares the trimmed search text with the same number of leading characters of
                ' cell 3. The first match is activated and the loop stops. For example, "AB"
                ' matches "ABX" but not "XAB". An empty or blank search compares "" with "", so
                ' the first row is activated. No match leaves the active row unchanged.
                If TBoxCari.Text.Trim = Microsoft.VisualBasic.Left(cari.Cells(3).Text, TBoxCari.Text.Trim.Length) Then
                    cari.Activate()
                    Exit For
                End If
            Next
        End If
    End Sub


    Private Sub BtnPSimpanTLD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPSimpanTLD.Click
        ' The command built here uses the first connection object. It is replaced once the SQL is
        ' set, and the connection that is actually opened is the one returned by F_con.
        Dim tampconn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, tampconn)
        tampconn = F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        ' Any exception, including a failure in Open, shows the message, closes the connection and
        ' exits before Pclear and Ptampil run.
        Try
            tampconn.Open()
            ' The row is chosen by branch strgbra and by the msisdn in TBoxTKode. The count
            ' returned by ExecuteNonQuery is not checked, so a key that matches no row still shows
            ' the confirmation.
            mySQL = "UPDATE `master_sev_tld` SET `hrg_modal`=@hrg_modal WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, tampconn)
            ' The price is sent as the editor's numeric value.
            myCommand.Parameters.AddWithValue("@hrg_modal", TBoxTModal.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxTKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Harga Modal Telah di ganti")
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            tampconn.Close()
            Exit Sub
        End Try
        ' Pclear and then Ptampil run, in that order, only after a successful update.
        tampconn.Close()
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Mirrors BtnPSimpanTLD_Click but writes the bbq column from TBoxTSAP.Value. Connection setup,
    ''' error handling and the Pclear/Ptampil sequence are the same.
    ''' </summary>
    Private Sub BtnPSimpanTLDsap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPSimpanTLDsap.Click
        Dim tampconn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, tampconn)
        tampconn = F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            tampconn.Open()
            ' Same branch and msisdn key as the hrg_modal update. A missing row changes nothing
            ' but still shows the confirmation.
            mySQL = "UPDATE `master_sev_tld` SET `bbq`=@bbq WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, tampconn)
            myCommand.Parameters.AddWithValue("@bbq", TBoxTSAP.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxTKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Saldo Awal Pulsa Telah di ganti")
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            tampconn.Close()
            Exit Sub
        End Try
        ' As in the hrg_modal button, the reload calls are skipped when the update throws.
        tampconn.Close()
        Pclear()
        Ptampil()
    End Sub


End Class
