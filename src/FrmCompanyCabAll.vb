Imports MySql.Data.MySqlClient

''' <summary>
''' Lists the master_branch rows of every branch, where FrmCompanyCab keeps only those of the
''' logged-in branch strgbra.
''' </summary>
Public Class FrmCompanyCabAll
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser

    Private Sub FrmCompanyCabAll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "allcabang")
        Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        If e.Tool.Key = "Exit" Then Me.Close()
    End Sub

    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        Dim dbcon As New MySqlConnection
        dbcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim i As Integer = 0
        DTCab.Rows.Clear()
        Try
            dbcon.Open()
            Dim stritem As String = "SELECT `branch`,`code`,`name`,`jenis`,`manager`,`addr`,`city`,`phone` FROM `master_branch` ORDER BY `branch`,`code`"
            Dim mycommand1 As New MySqlCommand(stritem, dbcon)
            Dim myreader As MySqlDataReader = mycommand1.ExecuteReader
            While myreader.Read
                i = i + 1
                Dim dr As DataRow = DTCab.NewRow
                dr(0) = i
                For c As Integer = 0 To 7
                    dr(c + 1) = IIf(IsDBNull(myreader(c)), "", myreader(c))
                Next
                ' Type codes as FrmCompanyCab shows them: 1 Cabang, 2 Depo, 3 Own Outlet, 4 Island.
                Select Case dr(4).ToString
                    Case "1" : dr(4) = "Cabang"
                    Case "2" : dr(4) = "Depo"
                    Case "3" : dr(4) = "Own Outlet"
                    Case "4" : dr(4) = "Island"
                End Select
                DTCab.Rows.Add(dr)
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        dbcon.Close()
        Me.Cursor = Cursors.Default
    End Sub
End Class
