' Prepares the period-closing form. The Load handler sets tooltips, gives three in-memory tables
' their columns, and fills them from the main MySQL database: open periods of the current branch,
' product rows, and branch codes. All three queries run one after another on a single connection,
' and each reader is closed before the next command runs. It then binds the period table to the
' combo and reads two server settings into shared strings. The exit button closes the form.
Imports MySql.Data.MySqlClient

Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    Private Sub FrmClosing_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TTips.SetToolTip(CboPeriode, "Pilih Periode yang akan di closing")
        TTips.SetToolTip(BtnOk, "Tekan Tombol ini maka proses Closing akan dimulai")
        TTips.SetToolTip(BtnExit, "Tekan Tombol ini untuk keluar dari Closing")
        '=================================================================================
        'SET DATATABLE PERIOD ============================================================
        '=================================================================================

        Dim dbcol1, dbcol2, dbcol3, dbcol4, dbcol5, Dbcol6 As New DataColumn
        ' Only captions are set, so the table gives each column a default name; rows below are
        ' therefore filled by index, and columns without a DataType hold strings.
        Dim dbcol7, dbcol8 As New DataColumn
        Dim dbcol9 As New DataColumn


        dbcol1.Caption = "Periode"
        dbcol2.Caption = "Tahun"
        dbcol3.Caption = "Bulan"
        dbcol4.Caption = "Awal Periode "
        dbcol4.DataType = Type.GetType("System.DateTime")
        dbcol5.Caption = "Akhir Periode"
        dbcol5.DataType = Type.GetType("System.DateTime")
        Dbcol6.Caption = "Status"

        dbcol7.Caption = "product"
        dbcol8.Caption = "desc"

        dbcol9.Caption = "kode_cabang"

        ' The order of these Add calls fixes the indices used below: 0 is the display label, 1
        ' year, 2 month, 3 and 4 the period dates, 5 the status.
        DtPeriod.Columns.Add(dbcol1)
        DtPeriod.Columns.Add(dbcol2)
        DtPeriod.Columns.Add(dbcol3)
        DtPeriod.Columns.Add(dbcol4)
        DtPeriod.Columns.Add(dbcol5)
        DtPeriod.Columns.Add(Dbcol6)

        DtSetItemsev.Columns.Add(dbcol7)
        DtSetItemsev.Columns.Add(dbcol8)

        DtBranch.Columns.Add(dbcol9)


        Dim ACls As New NorneMex
        Dim strquery As String


        Dim Coni As New MySqlConnection

        ' The connection is built from the shared server, user, password and database strings, and
        ' it is opened inside the Try so that a failed open only shows a message.
        Coni = ACls.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Coni.Open()
            '----------------------------------------------------------------------------------------------
            ' DTPeriode =============================================================================
            '----------------------------------------------------------------------------------------------
            strquery = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` "
            ' Only periods with status 'O' for the current branch are listed, oldest first, so the
            ' combo offers just the periods that can still be closed.
            strquery = strquery & "where `status`='O' and `branch`=@branch order by `year`,`month`"

            Dim dbCmd As New MySqlCommand(strquery, Coni)
            dbCmd.Parameters.AddWithValue("@branch", strgbra)
            Dim DRead As MySqlDataReader
            Dim dtfrom, dtto As Date
            DRead = dbCmd.ExecuteReader

            Do While DRead.Read

                Dim Drowi As DataRow = DtPeriod.NewRow()
                Drowi(1) = IIf(IsDBNull(DRead.GetInt32("year")), 0, DRead.GetInt32("year"))
                Drowi(2) = IIf(IsDBNull(DRead.GetInt32("month")), 0, DRead.GetInt32("month"))

                ' Each date has its time part dropped so that the label and the date columns show
                ' whole days.
                dtfrom = CDate(DRead.Item("date_from"))
                dtto = CDate(DRead.Item("date_to"))
                Drowi(3) = dtfrom.Date
                Drowi(4) = dtto.Date
                Drowi(5) = IIf(IsDBNull(DRead.Item("status")), "", DRead.Item("status"))

                ' The month abbreviation is cut from a 36-character string at position (month - 1)
                ' * 3 + 1; for month 4 that is position 10, which gives "APR". The year and the
                ' date range are then added around it.
                Drowi(0) = Drowi(1) & " " & _
                          Mid("JANFEBMARAPRMEIJUNJULAGUSEPOKTNOVDES", (Drowi(2) - 1) * 3 + 1, 3) & _
                          " ( " & dtfrom.Date & " - " & dtto.Date & ")"
                DtPeriod.Rows.Add(Drowi)
            Loop
            ' The reader must be closed here because the same connection runs the next command.
            DRead.Close()
            '----------------------------------------------------------------------------------------------
            ' DtSetItemsev ============================================================================
            '----------------------------------------------------------------------------------------------
            DtSetItemsev.Rows.Clear()
            ' This takes group 1 products of the current branch, joined to their descriptions and
            ' kept in tree line order.
            strquery = "SELECT a.`product`,b.`desc` FROM  `master_product_tree` a,`master_product` b where a.`product`=b.`product` and a.`branch`=@branch and a.`group`=1 order by a.`line`"
            dbCmd = New MySqlCommand(strquery, Coni)
            dbCmd.Parameters.AddWithValue("@branch", strgbra)
            DRead = dbCmd.ExecuteReader

            Do While DRead.Read

                Dim Drowi As DataRow = DtSetItemsev.NewRow()
                Drowi(0) = IIf(IsDBNull(DRead.Item("product")), "", DRead.Item("product"))
                Drowi(1) = IIf(IsDBNull(DRead.Item("desc")), "", DRead.Item("desc"))
                DtSetItemsev.Rows.Add(Drowi)
            Loop
            DRead.Close()

            '----------------------------------------------------------------------------------------------
            ' DtBranch ============================================================================
            '----------------------------------------------------------------------------------------------
            DtBranch.Rows.Clear()
            ' Only rows whose branch equals their own code are read, and no branch filter applies,
            ' so the query spans every such branch.
            strquery = "SELECT `code` FROM  `master_branch` where `branch`=`code` order by `code`"
            dbCmd = New MySqlCommand(strquery, Coni)
            DRead = dbCmd.ExecuteReader

            Do While DRead.Read

                Dim Drowi As DataRow = DtBranch.NewRow()
                Drowi(0) = IIf(IsDBNull(DRead.Item("code")), "", DRead.Item("code"))

                DtBranch.Rows.Add(Drowi)
            Loop

            DRead.Close()


        Catch ex As Exception
            ' A failure in any query skips the remaining loads, but the tables keep the rows
            ' already added and the form still opens.
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try

        ' The close sits outside the Try, so it runs after an error too.
        Coni.Close()

        strfilebackup = ""

        '-----------------------------------------------------------------
        ' set combo periode =======================================
        CboPeriode.DataSource = DtPeriod
        ' Column 0 holds the built label; the other columns are hidden below but stay in each row
        ' for later use.
        CboPeriode.DisplayLayout.Bands(0).Columns(0).Width = 350

        CboPeriode.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(3).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(4).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(5).Hidden = True

        '----------------------------------------------
        'CEK all Branch Menu
        StrAllBranch = ""
        Try
            Dim strsetting As String = ""
            ' The allbranch setting is kept only when it is numeric; otherwise, or on an error,
            ' StrAllBranch stays empty.
            strsetting = ACls.F_setting01("server", "allbranch", "", False)
            If strsetting <> "" Then
                If IsNumeric(strsetting) Then
                    StrAllBranch = strsetting
                End If
            End If

        Catch ex As Exception

        End Try

        '----------------------------------------------
        StrClosingBackup = ""
        Try
            ' The closingbackup setting is stored as read; if reading it fails, the value stays
            ' empty.
            StrClosingBackup = ACls.F_setting01("server", "closingbackup", "", False)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to BtnExit through its Handles clause.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
