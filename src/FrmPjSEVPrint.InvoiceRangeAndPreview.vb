' Loads lookup tables and company details for a report-preview form, checks a start/end invoice
' range typed by the user, and chooses which report routine to run. Isinmcode defines the columns
' of the transaction, sales, sales team, customer, supplier and branch tables. Over one MySQL
' connection it fills them from the master tables, filtering all but master_transaction by
' strgbra. It then sets strcompany and strnmcode and binds CboSales. The two invoice boxes pass
' focus along TBoxInvA, TBoxInvB, BtnPreview, and FTampil1 confirms each number on Enter.
' BtnPreview_Click picks one of four routines from the radio buttons.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the lookup tables and sets strcompany and strnmcode, so it must run before anything
    ''' reads those values or the rows of CboSales.
    ''' </summary>
    Private Sub Isinmcode()
        Dim Cnmcode, cnmadm1, CnmCode1, cnmCode2 As DataColumn
        Dim cnmST, cnmSN As DataColumn
        Dim cnmSup1, cnmadm2 As DataColumn
        Dim cnmCus1, cnmCus2, cnmCus3 As DataColumn
        Dim Cnmnmtrans, CnmNmsales, CNmsalesT As DataColumn

        Cnmcode = New DataColumn : cnmadm1 = New DataColumn : CnmCode1 = New DataColumn
        cnmCode2 = New DataColumn : cnmST = New DataColumn
        cnmSup1 = New DataColumn : cnmadm2 = New DataColumn
        cnmCus1 = New DataColumn : cnmCus2 = New DataColumn : cnmCus3 = New DataColumn
        Cnmnmtrans = New DataColumn : CnmNmsales = New DataColumn : cnmSN = New DataColumn : CNmsalesT = New DataColumn

        ' Only CnmCode1, cnmCus1 and cnmCus3 get a ColumnName; the other columns take DataTable
        ' default names, which is why every table below is filled by column index rather than by
        ' name.
        Cnmcode.Caption = "Kode" : cnmadm1.Caption = "Nama" : CnmCode1.ColumnName = "Kode"
        cnmCode2.Caption = "Nama" : cnmST.Caption = "team"

        ' Column 0 holds the transaction name and column 1 its constanta, the layout the "Invoice"
        ' search after the Try depends on.
        Dttransaction.Columns.Add(cnmadm1)
        Dttransaction.Columns.Add(Cnmcode)

        DtSales.Columns.Add(cnmCode2) : DtSales.Columns.Add(CnmCode1) : DtSales.Columns.Add(cnmST)
        ' "Kode" is the DtSales primary key, so two sales rows with the same code make Rows.Add
        ' throw; control then jumps to the Catch and the remaining queries are skipped.
        Dim PrimaryKey2(0) As DataColumn
        PrimaryKey2(0) = DtSales.Columns("Kode")
        DtSales.PrimaryKey = PrimaryKey2

        DtSup.Columns.Add(cnmSup1) : DtSup.Columns.Add(cnmadm2)
        cnmCus1.ColumnName = "Kode" : cnmCus2.Caption = "Nama" : cnmCus3.Caption = "Category" : cnmCus3.ColumnName = "Category"
        DtCus.Columns.Add(cnmCus1) : DtCus.Columns.Add(cnmCus2) : DtCus.Columns.Add(cnmCus3)
        ' The customer code is likewise a primary key, so a duplicate code stops loading in the
        ' same way.
        Dim PrimaryKey1(0) As DataColumn
        PrimaryKey1(0) = DtCus.Columns("Kode")
        DtCus.PrimaryKey = PrimaryKey1

        Cnmnmtrans.Caption = "Kode" : CnmNmsales.Caption = "Nama"
        DtBra.Columns.Add(Cnmnmtrans)
        DtBra.Columns.Add(CnmNmsales)

        cnmSN.Caption = "Kode" : CNmsalesT.Caption = "Nama"
        DtSalesT.Columns.Add(CNmsalesT) : DtSalesT.Columns.Add(cnmSN)
        DsLapPj.Tables.Add(Dttransaction)
        Dim cn As New MySqlConnection
        ' One connection serves all seven queries; it is closed after the Try whether or not an
        ' error occurred.
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            cn.Open()
            ' The code column only orders the rows; each row keeps just the name and the
            ' constanta.
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, cn)
            Dim MyReader55 As MySqlDataReader = myCommand.ExecuteReader()
            Dim stcode, Stnm As String
            Dim drw3 As DataRow
            Do While MyReader55.Read
                drw3 = Dttransaction.NewRow()
                ' NULL fields become empty strings, so every cell holds text.
                drw3.Item(0) = IIf(IsDBNull(MyReader55("name")) = True, "", MyReader55("name"))
                drw3.Item(1) = IIf(IsDBNull(MyReader55("constanta")) = True, "", MyReader55("constanta"))
                Dttransaction.Rows.Add(drw3)
            Loop
            MyReader55.Close()

            ' Values are stored in the order the DtSales columns were added: name in 0, code (the
            ' key) in 1, team in 2.
            mySQL = "select name, code,team from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader55 = myCommand.ExecuteReader()
            Do While MyReader55.Read
                drw3 = DtSales.NewRow()
                drw3.Item(0) = IIf(IsDBNull(MyReader55("name")) = True, "", MyReader55("name"))
                drw3.Item(1) = IIf(IsDBNull(MyReader55("code")) = True, "", MyReader55("code"))

                drw3.Item(2) = IIf(IsDBNull(MyReader55("team")) = True, "", MyReader55("team"))
                DtSales.Rows.Add(drw3)
            Loop
            MyReader55.Close()
            mySQL = "select name, code from master_sales_team where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader55 = myCommand.ExecuteReader()
            Do While MyReader55.Read
                drw3 = DtSalesT.NewRow()
                drw3.Item(0) = IIf(IsDBNull(MyReader55("name")) = True, "", MyReader55("name"))
                drw3.Item(1) = IIf(IsDBNull(MyReader55("code")) = True, "", MyReader55("code"))
                DtSalesT.Rows.Add(drw3)
            Loop
            MyReader55.Close()

            mySQL = "select name, code,sales,category from master_customer where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader55 = myCommand.ExecuteReader()
            Do While MyReader55.Read
                drw3 = DtCus.NewRow()
                ' Code goes to column 0, the key column; the selected sales field is not stored.
                drw3.Item(0) = IIf(IsDBNull(MyReader55("code")) = True, "", MyReader55("code"))
                drw3.Item(1) = IIf(IsDBNull(MyReader55("name")) = True, "", MyReader55("name"))
                drw3.Item(2) = IIf(IsDBNull(MyReader55("category")) = True, "", MyReader55("category"))

                DtCus.Rows.Add(drw3)
            Loop
            MyReader55.Close()
            mySQL = "select name, code from master_supplier where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader55 = myCommand.ExecuteReader()
            Do While MyReader55.Read

                drw3 = DtSup.NewRow()
                drw3.Item(0) = IIf(IsDBNull(MyReader55("code")) = True, "", MyReader55("code"))
                drw3.Item(1) = IIf(IsDBNull(MyReader55("name")) = True, "", MyReader55("name"))

                DtSup.Rows.Add(drw3)
            Loop
            MyReader55.Close()

            mySQL = "select name, code from master_branch where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader55 = myCommand.ExecuteReader()
            Do While MyReader55.Read
                stcode = IIf(IsDBNull(MyReader55("code")) = True, "", MyReader55("code"))
                Stnm = IIf(IsDBNull(MyReader55("name")) = True, "", MyReader55("name"))
                Dim drw As DataRow
                drw = DtBra.NewRow
                drw.Item(0) = stcode
                drw.Item(1) = Stnm
                DtBra.Rows.Add(drw)
            Loop
            MyReader55.Close()

            ' If several rows matched, the loop would leave the last name in strcompany; if none
            ' match, strcompany keeps its earlier value.
            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@code", strocom)
            MyReader55 = myCommand.ExecuteReader()
            Do While MyReader55.Read
                strcompany = IIf(IsDBNull(MyReader55("name")) = True, "", MyReader55("name"))
            Loop
            MyReader55.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        cn.Close()

        ' Takes the constanta of the first row named exactly "Invoice" as strnmcode; if no such
        ' row exists, strnmcode is left unchanged.
        For i As Integer = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(i).Item(0) = "Invoice" Then
                strnmcode = Dttransaction.Rows(i).Item(1)
                Exit For
            End If
        Next
        ' The sales table is bound after loading; band column 0 is the name and column 1 the code,
        ' sized 210 and 80.
        CboSales.DataSource = DtSales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 210
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 80

    End Sub
    ''' <summary>
    ''' Toggles the filter panel. At height 30 it expands to 122 and pushes CRptV down with top
    ''' padding 130. Any other height collapses it to 30 with padding 44, so the viewer never sits
    ''' under the panel.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If

    End Sub
    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F1 and Enter are checked separately. On Enter a blank box simply moves focus on. A number
    ''' confirmed by FTampil1 is also copied into TBoxInvB, so by default the range is that single
    ''' invoice.
    ''' </summary>
    Private Sub TBoxInvA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)

        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvA.Text.Trim <> "" Then
                If FTampil1(TBoxInvA.Text) = False Then
                    ' An unknown number is flagged, cleared and refocused, and focus stays here
                    ' instead of moving to TBoxInvB.
                    ErrProv.SetError(TBoxInvA, "No. Invoice tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    TBoxInvB.Text = TBoxInvA.Text
                End If
            End If
            TBoxInvB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right-click opens the same browser as F1; the number it returns is not checked until Enter
    ''' is pressed.
    ''' </summary>
    Private Sub TBoxInvA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        End If
    End Sub
    ''' <summary>
    ''' Counts trhinvfa rows for the current branch and the given number; a count of 1 returns True
    ''' and 0 returns False. A database error shows a message and leaves cnt at 0, so callers treat
    ''' it as not found. The wait cursor is shown for the duration of the query.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim cn As New MySqlConnection
        Dim myreader As MySqlDataReader
        Dim strsql As String
        Dim cnt As Integer

        cnt = 0
        FTampil1 = False
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strsql = "select count(`trno`) as jlh from trhinvfa where `branch`=@branch and `trno` =@trno"
        Try
            cn.Open()

            Dim mycommand As New MySqlCommand(strsql, cn)
            mycommand.Parameters.AddWithValue("@branch", strgbra)
            mycommand.Parameters.AddWithValue("@trno", strpono)

            myreader = mycommand.ExecuteReader()
            While myreader.Read
                ' NULL is mapped to 0, so cnt always ends up as a number.
                cnt = IIf(IsDBNull(myreader.Item("jlh")) = True, 0, myreader.Item("jlh"))
            End While
            myreader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        cn.Close()
        If cnt > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function
    ''' <summary>
    ''' Same check as TBoxInvA, but a valid number is not copied anywhere; a valid or blank entry
    ''' sends focus to BtnPreview.
    ''' </summary>
    Private Sub TBoxInvB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvB.Text.Trim <> "" Then
                If FTampil1(TBoxInvB.Text) = False Then
                    ErrProv.SetError(TBoxInvB, "No. Invoice tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Right-click fills the end of the range from the browser, again without checking it.
    ''' </summary>
    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
    End Sub

    ''' <summary>
    ''' The two report-type buttons are tested independently: RBtnJns1 runs P_sderekap or Cabang and
    ''' RBtnJns2 runs P_sderekapUnit or CabangUnit, chosen by RBSDeRekap. If neither is checked, no
    ''' report is produced.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        If RBtnJns1.Checked = True Then
            If RBSDeRekap.Checked = True Then
                P_sderekap()
            Else
                Cabang()
            End If
        End If
        If RBtnJns2.Checked = True Then
            If RBSDeRekap.Checked = True Then
                P_sderekapUnit()
            Else
                CabangUnit()
            End If
        End If

    End Sub


End Class
