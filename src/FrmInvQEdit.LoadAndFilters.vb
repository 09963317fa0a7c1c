Imports MySql.Data.MySqlClient
Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DtSales with the branch's sales (name, then the code PViewHdr filters on) and lists
    ''' today's invoices.
    ''' </summary>
    Private Sub FrmInvQEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DtSales.Columns.Add("Nama")
        DtSales.Columns.Add("Kode")
        Dim Conn As MySqlConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Conn.Open()
            Dim cmd As New MySqlCommand("select `name`,`code` from `master_sales` where `branch`=@branch order by `name`", Conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Do While dr.Read
                DtSales.Rows.Add(IIf(IsDBNull(dr("name")), "", dr("name")), IIf(IsDBNull(dr("code")), "", dr("code")))
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Conn.Close()
        CboSales.DataSource = DtSales
        PViewHdr()
    End Sub

    Private Sub CboSales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        If e.KeyCode = Keys.Enter Then
            PViewHdr()
            GridHdr.Focus()
        End If
    End Sub

    Private Sub CboSales_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboSales.RowSelected
        PViewHdr()
    End Sub

    Private Sub DtpFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpFrom.KeyDown
        If e.KeyCode = Keys.Enter Then DtpTo.Focus()
    End Sub

    Private Sub DtpTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpTo.KeyDown
        If e.KeyCode = Keys.Enter Then CboSales.Focus()
    End Sub

    Private Sub DtpFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpFrom.ValueChanged, DtpTo.ValueChanged
        PViewHdr()
    End Sub

End Class
