Imports Xunit

''' <summary>The rules that CheckShaho's calls rest on, each through the public calls.</summary>
Public Class RuleTests

    ' Half premiums whose fractions tell the four rounding settings apart.
    Private Const HEALTH_HALF As Decimal = 4567.5D
    ''' <summary>
    ''' This is the health half for an employee with care; KaisyaShahoGet's expected amounts
    ''' subtract it rounded to 5477.
    ''' </summary>
    Private Const CARE_HALF As Decimal = 5477.01D
    Private Const PENSION_HALF As Decimal = 9150.51D

    ''' <summary>A company for ShahoJidoSet, with rates and grade 1, on the period of May 2024.</summary>
    Private Shared Sub AddJidoSetCompany(ByVal comp As Integer, Optional ByVal kenCode As Integer = 0,
                                         Optional ByVal kyusyoku As Integer = 0, Optional ByVal hasu As Integer = 0)
        AddCompany(comp, 5, 20240501, 20240531, kenCode, kyusyoku, hasu)
        ' AddCompany defaults kenCode only in its own ByVal copy. The default is repeated here so
        ' the rates and grade land under the same prefecture as the company's SF010 row.
        kenCode = If(kenCode = 0, comp, kenCode)
        AddRates(kenCode, 9.98D, 1.82D, 18.3D)
        ' Full premiums stay 0, and the ShahoJidoSet tests expect amounts taken from the halves
        ' alone.
        AddGrade(kenCode, 1, 300000, HEALTH_HALF, CARE_HALF, PENSION_HALF)
    End Sub

    ''' <summary>
    ''' In row 1 a period inside 2024 counts 2024 − 1984 = 40, though the birthday is still to come.
    ''' In row 2 a period starting 2023-12-16 counts 2023 − 1984 = 39. In row 3 the same period with
    ''' a January birthday counts 2024 − 1984 = 40.
    ''' </summary>
    <Theory>
    <InlineData(20240101, 20240131, 19840520, 40)>
    <InlineData(20231216, 20240115, 19840520, 39)>
    <InlineData(20231216, 20240115, 19840110, 40)>
    Public Sub Age_IsTakenInTheEndYearOfAOneYearPeriodAndElseInTheStartYearButForJanuary(
            ByVal periodStart As Integer, ByVal periodEnd As Integer, ByVal birth As Integer, ByVal age As Integer)
        AddCompany(201, 5, periodStart, periodEnd)
        AddEmployee(201, 5, 1, birth)

        ' The flags are ignored; the call is made for the Age it leaves behind, which the next
        ' line reads.
        Flags(201, 5, 1)

        Assert.Equal(age, CheckShaho.Age)
    End Sub

    ' The period ends on 2024-05-31; the flags are care, health and pension.
    <Theory>
    <InlineData(19840531, "True 1,1,1")>
    <InlineData(19840601, "True 0,1,1")>
    <InlineData(19590531, "True 0,1,1")>
    <InlineData(19590601, "True 1,1,1")>
    <InlineData(19540531, "True 0,1,0")>
    <InlineData(19540601, "True 0,1,1")>
    <InlineData(19490531, "True 0,0,0")>
    <InlineData(19490601, "True 0,1,0")>
    Public Sub Premiums_StartAndStopOnTheBirthdaysAtTheJudgementDate(ByVal birth As Integer, ByVal flags As String)
        ' Each pair straddles a birthday on the period end, 2024-05-31. Turning 40 starts care, 65
        ' stops it, 70 stops pension and 75 stops all three; born a day later, the earlier flags
        ' still hold.
        AddCompany(202, 5, 20240501, 20240531)
        AddEmployee(202, 5, 1, birth)

        Assert.Equal(flags, Db.Flags(202, 5, 1))
    End Sub

    ' The employee turns 40 on 2024-05-20, after the pay date 2024-05-10 and before the period end.
    <Theory>
    <InlineData(13, False)>
    <InlineData(14, True)>
    <InlineData(18, True)>
    <InlineData(19, False)>
    <InlineData(33, False)>
    <InlineData(34, True)>
    <InlineData(38, True)>
    <InlineData(39, False)>
    <InlineData(53, False)>
    <InlineData(54, True)>
    <InlineData(58, True)>
    <InlineData(59, False)>
    Public Sub JudgementDate_IsThePayDateInTheBonusMonthsAndThePeriodEndElse(ByVal mon As Integer, ByVal bonus As Boolean)
        ' Months 14–18, 34–38 and 54–58 are bonus months and get a pay date of 2024-05-10. The
        ' others get none and are judged at the period end.
        AddCompany(203, mon, 20240501, 20240531)
        If bonus Then
            AddPayDate(203, mon, 20240510)
        End If
        AddEmployee(203, mon, 1, 19840520)

        ' On the pay date the employee is still 39, so care is left out. At 2024-05-31 they are
        ' 40, so care applies.
        Assert.Equal(If(bonus, "True 0,1,1", "True 1,1,1"), Flags(203, mon, 1))
    End Sub

    <Fact>
    Public Sub EveryCall_JudgesABonusMonthByItsOwnPayDate()
        ' Company 204 pays bonus month 15 before its employee turns 40, company 205 after.
        AddCompany(204, 15, 20240501, 20240531)
        AddRates(204, 9.98D, 1.82D, 18.3D)
        AddGrade(204, 1, 300000, HEALTH_HALF, CARE_HALF, PENSION_HALF, 9135D, 10954D, 18301D)
        ' Company 204 pays before the 40th birthday on 05-20, so its calls leave care out. Company
        ' 205 pays on 06-10, after it, so care applies.
        AddPayDate(204, 15, 20240510)
        AddEmployee(204, 15, 1, 19840520)
        AddCompany(205, 15, 20240501, 20240531)
        AddPayDate(205, 15, 20240610)
        AddEmployee(205, 15, 1, 19840520)
        Dim kenkoKin, koseiKin As Integer

        ' Flags for 205 are checked before and after each call on 204. This shows that neither
        ' call carries 204's pay date into 205's judgement.
        Assert.Equal("True 1,1,1", Flags(205, 15, 1))
        Assert.True(CheckShaho.KaisyaShahoGet(Connection(), 204, 15, 1, kenkoKin, koseiKin))
        ' With no care, the health columns are used: the full 9135 less the half 4567.50 rounded
        ' to 4568.
        Assert.Equal(9135 - 4568, kenkoKin)

        Assert.Equal("True 1,1,1", Flags(205, 15, 1))
        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 204, 15, 1, 1, 101, 101))
        ' ShahoJidoSet with hasu 0 drops the fraction instead: health 4567, care 0 and pension
        ' 9150.
        Assert.Equal("4567,0,9150", Premiums(204, 15, 1))
    End Sub

    <Fact>
    Public Sub ShahoJidoSet_TakesEmployeesOnLeaveOnlyWhereItsCompanySaysSo()
        For Each comp As Integer In {206, 207}
            ' Only company 206 has 休職者処理区分 1. Each company has one employee for each 就労状況 1, 2 and
            ' 3.
            AddJidoSetCompany(comp, kyusyoku:=If(comp = 206, 1, 0))
            AddEmployee(comp, 5, 1, 19940401, status:=1)
            AddEmployee(comp, 5, 2, 19940401, status:=2)
            AddEmployee(comp, 5, 3, 19940401, status:=3)
        Next

        ' Running 207 both before and after 206 checks that 206's setting does not stay for the
        ' later 207 call.
        For Each comp As Integer In {207, 206, 207}
            Assert.True(CheckShaho.ShahoJidoSet(Connection(), comp, 5, 1, 3, 101, 101))
        Next

        ' With the setting, status 3 is written along with status 1; status 2 stays at -1 either
        ' way.
        Assert.Equal({"4567,0,9150", "-1,-1,-1", "4567,0,9150"}, {Premiums(206, 5, 1), Premiums(206, 5, 2), Premiums(206, 5, 3)})
        Assert.Equal({"4567,0,9150", "-1,-1,-1", "-1,-1,-1"}, {Premiums(207, 5, 1), Premiums(207, 5, 2), Premiums(207, 5, 3)})
    End Sub

    <Fact>
    Public Sub ShahoJidoSet_WritesOnlyTheEmployeesInsideBothRangesWhoPay()
        AddJidoSetCompany(208)
        ' Employee code and 所属 (部コード × 100 + 課コード); the ranges are 2–8 and 102–201.
        AddEmployee(208, 5, 1, 19940401, shozoku:=150)
        AddEmployee(208, 5, 2, 19940401, shozoku:=102)
        AddEmployee(208, 5, 3, 19940401, shozoku:=101)
        AddEmployee(208, 5, 4, 19940401, shozoku:=202)
        AddEmployee(208, 5, 5, 19940401, shozoku:=150, grade:=0)
        AddEmployee(208, 5, 6, 19340401, shozoku:=201)
        AddEmployee(208, 5, 7, 19940401, shozoku:=150)
        AddEmployee(208, 5, 8, 19940401, shozoku:=201)
        AddEmployee(208, 5, 9, 19940401, shozoku:=150)

        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 208, 5, 2, 8, 102, 201))

        Dim written As String() = Enumerable.Range(1, 9).Select(Function(shain) Premiums(208, 5, shain)).ToArray()
        ' Written are 2 (所属 102, the lower bound), 7, and 8 (所属 201, the upper bound). Left at -1
        ' are 1 and 9, outside the employee range; 3 and 4, outside 所属; 5, with grade 0; and 6,
        ' who is 90.
        Assert.Equal({"-1,-1,-1", "4567,0,9150", "-1,-1,-1", "-1,-1,-1", "-1,-1,-1", "-1,-1,-1", "4567,0,9150", "4567,0,9150", "-1,-1,-1"}, written)
    End Sub

    <Fact>
    Public Sub ShahoJidoSet_SkipsOnlyAnEmployeeWithoutAnSF210Row()
        AddJidoSetCompany(214)
        For shain As Integer = 1 To 3
            AddEmployee(214, 5, shain, 19940401)
        Next
        ' Employee 2 keeps its SF200 row but loses its SF210 row.
        Scalar("DELETE FROM SF210 WHERE 会社コード = 214 AND 社員コード = 2")

        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 214, 5, 1, 3, 101, 101))

        ' Premiums yields Nothing for the missing row, while employees 1 and 3 are still written.
        Assert.Equal({"4567,0,9150", Nothing, "4567,0,9150"}, {Premiums(214, 5, 1), Premiums(214, 5, 2), Premiums(214, 5, 3)})
    End Sub

    <Fact>
    Public Sub ShahoJidoSet_ReadsANullSF010ColumnAsZero()
        AddJidoSetCompany(216)
        AddEmployee(216, 5, 1, 19940401)
        Scalar("UPDATE SF010 SET 明細書社名印刷有無 = NULL WHERE 会社コード = 216")

        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 216, 5, 1, 1, 101, 101))

        Assert.Equal("4567,0,9150", Premiums(216, 5, 1))
        ' CInt of a DBNull throws, so reading 0 here also shows that the column was written back
        ' as 0.
        Assert.Equal(0, CInt(Scalar("SELECT 明細書社名印刷有無 FROM SF010 WHERE 会社コード = 216")))
    End Sub

    ' Health, care and pension from the half premiums 4567.50, 5477.01 (with care) and 9150.51.
    <Theory>
    <InlineData(0, "4567,909,9150")>
    <InlineData(49, "4567,910,9151")>
    <InlineData(50, "4568,909,9151")>
    <InlineData(99, "4568,910,9151")>
    Public Sub ShahoJidoSet_RoundsBySetting(ByVal hasu As Integer, ByVal expected As String)
        ' The health and pension results match adding hasu / 100 to the half and dropping the
        ' fraction. For example, 4567.50 + 0.49 = 4567.99 gives 4567, + 0.50 gives 4568, and
        ' 9150.51 + 0.49 = 9151.00 gives 9151.
        AddJidoSetCompany(209, hasu:=hasu)
        AddEmployee(209, 5, 1, 19790401, nenkin:=0)

        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 209, 5, 1, 1, 101, 101))

        Assert.Equal(expected, Premiums(209, 5, 1))
    End Sub

    <Fact>
    Public Sub ShahoJidoSet_TakesCareFromTheStandardMonthlyAmountInPrefecture48()
        ' kenCode 48 puts the rates, the grade and the company's 都道府県コード under 48 instead of 210.
        AddJidoSetCompany(210, kenCode:=48, hasu:=50)
        AddEmployee(210, 5, 1, 19790401)

        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 210, 5, 1, 1, 101, 101))

        ' Care: 300000 × 910 / 100000 + 0.50 = 2730.5 → 2730; health: 5477.01 + 0.50 − 2730 → 2747.
        Assert.Equal("2747,2730,9151", Premiums(210, 5, 1))
    End Sub

    <Fact>
    Public Sub ShahoJidoSet_WithNoEmployeeInRange_ReturnsTrueAndWritesNothing()
        AddJidoSetCompany(211)
        AddEmployee(211, 5, 1, 19790401)

        ' The employee range 2–9 leaves out employee 1, the only employee.
        Assert.True(CheckShaho.ShahoJidoSet(Connection(), 211, 5, 2, 9, 101, 101))

        ' The health numerator still reads 0, so SF010 gets no rates when no employee is in range.
        Assert.Equal(0, CInt(Scalar("SELECT 賞与健康保険分子 FROM SF010 WHERE 会社コード = 211")))
        Assert.Equal("-1,-1,-1", Premiums(211, 5, 1))
    End Sub

    <Fact>
    Public Sub KaisyaShahoGet_TakesTheCareColumnsWhereCareAppliesAndNothingForGradeZero()
        AddCompany(212, 5, 20240501, 20240531)
        AddGrade(212, 1, 300000, HEALTH_HALF, CARE_HALF, PENSION_HALF, 9135D, 10954D, 18301D)
        ' Employee 1, born 1979, is 45 and takes the care columns; employee 2 has grade 0.
        AddEmployee(212, 5, 1, 19790401)
        AddEmployee(212, 5, 2, 19790401, grade:=0)
        Dim kenkoKin, koseiKin As Integer

        Assert.True(CheckShaho.KaisyaShahoGet(Connection(), 212, 5, 1, kenkoKin, koseiKin))
        ' The expected amounts are 10954 less the half 5477.01 rounded to 5477, and 18301 less
        ' 9150.51 rounded to 9151.
        Assert.Equal({10954 - 5477, 18301 - 9151}, {kenkoKin, koseiKin})
        Assert.True(CheckShaho.KaisyaShahoGet(Connection(), 212, 5, 2, kenkoKin, koseiKin))
        Assert.Equal({0, 0}, {kenkoKin, koseiKin})
    End Sub

    <Fact>
    Public Sub KaisyaShahoGet_ReturnsFalseWhenTheSF075ReadFails()
        AddCompany(215, 5, 20240501, 20240531)
        AddEmployee(215, 5, 1, 19790401)
        Dim kenkoKin, koseiKin As Integer

        ' Renaming the table makes the SF075 read fail. The tests run one at a time, so no other
        ' test sees it missing.
        Scalar("ALTER TABLE SF075 RENAME TO SF075_AWAY")
        Try
            Assert.False(CheckShaho.KaisyaShahoGet(Connection(), 215, 5, 1, kenkoKin, koseiKin))
        Finally
            Scalar("ALTER TABLE SF075_AWAY RENAME TO SF075")
        End Try
    End Sub

    <Fact>
    Public Sub Calls_ReturnFalseWithoutAnSF010Row()
        AddCompany(213, 5, 20240501, 20240531)
        ' The employee is in month 6, for which AddCompany added no SF010 row.
        AddEmployee(213, 6, 1, 19790401)
        Dim kenkoKin, koseiKin As Integer

        ' Both calls return False and leave their outputs at 0.
        Assert.Equal("False 0,0,0", Flags(213, 6, 1))
        Assert.False(CheckShaho.KaisyaShahoGet(Connection(), 213, 6, 1, kenkoKin, koseiKin))
        Assert.Equal({0, 0}, {kenkoKin, koseiKin})
    End Sub

End Class
