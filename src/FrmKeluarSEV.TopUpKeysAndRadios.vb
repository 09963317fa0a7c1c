' Keeps the top-up entry fields of the form in step with what the user types and picks. The seven
' radio buttons choose which number list fills the source combo, and which lookup table and stock
' key apply to the destination and the amount. While a stored record is being edited, their
' CheckedChanged handlers push the choice back to a permitted button. Each field's KeyUp moves
' focus on Enter along CBOMSIDNKe, DtpTopUp, TBoxJam, TboxTupNoRef and CEdtJlh. On any other key
' it compares the field with its Old value, and a difference enables toolbar tool 1 under one
' shared mode test on intCreate, intEdit, boobaru and OldStrdst.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmKeluarSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TboxKeNm with the name for the chosen destination number. Column 0 of the selected
    ''' table is compared with the combo text, and column 1 of the first matching row is copied. If
    ''' no row matches, TboxKeNm keeps what it held. Nothing runs unless the text differs from
    ''' OldStrMSISDNKeNo.
    ''' </summary>
    Private Sub CBOMSIDNKe_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBOMSIDNKe.ValueChanged
        If CBOMSIDNKe.Text <> OldStrMSISDNKeNo Then
            ' Tables by button: RBtn1 uses DtSDe, RBtn2 and RBtn6 use DtRS, RBtn3, RBtn4 and RBtn5
            ' use DtSDe1, and RBtn7 uses DtRS1. Each block is tested on its own, so with no button
            ' checked the name is left unchanged.
            Dim xx1, xx2, xx3, xx4, xx5, xx6, xx7 As Integer
            If RBtn1.Checked = True Then
                For xx1 = 0 To DtSDe.Rows.Count - 1
                    If DtSDe.Rows(xx1).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtSDe.Rows(xx1).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn2.Checked = True Then
                For xx2 = 0 To DtRS.Rows.Count - 1
                    If DtRS.Rows(xx2).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtRS.Rows(xx2).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn3.Checked = True Then
                For xx3 = 0 To DtSDe1.Rows.Count - 1
                    If DtSDe1.Rows(xx3).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtSDe1.Rows(xx3).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn4.Checked = True Then
                For xx4 = 0 To DtSDe1.Rows.Count - 1
                    If DtSDe1.Rows(xx4).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtSDe1.Rows(xx4).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn5.Checked = True Then
                For xx5 = 0 To DtSDe1.Rows.Count - 1
                    If DtSDe1.Rows(xx5).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtSDe1.Rows(xx5).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn6.Checked = True Then
                For xx6 = 0 To DtRS.Rows.Count - 1
                    If DtRS.Rows(xx6).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtRS.Rows(xx6).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn7.Checked = True Then
                For xx7 = 0 To DtRS1.Rows.Count - 1
                    If DtRS1.Rows(xx7).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtRS1.Rows(xx7).Item(1)
                        Exit For
                    End If
                Next
            End If
            ' And binds tighter than Or, so this reads as (create mode and new record) or (edit
            ' mode and stored record and OldStrdst not "006"). For example, intEdit = 1, boobaru =
            ' False and OldStrdst = "006" leave the tool as it was. The same test recurs in every
            ' handler below, and nothing here disables the tool when a value returns to its old
            ' one.
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Enter only moves focus to the date picker. Any other key repeats the change check, this time
    ''' on the combo's Value rather than its Text.
    ''' </summary>
    Private Sub CBOMSIDNKe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBOMSIDNKe.KeyUp
        Select Case e.KeyCode
            Case Is = Keys.Enter
                DtpTopUp.Focus()
            Case Else
                If CBOMSIDNKe.Value <> OldStrMSISDNKeNo Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If

        End Select

    End Sub

    Private Sub DtpTopUp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpTopUp.KeyUp
        Select Case e.KeyCode
            Case Is = Keys.Enter
                TBoxJam.Focus()
            Case Else
                ' Dates are compared as yyyyMMdd strings, so only the calendar day counts. A value
                ' of 10:00 and one of 15:00 on the same day are treated as unchanged.
                If DtpTopUp.Value.ToString("yyyyMMdd") <> OldDTPTopUp.ToString("yyyyMMdd") Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If

        End Select

    End Sub

    Private Sub DtpTopUp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpTopUp.ValueChanged
        ' Uses the same day-only comparison as the key handler, so picking a date with the mouse
        ' also enables the tool.
        If DtpTopUp.Value.ToString("yyyyMMdd") <> OldDTPTopUp.ToString("yyyyMMdd") Then
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Enter passes focus to TboxTupNoRef; any other key compares the text with OldStrJam.
    ''' </summary>
    Private Sub TBoxJam_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxJam.KeyUp
        Select Case e.KeyCode
            Case Is = Keys.Enter
                Me.TboxTupNoRef.Focus()
            Case Else
                If TBoxJam.Text <> OldStrJam Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Enter passes focus to CEdtJlh; any other key compares the text with OldTupNoRef.
    ''' </summary>
    Private Sub TboxTupNoRef_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxTupNoRef.KeyUp
        Select Case e.KeyCode
            Case Is = Keys.Enter
                CEdtJlh.Focus()
            Case Else
                If TboxTupNoRef.Text <> OldTupNoRef Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If

        End Select

    End Sub

    Private Sub CEdtJlh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtJlh.KeyUp
        Select Case e.KeyCode
            ' Enter on the amount ends the focus chain and does nothing.
            Case Is = Keys.Enter
            Case Else
                If CEdtJlh.Value <> OldDecJlh Then
                    Dim decStok As Decimal
                    decStok = 0
                    ' Stock key by button: RBtn1 and RBtn4 read "tld"; RBtn2, RBtn3, RBtn5 and
                    ' RBtn6 read "sd"; RBtn7 reads "rs". With no button checked, decStok stays 0,
                    ' so a new record's amount is cut to 0.
                    If Me.RBtn1.Checked = True Or Me.RBtn4.Checked = True Then
                        decStok = MSISDN_stok("tld")
                    End If
                    If Me.RBtn2.Checked = True Or Me.RBtn3.Checked = True Or Me.RBtn5.Checked = True Or Me.RBtn6.Checked = True Then
                        decStok = MSISDN_stok("sd")
                    End If
                    If Me.RBtn7.Checked = True Then
                        decStok = MSISDN_stok("rs")
                    End If
                    ' A new record may not exceed the stock. An edited record may exceed it by its
                    ' own stored amount, OldDecJlh. For example, with stock 500 and OldDecJlh 200,
                    ' typing 900 resets the value to 700 and shows that limit on the error
                    ' provider.
                    If boobaru = True Then
                        If CEdtJlh.Value > decStok Then
                            CEdtJlh.Value = decStok
                            ErrProv.SetError(CEdtJlh, "Amount (Rp). hanya " & decStok)
                        End If
                    Else
                        If CEdtJlh.Value > decStok + OldDecJlh Then
                            CEdtJlh.Value = decStok + OldDecJlh
                            ErrProv.SetError(CEdtJlh, "Amount (Rp). hanya " & (decStok + OldDecJlh))
                        End If
                    End If

                    ' The enable check runs after any capping, so a capped amount still counts as
                    ' a change.
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If

        End Select

    End Sub
    Private Sub RBtn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        ' When boobaru is False and a type is stored, checking any other button usually moves Checked to a
        ' fallback. RBtn1 goes to RBtn2 only when the stored type is 2, RBtn2 and RBtn3 go to RBtn1, and RBtn5 to RBtn7 go to
        ' RBtn4. Setting Checked raises the target's own CheckedChanged.
        If boobaru = False And OldstrJenis <> "" Then
            If Me.RBtn1.Checked = True And OldstrJenis = "2" Then
                Me.RBtn2.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Click handlers call MSISDN_Isi with the same key the amount check passes to MSISDN_stok for
    ''' that button. They then bind CBOMSIDNDari to the matching table (DtTLD here) and send focus
    ''' to TBoxNo.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        MSISDN_Isi("tld")
        Me.CBOMSIDNDari.DataSource = DtTLD
        TBoxNo.Focus()

    End Sub

    Private Sub RBtn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        If boobaru = False And OldstrJenis <> "" Then
            If Me.RBtn2.Checked = True And OldstrJenis <> "2" Then
                Me.RBtn1.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the "sd" key with DtSDe, as RBtn3, RBtn5 and RBtn6 also do.
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        MSISDN_Isi("sd")
        Me.CBOMSIDNDari.DataSource = DtSDe
        TBoxNo.Focus()

    End Sub

    Private Sub RBtn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn3.CheckedChanged
        If boobaru = False And OldstrJenis <> "" Then
            If Me.RBtn3.Checked = True And OldstrJenis <> "3" Then
                Me.RBtn1.Checked = True
            End If
        End If
    End Sub
    Private Sub RBtn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn3.Click
        MSISDN_Isi("sd")
        Me.CBOMSIDNDari.DataSource = DtSDe
        TBoxNo.Focus()

    End Sub


    ''' <summary>
    ''' Uses the same "tld" key and DtTLD as RBtn1, but its destination lookup above reads DtSDe1
    ''' instead of DtSDe.
    ''' </summary>
    Private Sub RBtn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn4.Click
        MSISDN_Isi("tld")
        Me.CBOMSIDNDari.DataSource = DtTLD
        TBoxNo.Focus()

    End Sub

    Private Sub RBtn5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn5.CheckedChanged
        If boobaru = False And OldstrJenis <> "" Then
            If Me.RBtn5.Checked = True And OldstrJenis <> "5" Then
                Me.RBtn4.Checked = True
            End If
        End If

    End Sub

    Private Sub RBtn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn5.Click
        MSISDN_Isi("sd")
        Me.CBOMSIDNDari.DataSource = DtSDe
        TBoxNo.Focus()

    End Sub

    Private Sub RBtn6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn6.CheckedChanged
        If boobaru = False And OldstrJenis <> "" Then
            If Me.RBtn6.Checked = True And OldstrJenis <> "6" Then
                Me.RBtn4.Checked = True
            End If
        End If

    End Sub

    Private Sub RBtn6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn6.Click
        MSISDN_Isi("sd")
        Me.CBOMSIDNDari.DataSource = DtSDe
        TBoxNo.Focus()

    End Sub

    Private Sub RBtn7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn7.CheckedChanged
        If boobaru = False And OldstrJenis <> "" Then
            If Me.RBtn7.Checked = True And OldstrJenis <> "7" Then
                Me.RBtn4.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' RBtn7 is the only button that loads the "rs" list and binds DtRS to the source combo, while
    ''' its destination lookup reads DtRS1.
    ''' </summary>
    Private Sub RBtn7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn7.Click
        MSISDN_Isi("rs")
        Me.CBOMSIDNDari.DataSource = DtRS
        TBoxNo.Focus()

    End Sub

End Class
