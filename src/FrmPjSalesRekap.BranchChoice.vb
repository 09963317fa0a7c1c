' When the branch picker changes, the form reloads its lookup tables from MySQL for the chosen
' branch. It fills sub-branches, suppliers, salesmen and locations, each into its own DataTable in
' code order, all over one connection. Salesmen must load before sales teams, because the team
' pass rewrites each salesman's team column with the team leader's name. The two report-type radio
' buttons only show or hide the second branch picker and its label.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjSalesRekap
    Inherits System.Windows.Forms.Form

    Private Sub CboBra_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CboBra.ValueChanged
        Dim BRA As DataRow
        Dim myConn As New MySqlConnection
        Dim myReader As MySqlDataReader
        Dim cek As String
        myConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' The branch key defaults to the global branch. When CboBra is visible, the DtBra row
        ' whose column 0 equals the picker text supplies its column 1 instead. With no match, the
        ' default stays.
        cek = NorneMexMod.strgbra
        If CboBra.Visible = True Then
            For Each BRA In DtBra.Rows
                If CboBra.Text = BRA(0) Then
                    cek = BRA(1)
                    Exit For
                End If
            Next
        End If
        Try
            myConn.Open()
            'Branch
            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", cek)
            myReader = myCommand.ExecuteReader()
            ' Clearing comes after ExecuteReader, so a query that throws leaves this table's
            ' earlier rows in place.
            DtBra1.Rows.Clear()
            While myReader.Read
                Dim name, code As String
                ' NULL columns become empty strings. DtBra1 holds name in column 0 and code in
                ' column 1, while DtSup and Dtloc put code first.
                name = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                code = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                Dim row As DataRow
                row = DtBra1.NewRow
                row.Item(0) = name
                row.Item(1) = code
                DtBra1.Rows.Add(row)
            End While
            myReader.Close()
            'Supplier
            mySQL = "select `code`, `name` from `master_supplier` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", cek)
            myReader = myCommand.ExecuteReader()
            DtSup.Rows.Clear()
            While myReader.Read
                Dim name, code As String
                name = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                code = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                Dim row As DataRow
                row = DtSup.NewRow
                row.Item(0) = code
                row.Item(1) = name
                DtSup.Rows.Add(row)
            End While
            myReader.Close()
            'SalesMan
            mySQL = "select `code`, `name`,`team` from `master_sales` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", cek)
            myReader = myCommand.ExecuteReader()
            DtSales.Rows.Clear()
            While myReader.Read
                Dim name, code, team As String
                name = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                code = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                team = IIf(IsDBNull(myReader.Item("team")) = True, "", myReader.Item("team"))
                Dim row As DataRow
                row = DtSales.NewRow
                row.Item(0) = name
                row.Item(1) = code
                row.Item(2) = team
                DtSales.Rows.Add(row)
            End While
            myReader.Close()
            ' DtSales is not cleared here, because this pass edits the salesman rows just loaded.
            ' For each team with a non-empty leader, the leader's code is looked up in DtSales
            ' column 1 to get the leader's name.
            mySQL = "select `code`, `name`,`leader` from `master_sales_team` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", cek)
            myReader = myCommand.ExecuteReader()
            While myReader.Read
                Dim code, team As String
                code = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                team = IIf(IsDBNull(myReader.Item("leader")) = True, "", myReader.Item("leader"))
                If team <> "" Then
                    For Each Datasales As DataRow In DtSales.Rows
                        If Datasales.Item(1).ToString.Trim = team.Trim Then
                            ' If the leader code matches no salesman, team keeps the raw leader
                            ' code, and that code is what gets written below.
                            team = Datasales.Item(0)
                            Exit For
                        End If
                    Next
                    For Each Datasales2 As DataRow In DtSales.Rows
                        If Datasales2.Item(2).ToString.Trim = code.Trim Then
                            ' Every salesman whose team code matches gets the leader name. For
                            ' example, team T1 has leader S05, and S05's name is X, so each
                            ' salesman in T1 ends up with X in column 2. A later team whose code
                            ' equals X could then match those rows again.
                            Datasales2.Item(2) = team
                        End If
                    Next
                End If
            End While
            myReader.Close()
            'Lokasi
            mySQL = "select `code`, `name` from `master_location` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", cek)
            myReader = myCommand.ExecuteReader()
            Dtloc.Rows.Clear()
            While myReader.Read
                Dim name, code As String
                name = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                code = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                Dim row As DataRow

                row = Dtloc.NewRow
                row.Item(0) = code
                row.Item(1) = name
                Dtloc.Rows.Add(row)
            End While
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        ' This runs after the Try block whether or not a query failed.
        myConn.Close()
    End Sub

    ''' <summary>
    ''' The first report type hides the second branch picker and its label.
    ''' </summary>
    Private Sub RbtnJenis1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        Label5.Visible = False
        CboBra1.Visible = False
    End Sub

    ''' <summary>
    ''' The second report type shows the second branch picker and its label.
    ''' </summary>
    Private Sub RbtnJenis2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        Label5.Visible = True
        CboBra1.Visible = True
    End Sub
End Class
