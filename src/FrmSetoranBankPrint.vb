' Previews and optionally prints the current branch's bank-deposit transactions as a report. On
' load, the form caches the branch's sales codes and names in DtSales. The two number boxes set a
' range of deposit numbers. Each box can be filled by typing or through the browse dialog in FBrw,
' and Enter checks that the number exists with FTampil1. BtnPreview runs a four-part union query
' and copies its rows into DTSetorBank of a new DSAR dataset, turning depositor codes into sales
' names through DtSales. It then binds the report to CRptV. Each operation opens its own
' connection from the shared server settings and closes it afterward.
Imports MySql.Data.MySqlClient

Public Class FrmSetoranBankPrint

    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Two-column lookup of sales code (column 0) to sales name (column 1), filled once in Load and
    ''' scanned by BtnPreview for every report row.
    ''' </summary>
    Dim DtSales As New DataTable
    ''' <summary>
    ''' Prefix joined with a dot in front of each deposit number in the report's first column.
    ''' </summary>
    Public strcons As String
    Public strcons1 As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button; any other value leaves preview only.
    ''' </summary>
    Public intfprint As Integer

    ''' <summary>
    ''' Every activation puts the cursor back in the first number box.
    ''' </summary>
    Private Sub FrmSetoranBankPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TBoxNo1.Focus()
    End Sub

    Private Sub FrmSetoranBankPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Mainfr As FrmMain = MdiParent
        ' Width is capped at 900 but shrinks to fit a narrower MDI parent, so a parent 800 wide
        ' gives an 800×504 form; height is always 504.
        If Mainfr.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Mainfr.Width, 504)
        End If

        ' Columns are added by position without names, so later code reads them as Item(0) and
        ' Item(1).
        Dim myDc1 As New DataColumn
        Dim myDc2 As New DataColumn
        myDc1.Caption = "Kode"
        myDc2.Caption = "Nama"
        DtSales.Columns.Add(myDc1)
        DtSales.Columns.Add(myDc2)

        Dim Reader As MySqlDataReader
        Dim NCD As String
        Dim NNM As String
        Dim NwRow As DataRow
        Dim mycn1 As New MySqlConnection
        ' This connection lives only for this load and is closed after the Try, even when the
        ' query fails.
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn1.Open()
            mySQL = "select name, code from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Reader = myCommand.ExecuteReader
            ' Null codes or names are stored as empty strings, so the lookup in BtnPreview never
            ' meets DBNull.
            Do While Reader.Read = True
                NCD = IIf(IsDBNull(Reader("code")), "", Reader("code"))
                NNM = IIf(IsDBNull(Reader("name")), "", Reader("name"))
                NwRow = DtSales.NewRow
                NwRow(0) = NCD
                NwRow(1) = NNM
                DtSales.Rows.Add(NwRow)
            Loop
            Reader.Close()
        Catch ex As Exception
            ' A failure only shows a message; the form still opens, and DtSales may be empty or
            ' partly filled, in which case report rows keep raw depositor codes.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn1.Close()

        TTips.SetToolTip(TBoxNo1, "<INPUT NO. Setoran> untuk panggil Transaksi Penyetoran Ke Bank yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Setoran ")
        TTips.SetToolTip(TBoxNo2, "<INPUT NO. Setoran> untuk panggil Transaksi Penyetoran Ke Bank yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Setoran ")
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the criteria group between collapsed (30) and expanded (122), and moves the
        ' viewer's top padding to match so the report stays below the group.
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

    ''' <summary>
    ''' A right click opens the deposit browser; if nothing is picked, the box keeps its text.
    ''' </summary>
    Private Sub TBoxNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
    End Sub

    Private Sub TBoxNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        ' F1 is the keyboard route to the same browser as the right click.
        If e.KeyCode = Keys.F1 Then
            TBoxNo1.Text = (FBrw("trno", TBoxNo1.Text))
        End If
        If e.KeyCode = Keys.Enter Then
            ' An empty box skips validation and just moves on to the second box, which leaves an
            ' open range at preview time.
            If TBoxNo1.Text.Trim <> "" Then
                ' An unknown number is cleared and focus stays here, so the user cannot move on
                ' holding an invalid start number.
                If FTampil1(TBoxNo1.Text) = False Then
                    ErrProv.SetError(TBoxNo1, "No. Setoran tidak ketemu")
                    TBoxNo1.Text = ""
                    TBoxNo1.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxNo1, "")
                    ' Copying a valid start number into the end box makes a one-deposit range the
                    ' default.
                    TBoxNo2.Text = TBoxNo1.Text
                End If
            End If
            TBoxNo2.Focus()
        End If
    End Sub

    Private Sub TBoxNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same browse and validate flow as the first box, except success sends focus to the preview
    ''' button.
    ''' </summary>
    Private Sub TBoxNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo2.Text = (FBrw("trno", TBoxNo2.Text))
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNo2.Text.Trim <> "" Then
                If FTampil1(TBoxNo2.Text) = False Then
                    ErrProv.SetError(TBoxNo2, "No. Setoran tidak ketemu")
                    TBoxNo2.Text = ""
                    TBoxNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only the key "trno" (compared in lower case) opens a browser; any other key returns myvar2
    ''' unchanged.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The shared browse results are reset first, so a value left over from an earlier browse
        ' is never taken as this dialog's choice.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim Stf As String = ""
        Dim myds As New DataSet
        Dim frmBrw1 As FrmBrowse1
        Select Case LCase(myvar1)
            Case "trno"
                frmBrw1 = New FrmBrowse1
                ' The browser is opened in "APK" transaction mode and modally, so mybrw1 is read
                ' only after it closes.
                frmBrw1.strtransaksi = "APK"
                frmBrw1.ShowDialog()
                ' An empty mybrw1 means no selection, and the caller's current text is returned as
                ' is.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Returns True only when the branch has at least one trhsbkfa header with this number; the
    ''' result is a row count, not a fetched record.
    ''' </summary>
    Private Function FTampil1(ByVal strByrno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim myval As Boolean
        Dim strSql As String
        Dim CNT As Integer
        Dim MyReader As MySqlDataReader
        Dim mycn1 As New MySqlConnection
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim mycm As MySqlCommand
        Dim tstr As String = ""

        CNT = 0
        myval = False
        ' COUNT always yields one row, so the loop below reads a single value.
        strSql = "select count(`trno`) as jlh from trhsbkfa where `branch`=@branch and `trno` =@trno"

        Try
            mycn1.Open()
            Dim myCommand As New MySqlCommand(strSql, mycn1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", strByrno)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read = True
                CNT = IIf(IsDBNull(MyReader("jlh")), 0, MyReader("jlh"))
            Loop
            MyReader.Close()
        Catch ex As Exception
            ' On a query error CNT stays 0, so the function reports the number as not found after
            ' showing the message.
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn1.Close()
        If CNT > 0 Then
            myval = True
        End If


        ' The wait cursor set at entry is restored on every path, because the function has no
        ' early return.
        Me.Cursor = Cursors.Default
        Return myval
    End Function

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click

        ' The preview is refused only when the second number is both smaller as text and not longer
        ' than the first. For example, 500 then 40 and 500 then 400 are both refused.
        If (TBoxNo2.Text.Trim < TBoxNo1.Text.Trim) And (TBoxNo2.Text.Trim.Length <= TBoxNo1.Text.Trim.Length) Then
            ErrProv.SetError(TBoxNo1, "Salah Masukkan No Setoran")
            TBoxNo1.Focus()
            Exit Sub
        End If
        ' The connection, reader and cursor are released in the Finally block, so an error after
        ' this point still restores the form.
        Dim mycn1 As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim MyReader As MySqlDataReader
        Dim myCommand As MySqlCommand
        Dim rptMain As RptFrmSetoranBank
        Dim nhrg As Decimal
        Dim dsQ1 As DSAR

        Dim ndt1 As Date
        Dim ndt2 As Date
        Dim ndt3 As Date
        Dim nstr1 As String
        Dim nstr2 As String
        Dim nstr3 As String
        Dim nstr4 As String
        Dim nstr5 As String
        Dim nstr6 As String
        Dim nstr7 As String
        Dim nstr8 As String
        Dim NRw As DataRow
        Dim x As Integer

        Dim strtmp As String = ""
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        dsQ1 = New DSAR
        Try
        mycn1.Open()
        ' If either box is blank, the range filter is dropped and every deposit of the branch is
        ' reported.
        If TBoxNo1.Text.Trim = "" Or TBoxNo2.Text.Trim = "" Then

            ' Detail rows are linked to a counterpart table chosen by type_cust: 3 customer, 2
            ' supplier, 1 branch, 4 sales. UNION merges the four joins, so the counterpart's name
            ' lands in one column. Only the first select aliases the detail date as trdated, and
            ' UNION takes column names from the first select, so the loop reads trdated for every
            ' part.
            mySQL = "select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate` as trdated,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_customer` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='3' and a1.`branch`=@branch "
            mySQL = mySQL & " UNION select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_supplier` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='2' and a1.`branch`=@branch "
            mySQL = mySQL & " UNION select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_branch` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='1' and a1.`branch`=@branch "
            mySQL = mySQL & " UNION select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_sales` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='4' and a1.`branch`=@branch "

        Else
            mySQL = "select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate` as trdated,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_customer` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='3' and a1.`branch`=@branch "
            ' The same BETWEEN filter has to be appended to all four parts; leaving it off one
            ' would bring that counterpart type's deposits back unfiltered.
            mySQL = mySQL & "AND (a1.`trno` BETWEEN @no1 AND @no2) "
            mySQL = mySQL & " UNION select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_supplier` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='2' and a1.`branch`=@branch "
            mySQL = mySQL & "AND (a1.`trno` BETWEEN @no1 AND @no2) "
            mySQL = mySQL & " UNION select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_branch` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='1' and a1.`branch`=@branch "
            mySQL = mySQL & "AND (a1.`trno` BETWEEN @no1 AND @no2) "
            mySQL = mySQL & " UNION select distinct a1.`trno`,a1.`trdate`,a1.`penyetor`,a1.`tgl_setor`,a1.`no_rek`,a1.`Remarks`,a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref` from `trhsbkfa` a1,`trdsbkfa` a,`trharfa` b,`master_sales` c where a1.`branch`=a.`branch` and a1.`trno`=a.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno` and a.`cd_cust`=c.`code` and  a.`type_cust`='4' and a1.`branch`=@branch "
            mySQL = mySQL & "AND (a1.`trno` BETWEEN @no1 AND @no2) "
        End If
        myCommand = New MySqlCommand(mySQL, mycn1)
        ' Both branches of the query use this one command; in the unfiltered branch @no1 and @no2
        ' are bound but not referenced.
        myCommand.Parameters.AddWithValue("@branch", strgbra)
        myCommand.Parameters.AddWithValue("@no1", TBoxNo1.Text)
        myCommand.Parameters.AddWithValue("@no2", TBoxNo2.Text)
        MyReader = myCommand.ExecuteReader
        dsQ1.Tables("DTSetorBank").Clear()

        Dim newstr As String
        ' Code placed in front of each receipt number, computed once per preview rather than per
        ' row.
        newstr = NorneMexTra1.F_formcode("APN")
        Dim newstr1 As String
        Do While MyReader.Read = True
            ' The deposit number is shown with strcons in front; for example, strcons "A" and trno
            ' "001" give "A.001".
            nstr7 = strcons & "." & IIf(IsDBNull(MyReader("trno")), "", MyReader("trno"))
            ndt1 = CDate(MyReader("trdate"))
            nstr5 = IIf(IsDBNull(MyReader("penyetor")), "", MyReader("penyetor"))
            ndt2 = CDate(MyReader("tgl_setor"))
            ndt3 = CDate(MyReader("trdated"))
            nstr8 = IIf(IsDBNull(MyReader("no_rek")), "", MyReader("no_rek"))
            ndt3 = CDate(MyReader("trdated"))
            nstr6 = IIf(IsDBNull(MyReader("remarks")), "", MyReader("remarks"))
            ' A null amount becomes 0 so the Decimal report column always holds a number.
            nhrg = IIf(IsDBNull(MyReader("setoran")), 0, MyReader("setoran"))
            nstr1 = IIf(IsDBNull(MyReader("inv_cons")), "", MyReader("inv_cons"))
            nstr2 = IIf(IsDBNull(MyReader("inv_no")), "", MyReader("inv_no"))
            nstr4 = IIf(IsDBNull(MyReader("noref")), "", MyReader("noref"))
            nstr3 = IIf(IsDBNull(MyReader("name")), "", MyReader("name"))
            newstr1 = IIf(IsDBNull(MyReader("no_terima")), "", MyReader("no_terima"))
            ' Linear search replacing the depositor code with the matching sales name; with no
            ' match the code itself is printed.
            For x = 0 To DtSales.Rows.Count - 1
                If nstr5 = DtSales.Rows(x).Item(0) Then
                    nstr5 = DtSales.Rows(x).Item(1)
                    Exit For
                End If
            Next
            ' Values are assigned by position, so this order must follow the column order of
            ' DTSetorBank in DSAR.
            NRw = dsQ1.Tables("DTSetorBank").NewRow
            NRw(0) = nstr7
            NRw(1) = ndt1
            NRw(2) = nstr5
            NRw(3) = ndt2
            NRw(4) = nstr8
            NRw(5) = nstr6
            NRw(6) = ndt3
            NRw(7) = nhrg
            NRw(8) = newstr & "." & newstr1
            ' Invoice prefix and number are joined with a dot, so "INV" and "12" print as
            ' "INV.12", and two empty fields print as ".".
            NRw(9) = nstr1 & "." & nstr2
            NRw(10) = nstr4
            NRw(11) = nstr3

            dsQ1.Tables("DTSetorBank").Rows.Add(NRw)
        Loop
        MyReader.Close()
        mycn1.Close()

        rptMain = New RptFrmSetoranBank
        ' Month, day, hours, minutes and seconds are padded to two digits. For example, 9:05:07
        ' becomes "090507".
        strtmp = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        rptMain.SetDataSource(dsQ1)
        ' strprinted is the report's footer text naming the user and the print moment.
        rptMain.SetParameterValue("strprinted", strtmp)
        CRptV.Visible = True
        ' The previous report object is disposed before it is replaced, so repeated previews do
        ' not pile up open reports.
        If CRptV.ReportSource IsNot rptMain AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptMain
        ' Printing is allowed only when the caller set intfprint to 1; otherwise the report can be
        ' viewed but not sent to a printer from the viewer.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If
        Finally
            If MyReader IsNot Nothing Then
                MyReader.Close()
            End If
            mycn1.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
