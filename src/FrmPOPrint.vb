' Shows a purchase-order report for a range of PO numbers typed into two boxes. Each box accepts a
' number, or picks one through FrmPO.FBrw on right-click or F1. Enter checks that the number
' exists through FTampil1 before focus moves on. BtnPreview_Click reads the company header from
' master_company and joins the PO header, detail, supplier, branch and product tables. It copies
' each joined row into table 1 of a new DSPOS dataset and binds that dataset to a new RptFrmPO in
' the CRptV viewer. The previous report is disposed when a new one replaces it, and the last one
' is disposed when the form closes.
Imports MySql.Data.MySqlClient

Public Class FrmPOPrint
    ''' <summary>
    ''' Supplies the MySqlConnection used by FTampil1 and BtnPreview_Click, through F_con and the
    ''' shared server, user, password and database values.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    ''' <summary>
    ''' strpes is the error text shown next to the first box when the range is reversed. strcons is
    ''' the prefix joined with "." in front of every printed PO number. Both are public so the
    ''' opener can set them before the form is shown.
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' A value of 1 shows the viewer's print and export buttons after a preview; any other value,
    ''' including the default 0, hides them.
    ''' </summary>
    Public intfprint As Integer
    Private Sub FrmPOPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, not only the first, so returning to this MDI child puts the
        ' cursor back in the first PO box.
        TBoxPONo1.Focus()
    End Sub

    Private Sub FrmPOPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'size form
        With CType(Me.MdiParent, FrmMain)
            ' Width is capped at 900 and height is fixed at 504. A 1024-wide parent gives 900x504,
            ' and an 800-wide parent gives 800x504.
            If .Width >= 900 Then
                Me.Size = New Size(900, 504)
            Else
                Me.Size = New Size(.Width, 504)
            End If
        End With

        TTips.SetToolTip(TBoxPONo1, "<INPUT NO. PO> untuk panggil PO yang sudah ada" & vbCrLf & _
                                         "<RightMouse> OR <F1> Daftar No. PO ")
        TTips.SetToolTip(TBoxPONo2, "<INPUT NO. PO> untuk panggil PO yang sudah ada" & vbCrLf & _
                                         "<RightMouse> OR <F1> Daftar No. PO ")
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter box between collapsed (height 30) and expanded (height 122). The
        ' viewer's top padding changes with it (44 or 130), so the report stays just below the box
        ' in both states.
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

    Private Sub TBoxPONo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxPONo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The box takes whatever FBrw returns, with the current text passed in as the starting
            ' value.
            TBoxPONo1.Text = FrmPO.FBrw("trno", TBoxPONo1.Text)
        End If
    End Sub

    Private Sub TBoxPONo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPONo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxPONo1.Text = FrmPO.FBrw("trno", TBoxPONo1.Text)
        End If
        ' Enter with a blank box skips the lookup and just moves focus on. A number that is not
        ' found is cleared, flagged and keeps focus. A number that is found is copied into the
        ' second box, so a single Enter sets up a one-PO range.
        If e.KeyCode = Keys.Enter Then
            If TBoxPONo1.Text.Trim <> "" Then
                If Not FTampil1(TBoxPONo1.Text) Then
                    ErrProv.SetError(TBoxPONo1, "No. PO tidak ketemu")
                    TBoxPONo1.Text = ""
                    TBoxPONo1.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxPONo1, "")
                    TBoxPONo2.Text = TBoxPONo1.Text
                End If
            End If
            TBoxPONo2.Focus()
        End If
    End Sub

    Private Sub TBoxPONo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxPONo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxPONo2.Text = FrmPO.FBrw("trno", TBoxPONo2.Text)
        End If
    End Sub

    Private Sub TBoxPONo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPONo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxPONo2.Text = FrmPO.FBrw("trno", TBoxPONo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxPONo2.Text.Trim <> "" Then
                ' Same check as the first box, but it does not touch the first box. A valid number
                ' sends focus to the preview button.
                If Not FTampil1(TBoxPONo2.Text) Then
                    ErrProv.SetError(TBoxPONo2, "No. PO tidak ketemu")
                    TBoxPONo2.Text = ""
                    TBoxPONo2.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxPONo2, "")
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when trhpofa holds at least one row with this trno in the current branch
    ''' (strgbra). If the query fails, the error is shown and intcek stays 0, so the result is False
    ''' as if the PO did not exist.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Dim Dbcokpt As MySqlDataReader
        Dim StrSQLQuery1 As String = ""
        Dim intcek As Integer = 0
        FTampil1 = False
        Me.Cursor = Cursors.WaitCursor
        Dim dbkoneksi As New MySqlConnection
        dbkoneksi = CType(NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain), MySqlConnection)
        Dim strsql As String = "select count(`trno`) as jlh from trhpofa where `branch`=@branch and `trno` =@trno"

        Try
            dbkoneksi.Open()
            Dim dbcommand As New MySqlCommand(strsql, dbkoneksi)
            dbcommand.Parameters.AddWithValue("@branch", strgbra)
            dbcommand.Parameters.AddWithValue("@trno", strpono)
            Dbcokpt = dbcommand.ExecuteReader
            While (Dbcokpt.Read())
                intcek = IIf(IsDBNull(Dbcokpt!jlh), 0, Dbcokpt!jlh)
            End While
            Dbcokpt.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Closed after the Try so the connection is released on both the success and the error
        ' path. The wait cursor is reset below either way.
        dbkoneksi.Close()

        If intcek > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub FrmPOPrint_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the last report shown, because nothing else releases it once the form is gone.
        If TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Compares the two PO numbers as numbers. A blank
        ' second box with a filled first box is always rejected. With both boxes blank the check
        ' passes and every PO in the branch is loaded.
        If Val(TBoxPONo2.Text.Trim) < Val(TBoxPONo1.Text) Then
            ' strpes must be set by the caller, otherwise the error provider gets an empty message
            ' and shows nothing.
            ErrProv.SetError(TBoxPONo1, strpes)
            TBoxPONo1.Focus()
            Exit Sub
        End If

        Dim dbcon1 As New MySqlConnection
        Dim report As RptFrmPO
        Dim strprint As String
        Dim strsql1 As String

        Me.Cursor = Cursors.WaitCursor
        strsql1 = ""
        dbcon1 = CType(NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain), MySqlConnection)

        Dim dbcommand1 As MySqlCommand
        Dim Dbcokpt1 As MySqlDataReader
        Dim DSCrystal As New DSPOS
        Try
            dbcon1.Open()

            'master cabang
            strsql1 = ""
            Dim sqlnam As String = ""
            Dim sqlalmt As String = ""
            Dim sqlkot As String = ""

            Dim sqlkdpos As String = ""
            Dim sqltlp As String = ""
            Dim sqlfax As String = ""


            sqlnam = ""
            sqlalmt = ""
            sqlkot = ""
            sqlkdpos = ""
            sqltlp = ""

            sqlfax = ""


            ' Reads the issuing company header once for the whole report, keyed by strocom. If no
            ' row matches, the six values stay "", and phone and fax then lack their "Tlp. "/"Fax.
            ' " prefixes. If several rows match, the last one read wins.
            strsql1 = "select `name`,`addr`,`city`,`zip`,`phone`,`fax` from master_company where `code`=@code"
            dbcommand1 = New MySqlCommand(strsql1, dbcon1)
            dbcommand1.Parameters.AddWithValue("@code", strocom)
            Dbcokpt1 = dbcommand1.ExecuteReader
            While (Dbcokpt1.Read())
                sqlnam = IIf(IsDBNull(Dbcokpt1!name), "", Dbcokpt1!name)
                sqlalmt = IIf(IsDBNull(Dbcokpt1!addr), "", Dbcokpt1!addr)
                sqlkot = IIf(IsDBNull(Dbcokpt1!city), "", Dbcokpt1!city)
                sqlkdpos = IIf(IsDBNull(Dbcokpt1!zip), "", Dbcokpt1!zip)

                sqltlp = "Tlp. " & IIf(IsDBNull(Dbcokpt1!phone), "", Dbcokpt1!phone)
                sqlfax = "Fax. " & IIf(IsDBNull(Dbcokpt1!fax), "", Dbcokpt1!fax)
            End While
            Dbcokpt1.Close()
            '\end master cabang

            Dim sqlname As String = ""
            Dim sqladdr As String = ""
            Dim sqlcity As String = ""
            Dim sqlzip As String = ""
            Dim sqlphone As String = ""
            Dim sqlfax1 As String = ""
            Dim sqlperson As String = ""

            Dim sqlnameb As String = ""
            Dim sqladdrb As String = ""
            Dim sqlcityb As String = ""
            Dim sqlzipb As String = ""
            Dim sqlphoneb As String = ""
            Dim sqlfaxb As String = ""
            Dim sqlpersonb As String = ""



            sqlname = ""
            sqladdr = ""
            sqlcity = ""
            sqlzip = ""

            sqlphone = ""
            sqlfax1 = ""
            sqlperson = ""

            sqlnameb = ""
            sqladdrb = ""
            sqlcityb = ""
            sqlzipb = ""
            sqlphoneb = ""

            sqlfaxb = ""
            sqlpersonb = ""

            ' If either box is blank, every PO of the branch is loaded and the range is ignored.
            ' For example, first box blank and second "15" passes the check above (15 < 0 is
            ' false) and takes this branch. Both branches still bind @pono1 and @pono2; the first
            ' query simply does not use them.
            If TBoxPONo1.Text.Trim = "" Or TBoxPONo2.Text.Trim = "" Then
                strsql1 = "select  a.`trno`,a.`trdate`,a.`jenis_po`,a.`po_no`,a.`cd_sup`,a.`cd_addr`,a.`Remarks`,a.`dt_del`,a.`ppn_type`,"
                strsql1 = strsql1 & "a.`pay_type`,a.`pay_term`,a.`disc` as `hdisc`,a.`disca` as `hdisca`, "
                strsql1 = strsql1 & "b.`product`,b.`qty`,b.`price`,b.`disc`  as `ddisc`,b.`disca` as `ddisca`,"
                strsql1 = strsql1 & "c.`name` as `names`,c.`addr` as `addrs`,c.`city` as `citys`,c.`zip` as `zips`,c.`phone` as `phones`,c.`fax` as `faxs`,"
                strsql1 = strsql1 & "c.`person` as `persons`,d.`name` as `nameb`,d.`addr` as `addrb`,d.`city` as `cityb`,"
                strsql1 = strsql1 & "d.`zip` as `zipb`,d.`phone` as `phoneb`,d.`fax` as `faxb`,d.`manager` as `personb`,e.`desc` "
                ' The joins are inner joins, so a PO line is left out if its supplier,
                ' delivery-address branch or product has no matching master row in the same
                ' branch.
                strsql1 = strsql1 & "from trhpofa a,trdpofa b,master_supplier c,master_branch d,master_product e  "
                strsql1 = strsql1 & "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND "
                strsql1 = strsql1 & "a.`cd_sup`=c.`code` AND  a.`cd_addr`=d.`code` AND b.`product`=e.`product` AND a.`branch`=@branch "
                strsql1 = strsql1 & "order by a.`trno`"
            Else
                strsql1 = "select  a.`trno`,a.`trdate`,a.`jenis_po`,a.`po_no`,a.`cd_sup`,a.`cd_addr`,a.`Remarks`,a.`dt_del`,a.`ppn_type`,"
                strsql1 = strsql1 & "a.`pay_type`,a.`pay_term`,a.`disc` as `hdisc`,a.`disca`  as `hdisca`, "
                strsql1 = strsql1 & "b.`product`,b.`qty`,b.`price`,b.`disc`  as `ddisc`,b.`disca` as `ddisca`,"
                strsql1 = strsql1 & "c.`name` as `names`,c.`addr` as `addrs`,c.`city` as `citys`,c.`zip` as `zips`,c.`phone` as `phones`,c.`fax` as `faxs`,"
                strsql1 = strsql1 & "c.`person` as `persons`,d.`name` as `nameb`,d.`addr` as `addrb`,d.`city` as `cityb`,"
                strsql1 = strsql1 & "d.`zip` as `zipb`,d.`phone` as `phoneb`,d.`fax` as `faxb`,d.`manager` as `personb`,e.`desc` "
                strsql1 = strsql1 & "from trhpofa a,trdpofa b,master_supplier c,master_branch d,master_product e  "
                strsql1 = strsql1 & "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND "
                strsql1 = strsql1 & "a.`cd_sup`=c.`code` AND  a.`cd_addr`=d.`code` AND b.`product`=e.`product` AND "
                strsql1 = strsql1 & "a.`branch`=@branch AND (a.`trno` BETWEEN @pono1 AND @pono2) order by a.`trno`"
            End If

            dbcommand1 = New MySqlCommand(strsql1, dbcon1)
            dbcommand1.Parameters.AddWithValue("@branch", strgbra)
            dbcommand1.Parameters.AddWithValue("@pono1", Me.TBoxPONo1.Text)
            dbcommand1.Parameters.AddWithValue("@pono2", Me.TBoxPONo2.Text)
            Dbcokpt1 = dbcommand1.ExecuteReader
            ' Table 1 of DSPOS receives one row per PO detail line. The column positions 0–29
            ' filled below must match what RptFrmPO reads.
            DSCrystal.Tables(1).Clear()

            Dim sqltrno As String = ""
            Dim sqltrdate As Date
            Dim sqldevdate As Date
            Dim sqlpono As String = ""
            Dim sqljnpo As String = ""


            Dim sqltcusup As String = ""
            Dim sqladdrcus As String = ""
            Dim sqlrems As String = ""
            Dim sqlppn As String = ""
            Dim sqlpaytype As String = ""

            Dim sqlterm As Integer

            Dim sqlrems1 As String = ""


            Dim sqlqty, sqlharga, sqldishe, sqldisbe, sqldibhe, sqldibbe As Decimal
            While (Dbcokpt1.Read()) = True

                ' For example, strcons "PO" and trno "00012" print as "PO.00012".
                sqltrno = strcons & "." & IIf(IsDBNull(Dbcokpt1!trno), "", Dbcokpt1!trno)
                ' trdate has no DBNull guard. A null value fails the Date conversion and jumps to
                ' the Catch, which ends the load and keeps only the rows added so far.
                sqltrdate = Dbcokpt1!trdate
                ' A null delivery date becomes Date's default value here. Column 17 below is
                ' written from the reader's null check instead, so the report receives DBNull
                ' rather than that default.
                sqldevdate = IIf(IsDBNull(Dbcokpt1!dt_del), Nothing, Dbcokpt1!dt_del)
                sqlpono = IIf(IsDBNull(Dbcokpt1!po_no), "", Dbcokpt1!po_no)
                sqljnpo = IIf(IsDBNull(Dbcokpt1!jenis_po), "", Dbcokpt1!jenis_po)

                sqltcusup = IIf(IsDBNull(Dbcokpt1!cd_sup), "", Dbcokpt1!cd_sup)
                sqladdrcus = IIf(IsDBNull(Dbcokpt1!cd_addr), "", Dbcokpt1!cd_addr)

                sqlrems = IIf(IsDBNull(Dbcokpt1!remarks), "", Dbcokpt1!remarks)
                sqlppn = IIf(IsDBNull(Dbcokpt1!ppn_type), "", Dbcokpt1!ppn_type)
                sqlpaytype = IIf(IsDBNull(Dbcokpt1!pay_type), "", Dbcokpt1!pay_type)
                sqlterm = IIf(IsDBNull(Dbcokpt1!pay_term), 0, Dbcokpt1!pay_term)
                sqlrems1 = IIf(IsDBNull(Dbcokpt1!desc), "", Dbcokpt1!desc)
                sqlqty = IIf(IsDBNull(Dbcokpt1!qty), 0, Dbcokpt1!qty)
                sqlharga = IIf(IsDBNull(Dbcokpt1!price), 0, Dbcokpt1!price)
                sqldishe = IIf(IsDBNull(Dbcokpt1!hdisc), 0, Dbcokpt1!hdisc)
                sqldisbe = IIf(IsDBNull(Dbcokpt1!hdisca), 0, Dbcokpt1!hdisca)
                sqldibhe = IIf(IsDBNull(Dbcokpt1!ddisc), 0, Dbcokpt1!ddisc)
                sqldibbe = IIf(IsDBNull(Dbcokpt1!ddisca), 0, Dbcokpt1!ddisca)


                sqlname = IIf(IsDBNull(Dbcokpt1!names), "", Dbcokpt1!names)
                sqladdr = IIf(IsDBNull(Dbcokpt1!addrs), "", Dbcokpt1!addrs)
                sqlcity = IIf(IsDBNull(Dbcokpt1!citys), "", Dbcokpt1!citys)
                sqlzip = IIf(IsDBNull(Dbcokpt1!zips), "", Dbcokpt1!zips)
                sqlphone = "Tlp. " & IIf(IsDBNull(Dbcokpt1!phones), "", Dbcokpt1!phones)
                sqlfax1 = "Fax. " & IIf(IsDBNull(Dbcokpt1!faxs), "", Dbcokpt1!faxs)
                sqlperson = IIf(IsDBNull(Dbcokpt1!persons), "", Dbcokpt1!persons)

                sqlnameb = IIf(IsDBNull(Dbcokpt1!nameb), "", Dbcokpt1!nameb)
                sqladdrb = IIf(IsDBNull(Dbcokpt1!addrb), "", Dbcokpt1!addrb)
                sqlcityb = IIf(IsDBNull(Dbcokpt1!cityb), "", Dbcokpt1!cityb)
                sqlzipb = IIf(IsDBNull(Dbcokpt1!zipb), "", Dbcokpt1!zipb)
                sqlphoneb = "Tlp. " & IIf(IsDBNull(Dbcokpt1!phoneb), "", Dbcokpt1!phoneb)
                sqlfaxb = "Fax. " & IIf(IsDBNull(Dbcokpt1!faxb), "", Dbcokpt1!faxb)
                sqlpersonb = IIf(IsDBNull(Dbcokpt1!personb), "", Dbcokpt1!personb)

                ' Only codes "1" and "2" are turned into labels; any other value is printed as
                ' stored.
                Select Case sqljnpo
                    Case "1"
                        sqljnpo = "( Fisik )"
                    Case "2"
                        sqljnpo = "( Electric Unit )"
                End Select


                ' The company header (columns 0–3), supplier (6–10) and delivery branch (11–15)
                ' are repeated on every detail row so the report can show them per PO. Address
                ' parts are joined with ", " even when empty; for example, a blank city gives "A,
                ' , C".
                Dim drow As DataRow = DSCrystal.Tables(1).NewRow
                drow(0) = sqlnam
                drow(1) = sqlalmt & ", " & sqlkot & ", " & sqlkdpos
                drow(2) = sqltlp
                drow(3) = sqlfax
                drow(4) = sqltrno
                drow(5) = sqltrdate
                drow(6) = sqlname
                drow(7) = sqladdr & ", " & sqlcity & ", " & sqlzip
                drow(8) = sqlphone
                drow(9) = sqlfax1
                drow(10) = sqlperson
                drow(11) = sqlnameb
                drow(12) = sqladdrb & ", " & sqlcityb & ", " & sqlzipb
                drow(13) = sqlphoneb
                drow(14) = sqlfaxb
                drow(15) = sqlpersonb
                drow(16) = sqlpono
                drow(17) = IIf(IsDBNull(Dbcokpt1!dt_del), DBNull.Value, sqldevdate)
                drow(18) = sqlpaytype
                drow(19) = sqlterm
                drow(20) = sqlrems
                drow(21) = sqlrems1
                drow(22) = sqlqty
                drow(23) = sqlharga
                ' The detail (line-level) discounts go into columns 24–25 and the header discounts
                ' into 26–27. The order differs from how they are read above.
                drow(24) = sqldibhe
                drow(25) = sqldibbe
                drow(26) = sqldishe
                drow(27) = sqldisbe
                drow(28) = sqlppn
                drow(29) = sqljnpo
                DSCrystal.Tables(1).Rows.Add(drow)
            End While
            Dbcokpt1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        ' The report is still built after a failed load, so the viewer then shows whatever rows
        ' were added before the error, possibly none.
        dbcon1.Close()

        report = New RptFrmPO
        ' The footer reads "Printed by: USER\yyyyMMdd\hhmmss". Month, day and the time parts
        ' are padded to two digits. For example, 9:05:07 becomes "090507".
        strprint = _
            "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month(), 2) & _
            Microsoft.VisualBasic.Right("00" & Now.Day(), 2) & _
            "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' The dataset is bound before the parameter is set. "strprinted" must exist as a parameter
        ' in RptFrmPO, or this call fails.
        report.SetDataSource(DSCrystal)
        report.SetParameterValue("strprinted", strprint)

        CRptV.Visible = True
        ' Frees the report currently shown before it is replaced, so repeated previews do not keep
        ' old report documents alive.
        If CRptV.ReportSource IsNot report AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = report

        ' Printing and exporting depend on intfprint, so a caller can offer a view-only preview.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

End Class
