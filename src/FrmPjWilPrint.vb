' Builds per-customer sales reports for one branch and shows them in the CRptV report viewer.
' Radio buttons choose a grouping level (reps, cluster, sub cluster or area code1) and a
' cluster-type filter, and ptampil refills the checked list with that level's values so the user
' can narrow the report. BtnPreview sends control to one of three builders: PSemua sums invoice
' amounts, PSemua2 sums trdinvfb and trdinvfc line amounts under a sub-choice, and PSemua1 lists
' customers with no invoice lines in the date range. Each builder streams MySQL rows, filters them
' in memory by the ticked values and type buttons, and merges them into one DtPenjualanWil row per
' customer text. The filled dataset is bound to a new report document. Connection settings,
' branch, company and print rights come from shared values in NorneMexMod.
Imports MySql.Data.MySqlClient
Public Class FrmPjWilPrint
    ''' <summary>
    ''' Shared by the Load and GotFocus handlers, which both call F_frmrights with the user group in
    ''' NorneMexMod.strgrp and the key "LapPjlWil"; one instance serves the form for its whole life.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser

    ''' <summary>
    ''' Runs on every activation, including a switch back from another MDI child, so the start date
    ''' picker takes keyboard focus first each time.
    ''' </summary>
    Private Sub FrmPjWilPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTpTglA.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the F_frmrights call made in Load each time the form itself takes focus, so the call
    ''' is not made only once when the form opens.
    ''' </summary>
    Private Sub FrmPjWilPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlWil")
    End Sub
    ''' <summary>
    ''' Order matters: the rights call comes first, then sizing, then ptampil fills the list for
    ''' whichever grouping button is checked at start. The form must be opened as an MDI child of
    ''' FrmMain; with no parent the cast yields Nothing and reading its Width fails.
    ''' </summary>
    Private Sub FrmPjWilPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlWil")
        Dim frmParent As FrmMain = CType(MdiParent, FrmMain)
        ' Width is capped at 922 and height is fixed at 504. A parent 1200 wide gives 922 x 504,
        ' and a parent 800 wide gives 800 x 504, so the form is never wider than its parent.
        If frmParent.Width >= 922 Then
            Me.Size = New Size(922, 504)
        Else
            Me.Size = New Size(frmParent.Width, 504)
        End If
        ptampil()
    End Sub


    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel. Only a height of exactly 30 counts as collapsed, so any other
        ' height is treated as expanded and collapses. The viewer's top dock padding moves with
        ' the panel, 130 above a 122-high panel and 44 above a 30-high one, so the report stays
        ' below it.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refills ChkLBoxWil with the distinct, sorted, non-empty values of the level chosen by RBtnK1
    ''' to RBtnK4. The grouped queries return each value once, so no item is added twice. If none of
    ''' the K buttons is checked, the list stays empty.
    ''' </summary>
    Private Sub ptampil()
        Dim cnb As New MySqlConnection
        Dim EMConn As New NorneMex
        ' F_con's result, built from the server, user, password and database held in NorneMexMod,
        ' replaces the connection created on the line above. It is opened inside the Try and
        ' closed after it, so the close also runs when a query fails.
        cnb = EMConn.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' The list is cleared before the Try, so every tick is lost on each reload, and a failing
        ' query leaves an empty list rather than stale entries.
        ChkLBoxWil.Items.Clear()
        Try
            cnb.Open()
            If RBtnK1.Checked Then
                ' Reps are read without any cluster-type condition. This matches the builders,
                ' which skip their type check when RBtnK1 is checked, and the RBtnK1 handler also
                ' hides the type panel.
                Dim strsql5 As String = "select `reps` from `master_wilayah_cluster` where `branch`=@branch group by `reps` order by `reps`"
                Dim cmd5 As New MySqlCommand(strsql5, cnb)
                cmd5.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim dr5 As MySqlDataReader = cmd5.ExecuteReader
                Dim s5 As String
                While dr5.Read
                    ' A NULL reps value becomes an empty string and is skipped by the next test,
                    ' so a blank entry never appears as a tickable item.
                    s5 = IIf(IsDBNull(dr5.Item("reps")), "", dr5.Item("reps"))
                    If s5 <> "" Then
                        ' Items are added unticked. In the builders an empty set of ticks means
                        ' every value of the level passes, so a freshly loaded list applies no
                        ' filter.
                        ChkLBoxWil.Items.Add(s5, False)
                    End If
                End While
                dr5.Close()
            End If
            If RBtnK2.Checked Then
                Dim strsql5 As String = "select `cluster` from `master_wilayah_cluster` where `branch`=@branch"
                ' RBtnS1, RBtnS2 and RBtnS3 add a jenis_cluster condition of '1', '2' or '3'.
                ' RBtnS4 adds none, so clusters of all types are listed. With RBtnS2 checked, the
                ' SQL reads ... where `branch`=@branch and `jenis_cluster`='2' group by `cluster`
                ' order by `cluster`.
                If RBtnS1.Checked Then
                    strsql5 += " and `jenis_cluster`='1'"
                End If
                If RBtnS2.Checked Then
                    strsql5 += " and `jenis_cluster`='2'"
                End If
                If RBtnS3.Checked Then
                    strsql5 += " and `jenis_cluster`='3'"
                End If
                ' The grouping is appended only after the type clause, because that condition has
                ' to sit in the WHERE part, ahead of the group by.
                strsql5 += " group by `cluster` order by `cluster`"
                Dim cmd5 As New MySqlCommand(strsql5, cnb)
                cmd5.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim dr5 As MySqlDataReader = cmd5.ExecuteReader
                Dim s5 As String
                While dr5.Read
                    s5 = IIf(IsDBNull(dr5.Item("cluster")), "", dr5.Item("cluster"))
                    If s5 <> "" Then
                        ChkLBoxWil.Items.Add(s5, False)
                    End If
                End While
                dr5.Close()
            End If
            If RBtnK3.Checked Then
                ' Same construction as the cluster query, but it groups and sorts on the
                ' subcluster column of the same table.
                Dim strsql5 As String = "select `subcluster` from `master_wilayah_cluster` where `branch`=@branch"
                If RBtnS1.Checked Then
                    strsql5 += " and `jenis_cluster`='1'"
                End If
                If RBtnS2.Checked Then
                    strsql5 += " and `jenis_cluster`='2'"
                End If
                If RBtnS3.Checked Then
                    strsql5 += " and `jenis_cluster`='3'"
                End If
                strsql5 += " group by `subcluster` order by `subcluster`"
                Dim cmd5 As New MySqlCommand(strsql5, cnb)
                cmd5.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim dr5 As MySqlDataReader = cmd5.ExecuteReader
                Dim s5 As String
                While dr5.Read
                    s5 = IIf(IsDBNull(dr5.Item("subcluster")), "", dr5.Item("subcluster"))
                    If s5 <> "" Then
                        ChkLBoxWil.Items.Add(s5, False)
                    End If
                End While
                dr5.Close()
            End If
            If RBtnK4.Checked Then
                ' Area codes come from master_wilayah joined to master_wilayah_cluster on branch
                ' and subcluster, because jenis_cluster is read from the cluster table. Codes
                ' whose subcluster has no cluster row are not listed.
                Dim strsql5 As String = "select a.`code1` from `master_wilayah` a,`master_wilayah_cluster` b where a.`branch`=b.`branch` and a.`subcluster`=b.`subcluster` and a.`branch`=@branch"
                If RBtnS1.Checked Then
                    strsql5 += " and b.`jenis_cluster`='1'"
                End If
                If RBtnS2.Checked Then
                    strsql5 += " and b.`jenis_cluster`='2'"
                End If
                If RBtnS3.Checked Then
                    strsql5 += " and b.`jenis_cluster`='3'"
                End If
                strsql5 += " group by a.`code1` order by a.`code1`"
                ' RBtnS4 replaces the whole joined query with a plain list of every code1 in
                ' master_wilayah, which has no branch condition. The @branch parameter added below
                ' is then not referenced by the SQL text.
                If RBtnS4.Checked Then
                    strsql5 = "select `code1` from `master_wilayah` group by `code1` order by `code1`"
                End If
                Dim cmd5 As New MySqlCommand(strsql5, cnb)
                cmd5.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim dr5 As MySqlDataReader = cmd5.ExecuteReader
                Dim s5 As String
                While dr5.Read
                    s5 = IIf(IsDBNull(dr5.Item("code1")), "", dr5.Item("code1"))
                    If s5 <> "" Then
                        ChkLBoxWil.Items.Add(s5, False)
                    End If
                End While
                dr5.Close()
            End If
        Catch myerror As Exception
            ' A failure shows its message, and the method goes on to the close below. Items added
            ' before the failure stay in the list.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        cnb.Close()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires for the button being unchecked as well as for the one being checked.
    ''' The guard lets only the newly checked button act, so one click leads to one ptampil call,
    ''' not two.
    ''' </summary>
    Private Sub RBtnK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnK1.CheckedChanged
        If RBtnK1.Checked Then
            ' The type panel is hidden because neither ptampil nor the builders use the type
            ' buttons at the reps level.
            GBoxStatus.Visible = False
            ptampil()
        End If
    End Sub

    Private Sub RBtnK2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnK2.CheckedChanged
        If RBtnK2.Checked Then
            ' Cluster lists depend on the type buttons, so the panel is shown again. The sub
            ' cluster and area handlers below do the same for their levels.
            GBoxStatus.Visible = True
            ptampil()
        End If
    End Sub

    Private Sub RBtnK3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnK3.CheckedChanged
        If RBtnK3.Checked Then
            GBoxStatus.Visible = True
            ptampil()
        End If
    End Sub

    Private Sub RBtnK4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnK4.CheckedChanged
        If RBtnK4.Checked Then
            GBoxStatus.Visible = True
            ptampil()
        End If
    End Sub

    ''' <summary>
    ''' A new type choice changes which values ptampil returns for the cluster, sub cluster and area
    ''' levels. At the reps level the reload returns the same list.
    ''' </summary>
    Private Sub RBtnS1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnS1.CheckedChanged
        If RBtnS1.Checked Then
            ptampil()
        End If
    End Sub

    Private Sub RBtnS2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnS2.CheckedChanged
        If RBtnS2.Checked Then
            ptampil()
        End If
    End Sub

    Private Sub RBtnS3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnS3.CheckedChanged
        If RBtnS3.Checked Then
            ptampil()
        End If
    End Sub

    Private Sub RBtnS4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnS4.CheckedChanged
        If RBtnS4.Checked Then
            ptampil()
        End If
    End Sub

    ''' <summary>
    ''' Picks the builder. ChkNDeposit counts only while it is visible, and the L-button handlers
    ''' show it only for RBtnL2, so a tick left over after switching to RBtnL1 or RBtnL3 is ignored.
    ''' PSemua2 runs only for RBtnL2 with one of RBtnLS1 to RBtnLS3 checked. Every other case,
    ''' including RBtnL2 with no LS button checked, goes to PSemua.
    ''' </summary>
    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        If ChkNDeposit.Visible And ChkNDeposit.Checked Then
            PSemua1()
        Else
            If RBtnL2.Checked And (RBtnLS1.Checked Or RBtnLS2.Checked Or RBtnLS3.Checked) Then
                PSemua2()
            Else

                PSemua()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Produces one DtPenjualanWil row per customer, holding the amount chosen by RBtnL1 to RBtnL3
    ''' summed over invoices dated in the range. For RBtnL2 and RBtnL3 it also adds a line count in
    ''' column 7. Company and branch names are read first, then invoices are streamed, filtered and
    ''' merged, and the dataset is bound to a new RPTPjWil shown in CRptV.
    ''' </summary>
    Public Sub PSemua()
        Dim cnr As New MySqlConnection
        Dim CRpt As RPTPjWil
        Dim DsetPrint As DSLapPenjualan
        Dim tgle1, tgla1 As String
        Dim EMConn As New NorneMex
        Dim NorneMexTra1 As New ObteNiaTra
        Me.Cursor = Cursors.WaitCursor
        cnr = EMConn.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        DsetPrint = New DSLapPenjualan
        Dim pricol(2) As DataColumn

        Dim cmd As MySqlCommand
        Dim dr1 As MySqlDataReader

        Dim strsql1, v_promt, strcterian, strlokasi1, strcabang As String

        ' Dates reach SQL as yyyy-MM-dd text and are compared with BETWEEN, which includes both
        ' ends. DTpTglA is the start and DTpTglB the end, so an end before the start returns no
        ' invoices.
        tgla1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        tgle1 = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim kel As Boolean
        Dim strztno, code1, reps, cluster, jenis_cluster, vcst, custnm, subcluster As String
        Dim i As Integer
        Dim vnamapartai, strprinted As String

        Dim drow As DataRow
        Dim ddrow As DataRow
        Dim ddrow1() As DataRow

        ' The key is wilayah plus customer, so Rows.Add rejects a second row with the same pair.
        ' This is why each invoice is first merged into an existing row found by customer before a
        ' new row is made.
        pricol(0) = DsetPrint.Tables("DtPenjualanWil").Columns("wilayah")
        pricol(1) = DsetPrint.Tables("DtPenjualanWil").Columns("customer")
        DsetPrint.Tables("DtPenjualanWil").PrimaryKey = pricol

        Try
            cnr.Open()
            strcterian = ""
            vnamapartai = ""
            Dim strsqlnmcom1 As String = "select `name` from `master_company`  where `code`=@ocom "
            Dim cmdnmcom1 As New MySqlCommand(strsqlnmcom1, cnr)
            cmdnmcom1.Parameters.AddWithValue("@ocom", NorneMexMod.strocom)
            Dim drnmcom1 As MySqlDataReader = cmdnmcom1.ExecuteReader
            ' If several company rows match, the last one read wins; with none, the name stays
            ' empty in the header.
            While drnmcom1.Read
                vnamapartai = IIf(IsDBNull(drnmcom1.Item("name")), "", drnmcom1.Item("name"))
            End While
            drnmcom1.Close()
            strcabang = ""
            ' Reads the branch row whose branch and code both equal the current branch. As above,
            ' the last row read is kept, and no row leaves the branch name empty.
            Dim strsqlnmcom As String = "select name from master_branch where `branch`=@branch and `code`=@branch order by name"
            Dim cmdnmcom As New MySqlCommand(strsqlnmcom, cnr)
            cmdnmcom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim drnmcom As MySqlDataReader = cmdnmcom.ExecuteReader
            While drnmcom.Read
                strcabang = IIf(IsDBNull(drnmcom.Item("name")), "", drnmcom.Item("name"))
            End While
            drnmcom.Close()
            ' Each row is one invoice header (grouped by trno), joined within the branch to its
            ' area, that area's cluster row and its customer. Customers with type_cust '1' are
            ' left out. An invoice with no matching area, cluster or customer row is dropped by
            ' the inner joins. tagihan and tagihan_sev are read per invoice and combined below
            ' according to the RBtnL choice.
            strsql1 = "select distinct a.`trno`,a.`tagihan_sev`,a.`tagihan`,a.`cd_wil`,b.`subcluster`,b.`code1`,c.`reps`,c.`cluster`,c.`jenis_cluster`,a.`cd_cust`,d.`name`,d.`category` from `trhinvfa` a,`master_wilayah` b,`master_wilayah_cluster` c,`master_customer` d where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`cd_wil`=b.`code` and b.`subcluster`=c.`subcluster` and a.`cd_cust`=d.`code` and a.`type_cust`<>'1' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle) group by a.`trno` order by a.`trno`"
            cmd = New MySqlCommand(strsql1, cnr)
            ' CommandTimeout is in seconds, so 100000 lets the query run for about 27.8 hours
            ' before the provider gives up.
            cmd.CommandTimeout = 100000
            cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            cmd.Parameters.AddWithValue("@tgla", tgla1)
            cmd.Parameters.AddWithValue("@tgle", tgle1)
            dr1 = cmd.ExecuteReader
            ' F_formcode("INV") supplies a prefix that is joined to each trno as strztno in the
            ' loops below.
            strlokasi1 = NorneMexTra1.F_formcode("INV")
            If RBtnK1.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER REPS "
            End If
            If RBtnK2.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER CLUSTER "
            End If
            If RBtnK3.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER SUB CLUSTER "
            End If
            If RBtnK4.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER AREA JUAL "
            End If
            DsetPrint.Tables("DtPenjualanWil").Rows.Clear()
            v_promt = ""
            ' Ticked values are joined with ", " for the header, so ticks "A" and "B" give "A, B".
            ' With no ticks the header later shows "All". The first value is assigned rather than
            ' appended, so the text never starts with a comma.
            If ChkLBoxWil.CheckedItems.Count > 0 Then
                For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                    If v_promt.Trim = "" Then
                        v_promt = ChkLBoxWil.CheckedItems.Item(i).ToString
                    Else
                        v_promt &= ", " & ChkLBoxWil.CheckedItems.Item(i).ToString
                    End If
                Next
            End If
            Do While dr1.Read = True
                ' NULL text columns become empty strings, so the comparisons below never meet
                ' DBNull. NULL amounts become 0.
                strztno = strlokasi1 & "." & IIf(IsDBNull(dr1.Item("trno")), "", dr1.Item("trno"))
                code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                vcst = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                Dim tagihan As Decimal = If(IsDBNull(dr1.Item("tagihan")), 0D, dr1.GetDecimal("tagihan"))
                Dim tg_sev As Decimal = If(IsDBNull(dr1.Item("tagihan_sev")), 0D, dr1.GetDecimal("tagihan_sev"))
                ' The customer text is name, " - " and code, such as "ABC - C01", and it is the
                ' merge key for the whole method. Two customers with the same name stay apart
                ' through their codes.
                custnm = custnm & " - " & vcst
                ' kel holds the decision for this invoice. It starts False and becomes True when
                ' the level's field equals a tick, or at once when nothing is ticked. Matching is
                ' of whole values and ignores case, so a tick "East" accepts "EAST" but not "East
                ' 2".
                kel = False
                If RBtnK1.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK2.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK3.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK4.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If

                ' For the cluster, sub cluster and area levels, unless RBtnS4 is checked, an
                ' invoice of type "1", "2" or "3" survives only if the matching type button is
                ' checked. Any other type value, including an empty one, is never removed here.
                ' With RBtnS3 checked, type "2" is dropped and type "" is kept.
                If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                    Select Case jenis_cluster
                        Case "1"
                            If RBtnS1.Checked = False Then
                                kel = False
                            End If
                        Case "2"
                            If RBtnS2.Checked = False Then
                                kel = False
                            End If
                        Case "3"
                            If RBtnS3.Checked = False Then
                                kel = False
                            End If
                    End Select
                End If

                If kel = True Then
                    ' The type code becomes a suffix for the group header text. A value other than
                    ' "1", "2" or "3" is appended unchanged, so an empty type adds nothing.
                    Select Case jenis_cluster
                        Case "1"
                            jenis_cluster = " (Exclusive)"
                        Case "2"
                            jenis_cluster = " (Non Binaan)"
                        Case "3"
                            jenis_cluster = " (Binaan)"
                    End Select
                    ' kel is reused here: reset to False, it now records whether a row for this
                    ' customer already exists.
                    kel = False
                    ' The lookup uses the customer text only. Single quotes are doubled so that a
                    ' name containing an apostrophe still forms a valid filter expression.
                    ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                    ' Only the first match is used, and the amount is added to column 6. RBtnL1
                    ' adds tagihan minus tagihan_sev, RBtnL2 adds tagihan_sev and RBtnL3 adds
                    ' tagihan. With tagihan 500 and tagihan_sev 200, the three choices add 300,
                    ' 200 or 500.
                    For Each ddrow In ddrow1
                        If RBtnL1.Checked = True Then
                            ddrow.Item(6) += tagihan - tg_sev
                        End If
                        If RBtnL2.Checked = True Then
                            ddrow.Item(6) += tg_sev
                        End If
                        If RBtnL3.Checked = True Then
                            ddrow.Item(6) += tagihan
                        End If
                        kel = True
                        Exit For
                    Next
                    If kel = False Then
                        drow = DsetPrint.Tables("DtPenjualanWil").NewRow
                        ' Columns 0 to 3 repeat the header on every row: company, the period as
                        ' "dd-MM-yyyy   s/d   dd-MM-yyyy", title and branch. Column 4, set below,
                        ' is fixed by this customer's first accepted invoice, including that
                        ' invoice's type suffix.
                        drow(0) = vnamapartai
                        drow(1) = DTpTglA.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTpTglB.Value.ToString("dd-MM-yyyy")
                        drow(2) = strcterian
                        drow(3) = strcabang
                       
                        drow(5) = custnm
                        If RBtnL1.Checked = True Then
                            drow(6) = tagihan - tg_sev
                        End If
                        If RBtnL2.Checked = True Then
                            drow(6) = tg_sev
                        End If
                        If RBtnL3.Checked = True Then
                            drow(6) = tagihan
                        End If
                        If RBtnK1.Checked Then
                            drow.Item(4) = "Reps : " & IIf(v_promt.Trim = "", "All", v_promt)
                        End If
                        If RBtnK2.Checked Then
                            drow.Item(4) = "Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK3.Checked Then
                            drow.Item(4) = "Sub Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK4.Checked Then
                            drow.Item(4) = "Area Jual : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        ' A new row is kept only when its first amount is above zero. A customer
                        ' whose first invoice is 0 or negative gets no row from it. A later
                        ' positive invoice creates the row, and after that every invoice is added,
                        ' including negative ones. Amounts 0, 100 and -20 therefore give a row of
                        ' 80.
                        If drow.Item(6) > 0 Then
                            DsetPrint.Tables("DtPenjualanWil").Rows.Add(drow)
                        End If
                    End If
                End If
            Loop
            dr1.Close()
            ' Line counts are gathered only for RBtnL2 and RBtnL3, and only when some row exists.
            ' This query counts trdinvfb lines per invoice but only for invoices with no trdinvfc
            ' line in the branch. The next query does the reverse, so an invoice with lines in
            ' both tables is counted in neither.
            If (RBtnL2.Checked Or RBtnL3.Checked) And DsetPrint.Tables("DtPenjualanWil").Rows.Count > 0 Then
                strsql1 = "select distinct a.`trno`,count(e.`trno`) as jlh,a.`cd_wil`,b.`subcluster`,b.`code1`,c.`reps`,c.`cluster`,c.`jenis_cluster`,a.`cd_cust`,d.`name` from `trhinvfa` a,`trdinvfb` e,`master_wilayah` b,`master_wilayah_cluster` c,`master_customer` d where a.`branch`=e.`branch` and a.`trno`=e.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`cd_wil`=b.`code` and b.`subcluster`=c.`subcluster` and a.`cd_cust`=d.`code` and a.`type_cust`<>'1' AND a.`trno` NOT IN (select f.`trno` from `trdinvfc` f where f.`branch`=@branch) AND  a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle) group by a.`trno` order by a.`trno`"
                cmd = New MySqlCommand(strsql1, cnr)
                cmd.CommandTimeout = 100000
                cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                cmd.Parameters.AddWithValue("@tgla", tgla1)
                cmd.Parameters.AddWithValue("@tgle", tgle1)
                dr1 = cmd.ExecuteReader
                Do While dr1.Read = True
                    strztno = strlokasi1 & "." & IIf(IsDBNull(dr1.Item("trno")), "", dr1.Item("trno"))
                    code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                    reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                    cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                    subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                    jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                    vcst = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                    custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                    Dim tagihan As Integer = IIf(IsDBNull(dr1.GetDecimal("jlh")), 0, dr1.GetDecimal("jlh"))
                    custnm = custnm & " - " & vcst
                    ' The same level and type filter as the amount loop is applied, but without
                    ' the type-suffix step, since this pass only adds to existing rows.
                    kel = False
                    If RBtnK1.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK2.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK3.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK4.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If

                    If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                        Select Case jenis_cluster
                            Case "1"
                                If RBtnS1.Checked = False Then
                                    kel = False
                                End If
                            Case "2"
                                If RBtnS2.Checked = False Then
                                    kel = False
                                End If
                            Case "3"
                                If RBtnS3.Checked = False Then
                                    kel = False
                                End If
                        End Select
                    End If
                    ' Counts go only into rows already created by the amount loop. A customer
                    ' without such a row is skipped and never added. Column 7 grows once per
                    ' invoice by that invoice's line count, so three invoices with 2, 1 and 4
                    ' lines add 7.
                    If kel = True Then
                        ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                        For Each ddrow In ddrow1
                            ddrow.Item(7) += tagihan

                            kel = True
                            Exit For
                        Next
                    End If
                Loop
                dr1.Close()
                ' This pass mirrors the previous query on trdinvfc, keeping only invoices with no
                ' trdinvfb line, so the two passes never count the same invoice twice.
                strsql1 = "select distinct a.`trno`,count(e.`trno`) as jlh,a.`cd_wil`,b.`subcluster`,b.`code1`,c.`reps`,c.`cluster`,c.`jenis_cluster`,a.`cd_cust`,d.`name` from `trhinvfa` a,`trdinvfc` e,`master_wilayah` b,`master_wilayah_cluster` c,`master_customer` d where a.`branch`=e.`branch` and a.`trno`=e.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`cd_wil`=b.`code` and b.`subcluster`=c.`subcluster` and a.`cd_cust`=d.`code` and a.`type_cust`<>'1' AND a.`trno` NOT IN (select f.`trno` from `trdinvfb` f where f.`branch`=@branch) AND  a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle) group by a.`trno` order by a.`trno`"
                cmd = New MySqlCommand(strsql1, cnr)
                cmd.CommandTimeout = 100000
                cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                cmd.Parameters.AddWithValue("@tgla", tgla1)
                cmd.Parameters.AddWithValue("@tgle", tgle1)
                dr1 = cmd.ExecuteReader
                Do While dr1.Read = True
                    strztno = strlokasi1 & "." & IIf(IsDBNull(dr1.Item("trno")), "", dr1.Item("trno"))
                    code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                    reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                    cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                    subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                    jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                    vcst = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                    custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                    Dim tagihan As Integer = IIf(IsDBNull(dr1.GetDecimal("jlh")), 0, dr1.GetDecimal("jlh"))
                    custnm = custnm & " - " & vcst
                    kel = False
                    If RBtnK1.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK2.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK3.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK4.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If

                    If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                        Select Case jenis_cluster
                            Case "1"
                                If RBtnS1.Checked = False Then
                                    kel = False
                                End If
                            Case "2"
                                If RBtnS2.Checked = False Then
                                    kel = False
                                End If
                            Case "3"
                                If RBtnS3.Checked = False Then
                                    kel = False
                                End If
                        End Select
                    End If
                    If kel = True Then
                        ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                        For Each ddrow In ddrow1
                            ddrow.Item(7) += tagihan

                            kel = True
                            Exit For
                        Next
                    End If
                Loop
                dr1.Close()
            End If

        Catch myerror As Exception
            ' A failure shows its message but does not end the method. The connection is still
            ' closed, and the report below is built from the rows gathered so far, which may be
            ' none.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        cnr.Close()
        '======print
        CRpt = New RPTPjWil
        ' The stamp is "Printed by: ", the database user upper-cased and trimmed, then "\", year,
        ' month and day, "\" and hour, minute and second. Right("00" & n, 2) pads each part to two
        ' digits: 7 becomes "007" and then "07".
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        CRpt.SetDataSource(DsetPrint)
        CRpt.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The earlier report document is released before the viewer gets the new one. Disposal is
        ' skipped when the current source is already this report or is not disposable.
        If CRptV.ReportSource IsNot CRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CRpt
        ' Print and export are offered only when NorneMexMod.intPrint is exactly 1. Any other
        ' value hides both buttons, leaving the report view-only.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists branch customers that have at least one master_customer_sev row and appear on no
    ''' trdinvfb or trdinvfc invoice line dated in the range. No amounts are summed; each listed
    ''' customer's msisdn2 values are later appended to its text. It shares the header, filter and
    ''' viewer steps of PSemua but binds to RPTPjWil1.
    ''' </summary>
    Public Sub PSemua1()
        Dim cnr As New MySqlConnection
        Dim CRpt As RPTPjWil1
        Dim DsetPrint As DSLapPenjualan
        Dim tgle1, tgla1 As String
        Dim EMConn As New NorneMex
        Dim NorneMexTra1 As New ObteNiaTra
        Me.Cursor = Cursors.WaitCursor
        cnr = EMConn.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        DsetPrint = New DSLapPenjualan
        Dim pricol(2) As DataColumn

        Dim cmd As MySqlCommand
        Dim dr1 As MySqlDataReader

        Dim strsql1, v_promt, strcterian, strlokasi1, strcabang As String

        tgla1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        tgle1 = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim kel As Boolean
        Dim i As Integer
        Dim vnamapartai, strprinted, code1, reps, cluster, jenis_cluster, vcst, custnm, subcluster As String
        Dim strcdcust1, strcdcust, strcust As String
        Dim drow As DataRow
        Dim ddrow As DataRow
        Dim ddrow1() As DataRow
        pricol(0) = DsetPrint.Tables("DtPenjualanWil").Columns("wilayah")
        pricol(1) = DsetPrint.Tables("DtPenjualanWil").Columns("customer")
        DsetPrint.Tables("DtPenjualanWil").PrimaryKey = pricol

        Try
            cnr.Open()
            strcterian = ""
            vnamapartai = ""
            Dim strsqlnmcom1 As String = "select `name` from `master_company`  where `code`=@ocom "
            Dim cmdnmcom1 As New MySqlCommand(strsqlnmcom1, cnr)
            cmdnmcom1.Parameters.AddWithValue("@ocom", NorneMexMod.strocom)
            Dim drnmcom1 As MySqlDataReader = cmdnmcom1.ExecuteReader
            While drnmcom1.Read
                vnamapartai = IIf(IsDBNull(drnmcom1.Item("name")), "", drnmcom1.Item("name"))
            End While
            drnmcom1.Close()
            strcabang = ""
            Dim strsqlnmcom As String = "select name from master_branch where `branch`=@branch and `code`=@branch order by name"
            Dim cmdnmcom As New MySqlCommand(strsqlnmcom, cnr)
            cmdnmcom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim drnmcom As MySqlDataReader = cmdnmcom.ExecuteReader
            While drnmcom.Read
                strcabang = IIf(IsDBNull(drnmcom.Item("name")), "", drnmcom.Item("name"))
            End While
            drnmcom.Close()
            ' The join to master_customer_sev keeps only customers with at least one row there,
            ' and group by a.code leaves one row per customer even when it has several. Here the
            ' area comes from master_customer.wilayah rather than an invoice's cd_wil, and there
            ' is no type_cust condition.
            strsql1 = "select a.code,a.name,a.wilayah,c.`subcluster`,c.`code1`,d.`reps`,d.`cluster`,d.`jenis_cluster` from master_customer a, master_customer_sev b,`master_wilayah` c,`master_wilayah_cluster` d  where a.branch=b.branch and a.code=b.cd_cust and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`wilayah`=c.`code` and c.`subcluster`=d.`subcluster` and a.branch=@branch "
            ' The two NOT IN lists remove any customer with an invoice in the range that carries
            ' trdinvfb lines or trdinvfc lines. A customer whose invoices in the range have lines
            ' in neither table stays in the list.
            strsql1 += " and a.code not in (select a.`cd_cust` from trhinvfa a, trdinvfb b where a.branch=b.branch and a.trno=b.trno AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle)) "
            strsql1 += " and a.code not in (select a.`cd_cust` from trhinvfa a, trdinvfc b where a.branch=b.branch and a.trno=b.trno AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle)) "
            strsql1 += " group by a.code order by a.code"
            cmd = New MySqlCommand(strsql1, cnr)
            ' The timeout here is 10000 seconds, a tenth of the value the other builders use.
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            cmd.Parameters.AddWithValue("@tgla", tgla1)
            cmd.Parameters.AddWithValue("@tgle", tgle1)
            dr1 = cmd.ExecuteReader
            strlokasi1 = NorneMexTra1.F_formcode("INV")
            If RBtnK1.Checked Then
                strcterian = "LAPORAN PELANGGAN YANG TIDAK PERNAH DEPOSIT PER REPS "
            End If
            If RBtnK2.Checked Then
                strcterian = "LAPORAN PELANGGAN YANG TIDAK PERNAH DEPOSIT PER CLUSTER "
            End If
            If RBtnK3.Checked Then
                strcterian = "LAPORAN PELANGGAN YANG TIDAK PERNAH DEPOSIT PER SUB CLUSTER "
            End If
            If RBtnK4.Checked Then
                strcterian = "LAPORAN PELANGGAN YANG TIDAK PERNAH DEPOSIT PER AREA JUAL "
            End If
            DsetPrint.Tables("DtPenjualanWil").Rows.Clear()
            v_promt = ""
            If ChkLBoxWil.CheckedItems.Count > 0 Then
                For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                    If v_promt.Trim = "" Then
                        v_promt = ChkLBoxWil.CheckedItems.Item(i).ToString
                    Else
                        v_promt &= ", " & ChkLBoxWil.CheckedItems.Item(i).ToString
                    End If
                Next
            End If
            Do While dr1.Read = True
                code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                vcst = IIf(IsDBNull(dr1.Item("code")), "", dr1.Item("code"))
                custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                custnm = custnm & " - " & vcst
                kel = False
                If RBtnK1.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK2.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK3.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK4.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If

                ' This is the same type rule as in PSemua: at the reps level or with RBtnS4
                ' checked, every type passes.
                If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                    Select Case jenis_cluster
                        Case "1"
                            If RBtnS1.Checked = False Then
                                kel = False
                            End If
                        Case "2"
                            If RBtnS2.Checked = False Then
                                kel = False
                            End If
                        Case "3"
                            If RBtnS3.Checked = False Then
                                kel = False
                            End If
                    End Select
                End If

                ' The query returns each code once and the customer text includes the code, so the
                ' Select check below normally finds nothing. It still guards Rows.Add against a
                ' repeated customer text.
                If kel = True Then
                    Select Case jenis_cluster
                        Case "1"
                            jenis_cluster = " (Exclusive)"
                        Case "2"
                            jenis_cluster = " (Non Binaan)"
                        Case "3"
                            jenis_cluster = " (Binaan)"
                    End Select
                    kel = False
                    ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                    For Each ddrow In ddrow1

                        kel = True
                        Exit For
                    Next
                    If kel = False Then
                        drow = DsetPrint.Tables("DtPenjualanWil").NewRow
                        drow(0) = vnamapartai
                        drow(1) = DTpTglA.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTpTglB.Value.ToString("dd-MM-yyyy")
                        drow(2) = strcterian
                        drow(3) = strcabang
                       
                        drow(5) = custnm
                        ' Column 8 receives the bare customer code, and the msisdn2 step below
                        ' finds rows through the cd_cust column. Unlike PSemua there is no amount
                        ' and no greater-than-zero test, so every accepted customer gets a row.
                        drow(8) = vcst
                        If RBtnK1.Checked Then
                            drow.Item(4) = "Reps : " & IIf(v_promt.Trim = "", "All", v_promt)
                        End If
                        If RBtnK2.Checked Then
                            drow.Item(4) = "Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK3.Checked Then
                            drow.Item(4) = "Sub Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK4.Checked Then
                            drow.Item(4) = "Area Jual : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        DsetPrint.Tables("DtPenjualanWil").Rows.Add(drow)
                    End If
                End If
            Loop
            dr1.Close()
            ' Reads every sev number of the branch, with no date filter. Each customer's msisdn2
            ' values are appended to its customer text. The rows come ordered by cd_cust, so each
            ' customer's numbers arrive one after another and are joined into one list.
            strsql1 = "select `cd_cust`,`msisdn2` from master_customer_sev where branch=@branch order by `cd_cust`"
            cmd = New MySqlCommand(strsql1, cnr)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            dr1 = cmd.ExecuteReader
            strcust = ""
            strcdcust = ""
            strcdcust1 = ""
            Do While dr1.Read = True
                strcdcust = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                ' strcdcust1 is the code whose numbers are being collected, and strcust is their
                ' joined text. Rows with an empty cd_cust never set strcdcust1, so their numbers
                ' are carried into the list of the first non-empty code that follows.
                If strcdcust1.Trim = "" Then
                    strcdcust1 = strcdcust
                End If
                ' When the code changes, the finished list is written to the previous customer's
                ' row and collection restarts with the current number. For rows (C1,n1), (C1,n2),
                ' (C2,n3), the very first row also takes the Else path, so C1's text ends in "  (
                ' ;n1;n2)" and, after the loop, C2's text ends in "  ( n3)".
                If strcdcust <> strcdcust1 And strcdcust1.Trim <> "" Then
                    ' Only the first row with that code is changed. Codes that have sev rows but
                    ' no report row, such as customers removed by the filters, are skipped and
                    ' their numbers are dropped.
                    ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("cd_cust='" & strcdcust1.Replace("'", "''") & "'", "cd_cust")
                    For Each ddrow In ddrow1
                        ddrow.Item(5) = ddrow.Item(5) & "  ( " & strcust & ")"
                        Exit For
                    Next
                    strcdcust1 = strcdcust
                    strcust = IIf(IsDBNull(dr1.Item("msisdn2")), "", dr1.Item("msisdn2"))
                Else
                    strcust = strcust & ";" & IIf(IsDBNull(dr1.Item("msisdn2")), "", dr1.Item("msisdn2"))
                End If
            Loop
            dr1.Close()
            ' The last code's list is written here because no later code change triggers it. With
            ' no sev rows at all, strcdcust1 stays empty and nothing is written.
            If strcdcust1.Trim <> "" Then
                ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("cd_cust='" & strcdcust1.Replace("'", "''") & "'", "cd_cust")
                For Each ddrow In ddrow1
                    ddrow.Item(5) = ddrow.Item(5) & "  ( " & strcust & ")"
                    Exit For
                Next
            End If
           
      
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        cnr.Close()
        '======print
        CRpt = New RPTPjWil1
        ' The stamp and viewer handling are the same as in PSemua, but here the RPTPjWil1 layout
        ' receives the dataset.
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        CRpt.SetDataSource(DsetPrint)
        CRpt.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot CRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CRpt
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Serves RBtnL2 with a sub-choice. It sums trdinvfb.bayar and then trdinvfc.tagihan per
    ''' invoice, limited by RBtnLS1 (topup_type 1, 2, 6, 8), RBtnLS2 (topup_type 3, 4) or RBtnLS3
    ''' (customer category 6), and adds both into column 6 of one row per customer. It then counts
    ''' lines into column 7 as PSemua does. Title, header, filters and rendering follow PSemua, with
    ''' a suffix on the title.
    ''' </summary>
    Public Sub PSemua2()
        Dim cnr As New MySqlConnection
        Dim CRpt As RPTPjWil
        Dim DsetPrint As DSLapPenjualan
        Dim tgle1, tgla1 As String
        Dim EMConn As New NorneMex
        Dim NorneMexTra1 As New ObteNiaTra
        Me.Cursor = Cursors.WaitCursor
        cnr = EMConn.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        DsetPrint = New DSLapPenjualan
        Dim pricol(2) As DataColumn

        Dim cmd As MySqlCommand
        Dim dr1 As MySqlDataReader

        Dim strsql1, v_promt, strcterian, strlokasi1, strcabang, strsev As String

        tgla1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        tgle1 = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim kel As Boolean
        Dim strztno, code1, reps, cluster, jenis_cluster, vcst, custnm, subcluster As String
        Dim i As Integer
        Dim vnamapartai, strprinted As String

        Dim drow As DataRow
        Dim ddrow As DataRow
        Dim ddrow1() As DataRow

        pricol(0) = DsetPrint.Tables("DtPenjualanWil").Columns("wilayah")
        pricol(1) = DsetPrint.Tables("DtPenjualanWil").Columns("customer")
        DsetPrint.Tables("DtPenjualanWil").PrimaryKey = pricol

        Try
            cnr.Open()
            strcterian = ""
            vnamapartai = ""
            Dim strsqlnmcom1 As String = "select `name` from `master_company`  where `code`=@ocom "
            Dim cmdnmcom1 As New MySqlCommand(strsqlnmcom1, cnr)
            cmdnmcom1.Parameters.AddWithValue("@ocom", NorneMexMod.strocom)
            Dim drnmcom1 As MySqlDataReader = cmdnmcom1.ExecuteReader
            While drnmcom1.Read
                vnamapartai = IIf(IsDBNull(drnmcom1.Item("name")), "", drnmcom1.Item("name"))
            End While
            drnmcom1.Close()
            strcabang = ""
            Dim strsqlnmcom As String = "select name from master_branch where `branch`=@branch and `code`=@branch order by name"
            Dim cmdnmcom As New MySqlCommand(strsqlnmcom, cnr)
            cmdnmcom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim drnmcom As MySqlDataReader = cmdnmcom.ExecuteReader
            While drnmcom.Read
                strcabang = IIf(IsDBNull(drnmcom.Item("name")), "", drnmcom.Item("name"))
            End While
            drnmcom.Close()
            ' The inner join to trdinvfb leaves out invoices with no such lines. sum(e.bayar)
            ' totals the matching lines of each invoice after the sub-choice condition, so lines
            ' of 100, 50 and 25 give 175.
            strsql1 = "select distinct a.`trno`,sum(e.`bayar`) as `bayar`,a.`cd_wil`,b.`subcluster`,b.`code1`,c.`reps`,c.`cluster`,c.`jenis_cluster`,a.`cd_cust`,d.`name`,d.`category` from `trhinvfa` a,`master_wilayah` b,`master_wilayah_cluster` c,`master_customer` d,`trdinvfb` e where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`trno`=e.`trno` and a.`cd_wil`=b.`code` and b.`subcluster`=c.`subcluster` and a.`cd_cust`=d.`code` and a.`type_cust`<>'1' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle) "
            ' The LS condition is added before the group by, so it limits which lines enter each
            ' invoice's sum; an invoice with no qualifying line does not appear at all.
            If RBtnLS1.Checked Then
                strsql1 += " and e.`topup_type` IN ('1','2','6','8') "
            End If
            If RBtnLS2.Checked Then
                strsql1 += " and e.`topup_type` IN ('3','4') "
            End If
            If RBtnLS3.Checked Then
                strsql1 += " and d.`category`='6'"
            End If
            strsql1 += " group by a.`trno` order by a.`trno`"
            cmd = New MySqlCommand(strsql1, cnr)
            cmd.CommandTimeout = 100000
            cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            cmd.Parameters.AddWithValue("@tgla", tgla1)
            cmd.Parameters.AddWithValue("@tgle", tgle1)
            dr1 = cmd.ExecuteReader
            strlokasi1 = NorneMexTra1.F_formcode("INV")
            strsev = ""
            ' The suffix shows the sub-choice in the printed heading, so the cluster level with
            ' RBtnLS1 reads "LAPORAN TOTAL PENJUALAN PER CLUSTER  / SD". It is set only when
            ' RBtnL2 is checked, which the Preview path always ensures.
            If RBtnL2.Checked Then
                If RBtnLS1.Checked Then
                    strsev = " / SD"
                End If
                If RBtnLS2.Checked Then
                    strsev = " / RS"
                End If
                If RBtnLS3.Checked Then
                    strsev = " / Server"
                End If
            End If
            If RBtnK1.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER REPS "
            End If
            If RBtnK2.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER CLUSTER "
            End If
            If RBtnK3.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER SUB CLUSTER "
            End If
            If RBtnK4.Checked Then
                strcterian = "LAPORAN TOTAL PENJUALAN PER AREA JUAL "
            End If
            strcterian &= strsev
            DsetPrint.Tables("DtPenjualanWil").Rows.Clear()
            v_promt = ""
            If ChkLBoxWil.CheckedItems.Count > 0 Then
                For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                    If v_promt.Trim = "" Then
                        v_promt = ChkLBoxWil.CheckedItems.Item(i).ToString
                    Else
                        v_promt &= ", " & ChkLBoxWil.CheckedItems.Item(i).ToString
                    End If
                Next
            End If
            Do While dr1.Read = True
                strztno = strlokasi1 & "." & IIf(IsDBNull(dr1.Item("trno")), "", dr1.Item("trno"))
                code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                vcst = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                ' The amount is the invoice's summed bayar. NULL gives 0, which fails the
                ' greater-than-zero test when it would start a new row.
                Dim tagihan As Decimal = If(IsDBNull(dr1.Item("bayar")), 0D, dr1.GetDecimal("bayar"))
                custnm = custnm & " - " & vcst
                kel = False
                If RBtnK1.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK2.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK3.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK4.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If

                If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                    Select Case jenis_cluster
                        Case "1"
                            If RBtnS1.Checked = False Then
                                kel = False
                            End If
                        Case "2"
                            If RBtnS2.Checked = False Then
                                kel = False
                            End If
                        Case "3"
                            If RBtnS3.Checked = False Then
                                kel = False
                            End If
                    End Select
                End If

                If kel = True Then
                    Select Case jenis_cluster
                        Case "1"
                            jenis_cluster = " (Exclusive)"
                        Case "2"
                            jenis_cluster = " (Non Binaan)"
                        Case "3"
                            jenis_cluster = " (Binaan)"
                    End Select
                    kel = False
                    ' Both passes merge into the same rows by customer text, so a customer's
                    ' trdinvfb and trdinvfc sums end up in a single column 6 total. There is no
                    ' RBtnL choice here; the summed value is added as it is.
                    ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                    For Each ddrow In ddrow1
                        ddrow.Item(6) += tagihan

                        kel = True
                        Exit For
                    Next
                    If kel = False Then
                        drow = DsetPrint.Tables("DtPenjualanWil").NewRow
                        drow(0) = vnamapartai
                        drow(1) = DTpTglA.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTpTglB.Value.ToString("dd-MM-yyyy")
                        drow(2) = strcterian
                        drow(3) = strcabang
                       
                        drow(5) = custnm

                        drow(6) = tagihan

                        If RBtnK1.Checked Then
                            drow.Item(4) = "Reps : " & IIf(v_promt.Trim = "", "All", v_promt)
                        End If
                        If RBtnK2.Checked Then
                            drow.Item(4) = "Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK3.Checked Then
                            drow.Item(4) = "Sub Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK4.Checked Then
                            drow.Item(4) = "Area Jual : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        ' The greater-than-zero rule is the same as in PSemua: a customer's row
                        ' appears only once an invoice sum above zero arrives, in either pass.
                        If drow.Item(6) > 0 Then
                            DsetPrint.Tables("DtPenjualanWil").Rows.Add(drow)
                        End If
                    End If
                End If
            Loop
            dr1.Close()
            ' The second pass over trdinvfc sums its tagihan under the alias bayar, so the reading
            ' code below stays the same. The LS condition applies to this table's topup_type, or
            ' to the customer category for RBtnLS3.
            strsql1 = "select distinct a.`trno`,sum(e.`tagihan`) as `bayar`,a.`cd_wil`,b.`subcluster`,b.`code1`,c.`reps`,c.`cluster`,c.`jenis_cluster`,a.`cd_cust`,d.`name`,d.`category` from `trhinvfa` a,`master_wilayah` b,`master_wilayah_cluster` c,`master_customer` d,`trdinvfc` e where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`trno`=e.`trno` and a.`cd_wil`=b.`code` and b.`subcluster`=c.`subcluster` and a.`cd_cust`=d.`code` and a.`type_cust`<>'1' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle) "
            If RBtnLS1.Checked Then
                strsql1 += " and e.`topup_type` IN ('1','2','6','8') "
            End If
            If RBtnLS2.Checked Then
                strsql1 += " and e.`topup_type` IN ('3','4') "
            End If
            If RBtnLS3.Checked Then
                strsql1 += " and d.`category`='6'"
            End If
            strsql1 += " group by a.`trno` order by a.`trno`"
            cmd = New MySqlCommand(strsql1, cnr)
            cmd.CommandTimeout = 100000
            cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            cmd.Parameters.AddWithValue("@tgla", tgla1)
            cmd.Parameters.AddWithValue("@tgle", tgle1)
            dr1 = cmd.ExecuteReader
            Do While dr1.Read = True
                strztno = strlokasi1 & "." & IIf(IsDBNull(dr1.Item("trno")), "", dr1.Item("trno"))
                code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                vcst = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                Dim tagihan As Decimal = If(IsDBNull(dr1.Item("bayar")), 0D, dr1.GetDecimal("bayar"))
                custnm = custnm & " - " & vcst
                kel = False
                If RBtnK1.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK2.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK3.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If
                If RBtnK4.Checked Then
                    If ChkLBoxWil.CheckedItems.Count > 0 Then
                        For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                            If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                kel = True
                                Exit For
                            End If
                        Next
                    Else
                        kel = True
                    End If
                End If

                If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                    Select Case jenis_cluster
                        Case "1"
                            If RBtnS1.Checked = False Then
                                kel = False
                            End If
                        Case "2"
                            If RBtnS2.Checked = False Then
                                kel = False
                            End If
                        Case "3"
                            If RBtnS3.Checked = False Then
                                kel = False
                            End If
                    End Select
                End If
                If kel = True Then
                    Select Case jenis_cluster
                        Case "1"
                            jenis_cluster = " (Exclusive)"
                        Case "2"
                            jenis_cluster = " (Non Binaan)"
                        Case "3"
                            jenis_cluster = " (Binaan)"
                    End Select
                    kel = False
                    ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                    For Each ddrow In ddrow1
                        ddrow.Item(6) += tagihan

                        kel = True
                        Exit For
                    Next
                    If kel = False Then
                        drow = DsetPrint.Tables("DtPenjualanWil").NewRow
                        drow(0) = vnamapartai
                        drow(1) = DTpTglA.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTpTglB.Value.ToString("dd-MM-yyyy")
                        drow(2) = strcterian
                        drow(3) = strcabang
                        
                        drow(5) = custnm
                        drow(6) = tagihan

                        If RBtnK1.Checked Then
                            drow.Item(4) = "Reps : " & IIf(v_promt.Trim = "", "All", v_promt)
                        End If
                        If RBtnK2.Checked Then
                            drow.Item(4) = "Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK3.Checked Then
                            drow.Item(4) = "Sub Cluster : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If RBtnK4.Checked Then
                            drow.Item(4) = "Area Jual : " & IIf(v_promt.Trim = "", "All", v_promt) & jenis_cluster
                        End If
                        If drow.Item(6) > 0 Then
                            DsetPrint.Tables("DtPenjualanWil").Rows.Add(drow)
                        End If
                    End If
                End If
            Loop
            dr1.Close()
            ' Counts run whenever rows exist, with no RBtnL test, because this method is reached
            ' only for RBtnL2. The count queries carry no LS condition, so column 7 counts lines
            ' of every topup type for each listed customer.
            If DsetPrint.Tables("DtPenjualanWil").Rows.Count > 0 Then
                strsql1 = "select distinct a.`trno`,count(e.`trno`) as jlh,a.`cd_wil`,b.`subcluster`,b.`code1`,c.`reps`,c.`cluster`,c.`jenis_cluster`,a.`cd_cust`,d.`name` from `trhinvfa` a,`trdinvfb` e,`master_wilayah` b,`master_wilayah_cluster` c,`master_customer` d where a.`branch`=e.`branch` and a.`trno`=e.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`cd_wil`=b.`code` and b.`subcluster`=c.`subcluster` and a.`cd_cust`=d.`code` and a.`type_cust`<>'1' AND a.`trno` NOT IN (select f.`trno` from `trdinvfc` f where f.`branch`=@branch) AND  a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle) group by a.`trno` order by a.`trno`"
                cmd = New MySqlCommand(strsql1, cnr)
                cmd.CommandTimeout = 100000
                cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                cmd.Parameters.AddWithValue("@tgla", tgla1)
                cmd.Parameters.AddWithValue("@tgle", tgle1)
                dr1 = cmd.ExecuteReader
                Do While dr1.Read = True
                    strztno = strlokasi1 & "." & IIf(IsDBNull(dr1.Item("trno")), "", dr1.Item("trno"))
                    code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                    reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                    cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                    subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                    jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                    vcst = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                    custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                    Dim tagihan As Integer = IIf(IsDBNull(dr1.GetDecimal("jlh")), 0, dr1.GetDecimal("jlh"))
                    custnm = custnm & " - " & vcst
                    kel = False
                    If RBtnK1.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK2.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK3.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK4.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If

                    If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                        Select Case jenis_cluster
                            Case "1"
                                If RBtnS1.Checked = False Then
                                    kel = False
                                End If
                            Case "2"
                                If RBtnS2.Checked = False Then
                                    kel = False
                                End If
                            Case "3"
                                If RBtnS3.Checked = False Then
                                    kel = False
                                End If
                        End Select
                    End If
                    If kel = True Then
                        ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                        For Each ddrow In ddrow1
                            ddrow.Item(7) += tagihan

                            kel = True
                            Exit For
                        Next
                    End If
                Loop
                dr1.Close()
                ' This is the reverse pass, as in PSemua: it counts trdinvfc lines only for
                ' invoices that have no trdinvfb line.
                strsql1 = "select distinct a.`trno`,count(e.`trno`) as jlh,a.`cd_wil`,b.`subcluster`,b.`code1`,c.`reps`,c.`cluster`,c.`jenis_cluster`,a.`cd_cust`,d.`name` from `trhinvfa` a,`trdinvfc` e,`master_wilayah` b,`master_wilayah_cluster` c,`master_customer` d where a.`branch`=e.`branch` and a.`trno`=e.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`cd_wil`=b.`code` and b.`subcluster`=c.`subcluster` and a.`cd_cust`=d.`code` and a.`type_cust`<>'1' AND a.`trno` NOT IN (select f.`trno` from `trdinvfb` f where f.`branch`=@branch) AND  a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tgle) group by a.`trno` order by a.`trno`"
                cmd = New MySqlCommand(strsql1, cnr)
                cmd.CommandTimeout = 100000
                cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                cmd.Parameters.AddWithValue("@tgla", tgla1)
                cmd.Parameters.AddWithValue("@tgle", tgle1)
                dr1 = cmd.ExecuteReader
                Do While dr1.Read = True
                    strztno = strlokasi1 & "." & IIf(IsDBNull(dr1.Item("trno")), "", dr1.Item("trno"))
                    code1 = IIf(IsDBNull(dr1.Item("code1")), "", dr1.Item("code1"))
                    reps = IIf(IsDBNull(dr1.Item("reps")), "", dr1.Item("reps"))
                    cluster = IIf(IsDBNull(dr1.Item("cluster")), "", dr1.Item("cluster"))
                    subcluster = IIf(IsDBNull(dr1.Item("subcluster")), "", dr1.Item("subcluster"))
                    jenis_cluster = IIf(IsDBNull(dr1.Item("jenis_cluster")), "", dr1.Item("jenis_cluster"))
                    vcst = IIf(IsDBNull(dr1.Item("cd_cust")), "", dr1.Item("cd_cust"))
                    custnm = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                    Dim tagihan As Integer = IIf(IsDBNull(dr1.GetDecimal("jlh")), 0, dr1.GetDecimal("jlh"))
                    custnm = custnm & " - " & vcst
                    kel = False
                    If RBtnK1.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If reps.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK2.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If cluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK3.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If subcluster.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If
                    If RBtnK4.Checked Then
                        If ChkLBoxWil.CheckedItems.Count > 0 Then
                            For i = 0 To ChkLBoxWil.CheckedItems.Count - 1
                                If code1.ToLower = ChkLBoxWil.CheckedItems.Item(i).ToString.ToLower Then
                                    kel = True
                                    Exit For
                                End If
                            Next
                        Else
                            kel = True
                        End If
                    End If

                    If RBtnK1.Checked = False And kel = True And RBtnS4.Checked = False Then
                        Select Case jenis_cluster
                            Case "1"
                                If RBtnS1.Checked = False Then
                                    kel = False
                                End If
                            Case "2"
                                If RBtnS2.Checked = False Then
                                    kel = False
                                End If
                            Case "3"
                                If RBtnS3.Checked = False Then
                                    kel = False
                                End If
                        End Select
                    End If
                    If kel = True Then
                        ddrow1 = DsetPrint.Tables("DtPenjualanWil").Select("customer='" & custnm.Replace("'", "''") & "'", "customer")
                        For Each ddrow In ddrow1
                            ddrow.Item(7) += tagihan

                            kel = True
                            Exit For
                        Next
                    End If
                Loop
                dr1.Close()
            End If

        Catch myerror As Exception
            ' As in PSemua, an error still leads to a report built from whatever rows were
            ' gathered before it.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        cnr.Close()
        '======print
        CRpt = New RPTPjWil
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        CRpt.SetDataSource(DsetPrint)
        CRpt.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The earlier report is disposed only when it is a different disposable object, and then
        ' the new one is bound.
        If CRptV.ReportSource IsNot CRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CRpt
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' ChkNDeposit and the sub-choice panel GBoxSev belong to RBtnL2 only. Hiding ChkNDeposit here
    ''' makes BtnPreview ignore it, since Preview tests its Visible property before its tick.
    ''' </summary>
    Private Sub RBtnL1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnL1.Click
        ChkNDeposit.Visible = False
        GBoxSev.Visible = False
    End Sub

    ''' <summary>
    ''' Both controls are shown for RBtnL2. These handlers use Click, so they run on clicks and not
    ''' when Checked is set from code.
    ''' </summary>
    Private Sub RBtnL2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnL2.Click
        ChkNDeposit.Visible = True
        GBoxSev.Visible = True
    End Sub

    ''' <summary>
    ''' RBtnL3 sums tagihan, which needs neither ChkNDeposit nor the LS sub-choice, so both are
    ''' hidden as for RBtnL1.
    ''' </summary>
    Private Sub RBtnL3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnL3.Click
        ChkNDeposit.Visible = False
        GBoxSev.Visible = False
    End Sub
End Class
