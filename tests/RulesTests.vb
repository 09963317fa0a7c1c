''' <summary>The rules of ObteNiaTra that the sales and print screens rest on.</summary>
<TestFixture>
Public Class RulesTests

    <Test>
    Public Sub QuantitiesDropTrailingZerosOfTheFraction()
        Dim objfun As New ObteNiaTra
        Assert.AreEqual({"12.5", "12.34", "12", "12.345", "7"}, {objfun.F_Nol("12.500"), objfun.F_Nol("12.340"), objfun.F_Nol("12.000"), objfun.F_Nol("12.345"), objfun.F_Nol("7")})
    End Sub

    <Test>
    Public Sub AmountsAreSpelledInIndonesianByGroupsOfThree()
        Dim objfun As New ObteNiaTra
        Assert.AreEqual("seratus lima belas ", objfun.RatusanInd("115", 5))
        Assert.AreEqual("dua ratus sepuluh ", objfun.RatusanInd("210", 5))
        Assert.AreEqual("sebelas ", objfun.RatusanInd("011", 5))
        Assert.AreEqual("dua puluh satu ", objfun.RatusanInd("021", 4))
        Assert.AreEqual("se", objfun.RatusanInd("001", 4))
    End Sub
End Class
