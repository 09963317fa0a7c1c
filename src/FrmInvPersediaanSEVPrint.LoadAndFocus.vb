' Fills the lookup tables behind an inventory report form when it loads, and sizes and focuses the
' form. The Load handler adds columns to form-level DataTables, fills them from MySQL for the
' current branch and group, binds three of them to combo boxes, then preselects the user's branch
' and the accounting period that covers today. The GotFocus handler repeats the rights check and
' the sizing on each focus. The Activated handler puts the cursor in the first date picker.
' MdiParent must be a FrmMain, or the sizing code has no parent width to read.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    Private Sub FrmInvPersediaanSEVPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on each activation, so returning to this MDI child always puts input back in the
        ' start-date picker.
        DTPTgl1.Focus()
    End Sub
    Private Sub FrmInvPersediaanSEVPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim MDIParentFrm As FrmMain = MdiParent
        Dim EMrights As New NorneMexUser
        ' Repeats the rights and size steps from Load, so a change in the parent's width is
        ' applied again when the form regains focus.
        EMrights.F_frmrights(strgrp, "lapinvpersediaansev")
        ' Width is capped at 900 and height fixed at 504: a 1200-wide parent gives 900x504, an
        ' 800-wide parent gives 800x504.
        If MDIParentFrm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIParentFrm.Width, 504)
        End If
    End Sub
    Private Sub FrmInvPersediaanSEVPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MDIParentFrm As FrmMain = MdiParent
        Dim EMrights As New NorneMexUser
        EMrights.F_frmrights(strgrp, "lapinvpersediaansev")
        If MDIParentFrm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIParentFrm.Width, 504)
        End If
        ' Columns without a ColumnName get default names from the DataTable when added, so the
        ' period, branch and SEV tables are reached by position below; the customer, sales,
        ' supplier and second branch tables use named "kode"/"name" columns.
        Dim DtBranch As New DataColumn
        Dim Dtsupply As New DataColumn
        Dim Dtcategory As New DataColumn
        Dim dtwarehouse As New DataColumn
        Dim DtName As New DataColumn
        Dim DtMonthPeriod As New DataColumn
        Dim DtDatefrom As New DataColumn
        Dim DtDateTo As New DataColumn
        Dim Dtcode As New DataColumn
        Dim DtName_Customer As New DataColumn
        Dim DtMsisdn_Customer As New DataColumn
        Dim Dtname_Product As New DataColumn
        Dim DtMsisdn_sev As New DataColumn
        Dim DtName_sev As New DataColumn
        Dim DtUse As New DataColumn
        Dim Dtpulsa As New DataColumn
        Dim DtName_sde As New DataColumn
        Dim DtMsisdn_sde As New DataColumn
        Dim DtCustCode As New DataColumn
        Dim DtCustName As New DataColumn
        Dim DtSlsCode As New DataColumn
        Dim DtSlsName As New DataColumn
        Dim DtSupCode As New DataColumn
        Dim DtSupName As New DataColumn
        Dim DtBra1Code As New DataColumn
        Dim DtBra1Name As New DataColumn


        DtBranch.Caption = "Kode"
        DtName.Caption = "Nama"

        DtMonthPeriod.Caption = "Bulan"
        DtDatefrom.Caption = "Dari Tgl"
        DtDatefrom.DataType = System.Type.GetType("System.DateTime")
        DtDateTo.Caption = "S/d Tgl"
        DtDateTo.DataType = System.Type.GetType("System.DateTime")
        Dtcode.Caption = "Kode"

        DtMsisdn_Customer.Caption = "Msisdn"
        DtName_Customer.Caption = "name"
        Dtname_Product.Caption = "harga"

        DtMsisdn_sev.Caption = "Msisdn"
        DtName_sev.Caption = "name"
        DtUse.Caption = "rp"
        DtUse.DataType = System.Type.GetType("System.Decimal")
        Dtpulsa.Caption = "pulsa"
        Dtpulsa.DataType = System.Type.GetType("System.Decimal")
        DtName_sde.Caption = "Nama"
        DtMsisdn_sde.Caption = "Msisdn"

        DtCustCode.Caption = "kode"
        DtCustCode.ColumnName = "kode"
        DtCustName.Caption = "name"
        DtCustName.ColumnName = "name"
        DtSlsCode.Caption = "kode"
        DtSlsCode.ColumnName = "kode"
        DtSlsName.Caption = "name"
        DtSlsName.ColumnName = "name"
        DtSupCode.Caption = "kode"
        DtSupCode.ColumnName = "kode"
        DtSupName.Caption = "name"
        DtSupName.ColumnName = "name"
        DtBra1Code.Caption = "kode"
        DtBra1Code.ColumnName = "kode"
        DtBra1Name.Caption = "name"
        DtBra1Name.ColumnName = "name"

        ' Name is added before code, so DtBra rows are (name, code); the branch preselection
        ' further down reads Item(0) as the display text and Item(1) as the code.
        DtBra.Columns.Add(DtName)
        DtBra.Columns.Add(DtBranch)
        DtPeriod.Columns.Add(DtMonthPeriod)
        DtPeriod.Columns.Add(DtDatefrom)
        DtPeriod.Columns.Add(DtDateTo)
        ' The fourth period column keeps the plain month number, which is hidden in the combo and
        ' matched against today's month.
        DtPeriod.Columns.Add(Dtcode)
        DtSev.Columns.Add(DtMsisdn_Customer)
        DtSev.Columns.Add(DtName_Customer)
        DtSev.Columns.Add(Dtname_Product)
        DtSev1.Columns.Add(DtMsisdn_sev)
        DtSev1.Columns.Add(DtName_sev)
        DtSev1.Columns.Add(DtUse)
        DtSev1.Columns.Add(Dtpulsa)
        DtSde.Columns.Add(DtName_sde)
        DtSde.Columns.Add(DtMsisdn_sde)
        ' DtSev, DtSev1, DtCust, dtsls, dtsup and dtbra1 get columns or rows here but are not
        ' bound to any control in this handler.
        DtCust.Columns.Add(DtCustCode)
        DtCust.Columns.Add(DtCustName)
        dtsls.Columns.Add(DtSlsCode)
        dtsls.Columns.Add(DtSlsName)
        dtsup.Columns.Add(DtSupCode)
        dtsup.Columns.Add(DtSupName)
        dtbra1.Columns.Add(DtBra1Code)
        dtbra1.Columns.Add(DtBra1Name)
        Dim Cn As New MySqlConnection
        Cn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim yrhth As Integer
        Dim yrkeamp As Integer
        ' Counts the branches the user's group may open; the total decides whether the branch
        ' picker is shown at the end.
        Dim qty As Int16 = 0
        yrhth = Now.Year
        yrkeamp = yrhth - 1
        Dim DS As New DSLapInventory
        Try
            Cn.Open()

            ' Only periods of this year and the previous one are loaded, ordered by year and
            ' month, so a period early in the year can still reach back into last year's months.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=" & yrhth & " or year=" & yrkeamp & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim MyReader As MySqlDataReader = myCommand.ExecuteReader
            While MyReader.Read
                Dim Bln As Integer = IIf(IsDBNull(MyReader.GetInt16("month")), 0, MyReader.GetInt16("month"))
                Dim thn As Integer = IIf(IsDBNull(MyReader.GetInt16("year")), 0, MyReader.GetInt16("year"))
                Dim DTR As DataRow = DtPeriod.NewRow
                ' Month names sit in fixed 9-character slots, and the start position is
                ' 9*(month-1)+1. For month 3 it is 19, giving "Maret    " and a row text such as
                ' "2024  Maret    ". The first four characters are read back as the year below. A
                ' month outside 1 to 12 gives no valid slot.
                DTR(0) = thn & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (Bln - 1) + 1, 9)
                DTR(1) = MyReader.GetDateTime("date_from")
                DTR(2) = MyReader.GetDateTime("date_to")
                DTR(3) = Bln
                DtPeriod.Rows.Add(DTR)
            End While
            MyReader.Close()

            ' Grouping by branch keeps one row per branch even when the group is linked to it more
            ' than once.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@group", strgrp)
            MyReader = myCommand.ExecuteReader()
            Dim Kd, Nm As String
            While MyReader.Read
                Kd = IIf(IsDBNull(MyReader.Item("branch")), "", MyReader.Item("branch"))
                Nm = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                Dim DTR As DataRow = DtBra.NewRow
                DTR(0) = Nm
                DTR(1) = Kd
                DtBra.Rows.Add(DTR)
                qty += 1
            End While
            MyReader.Close()

            ' Only rows with jenis '1' for the current branch go into the SDE picker, listed by
            ' name.
            mySQL = "select `name`, `msisdn` from `master_sev_sd` where `jenis`='1' and `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                Kd = IIf(IsDBNull(MyReader.Item("msisdn")), "", MyReader.Item("msisdn"))
                Nm = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                Dim DTR As DataRow = DtSde.NewRow
                DTR(0) = Nm
                DTR(1) = Kd
                DtSde.Rows.Add(DTR)
            End While
            MyReader.Close()

            'tambahan
            mySQL = "select `name`, `code` from `master_customer` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                Kd = IIf(IsDBNull(MyReader.Item("code")), "", MyReader.Item("code"))
                Nm = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                Dim DTR As DataRow = DtCust.NewRow
                DTR(0) = Kd
                DTR(1) = Nm
                DtCust.Rows.Add(DTR)
            End While
            MyReader.Close()

            mySQL = "select `name`, `code` from `master_branch` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                Kd = IIf(IsDBNull(MyReader.Item("code")), "", MyReader.Item("code"))
                Nm = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                Dim DTR As DataRow = dtbra1.NewRow
                DTR(0) = Kd
                DTR(1) = Nm
                dtbra1.Rows.Add(DTR)
            End While
            MyReader.Close()

            mySQL = "select `name`, `code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                Kd = IIf(IsDBNull(MyReader.Item("code")), "", MyReader.Item("code"))
                Nm = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                Dim DTR As DataRow = dtsup.NewRow
                DTR(0) = Kd
                DTR(1) = Nm
                dtsup.Rows.Add(DTR)
            End While
            MyReader.Close()

            mySQL = "select `name`, `code` from `master_sales` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                Kd = IIf(IsDBNull(MyReader.Item("code")), "", MyReader.Item("code"))
                Nm = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                Dim DTR As DataRow = dtsls.NewRow
                DTR(0) = Kd
                DTR(1) = Nm
                dtsls.Rows.Add(DTR)
            End While
            MyReader.Close()

            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@code", strocom)
            MyReader = myCommand.ExecuteReader()
            ' If more than one company row matches, the last one read is the one left in
            ' strcompany.
            While MyReader.Read
                strcompany = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
            End While
            MyReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after the Try, so the connection is closed whether or not a query failed.
        Cn.Close()

        CboBra.DataSource = DtBra
        ' Column widths are set by position, following the (name, code) order used to fill DtBra.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True

        CBoSDe.DataSource = DtSde
        CBoSDe.DisplayLayout.Bands(0).Columns(0).Width = 150
        CBoSDe.DisplayLayout.Bands(0).Columns(1).Width = 100

        Dim i As Integer
        For i = 0 To DtBra.Rows.Count - 1
            ' Codes are trimmed on both sides before comparing. If the login branch is not in the
            ' list, the combo keeps its default text.
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        For i = 0 To DtPeriod.Rows.Count - 1
            ' A period matches when its hidden month number equals today's month and the year at
            ' the start of its label equals today's year. When nothing matches, the date pickers
            ' keep their designer values.
            If Now.Month = DtPeriod.Rows(i).Item(3) And
                Now.Year = CDbl(Strings.Left(DtPeriod.Rows(i).Item(0), 4)) Then
                CboPeriod.Text = CStr(DtPeriod.Rows(i).Item(0))
                DTPTgl1.Value = CDate(DtPeriod.Rows(i).Item(1))
                DTPTgl2.Value = CDate(DtPeriod.Rows(i).Item(2))
                Exit For
            End If
        Next
        ' With one branch or none there is nothing to choose, so the picker and its label are
        ' hidden and the report runs for the login branch.
        If qty > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub

End Class
