' Sizes the form from the MDI parent and loads the branches linked to the user's group into the
' branch picker. On load, a parameterized MySQL query fills DtBra with name and code rows, which
' are then bound to CboBra. The row whose code matches strgbra is preselected. The picker and its
' label show only when more than one branch was read. GotFocus repeats the rights call and the
' sizing, while Activated and Enter in the picker both send focus to DtpTgl.
Partial Public Class FrmPjSevWil
    Inherits System.Windows.Forms.Form

    Private Sub FrmPjSevWil_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DtpTgl.Focus()
    End Sub

    Private Sub FrmPjSevWil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim CMain As FrmMain = Me.MdiParent
        Dim UsrRgt As New NorneMexUser
        UsrRgt.F_frmrights(strgrp, "lappjlslter")

        ' Width is capped at 900 and height is fixed: a parent 1200 wide gives 900x504, and one
        ' 760 wide gives 760x504.
        If CMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(CMain.Width, 504)
        End If
    End Sub

    Private Sub FrmPjSevWil_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CMain As FrmMain = Me.MdiParent
        Dim UsrRgt As New NorneMexUser
        UsrRgt.F_frmrights(strgrp, "lappjlslter")

        If CMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(CMain.Width, 504)
        End If

        Dim strSQL As String
        Dim ObjDtRd As MySql.Data.MySqlClient.MySqlDataReader
        Dim ObjCmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim Conn As New MySql.Data.MySqlClient.MySqlConnection
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim IntRs As Int16 = 0
        Dim DT As New DSLapPenjualan

        Dim Kode, Nama As New DataColumn
        Kode.Caption = "Kode"
        Nama.Caption = "Nama"

        ' Nama is added first, so column 0 holds the name and column 1 the code; the reader loop
        ' and the width settings depend on that order.
        DtBra.Columns.Add(Nama)
        DtBra.Columns.Add(Kode)

        Try
            Conn.Open()


            '----------Load Cabang-------------
            strSQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b "
            ' Grouping by branch keeps one row per branch code even if the group is linked to it
            ' more than once.
            strSQL = strSQL & "where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"

            ObjCmd = New MySql.Data.MySqlClient.MySqlCommand(strSQL, Conn)
            ObjCmd.Parameters.AddWithValue("@grp", strgrp)
            ObjDtRd = ObjCmd.ExecuteReader
            Do While ObjDtRd.Read
                Dim row As DataRow = DtBra.NewRow
                ' Null database values are stored as empty strings.
                row(0) = IIf(IsDBNull(ObjDtRd("name")), "", ObjDtRd("name"))
                row(1) = IIf(IsDBNull(ObjDtRd("branch")), "", ObjDtRd("branch"))
                DtBra.Rows.Add(row)
                IntRs = IntRs + 1
            Loop
            ObjDtRd.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Conn.Close()

        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        Dim i As Integer = 0
        For i = 0 To DtBra.Rows.Count - 1
            ' Codes are compared trimmed, and the first match sets the displayed name; with no
            ' match, the text is left unchanged.
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next

        ' IntRs counts the rows read, so with zero or one branch the picker stays hidden.
        If IntRs > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Only a height of exactly 30 counts as collapsed, and the report's top padding changes
        ' with the box height.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 94
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 94
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        ' Releasing Enter in the picker moves focus to the date.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            DtpTgl.Focus()
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
End Class
