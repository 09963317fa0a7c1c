' Runs a record-maintenance form whose toolbar clears, saves, deletes or closes. Save and delete
' go to a separate routine for each tab, chosen by the active tab's key. Shared flags and snapshot
' fields connect the parts: Pclear and each tab's New button set boobaru to mark a new record and
' reset the Old* values. PSaved later reads boobaru to choose between insert and update, and
' compares each field with its Old* value to decide which columns an update sets. After a
' successful save or delete PSaved calls Pclear, and the toolbar handler then calls Ptampil;
' toolbar tools 1 and 2 are turned on and off along the way.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tool's Index picks the action: 0 resets the form and redisplays, 1 saves and 2 deletes
    ''' through the routine for the active tab, and 4 closes the form; any other index does nothing
    ''' here.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Call Pclear()
                Call Ptampil()
            ' Tab keys 0 to 3 map to PSaved through PSaved3 in order; an empty status string means
            ' insert or update rather than delete.
            Case 1
                Select Case TabCtrl.ActiveTab.Key
                    Case 0
                        Call PSaved("")
                    Case 1
                        Call PSaved1("")
                    Case 2
                        Call PSaved2("")
                    Case 3
                        Call PSaved3("")
                End Select
                ' Ptampil runs whether the save succeeded or not, because the save routines report
                ' database errors in a message box and return normally instead of throwing.
                Call Ptampil()
            ' Same tab routing as saving, but the status "D" makes the routine issue a delete.
            Case 2
                Select Case TabCtrl.ActiveTab.Key
                    Case 0
                        Call PSaved("D")
                    Case 1
                        Call PSaved1("D")
                    Case 2
                        Call PSaved2("D")
                    Case 3
                        Call PSaved3("D")
                End Select
                Call Ptampil()

            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Returns the whole form to new-record state: save and delete tools off, error marks removed,
    ''' boobaru and boobra set True, every tab's inputs emptied and every Old* snapshot reset, so
    ''' the next save inserts rather than updates.
    ''' </summary>
    Public Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' PSaved reads boobaru to choose INSERT over UPDATE and to silently skip a delete of a
        ' record that was never loaded.
        boobaru = True
        boobra = True
        ''clear tab merchant
        TBoxTKode.Text = ""
        DTPTBerdiri.Value = Now
        TBoxTNama.Text = ""
        TBoxTPemilik.Text = ""
        TBoxTAlamat.Text = ""
        TBoxTKota.Text = ""
        TBoxTPos.Text = ""
        TBoxTTlp.Text = ""
        TBoxTFax.Text = ""
        TBoxTPerson.Text = ""
        TBoxTHP.Text = ""
        TBoxTWeb.Text = ""
        TBoxTEmail.Text = ""
        TBoxTModal.Value = 0
        TBoxTSaldo.Value = 0
        TBoxTSAP.Value = 0
        TBoxTSAR.Value = 0
        ' These decimal snapshots are shared by all tabs; each tab's New button resets the same
        ' three fields.
        OldDecModal = 0
        OldDecSAP = 0
        OldDecSAR = 0
        IntKdpriceplan = 0

        'clear tab store
        ''clear tab store
        CBoxSTLD.Text = ""
        TBoxSKode.Text = ""
        DTPSBerdiri.Value = Now
        TBoxSNama.Text = ""
        TBoxSPemilik.Text = ""
        TBoxSAlamat.Text = ""
        TBoxSKota.Text = ""
        TBoxSPos.Text = ""
        TBoxSTlp.Text = ""
        TBoxSFax.Text = ""
        TBoxSPerson.Text = ""
        TBoxSHP.Text = ""
        TBoxSWeb.Text = ""
        TBoxSEmail.Text = ""
        TBoxSModal.Value = 0
        TBoxSSaldo.Value = 0
        TBoxSSap.Value = 0
        TBoxSSar.Value = 0
        'clear tab reseller
        ''clear tab reseller
        CBoxRSD.Text = ""
        TBoxRKode.Text = ""
        DTPRBerdiri.Value = Now
        TBoxRNama.Text = ""
        TBoxRPemilik.Text = ""
        TBoxRAlamat.Text = ""
        TBoxRKota.Text = ""
        TBoxRPos.Text = ""
        TBoxRTlp.Text = ""
        TBoxRFax.Text = ""
        TBoxRPerson.Text = ""
        TBoxRHP.Text = ""
        TBoxRWeb.Text = ""
        TBoxREmail.Text = ""
        TBoxRModal.Value = 0
        TBoxRSaldo.Value = 0
        TBoxRSap.Value = 0
        TBoxRSar.Value = 0
        'clear tab group
        CBoxGSD.Text = ""
        TBoxGKode.Text = ""

        'clear tab Price plan
        DtPricePlan.Rows.Clear()

        ' These are the values PSaved compares the inputs against to decide which columns an
        ' UPDATE sets, so they must be reset together with the inputs.
        OldStrTkode = ""
        OldDTPTBerdiri = Now
        OldStrTNama = ""
        OldStrTPemilik = ""
        OldStrTalamat = ""
        OldStrTKota = ""
        OldStrTPos = ""
        OldStrTTlp = ""
        OldStrTFax = ""
        OldStrTPerson = ""
        OldStrTHP = ""
        OldStrTWeb = ""
        OldStrTEmail = ""
        ' The Jenis snapshots are reset to "1" rather than to an empty string.
        OldStrSJenis = "1"
        OldStrSkode = ""
        OldStrSkode1 = ""
        OldDTPSBerdiri = Now
        OldStrSNama = ""
        OldStrSPemilik = ""
        OldStrSalamat = ""
        OldStrSKota = ""
        OldStrSPos = ""
        OldStrSTlp = ""
        OldStrSFax = ""
        OldStrSPerson = ""
        OldStrSHP = ""
        OldStrSWeb = ""
        OldStrSEmail = ""
        OldStrRJenis = "1"
        OldStrRkode = ""
        OldStrRkode1 = ""
        OldDTPRBerdiri = Now
        OldStrRNama = ""
        OldStrRPemilik = ""
        OldStrRalamat = ""
        OldStrRKota = ""
        OldStrRPos = ""
        OldStrRTlp = ""
        OldStrRFax = ""
        OldStrRPerson = ""
        OldStrRHP = ""
        OldStrRWeb = ""
        OldStrREmail = ""
        OldDecRSTopUp = 0
        OldDecRSJumlah = 0
        OldDecRSDenom = 0
        ' Focus moves to the first input of whichever tab is active, so the user can start typing
        ' a new record straight away.
        Select Case TabCtrl.ActiveTab.Key

            Case 0
                TBoxTKode.Focus()
            Case 1
                TBoxSKode.Focus()
            Case 2
                TBoxRKode.Focus()
            Case 3
                CEdtRSDenom.Focus()
            Case 4
                CBoxGSD.Focus()
            Case 5
                ChkLBoxSDE.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Resets only the first tab for a new record and leaves the other tabs as they are. It then
    ''' enables save but keeps delete off, because there is no stored row to delete yet.
    ''' </summary>
    Private Sub BtnTNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTNew.Click
        boobaru = True
        TBoxTKode.Text = ""
        DTPTBerdiri.Value = Now
        TBoxTNama.Text = ""
        TBoxTPemilik.Text = ""
        TBoxTAlamat.Text = ""
        TBoxTKota.Text = ""
        TBoxTPos.Text = ""
        TBoxTTlp.Text = ""
        TBoxTFax.Text = ""
        TBoxTPerson.Text = ""
        TBoxTHP.Text = ""
        TBoxTWeb.Text = ""
        TBoxTEmail.Text = ""
        TBoxTModal.Value = 0
        TBoxTSaldo.Value = 0
        TBoxTSAR.Value = 0
        TBoxTSAP.Value = 0
        ' These are the same shared decimal snapshots that Pclear and the other New buttons reset.
        OldDecModal = 0
        OldDecSAP = 0
        OldDecSAR = 0

        OldStrTkode = ""
        OldDTPTBerdiri = Now
        OldStrTNama = ""
        OldStrTPemilik = ""
        OldStrTalamat = ""
        OldStrTKota = ""
        OldStrTPos = ""
        OldStrTTlp = ""
        OldStrTFax = ""
        OldStrTPerson = ""
        OldStrTHP = ""
        OldStrTWeb = ""
        OldStrTEmail = ""
        ' While a new record is being entered, the Modal box stays disabled and BtnPSimpanTLD is
        ' hidden.
        TBoxTModal.Enabled = False
        BtnPSimpanTLD.Visible = False
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxTKode.Focus()
    End Sub
    ''' <summary>
    ''' Performs the same reset as BtnTNew_Click for the second tab, but puts focus on the CBoxSTLD
    ''' combo first.
    ''' </summary>
    Private Sub BtnSNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSNew.Click
        boobaru = True
        CBoxSTLD.Text = ""
        TBoxSKode.Text = ""
        DTPSBerdiri.Value = Now
        TBoxSNama.Text = ""
        TBoxSPemilik.Text = ""
        TBoxSAlamat.Text = ""
        TBoxSKota.Text = ""
        TBoxSPos.Text = ""
        TBoxSTlp.Text = ""
        TBoxSFax.Text = ""
        TBoxSPerson.Text = ""
        TBoxSHP.Text = ""
        TBoxSWeb.Text = ""
        TBoxSEmail.Text = ""
        TBoxSModal.Value = 0
        TBoxSSaldo.Value = 0
        TBoxSSar.Value = 0
        TBoxSSap.Value = 0
        OldDecModal = 0
        OldDecSAP = 0
        OldDecSAR = 0


        OldStrSJenis = "1"
        OldStrSkode = ""
        OldStrSkode1 = ""
        OldDTPSBerdiri = Now
        OldStrSNama = ""
        OldStrSPemilik = ""
        OldStrSalamat = ""
        OldStrSKota = ""
        OldStrSPos = ""
        OldStrSTlp = ""
        OldStrSFax = ""
        OldStrSPerson = ""
        OldStrSHP = ""
        OldStrSWeb = ""
        OldStrSEmail = ""
        TBoxSModal.Enabled = False
        BtnPSimpanSD.Visible = False

        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        CBoxSTLD.Focus()
    End Sub
    ''' <summary>
    ''' Performs the same reset for the third tab, starting with focus on CBoxRSD.
    ''' </summary>
    Private Sub BtnRNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRNew.Click
        boobaru = True
        CBoxRSD.Text = ""
        TBoxRKode.Text = ""
        DTPRBerdiri.Value = Now
        TBoxRNama.Text = ""
        TBoxRPemilik.Text = ""
        TBoxRAlamat.Text = ""
        TBoxRKota.Text = ""
        TBoxRPos.Text = ""
        TBoxRTlp.Text = ""
        TBoxRFax.Text = ""
        TBoxRPerson.Text = ""
        TBoxRHP.Text = ""
        TBoxRWeb.Text = ""
        TBoxREmail.Text = ""
        TBoxRModal.Value = 0
        TBoxRSaldo.Value = 0
        TBoxRSar.Value = 0
        TBoxRSap.Value = 0
        OldDecModal = 0
        OldDecSAP = 0
        OldDecSAR = 0

        OldStrRJenis = "1"
        OldStrRkode = ""
        OldStrRkode1 = ""
        OldDTPRBerdiri = Now
        OldStrRNama = ""
        OldStrRPemilik = ""
        OldStrRalamat = ""
        OldStrRKota = ""
        OldStrRPos = ""
        OldStrRTlp = ""
        OldStrRFax = ""
        OldStrRPerson = ""
        OldStrRHP = ""
        OldStrRWeb = ""
        OldStrREmail = ""
        TBoxRModal.Enabled = False
        BtnPSimpanRS.Visible = False

        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        CBoxRSD.Focus()
    End Sub

    ''' <summary>
    ''' Saves the first tab's record. A strstat of "D" deletes the row matching TBoxTKode in the
    ''' current branch; otherwise boobaru chooses between an INSERT of all fields and an UPDATE of
    ''' only the fields that differ from their Old* snapshots. On success it shows a message and
    ''' calls Pclear; on a database error it shows the error and keeps the input.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)

        Me.Cursor = Cursors.WaitCursor
        Dim booerror As Boolean = False

        ' A user is stopped here only when create, edit and delete rights are all zero; holding
        ' any one of them lets every action pass this check.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Both checks run before any exit, so both empty fields get an error mark in the same
        ' attempt.
        If TBoxTKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxTKode, "MSISDDN tidak boleh kosong")
            booerror = True
        End If
        If TBoxTNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxTNama, "Nama tidak boleh kosong")
            booerror = True
        End If
        ' VB's And binds tighter than Or, so this reads booerror Or (boobaru And delete). A
        ' validation error stops everything, and a delete on an unsaved new record returns with no
        ' message.
        If booerror = True Or boobaru = True And strstat = "D" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim CmdDB As New MySqlConnection
        Dim CmdSQL As New MySqlCommand
        Dim StrSQL As String
        Dim StrNewValue As String
        Dim StrNewValue1 As String
        Dim StrNewValue2 As String
        ' F_con receives the shared server, user, password and database values. The connection is
        ' opened inside the Try, so a failed open is caught and reported like any other database
        ' error.
        CmdDB = F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Builds a yyyyMMdd string by left-padding month and day, so month 3 gives Right("03",2) =
        ' "03" and month 12 gives Right("012",2) = "12". Only the INSERT uses it, as @dt_born.
        StrNewValue = DTPTBerdiri.Value.Year & Microsoft.VisualBasic.Right("0" & DTPTBerdiri.Value.Month, 2) & Microsoft.VisualBasic.Right("0" & DTPTBerdiri.Value.Day, 2)
        StrSQL = ""
        Try

            CmdDB.Open()
            If strstat = "D" Then
                ' The delete is limited to the strgbra branch; a row with the same msisdn under
                ' another branch is left alone.
                StrSQL = "DELETE FROM master_sev_tld WHERE `msisdn`=@msisdn and branch=@branch"
                CmdSQL = New MySqlCommand(StrSQL, CmdDB)
                CmdSQL.Parameters.AddWithValue("@msisdn", TBoxTKode.Text)
                CmdSQL.Parameters.AddWithValue("@branch", strgbra)
                CmdSQL.ExecuteNonQuery()

            Else
                ' A new record inserts every column, including the creating user and group.
                If boobaru = True Then
                    StrSQL = "INSERT INTO master_sev_tld(`user_edit`,`grpe`,`branch`,`msisdn`,`name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`)"
                    StrSQL = StrSQL & " VALUES(@usr,@grp,@branch,@msisdn,@name,@addr,@owner,@city,@zip,@phone"
                    StrSQL = StrSQL & ",@fax,@website,@email,@person,@hp,@dt_born)"
                Else
                    ' Each changed field appends its own assignment, adding a comma only when
                    ' StrSQL already holds one. For example, changing only city and phone yields
                    ' "`city`=@city,`phone`=@phone".
                    If TBoxTNama.Text <> OldStrTNama Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`name`=@name"
                        Else
                            StrSQL = StrSQL & ",`name`=@name"
                        End If
                    End If
                    If TBoxTAlamat.Text <> OldStrTalamat Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`addr`=@addr"
                        Else
                            StrSQL = StrSQL & ",`addr`=@addr"
                        End If
                    End If
                    If TBoxTKota.Text <> OldStrTKota Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`city`=@city"
                        Else
                            StrSQL = StrSQL & ",`city`=@city"
                        End If
                    End If
                    If TBoxTPos.Text <> OldStrTPos Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`zip`=@zip"
                        Else
                            StrSQL = StrSQL & ",`zip`=@zip"
                        End If
                    End If
                    If TBoxTTlp.Text <> OldStrTTlp Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`phone`=@phone"
                        Else
                            StrSQL = StrSQL & ",`phone`=@phone"
                        End If
                    End If
                    If TBoxTFax.Text <> OldStrTFax Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`fax`=@fax"
                        Else
                            StrSQL = StrSQL & ",`fax`=@fax"
                        End If
                    End If
                    If TBoxTWeb.Text <> OldStrTWeb Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`website`=@website"
                        Else
                            StrSQL = StrSQL & ",`website`=@website"
                        End If
                    End If
                    If TBoxTEmail.Text <> OldStrTEmail Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`email`=@email"
                        Else
                            StrSQL = StrSQL & ",`email`=@email"
                        End If
                    End If
                    If TBoxTPerson.Text <> OldStrTPerson Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`person`=@person"
                        Else
                            StrSQL = StrSQL & ",`person`=@person"
                        End If
                    End If
                    If TBoxTHP.Text <> OldStrTHP Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`hp`=@hp"
                        Else
                            StrSQL = StrSQL & ",`hp`=@hp"
                        End If
                    End If
                    ' Dates are compared as yyyyMMdd text, so a change only in time of day does
                    ' not count. The update uses its own @dt_born_upd parameter, which carries
                    ' this string.
                    StrNewValue1 = DTPTBerdiri.Value.Date.ToString("yyyyMMdd")
                    StrNewValue2 = OldDTPTBerdiri.Date.ToString("yyyyMMdd")
                    If StrNewValue1 <> StrNewValue2 Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`dt_born`=@dt_born_upd"
                        Else
                            StrSQL = StrSQL & ",`dt_born`=@dt_born_upd"
                        End If
                    End If
                    If TBoxTPemilik.Text <> OldStrTPemilik Then
                        If StrSQL.Trim = "" Then
                            StrSQL = "`owner`=@owner"
                        Else
                            StrSQL = StrSQL & ",`owner`=@owner"
                        End If
                    End If

                    ' The updating user and group are appended only when at least one real column
                    ' changed. If nothing changed, StrSQL stays empty and no command runs, yet the
                    ' success message still shows and the form is still cleared.
                    If StrSQL.Trim <> "" Then
                        StrSQL = StrSQL & ",`user_update`=@usr,`grpu`=@grp"
                        StrSQL = "UPDATE master_sev_tld SET " & StrSQL & " WHERE `msisdn`=@msisdn and branch=@branch"
                    End If
                End If

                ' Every parameter is bound whichever statement was built, so this one block serves
                ' both INSERT and UPDATE.
                If StrSQL.Trim <> "" Then
                    CmdSQL = New MySqlCommand(StrSQL, CmdDB)
                    CmdSQL.Parameters.AddWithValue("@usr", strusr)
                    CmdSQL.Parameters.AddWithValue("@grp", strgrp)
                    CmdSQL.Parameters.AddWithValue("@branch", strgbra)
                    CmdSQL.Parameters.AddWithValue("@msisdn", TBoxTKode.Text)
                    CmdSQL.Parameters.AddWithValue("@name", TBoxTNama.Text)
                    CmdSQL.Parameters.AddWithValue("@addr", TBoxTAlamat.Text)
                    CmdSQL.Parameters.AddWithValue("@owner", TBoxTPemilik.Text)
                    CmdSQL.Parameters.AddWithValue("@city", TBoxTKota.Text)
                    CmdSQL.Parameters.AddWithValue("@zip", TBoxTPos.Text)
                    CmdSQL.Parameters.AddWithValue("@phone", TBoxTTlp.Text)
                    CmdSQL.Parameters.AddWithValue("@fax", TBoxTFax.Text)
                    CmdSQL.Parameters.AddWithValue("@website", TBoxTWeb.Text)
                    CmdSQL.Parameters.AddWithValue("@email", TBoxTEmail.Text)
                    CmdSQL.Parameters.AddWithValue("@person", TBoxTPerson.Text)
                    CmdSQL.Parameters.AddWithValue("@hp", TBoxTHP.Text)
                    CmdSQL.Parameters.AddWithValue("@dt_born", StrNewValue)
                    CmdSQL.Parameters.AddWithValue("@dt_born_upd", StrNewValue1)
                    CmdSQL.ExecuteNonQuery()
                End If
            End If
            strpes = ""
            If strstat = "D" Then
                ' The name shown is read from the textbox before Pclear empties it.
                MessageBox.Show(TBoxTNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxTNama.Text & " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
            CmdDB.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        CmdDB.Close()
        Me.Cursor = Cursors.Default
        ' Runs after a successful attempt; a failed one keeps the input. It returns the form to
        ' new-record state with save and delete disabled.
        Call Pclear()
    End Sub


End Class
