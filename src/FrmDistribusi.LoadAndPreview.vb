' Loads the branches available to the user's group into a branch picker, loads the company name,
' sizes the form to its MDI parent, and sends the Preview button to one of six report routines.
' Load fills DtBra with the name in column 0 and the code in column 1. Later steps, including
' preselecting the current branch, depend on that column order. The branch picker and its label
' are shown only when the group has more than one branch. A toggle label collapses or expands the
' filter panel and moves the report viewer to match.
Imports MySql.Data.MySqlClient

Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    Private Sub FrmDistribusi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboBra.Focus()
    End Sub
    ''' <summary>
    ''' Repeats the sizing from Load each time the form regains focus: width is capped at 900, so
    ''' under an 800-wide parent the form becomes 800×504.
    ''' </summary>
    Private Sub FrmDistribusi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim Frm As FrmMain = Me.MdiParent
        Dim EkUsr As New NorneMexUser
        EkUsr.F_frmrights(strgrp, "lapisat1")
        If Frm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Frm.Width, 504)
        End If
    End Sub

    Private Sub FrmDistribusi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Frm As FrmMain = Me.MdiParent
        Dim EkUsr As New NorneMexUser
        EkUsr.F_frmrights(strgrp, "lapisat1")
        If Frm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Frm.Width, 504)
        End If

        Dim Col1 As New DataColumn
        Dim Col2 As New DataColumn
        Col1.Caption = "Kode"
        Col2.Caption = "Nama"
        ' Name is added before code, so column 0 is the display name and column 1 the code; the
        ' column widths and the preselection loop below rely on this order.
        DtBra.Columns.Add(Col2)
        DtBra.Columns.Add(Col1)

        Dim Con As New MySqlConnection
        Dim Drd As MySqlDataReader
        Dim kode As String
        Dim nama As String
        Dim nRw As DataRow
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim Njum As Short = 0

        Dim ThnIni As Integer = Now.Year
        Dim ThnLalu As Integer = ThnIni - 1

        Try
            Con.Open()

            '// Branch
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            ' Grouping by branch gives one row per branch, even if the group lists the same branch
            ' more than once.
            myCommand = New MySqlCommand(mySQL, Con)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            Drd = myCommand.ExecuteReader
            While Drd.Read
                kode = IIf(IsDBNull(Drd("branch")), "", Drd("branch"))
                nama = IIf(IsDBNull(Drd("name")), "", Drd("name"))
                nRw = DtBra.NewRow
                nRw(0) = nama
                nRw(1) = kode
                DtBra.Rows.Add(nRw)
                ' Njum counts the rows read, which later decides whether the picker is shown.
                Njum += 1
            End While
            Drd.Close()

            '//Company
            mySQL = "select `name` from `master_company`  where `code`=@com "
            myCommand = New MySqlCommand(mySQL, Con)
            myCommand.Parameters.AddWithValue("@com", stroCom)
            Drd = myCommand.ExecuteReader()
            ' If several rows match, the last one read wins; with no match, strcompany keeps its
            ' earlier value.
            While Drd.Read
                strcompany = IIf(IsDBNull(Drd("name")), "", Drd("name"))
            End While
            Drd.Close()
        Catch ex As Exception
            ' Errors only show a message; the picker is still bound to whatever rows were read
            ' before the failure.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Try whether or not a query failed, so the connection is closed on both
        ' paths.
        Con.Close()
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        For i As Integer = 0 To DtBra.Rows.Count - 1
            ' Matches the user's current branch code against column 1 after trimming both, then
            ' shows that row's name; if no code matches, the text is left unchanged.
            If strgbra.Trim = DtBra.Rows(i)(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i)(0)
                Exit For
            End If
        Next
        ' With zero or one branch there is nothing to choose, so the picker and its label are
        ' hidden.
        If Njum > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Height 30 is the collapsed state; expanding to 122 sets the viewer's top padding to 130
        ' so it starts below the panel, and collapsing sets it back to 44.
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
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' The report type picks the level and the radio buttons pick the PSP or PSVF routine for
        ' it; with neither button checked or an unlisted type, nothing runs.
        Select Case CBoxLaporan.Text.Trim
            Case Is = "Isat to Distributor"
                If Rbtn1.Checked Then : PSP1()
                End If
                If RBtn2.Checked Then : PSVF1()
                End If
            Case Is = "Distributor to Sub Distributor"
                If Rbtn1.Checked Then : PSP2()
                End If
                If RBtn2.Checked Then : PSVF2()
                End If
            Case Is = "Sub Distributor to Outlet"
                If Rbtn1.Checked Then : PSP3()
                End If
                If RBtn2.Checked Then : PSVF3()
                End If
            Case Else
        End Select
    End Sub
End Class
