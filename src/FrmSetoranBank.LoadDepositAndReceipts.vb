' Fills the bank-deposit form and its DTSetor grid table from the database in one of two ways.
' FTampil0 reloads a saved deposit by number: header fields go into the controls, detail lines go
' into DTSetor, and each line then gets the receipt cash still left to deposit. FTampil1 starts a
' deposit for a date by listing every receipt line whose cash exceeds what was already banked, and
' it totals those amounts. Both functions disable toolbar tools 1 and 2, clear DTSetor, open mycn
' for their queries and return whether any row was read. Both also translate codes through the
' DtSales lookup, which must already be loaded, matching column 1 and showing column 0.
Imports MySql.Data.MySqlClient

Partial Public Class FrmSetoranBank
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a header row exists for strtrno in the current branch strgbra. In
    ''' that case it sets boobaru to False and leaves the Old* fields holding the loaded header
    ''' values.
    ''' </summary>
    Public Function FTampil0(ByVal strtrno As String)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(strsvr, strusr, strpass, strdbmain)

        Dim Fnd As Boolean
        Dim myReader As MySqlDataReader
        Dim drow As DataRow
        Dim nor, nos As DataRow
        Dim decSetoran As Decimal
        Dim dtTgl1 As DateTime
        Dim i, j, ln, X, Y As Integer
        Dim Strcust, StrNmcust, strtrsales, strtrbank, strinvcon, strinvno, strnoref, strtipc, strnoterima As String
        mySQL = "select distinct `trdate`,`penyetor`,`tgl_setor`,`cd_bank`,`no_rek`,`setoran`,`Remarks`,`dst` from `trhsbkfa` where `branch`=@branch" _
        & " and trno=@trno order by `trno`"
        ' OldStrdst is reset before the query, so if no header is found it stays empty and the
        ' toolbar checks below are skipped.
        OldStrdst = ""
        Fnd = False
        DTSetor.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myReader = myCommand.ExecuteReader
            ' If more than one distinct header row comes back, each pass overwrites the controls,
            ' so the last row read wins.
            While myReader.Read = True
                Fnd = True
                boobaru = False

                OldStrdst = "006"
                OldStrNo = strtrno
                ' Null dates fall back to the current time, a null bank code falls back to "0",
                ' and a null amount falls back to 0.
                OldDTPTgl = If(IsDBNull(myReader.Item("trdate")) = True, Now, myReader.GetDateTime("trdate"))
                OldstrSales = IIf(IsDBNull(myReader.Item("penyetor")) = True, "", myReader.Item("penyetor"))
                OldDTPTglStr = If(IsDBNull(myReader.Item("tgl_setor")) = True, Now, myReader.GetDateTime("tgl_setor"))
                OldstrBank = IIf(IsDBNull(myReader.Item("cd_bank")) = True, "0", myReader.Item("cd_bank"))
                OldstrNoRek = IIf(IsDBNull(myReader.Item("no_rek")) = True, "", myReader.Item("no_rek"))
                OldDecSetor = If(IsDBNull(myReader.Item("setoran")) = True, 0D, myReader.GetDecimal("setoran"))
                OldstrRem = IIf(IsDBNull(myReader.Item("remarks")) = True, "", myReader.Item("remarks"))

                TBoxNo.Text = strtrno
                DTPTgl.Value = OldDTPTgl
                DtpStr.Value = OldDTPTglStr
                TBoxNoRek.Text = OldstrNoRek
                CEdtSetor.Value = OldDecSetor
                TBoxRem.Text = OldstrRem
                ' Maps the stored sales code (DtSales column 1, trimmed on both sides) to its
                ' display text in column 0. If nothing matches, CboSales keeps its previous text.
                For X = 0 To DtSales.Rows.Count - 1
                    If OldstrSales.Trim = DtSales.Rows(X).Item(1).ToString.Trim Then
                        CboSales.Text = DtSales.Rows(X).Item(0)
                        Exit For
                    End If
                Next
                ' Looks up the bank the same way through DtBank; an unmatched code leaves CBoBank
                ' unchanged.
                For Y = 0 To DtBank.Rows.Count - 1
                    If OldstrBank.Trim = DtBank.Rows(Y).Item(1).ToString.Trim Then
                        CBoBank.Text = DtBank.Rows(Y).Item(0)
                        Exit For
                    End If
                Next
                ' Replaces the "006" set at the start of the loop with the row's real dst value,
                ' so the check after the query sees the stored value.
                OldStrdst = IIf(IsDBNull(myReader.Item("dst")) = True, "", myReader.Item("dst"))
            End While
            myReader.Close()

            '************ DETAIL ************
            mySQL = "select distinct a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref`,a.`line` from `trdsbkfa` a,`trharfa` b,`master_customer` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno`" _
            & " and a.`cd_cust`=c.`code` and  a.`type_cust`='3' and a.`trno`=@trno and a.`branch`=@branch"
            ' Each UNION branch handles one type_cust code ('3', '2', '1', '4') and takes the name
            ' from a different master table. A line whose type has no branch, or whose code has no
            ' master row, is not returned. UNION also drops rows that are identical across
            ' branches.
            mySQL = mySQL & " UNION select distinct a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref`,a.`line` from `trdsbkfa` a,`trharfa` b,`master_supplier` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno`" _
            & " and a.`cd_cust`=c.`code` and  a.`type_cust`='2' and a.`trno`=@trno and a.`branch`=@branch"
            mySQL = mySQL & " UNION select distinct a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref`,a.`line` from `trdsbkfa` a,`trharfa` b,`master_branch` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno`" _
            & " and a.`cd_cust`=c.`code` and  a.`type_cust`='1' and a.`trno`=@trno and a.`branch`=@branch"
            mySQL = mySQL & " UNION select distinct a.`trdate`,a.`setoran`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,c.`name`,a.`no_terima`,b.`cd_sales`,a.`noref`,a.`line` from `trdsbkfa` a,`trharfa` b,`master_sales` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`no_terima`=b.`trno`" _
            & " and a.`cd_cust`=c.`code` and  a.`type_cust`='4' and a.`trno`=@trno and a.`branch`=@branch"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            myReader = myCommand.ExecuteReader
            ' i numbers the grid rows from 1 in read order, independent of the stored line value.
            i = 0
            While myReader.Read = True
                strnoterima = (IIf(IsDBNull(myReader.Item("no_terima")) = True, "", myReader.Item("no_terima")))
                strinvcon = (IIf(IsDBNull(myReader.Item("inv_cons")) = True, "", myReader.Item("inv_cons")))
                strinvno = (IIf(IsDBNull(myReader.Item("inv_no")) = True, "", myReader.Item("inv_no")))
                strtipc = (IIf(IsDBNull(myReader.Item("type_cust")) = True, "", myReader.Item("type_cust")))
                Strcust = (IIf(IsDBNull(myReader.Item("cd_cust")) = True, "", myReader.Item("cd_cust")))
                StrNmcust = (IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name")))
                strtrsales = (IIf(IsDBNull(myReader.Item("cd_sales")) = True, "", myReader.Item("cd_sales")))
                strnoref = (IIf(IsDBNull(myReader.Item("noref")) = True, "", myReader.Item("noref")))
                dtTgl1 = If(IsDBNull(myReader.Item("trdate")) = True, Now, myReader.GetDateTime("trdate"))
                decSetoran = If(IsDBNull(myReader.Item("setoran")) = True, 0D, myReader.GetDecimal("setoran"))
                ln = If(IsDBNull(myReader.Item("line")) = True, 0, myReader.GetInt32("line"))
                i = i + 1
                ' Unlike the header lookup, only the DtSales side is trimmed here, so the stored
                ' code must match exactly. When nothing matches, the raw code is kept.
                For j = 0 To DtSales.Rows.Count - 1
                    If strtrsales = DtSales.Rows(j).Item(1).ToString.Trim Then
                        strtrsales = DtSales.Rows(j).Item(0)
                        Exit For
                    End If
                Next

                nor = DTSetor.NewRow()
                nor(0) = i
                nor(1) = dtTgl1
                ' Column 2 starts at 0 and is filled only by the remainder query below. Columns 3
                ' and 7 both take the deposited amount.
                nor(2) = 0
                nor(3) = decSetoran
                ' Column 6 holds the stored line number, which the remainder pass uses to find
                ' this row.
                nor(6) = ln
                nor(7) = decSetoran
                ' Column 8 joins the two invoice parts with a dot, so inv_cons "A" and inv_no
                ' "123" give "A.123". The parts are also kept separately in columns 16 and 17.
                nor(8) = strinvcon & "." & strinvno
                nor(9) = Strcust
                nor(10) = strtipc
                nor(11) = StrNmcust
                nor(12) = strtrsales
                nor(14) = strnoterima
                nor(15) = strnoref
                nor(16) = strinvcon
                nor(17) = strinvno
                DTSetor.Rows.Add(nor)
            End While
            myReader.Close()

            '************** OTOMATIS UPDATE SETORAN DARI SISA SETORAN ***************
            mySQL = "select distinct b.`cash`-b.`setoran_bank` as sisa ,a.`inv_cons`,a.`inv_no`,a.`no_terima`,a.`line` from `trdsbkfa` a,`trdarfa` b where a.`branch`=b.`branch` and a.`no_terima`=b.`trno`" _
            & " and a.`inv_cons`=b.`inv_cons` and a.`inv_no`=b.`inv_no` and a.`trno`=@trno and a.`branch`=@branch and b.`cash`-b.`setoran_bank`>0"

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            myReader = myCommand.ExecuteReader
            While myReader.Read = True
                decSetoran = IIf(IsDBNull(myReader.GetDecimal("sisa")) = True, 0, myReader.GetDecimal("sisa"))
                ln = IIf(IsDBNull(myReader.GetInt32("line")) = True, 0, myReader.GetInt32("line"))
                ' Adds the remainder to the first grid row whose column 6 equals the line number.
                ' For example, a row showing 0 with a remainder of 50000 ends at 50000. Several
                ' result rows for one line accumulate, and a line with no grid row is ignored.
                For Each nos In DTSetor.Rows
                    If nos.Item(6) = ln Then
                        nos.Item(2) += decSetoran
                        Exit For
                    End If
                Next
            End While
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()

        If (Fnd = True) Then

            ' The delete tool (tool 2) is re-enabled only for a found deposit whose dst is not
            ' "006" and when intDelete is 1. Tool 1 stays disabled in every case.
            If OldStrdst <> "006" And intDelete = 1 Then
                TBarM.Tools.Item(2).SharedProps.Enabled = True
            End If
            ' These controls are hidden only when a deposit was found; otherwise their visibility
            ' is left as it was.
            Label10.Visible = False
            Label11.Visible = False
            DTPTgl1.Visible = False
        End If
        Me.Cursor = Cursors.Default
        Return Fnd
    End Function
    ''' <summary>
    ''' Returns True when at least one receipt line dated dttglsetor in branch strgbra still has
    ''' cash not yet deposited. Each such row sets boobaru to True.
    ''' </summary>
    Public Function FTampil1(ByVal dttglsetor As DateTime)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(strsvr, strusr, strpass, strdbmain)

        Dim Fnd As Boolean
        Dim myReader As MySqlDataReader
        Dim drow As DataRow
        Dim decSetoran, Decsumetol As Decimal
        Dim dttgl As DateTime
        Dim i, j As Integer
        ' The date is passed as an eight-digit year, month, day string so that it compares against
        ' trdate in the query.
        Dim strtanggal As String = dttglsetor.ToString("yyyyMMdd")
        Dim Strcust, StrNmcust, strtrsales, strtrbank, strtr, strinvcon, strinvno, strnoref, strtipc As String

        ' Selects receipt lines where cash is greater than setoran_bank and reports the difference
        ' as sisa. A fully banked line is therefore never listed.
        mySQL = "select distinct a.`trno`,a.`trdate`,a.`cd_sales`,b.`inv_cons`,b.`inv_no`,b.`type_cust`,b.`cd_cust`,c.`name`,b.`noref`,b.`cash`-b.`setoran_bank` as `sisa`  " _
        & "from trharfa a, trdarfa b, master_customer c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and b.`cd_cust`=c.`code` and b.`cash`>b.`setoran_bank` and b.`type_cust`='3' and a.`branch`=@branch" _
        & " and a.`trdate`=@tanggal"

        ' As in FTampil0, each branch covers one type_cust code with its own master table for the
        ' name.
        mySQL = mySQL & " UNION select distinct a.`trno`,a.`trdate`,a.`cd_sales`,b.`inv_cons`,b.`inv_no`,b.`type_cust`,b.`cd_cust`,c.`name`,b.`noref`,b.`cash`-b.`setoran_bank` as `sisa`  " _
                    & "from trharfa a, trdarfa b, master_supplier c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and b.`cd_cust`=c.`code` and b.`cash`>b.`setoran_bank` and b.`type_cust`='2' and a.`branch`=@branch" _
                    & " and a.`trdate`=@tanggal"

        mySQL = mySQL & " UNION select distinct a.`trno`,a.`trdate`,a.`cd_sales`,b.`inv_cons`,b.`inv_no`,b.`type_cust`,b.`cd_cust`,c.`name`,b.`noref`,b.`cash`-b.`setoran_bank` as `sisa`  " _
                    & "from trharfa a, trdarfa b, master_branch c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and b.`cd_cust`=c.`code` and b.`cash`>b.`setoran_bank` and b.`type_cust`='1' and a.`branch`=@branch" _
                    & " and a.`trdate`=@tanggal"

        mySQL = mySQL & " UNION select distinct a.`trno`,a.`trdate`,a.`cd_sales`,b.`inv_cons`,b.`inv_no`,b.`type_cust`,b.`cd_cust`,c.`name`,b.`noref`,b.`cash`-b.`setoran_bank` as `sisa`  " _
                    & "from trharfa a, trdarfa b, master_Sales c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and b.`cd_cust`=c.`code` and b.`cash`>b.`setoran_bank` and b.`type_cust`='4' and a.`branch`=@branch" _
                    & " and a.`trdate`=@tanggal"


        OldStrdst = ""
        Fnd = False
        DTSetor.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@tanggal", strtanggal)
            myReader = myCommand.ExecuteReader
            ' Decsumetol collects the total of all remainders; it is written to CEdtSetor only
            ' after every row has been read.
            decSetoran = 0 : Decsumetol = 0
            While myReader.Read = True
                Fnd = True
                boobaru = True
                strtr = IIf(IsDBNull(myReader.Item("trno")) = True, "", myReader.Item("trno"))
                strinvcon = (IIf(IsDBNull(myReader.Item("inv_cons")) = True, "", myReader.Item("inv_cons")))
                strinvno = (IIf(IsDBNull(myReader.Item("inv_no")) = True, "", myReader.Item("inv_no")))
                strtipc = (IIf(IsDBNull(myReader.Item("type_cust")) = True, "", myReader.Item("type_cust")))
                Strcust = (IIf(IsDBNull(myReader.Item("cd_cust")) = True, "", myReader.Item("cd_cust")))
                StrNmcust = (IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name")))
                strtrsales = (IIf(IsDBNull(myReader.Item("cd_sales")) = True, "", myReader.Item("cd_sales")))
                strnoref = (IIf(IsDBNull(myReader.Item("noref")) = True, "", myReader.Item("noref")))

                dttgl = IIf(IsDBNull(myReader.GetDateTime("trdate")) = True, Now, myReader.GetDateTime("trdate"))
                decSetoran = IIf(IsDBNull(myReader.GetDecimal("sisa")) = True, 0, myReader.GetDecimal("sisa"))
                ' For example, remainders of 100 and 250 give a total of 350.
                Decsumetol = Decsumetol + decSetoran
                i = i + 1
                For j = 0 To DtSales.Rows.Count - 1
                    ' Here neither side is trimmed, so a code padded with spaces will not match
                    ' and the raw code is shown instead.
                    If strtrsales = DtSales.Rows(j).Item(1) Then
                        strtrsales = DtSales.Rows(j).Item(0)
                        Exit For
                    End If
                Next
                drow = DTSetor.NewRow()
                drow(0) = i
                drow(1) = dttgl
                ' Columns 2 and 3 both start at the full remainder, and column 4 is set to 1.
                ' Columns 6 and 7 are left unset because these lines are not saved yet.
                drow(2) = decSetoran
                drow(3) = decSetoran
                drow(4) = 1
                drow(8) = strinvcon & "." & strinvno
                drow(9) = Strcust
                drow(10) = strtipc
                drow(11) = StrNmcust
                drow(12) = strtrsales
                ' Column 14 holds the receipt number. FTampil0 fills the same column from
                ' no_terima.
                drow(14) = strtr
                drow(15) = strnoref
                drow(16) = strinvcon
                drow(17) = strinvno

                DTSetor.Rows.Add(drow)
            End While
            myReader.Close()
            ' If an exception occurs, this line is skipped and CEdtSetor keeps its previous value.
            CEdtSetor.Value = Decsumetol
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        Return Fnd
    End Function

End Class
