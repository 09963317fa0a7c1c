''' <summary>
''' Group 6 jobs (personalia and payroll): the PPh 21 screen taxes income by its brackets.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class G6JobsTests

    <Test>
    Public Sub Pph21TaxesEachSliceOfIncomeAtItsBracketRate()
        Dim intyr As Integer = Now.Year
        MainWindow()
        For Each b As Integer() In {New Integer() {0, 50000000, 5}, New Integer() {50000000, 250000000, 15}, New Integer() {250000000, 500000000, 25}, New Integer() {500000000, -1, 30}}
            ExecIn(StrdbPersonalia, "INSERT INTO master_pph_iuran (tahun, batas1, batas2, iuran_npwp, iuran_non_npwp) VALUES (@p0, @p1, @p2, @p3, 20)", intyr, b(0), b(1), b(2))
        Next
        Try
            Dim texts As List(Of String) = Nothing
            Dim frm As FrmHitungPajak = CType(OpenScreens("PayrollPajak2", texts).Single, FrmHitungPajak)
            Assert.IsEmpty(texts)
            ' Within the first bracket, then across two, three and all four.
            Assert.AreEqual(2000000D, frm.hitung_pajak(40000000, "01.234.567.8"))
            Assert.AreEqual(10000000D, frm.hitung_pajak(100000000, "01.234.567.8"))
            Assert.AreEqual(45000000D, frm.hitung_pajak(300000000, "01.234.567.8"))
            Assert.AreEqual(125000000D, frm.hitung_pajak(600000000, "01.234.567.8"))
            ' With no tax number the rate rises by its surcharge: 5% + 20% of it = 6%.
            Assert.AreEqual(2400000D, frm.hitung_pajak(40000000, ""))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM master_pph_iuran WHERE tahun=@p0", intyr)
        End Try
    End Sub
End Class
