Imports Xunit

''' <summary>One test for each of CheckShaho's public calls.</summary>
Public Class JobTests

    <Fact>
    Public Sub ShahoChosyuCkeck_SetsTheFlagsFromTheAge()
        AddCompany(101, 5, 20240501, 20240531)
        AddEmployee(101, 5, 1, 19940401)
        AddEmployee(101, 5, 2, 19520401)
        Dim kaigo, kenko, kosei As Integer

        ' Employee 1, born 1994, is 30 at the period end, so health and pension apply but care
        ' does not. Employee 2, born 1952, is 72 and pays health only.
        Assert.True(CheckShaho.ShahoChosyuCkeck(Connection(), 101, 5, 1, kaigo, kenko, kosei))
        Assert.Equal({0, 1, 1}, {kaigo, kenko, kosei})
        Assert.True(CheckShaho.ShahoChosyuCkeck(Connection(), 101, 5, 2, kaigo, kenko, kosei))
        Assert.Equal({0, 1, 0}, {kaigo, kenko, kosei})
    End Sub

    <Fact>
    Public Sub ShahoJidoSet_WritesTheRatesIntoSF010AndTheAmountsIntoSF210()
        AddCompany(102, 5, 20240501, 20240531)
        AddRates(102, 9.98D, 1.82D, 18.3D)
        AddGrade(102, 3, 300000, 4990.5D, 5900.75D, 9150.25D)
        AddEmployee(102, 5, 1, 19790401, grade:=3, nenkin:=100)

        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 102, 5, 1, 1, 101, 101))

        ' Each numerator over 100000 is half the percent rate: 9.98 / 2 = 4.99 % = 4990/100000,
        ' 1.82 gives 910 and 18.3 gives 9150. 会社名 still reads テスト, so the row was updated, not
        ' replaced.
        Assert.Equal("テスト 4990/100000 910/100000 9150/100000",
                     CStr(Scalar("SELECT concat(会社名, ' ', 賞与健康保険分子, '/', 賞与健康保険分母, ' ', 賞与介護保険分子, '/', 賞与介護保険分母, ' ', " &
                            "賞与厚生年金分子, '/', 賞与厚生年金分母) FROM SF010 WHERE 会社コード = 102 AND 処理月数 = 5")))
        ' The expected pension 9050 is the half premium 9150 less the 100 put in 社保年金基金.
        Assert.Equal("4990,910,9050", Premiums(102, 5, 1))
    End Sub

    <Fact>
    Public Sub KaisyaShahoGet_ReturnsTheFullLessTheHalfPremiums()
        AddCompany(103, 5, 20240501, 20240531)
        AddGrade(103, 3, 300000, 4990.5D, 5900.75D, 9150.25D, 9981D, 11801.5D, 18300.5D)
        AddEmployee(103, 5, 1, 19940401, grade:=3)
        Dim kenkoKin, koseiKin As Integer

        Assert.True(CheckShaho.KaisyaShahoGet(Connection(), 103, 5, 1, kenkoKin, koseiKin))
        ' The expected amounts are the full premium less the half, each rounded to the nearest yen
        ' with .5 going to the even yen: 9981 − 4990 = 4991, and 18300 − 9150 = 9150.
        Assert.Equal({4991, 9150}, {kenkoKin, koseiKin})
    End Sub

End Class
