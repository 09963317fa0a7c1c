' Prints SPP letters for the current branch: it checks letter numbers typed into two boxes, reads
' the matching records from the database named by StrdbPersonalia, turns codes into names and
' hands the rows to one of two Crystal Reports in the form's viewer. Load fills four two-column
' lookup tables once, with the name at index 0 and the code at index 1, and the preview step
' relies on them to replace branch, department, section and position codes. Pressing Enter moves
' focus from the first box to the second and then to the preview button, and each Enter checks
' that the number exists. The checked radio button picks both the record type filter and the
' report layout.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Windows.Forms
Public Class FrmSPPPrint

    ''' <summary>
    ''' Supplies connections through F_con; every query in this form builds a new connection from it
    ''' and closes it afterwards.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Used here only for KonvertInd, whose text is shown in parentheses beside the jlh_pinjaman
    ''' amount.
    ''' </summary>
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Public fields that this class reads but never assigns: strpes is the message shown when the
    ''' range check fails, and strcons is the prefix placed before each letter number.
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button; any other value, including the default 0,
    ''' hides it.
    ''' </summary>
    Public intfprint As Integer

    ''' <summary>
    ''' Lookup tables are filled once in Load and read in BtnPreview_Click. Each row holds the name
    ''' at index 0 and the code at index 1, so the preview can swap a stored code for its name.
    ''' </summary>
    Dim DtDep As New DataTable
    Dim DtJab As New DataTable
    Dim DtBagian As New DataTable
    Dim DtBra As New DataTable

    ''' <summary>
    ''' Assumes the form is an MDI child of FrmMain, and sizes it to the parent's width, capped at
    ''' 900 pixels. master_branch_all, master_department and master_bagian come from StrdbMain over
    ''' one connection; master_jabatan comes from StrdbPersonalia over a second one.
    ''' </summary>
    Private Sub FrmSPPPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FrmInduk As FrmMain
        FrmInduk = Me.MdiParent
        If FrmInduk.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(FrmInduk.Width, 504)
        End If
        TTips.SetToolTip(Me.TBoxSPPNo1, "<INPUT NO. SPP> untuk panggil SPP yang sudah ada" & vbCrLf & _
                            "<RightMouse> OR <F1> Daftar No. SPP ")
        TTips.SetToolTip(Me.TBoxSPPNo2, "<INPUT NO. SPP> untuk panggil SPP yang sudah ada" & vbCrLf & _
                            "<RightMouse> OR <F1> Daftar No. SPP ")

        ' The columns are created without names, so every later access goes by index.
        Dim Column1 As New DataColumn
        Dim Column2 As New DataColumn
        Dim Column3 As New DataColumn
        Dim Column4 As New DataColumn
        Dim Column5 As New DataColumn
        Dim Column6 As New DataColumn
        Dim Column7 As New DataColumn
        Dim Column8 As New DataColumn

        Column1.Caption = "Kode"
        Column2.Caption = "Nama Cabang"
        ' Column2 is added first so that the name sits at index 0 and the code at index 1, the
        ' same order the loops below write into each table.
        DtBra.Columns.Add(Column2)
        DtBra.Columns.Add(Column1)

        DtDep.Columns.Add(Column3)
        DtDep.Columns.Add(Column4)

        DtJab.Columns.Add(Column5)
        DtJab.Columns.Add(Column6)

        DtBagian.Columns.Add(Column7)
        DtBagian.Columns.Add(Column8)
        Dim EMCTra As New ObteNiaTra
        Dim cn As New MySqlConnection
        Dim dr As MySqlDataReader
        Dim str As String
        Dim strcpy, strnmk As String
        Dim objRow As DataRow
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            cn.Open()
            str = "select name, code from master_branch_all order by name"
            Dim cmd As New MySqlCommand(str, cn)
            dr = cmd.ExecuteReader
            Do While dr.Read
                ' Null codes or names become empty strings, so every lookup row holds text.
                strcpy = IIf(IsDBNull(dr("code")), "", dr("code"))
                strnmk = IIf(IsDBNull(dr("name")), "", dr("name"))
                objRow = DtBra.NewRow
                objRow(0) = strnmk
                objRow(1) = strcpy
                DtBra.Rows.Add(objRow)
            Loop
            dr.Close()

            str = "select name, code from master_department order by name"
            cmd = New MySqlCommand(str, cn)
            dr = cmd.ExecuteReader
            Do While dr.Read
                strcpy = IIf(IsDBNull(dr("code")), "", dr("code"))
                strnmk = IIf(IsDBNull(dr("name")), "", dr("name"))
                objRow = DtDep.NewRow
                objRow(0) = strnmk
                objRow(1) = strcpy
                DtDep.Rows.Add(objRow)
            Loop
            dr.Close()


            str = "select name, code from master_bagian order by name"
            cmd = New MySqlCommand(str, cn)
            dr = cmd.ExecuteReader
            Do While dr.Read
                strcpy = IIf(IsDBNull(dr("code")), "", dr("code"))
                strnmk = IIf(IsDBNull(dr("name")), "", dr("name"))
                objRow = DtBagian.NewRow
                objRow(0) = strnmk
                objRow(1) = strcpy
                DtBagian.Rows.Add(objRow)
            Loop
            dr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        Finally
        End Try
        cn.Close()

        ' Positions are read from the other database, so the connection is rebuilt against
        ' StrdbPersonalia.
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            cn.Open()
            str = "select name, code from master_jabatan order by name"
            Dim cmd As New MySqlCommand(str, cn)
            dr = cmd.ExecuteReader
            Do While dr.Read
                strcpy = IIf(IsDBNull(dr("code")), "", dr("code"))
                strnmk = IIf(IsDBNull(dr("name")), "", dr("name"))
                objRow = DtJab.NewRow
                objRow(0) = strnmk
                objRow(1) = strcpy
                DtJab.Rows.Add(objRow)
            Loop
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        Finally
        End Try
        cn.Close()
    End Sub

    Private Sub FrmSPPPrint_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TBoxSPPNo1.Focus()
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the criteria panel between collapsed (30) and expanded (122), and moves the
        ' viewer's top padding with it (44 or 130) so the report stays clear of the panel.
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

    Private Sub TBoxSPPNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSPPNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Whatever FrmSPP.FBrw returns for the current text replaces the box contents; F1 on
            ' key-up does the same.
            Me.TBoxSPPNo1.Text = FrmSPP.FBrw("trno", Me.TBoxSPPNo1.Text)
        End If
    End Sub

    Private Sub TBoxSPPNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPPNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxSPPNo1.Text = FrmSPP.FBrw("trno", Me.TBoxSPPNo1.Text)
        End If
        ' On Enter, a non-blank number must exist for this branch. A miss shows an error, clears
        ' the box and keeps focus here. A hit copies the number into the second box, so the
        ' default range is that single letter. A blank box just moves on, which later means
        ' printing every letter.
        If e.KeyCode = Keys.Enter Then
            If TBoxSPPNo1.Text.Trim <> "" Then
                If FTampil1(TBoxSPPNo1.Text) = False Then
                    Me.ErrProv.SetError(Me.TBoxSPPNo1, "No. SPP tidak ketemu")
                    TBoxSPPNo1.Text = ""
                    TBoxSPPNo1.Focus()
                    Exit Sub
                Else
                    TBoxSPPNo2.Text = TBoxSPPNo1.Text
                End If
            End If
            TBoxSPPNo2.Focus()
        End If

    End Sub

    Private Sub TBoxSPPNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSPPNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.TBoxSPPNo2.Text = FrmSPP.FBrw("trno", Me.TBoxSPPNo2.Text)
        End If
    End Sub

    ''' <summary>
    ''' Works like the first box, except that a valid number is not copied anywhere and focus moves
    ''' on to the preview button.
    ''' </summary>
    Private Sub TBoxSPPNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPPNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxSPPNo2.Text = FrmSPP.FBrw("trno", Me.TBoxSPPNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxSPPNo2.Text.Trim <> "" Then
                If FTampil1(TBoxSPPNo2.Text) = False Then
                    Me.ErrProv.SetError(Me.TBoxSPPNo2, "No. SPP tidak ketemu")
                    TBoxSPPNo2.Text = ""
                    TBoxSPPNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when at least one trhSPPfa row matches the current branch (strgbra) and the
    ''' given number. Any database error is shown and leaves the count at 0, so the result is then
    ''' False and the caller treats the number as not found.
    ''' </summary>
    Private Function FTampil1(ByVal strSPPno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim cn As New MySqlConnection
        Dim rd As MySqlDataReader
        Dim str As String
        Dim strkode As String = ""
        Dim IntJka As Integer = 0
        Dim HslBol As Boolean = False
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        str = "select count(`trno`) as jlh from trhSPPfa where `branch`=@branch and " & _
                "`trno` =@trno"

        Try
            cn.Open()
            Dim cmd As New MySqlCommand(str, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@trno", strSPPno)
            rd = cmd.ExecuteReader
            ' count() yields a single row; the loop only reads it.
            Do While rd.Read
                IntJka = IIf(IsDBNull(rd("jlh")), 0, rd("jlh"))
            Loop
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        Finally

        End Try
        cn.Close()
        If IntJka > 0 Then
            HslBol = True
        End If
        Me.Cursor = Cursors.Default
        Return HslBol
    End Function

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' The range check compares the numeric values of the two boxes. An empty
        ' upper box with a filled lower box is rejected here. A filled upper box with an empty
        ' lower box passes, and the query below then prints every letter.
        If Val(TBoxSPPNo2.Text.Trim) < Val(TBoxSPPNo1.Text.Trim) Then
            Me.ErrProv.SetError(Me.TBoxSPPNo1, strpes)
            TBoxSPPNo1.Focus()
            Exit Sub
        End If
        Dim cn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        ' Type 1 is also the value used when neither radio button is checked. The report chosen
        ' after the loop follows the same buttons, so with neither checked the rows are read but
        ' no report is shown.
        Dim strjenis As String = "1"
        If RBtnT1.Checked = True Then strjenis = "1"
        If RBtnT2.Checked = True Then strjenis = "2"
        Dim strquery As String = ""
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim ds As New DSPersonalia
        Dim rd As MySqlDataReader
        Dim strbag, strstpby, strcbg, strdep, strjb, strnmpby, strkpdn, strcrbyr, strbyar As String
        Dim intlaccl, intjlhcl, intscl, intjlhpj, intnoid As Integer
        Dim objrow As DataRow
        Dim strterbilang, Kartama As String
        Dim dttrans As DateTime
        Try
            cn.Open()
            ' If either box is blank, the BETWEEN filter is dropped and every letter of the branch
            ' and type is read. Both trno parameters are still added, and the first query does not
            ' use them.
            If TBoxSPPNo1.Text.Trim = "" Or TBoxSPPNo2.Text.Trim = "" Then
                strquery = "select  a.`trno`,a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`keperluan`,a.`jlh_pinjaman`,a.`dt_byr_tunda`,a.`dt_byr`,a.`cara_byr`,a.`pembayran`,a.`Lama_cicil`,a.`jlh_cicil`,a.`sisa_cicil` "
                ' The join on branch and nik keeps only letters whose employee has a row in
                ' apk_pribadi.
                strquery = strquery & "from `trhsppfa` a,`apk_pribadi` b "
                strquery = strquery & "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch AND a.`jenis`=@jenis order by a.`trno`"

            Else
                strquery = "select a.`trno`,a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`keperluan`,a.`jlh_pinjaman`,a.`dt_byr_tunda`,a.`dt_byr`,a.`cara_byr`,a.`pembayran`,a.`Lama_cicil`,a.`jlh_cicil`,a.`sisa_cicil` "
                strquery = strquery & "from `trhsppfa` a,`apk_pribadi` b "
                strquery = strquery & "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch AND a.`jenis`=@jenis AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If
            Dim cmd As New MySqlCommand(strquery, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@jenis", strjenis)
            cmd.Parameters.AddWithValue("@trno1", TBoxSPPNo1.Text)
            cmd.Parameters.AddWithValue("@trno2", TBoxSPPNo2.Text)
            rd = cmd.ExecuteReader
            ds.Tables("dtspp").Clear()
            ' strcbg starts as the branch code. The first matching lookup replaces it with the
            ' branch name, and later rows carry that value forward.
            strcbg = strgbra
            strterbilang = ""
            Do While rd.Read
                ' trno must hold a number. The printed number joins strcons and this value with a
                ' dot, so strcons ABC and trno 15 give ABC.15.
                intnoid = IIf(IsDBNull(rd("trno")), 0, rd("trno"))
                Kartama = strcons & "." & intnoid
                dttrans = rd("trdate")
                strstpby = IIf(IsDBNull(rd("nik")), "", rd("nik"))
                strnmpby = IIf(IsDBNull(rd("namek")), "", rd("namek"))
                strdep = IIf(IsDBNull(rd("cd_dep")), "", rd("cd_dep"))
                strbag = IIf(IsDBNull(rd("cd_bagian")), "", rd("cd_bagian"))
                strjb = IIf(IsDBNull(rd("cd_jab")), "", rd("cd_jab"))
                strkpdn = IIf(IsDBNull(rd("keperluan")), "", rd("keperluan"))
                intjlhpj = IIf(IsDBNull(rd("jlh_pinjaman")), 0, rd("jlh_pinjaman"))
                strcrbyr = IIf(IsDBNull(rd("cara_byr")), "", rd("cara_byr"))
                strbyar = IIf(IsDBNull(rd("pembayran")), "", rd("pembayran"))
                intlaccl = IIf(IsDBNull(rd("lama_cicil")), 0, rd("lama_cicil"))
                intjlhcl = IIf(IsDBNull(rd("jlh_cicil")), 0, rd("jlh_cicil"))
                intscl = IIf(IsDBNull(rd("sisa_cicil")), 0, rd("sisa_cicil"))
                ' Puts a hyphen before the last four characters of the NIK, so 1234567890 becomes
                ' 123456-7890. The NIK needs at least four characters for the length passed to
                ' Left to be valid.
                strstpby = Microsoft.VisualBasic.Left(strstpby, strstpby.Length - 4) & "-" & Microsoft.VisualBasic.Right(strstpby, 4)
                ' Each code is swapped for its name by a linear scan of the matching lookup table
                ' that compares trimmed codes. The first match wins, and a code with no match is
                ' printed as it stands.
                If strcbg <> "" Then
                    For Each objrow In DtBra.Rows
                        If objrow(1).ToString.Trim = strcbg.Trim Then
                            strcbg = objrow(0)
                            Exit For
                        End If
                    Next
                End If

                If strdep <> "" Then
                    For Each objrow In DtDep.Rows
                        If objrow(1).ToString.Trim = strdep.Trim Then
                            strdep = objrow(0)
                            Exit For
                        End If
                    Next
                End If

                If strbag <> "" Then
                    For Each objrow In DtBagian.Rows
                        If objrow(1).ToString.Trim = strbag.Trim Then
                            strbag = objrow(0)
                            Exit For
                        End If
                    Next
                End If

                If strjb <> "" Then
                    For Each objrow In DtJab.Rows
                        If objrow(1).ToString.Trim = strjb.Trim Then
                            strjb = objrow(0)
                            Exit For
                        End If
                    Next
                End If

                ' Amount text from KonvertInd, wrapped in parentheses for column 17.
                strterbilang = "( " & NorneMexTra1.KonvertInd(intjlhpj) & " )"
                objrow = ds.Tables("dtspp").NewRow()
                objrow(0) = Kartama                 'Nomor SPP
                objrow(1) = strstpby                'NIK Karyawan
                objrow(2) = strnmpby                'Nama Karyawan
                objrow(3) = strcbg                  'Cabang
                objrow(4) = strdep                  'Departemen
                objrow(5) = strbag                  'Bagian
                objrow(6) = strjb                   'Jabatan
                objrow(7) = intjlhpj                'Jumlah Pinjaman
                objrow(8) = strkpdn                 'Keterangan
                ' The two date columns swap with the type: type 1 puts dt_byr_tunda in column 9
                ' and dt_byr in column 10, and type 2 does the reverse. Any error reading or
                ' storing a date leaves that cell unset, and the row is still added.
                Try
                    If RBtnT1.Checked = True Then
                        objrow(9) = rd("dt_byr_tunda") 'tanggal terakhir pembayaran
                    Else
                        objrow(9) = rd("dt_byr") 'tanggal terakhir pembayaran
                    End If
                Catch ex As Exception

                End Try
                Try
                    If RBtnT1.Checked = True Then
                        objrow(10) = rd("dt_byr") 'tanggal mulai pembayaran
                    Else
                        objrow(10) = rd("dt_byr_tunda") 'tanggal mulai pembayaran
                    End If
                Catch ex As Exception

                End Try
                objrow(11) = intnoid                'No. Dok.SPP
                objrow(12) = strcrbyr               'Cara Pembayaran
                objrow(13) = strbyar                'Pembayaran
                objrow(14) = intlaccl               'Lama Angsuran
                objrow(15) = intjlhcl               'Jumlah Cicilan
                objrow(16) = intscl                 'Sisa yang harus diangsur
                objrow(17) = strterbilang           'Terbilang
                objrow(18) = dttrans
                ds.Tables("dtspp").Rows.Add(objrow)
            Loop
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        Finally

        End Try
        cn.Close()
        ' Type 1 uses RtpFrmSPP1 and type 2 uses RtpFrmSPP. Both get the same dataset and a
        ' strprinted parameter shaped as Printed by: USER\yyyyMMdd\HHmmss, where USER is strusr
        ' trimmed and upper-cased.
        If RBtnT1.Checked = True Then
            Dim rpt As New RtpFrmSPP1
            Dim strprint As String
            ' The date and time parts are zero-padded. 9:05:07 becomes "090507", so the time part
            ' has a fixed width.
            strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & _
                    Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & _
                    (Strings.Right("00" & Now.TimeOfDay.Hours, 2)) & (Strings.Right("00" & Now.TimeOfDay.Minutes, 2)) & (Strings.Right("00" & Now.TimeOfDay.Seconds, 2))
            rpt.SetDataSource(ds)
            rpt.SetParameterValue("strprinted", strprint)
            Me.CRptV.Visible = True
            ' The previous report source is disposed before the new one replaces it, so repeated
            ' previews release their old report objects.
            If Me.CRptV.ReportSource IsNot rpt AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
            Me.CRptV.ReportSource = rpt
            ' The print button is set again from intfprint each time a report is shown.
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If

        End If
        ' Follows the same steps as the type 1 branch, with the other report class.
        If RBtnT2.Checked = True Then
            Dim rpt As New RtpFrmSPP
            Dim strprint As String
            strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & _
                    Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & _
                    (Strings.Right("00" & Now.TimeOfDay.Hours, 2)) & (Strings.Right("00" & Now.TimeOfDay.Minutes, 2)) & (Strings.Right("00" & Now.TimeOfDay.Seconds, 2))
            rpt.SetDataSource(ds)
            rpt.SetParameterValue("strprinted", strprint)
            Me.CRptV.Visible = True
            If Me.CRptV.ReportSource IsNot rpt AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
            Me.CRptV.ReportSource = rpt
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
        ' The wait cursor set above is cleared even after a database error, because that error is
        ' caught earlier.
        Me.Cursor = Cursors.Default
    End Sub

End Class
