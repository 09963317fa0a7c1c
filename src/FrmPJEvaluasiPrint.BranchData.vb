' Reloads everything the form needs for one branch whenever the branch selection changes. It works
' out a branch code, then runs four parameterized queries on a single connection. The results go
' into state shared with the rest of the class: strlevelkacab, the DtSales table and the nine
' Dec…1 maximum weights. The sales query must run before the team query, because team codes are
' replaced using names already loaded into DtSales. On any exception a message box is shown and
' the remaining queries are skipped.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPJEvaluasiPrint
    Inherits System.Windows.Forms.Form

    Private Sub CboBra_ValueChanged(sender As Object, e As EventArgs) Handles CboBra.ValueChanged
        Dim cn As New MySqlConnection
        cn = NorneMex1.F_con(NorneMexMod.Strsvr,
                           NorneMexMod.strusr,
                           NorneMexMod.strpass,
                           NorneMexMod.StrdbMain)
        Dim MyReader As MySqlDataReader
        ' The global branch code is the default; the combo box can override it only while it is
        ' visible, so a hidden combo always leaves strgbra in effect.
        Dim strbranchcode As String = NorneMexMod.strgbra
        If CboBra.Visible = True Then
            ' DtBra pairs display text in column 0 with a branch code in column 1; the first row
            ' whose text equals the combo text wins, and with no match the default code stays.
            For Each rowBa As DataRow In DtBra.Rows
                If CboBra.Text = rowBa(0) Then
                    strbranchcode = rowBa(1)
                    Exit For
                End If
            Next
        End If
        Try
            cn.Open()
            ' Cleared first so that a branch without a master_setup row leaves it empty; if
            ' several rows match, the last one read is kept.
            strlevelkacab = ""
            mySQL = "select `kode_kacab` from `master_setup` where branch=@branch "
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strbranchcode)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read()
                strlevelkacab = IIf(IsDBNull(MyReader("kode_kacab")) = True, "", MyReader("kode_kacab"))
            End While
            MyReader.Close()

            ' The WHERE clause acts as an inner join, so a salesperson is listed only when
            ' master_sales_level has a row for the same branch whose code equals their level.
            mySQL = "select a.`code`, a.`name`,a.`team`,a.`level`,a.`tgl_gabung`,a.`nik`," _
            & "b.`name` AS nmjbt,b.`target_sev`,b.`target_sev_bobot`,b.`target_sev_nota`,b.`target_sev_nota_bobot`," _
            & "b.`target_multi`,b.`target_multi_bobot`,b.`target_multi_nota`,b.`target_multi_nota_bobot`,b.`target_vch`,b.`target_vch_bobot`," _
            & "b.`target_vch_nota`,b.`target_vch_nota_bobot`,b.`target_sp`,b.`target_sp_bobot`,b.`target_sp_nota`,b.`target_sp_nota_bobot`," _
            & "b.`target_hadir`,b.`target_hadir_bobot` from `master_sales` a,`master_sales_level` b where a.`branch`=b.`branch` " _
            & "and a.`level`=b.`code` and a.`branch`=@branch order by a.`code`"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strbranchcode)
            MyReader = myCommand.ExecuteReader()
            ' Clearing first makes DtSales hold only this branch. The column layout filled below
            ' is what the team loop relies on: name 0, code 1, team 2, level name 3, targets and
            ' weights 4 to 21, join date 22, nik 23.
            DtSales.Rows.Clear()
            While MyReader.Read()
                Dim dsRow As DataRow = DtSales.NewRow 'creating new row 
                ' Null text columns become an empty string and null numeric columns become 0, so
                ' later arithmetic on the target and weight columns never meets DBNull.
                dsRow.Item(0) = IIf(IsDBNull(MyReader("name")) = True, "", MyReader("name"))
                dsRow.Item(1) = IIf(IsDBNull(MyReader("code")) = True, "", MyReader("code"))
                dsRow.Item(2) = IIf(IsDBNull(MyReader("team")) = True, "", MyReader("team"))
                dsRow.Item(3) = IIf(IsDBNull(MyReader("nmjbt")) = True, "", MyReader("nmjbt"))
                dsRow.Item(4) = IIf(IsDBNull(MyReader("target_sev")) = True, 0, MyReader("target_sev"))
                dsRow.Item(5) = IIf(IsDBNull(MyReader("target_sev_bobot")) = True, 0, MyReader("target_sev_bobot"))
                dsRow.Item(6) = IIf(IsDBNull(MyReader("target_sev_nota")) = True, 0, MyReader("target_sev_nota"))
                dsRow.Item(7) = IIf(IsDBNull(MyReader("target_sev_nota_bobot")) = True, 0, MyReader("target_sev_nota_bobot"))
                dsRow.Item(8) = IIf(IsDBNull(MyReader("target_multi")) = True, 0, MyReader("target_multi"))
                dsRow.Item(9) = IIf(IsDBNull(MyReader("target_multi_bobot")) = True, 0, MyReader("target_multi_bobot"))
                dsRow.Item(10) = IIf(IsDBNull(MyReader("target_multi_nota")) = True, 0, MyReader("target_multi_nota"))
                dsRow.Item(11) = IIf(IsDBNull(MyReader("target_multi_nota_bobot")) = True, 0, MyReader("target_multi_nota_bobot"))
                dsRow.Item(12) = IIf(IsDBNull(MyReader("target_vch")) = True, 0, MyReader("target_vch"))
                dsRow.Item(13) = IIf(IsDBNull(MyReader("target_vch_bobot")) = True, 0, MyReader("target_vch_bobot"))
                dsRow.Item(14) = IIf(IsDBNull(MyReader("target_vch_nota")) = True, 0, MyReader("target_vch_nota"))
                dsRow.Item(15) = IIf(IsDBNull(MyReader("target_vch_nota_bobot")) = True, 0, MyReader("target_vch_nota_bobot"))
                dsRow.Item(16) = IIf(IsDBNull(MyReader("target_sp")) = True, 0, MyReader("target_sp"))
                dsRow.Item(17) = IIf(IsDBNull(MyReader("target_sp_bobot")) = True, 0, MyReader("target_sp_bobot"))
                dsRow.Item(18) = IIf(IsDBNull(MyReader("target_sp_nota")) = True, 0, MyReader("target_sp_nota"))
                dsRow.Item(19) = IIf(IsDBNull(MyReader("target_sp_nota_bobot")) = True, 0, MyReader("target_sp_nota_bobot"))
                dsRow.Item(20) = IIf(IsDBNull(MyReader("target_hadir")) = True, 0, MyReader("target_hadir"))
                dsRow.Item(21) = IIf(IsDBNull(MyReader("target_hadir_bobot")) = True, 0, MyReader("target_hadir_bobot"))
                ' The join date is copied exactly as read, with no substitute value for null.
                dsRow.Item(22) = MyReader("tgl_gabung")
                dsRow.Item(23) = IIf(IsDBNull(MyReader("nik")) = True, "", MyReader("nik"))
                DtSales.Rows.Add(dsRow)
            End While
            MyReader.Close()

            mySQL = "select `code`, `name`,`leader` from `master_sales_team` " _
                    & "where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strbranchcode)
            MyReader = myCommand.ExecuteReader()
            Dim strteamco As String
            Dim strleaderco As String

            While MyReader.Read()
                ' Null team or leader codes become empty strings, and a team with an empty leader
                ' is skipped entirely.
                strteamco = IIf(IsDBNull(MyReader("code")) = True, "", MyReader("code"))
                strleaderco = IIf(IsDBNull(MyReader("leader")) = True, "", MyReader("leader"))

                If strleaderco <> "" Then
                    ' Looks up the leader's sales code in column 1 and takes that person's name
                    ' from column 0; both sides are trimmed, and if nobody matches, the raw leader
                    ' code is kept.
                    For Each row As DataRow In DtSales.Rows
                        If row.Item(1).ToString.Trim = strleaderco.Trim Then
                            strleaderco = row.Item(0)
                            Exit For
                        End If
                    Next

                    ' Every row whose team column equals this team code gets the leader's name
                    ' instead. For example, if team T1 has leader S05, all T1 rows now show the
                    ' name stored for S05.
                    For Each row As DataRow In DtSales.Rows
                        If row.Item(2).ToString.Trim = strteamco.Trim Then
                            row.Item(2) = strleaderco
                        End If
                    Next
                End If
            End While
            MyReader.Close()

            mySQL = "select `Max_bobot_DE`,`Max_bobot_NE`,`Max_Bobot_DM`,`Max_Bobot_NM`,`Max_bobot_VF`," _
                & "`Max_bobot_NV`,`Max_bobot_SP`,`Max_bobot_NS`,`Max_bobot_Hadir` " _
                & "from `master_setup` where branch=@branch "
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strbranchcode)
            MyReader = myCommand.ExecuteReader()
            ' These maximums are cleared first so a branch with no master_setup row yields zeros
            ' rather than the ones from the branch chosen before. With several rows, the last
            ' one wins.
            DecDs1 = 0
            ' The nine maxima are form-level decimals read by other code in the class; each null
            ' column is stored as 0.
            DecNs1 = 0
            DecDm1 = 0
            DecNm1 = 0
            DecVf1 = 0
            DecNv1 = 0
            DecSp1 = 0
            DecNsp1 = 0
            DecHdr1 = 0
            While MyReader.Read()
                DecDs1 = IIf(IsDBNull(MyReader("Max_bobot_DE")) = True, 0, MyReader("Max_bobot_DE"))
                DecNs1 = IIf(IsDBNull(MyReader("Max_bobot_NE")) = True, 0, MyReader("Max_bobot_NE"))
                DecDm1 = IIf(IsDBNull(MyReader("Max_Bobot_DM")) = True, 0, MyReader("Max_Bobot_DM"))
                DecNm1 = IIf(IsDBNull(MyReader("Max_Bobot_NM")) = True, 0, MyReader("Max_Bobot_NM"))
                DecVf1 = IIf(IsDBNull(MyReader("Max_bobot_VF")) = True, 0, MyReader("Max_bobot_VF"))
                DecNv1 = IIf(IsDBNull(MyReader("Max_bobot_NV")) = True, 0, MyReader("Max_bobot_NV"))
                DecSp1 = IIf(IsDBNull(MyReader("Max_bobot_SP")) = True, 0, MyReader("Max_bobot_SP"))
                DecNsp1 = IIf(IsDBNull(MyReader("Max_bobot_NS")) = True, 0, MyReader("Max_bobot_NS"))
                DecHdr1 = IIf(IsDBNull(MyReader("Max_bobot_Hadir")) = True, 0, MyReader("Max_bobot_Hadir"))
            End While
            MyReader.Close()
        Catch ex As Exception
            ' The Catch handles the exception, so execution still continues to cn.Close after the
            ' message.
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        cn.Close()
    End Sub
End Class
