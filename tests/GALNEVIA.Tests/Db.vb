Imports Npgsql
Imports Xunit

' CheckShaho keeps its state in Shared fields, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The rows that the tests insert, with parameterized SQL, into the database that
''' GALNEVIA_CONNECTION_KYU names. Each test works on companies and prefectures of its own.
''' </summary>
Friend Module Db

    Friend Function Connection() As COMLIBRARY.DataConnection
        Return New COMLIBRARY.DataConnection(CKRBASELIBRARY.ELREZOConnectionInfo.ConnectionStringKyu)
    End Function

    Friend Function Scalar(ByVal sql As String, ParamArray values As Object()) As Object
        Using conn As New NpgsqlConnection(CKRBASELIBRARY.ELREZOConnectionInfo.ConnectionStringKyu)
            conn.Open()
            Using command As New NpgsqlCommand(sql, conn)
                For Each value As Object In values
                    command.Parameters.Add(New NpgsqlParameter With {.Value = value})
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Clears what an earlier run left for the company and its prefecture (KenCode, the company
    ''' code unless given), then adds its SF010 row for the month.
    ''' </summary>
    Friend Sub AddCompany(ByVal comp As Integer, ByVal mon As Integer, ByVal periodStart As Integer, ByVal periodEnd As Integer,
                          Optional ByVal kenCode As Integer = 0, Optional ByVal kyusyoku As Integer = 0, Optional ByVal hasu As Integer = 0)
        kenCode = If(kenCode = 0, comp, kenCode)
        For Each table As String In {"SF001", "SF010", "SF101", "SF200", "SF210"}
            Scalar($"DELETE FROM {table} WHERE 会社コード = $1", comp)
        Next
        Scalar("DELETE FROM SF075 WHERE 県コード = $1", kenCode)
        Scalar("DELETE FROM SF076 WHERE 県コード = $1", kenCode)
        Scalar("INSERT INTO SF010 (会社コード, 処理月数, 会社名, 作業日報期間開始, 作業日報期間終了, 休職者処理区分, " &
               "賞与健康保険丸め区分, 賞与介護保険丸め区分, 賞与厚生年金丸め区分, 都道府県コード, 社保適用日) " &
               "VALUES ($1, $2, 'テスト', $3, $4, $5, $6, $6, $6, $7, $3)", comp, mon, periodStart, periodEnd, kyusyoku, hasu, kenCode)
    End Sub

    ''' <summary>The bonus month's pay date in SF001.</summary>
    Friend Sub AddPayDate(ByVal comp As Integer, ByVal mon As Integer, ByVal ymd As Integer)
        Scalar($"INSERT INTO SF001 (会社コード, 支給年月日{mon}) VALUES ($1, $2) " &
               $"ON CONFLICT (会社コード) DO UPDATE SET 支給年月日{mon} = $2", comp, ymd)
    End Sub

    ''' <summary>
    ''' An employee in SF200, and an SF210 row whose health, care and pension amounts are -1, so
    ''' that a row left as it was shows.
    ''' </summary>
    Friend Sub AddEmployee(ByVal comp As Integer, ByVal mon As Integer, ByVal shain As Integer, ByVal birth As Integer,
                           Optional ByVal grade As Integer = 1, Optional ByVal status As Integer = 1,
                           Optional ByVal shozoku As Integer = 101, Optional ByVal nenkin As Integer = 0)
        Scalar("INSERT INTO SF200 (会社コード, 処理月数, 社員コード, 社員名, 生年月日, 健康保険厚生年金等級, 就労状況, 日報入力処理, 部コード, 課コード) " &
               "VALUES ($1, $2, $3, 'テスト', $4, $5, $6, 1, $7, $8)", comp, mon, shain, birth, grade, status, shozoku \ 100, shozoku Mod 100)
        Scalar("INSERT INTO SF210 (会社コード, 処理月数, 社員コード, 社保健康保険, 社保介護保険, 社保厚生年金, 社保年金基金) " &
               "VALUES ($1, $2, $3, -1, -1, -1, $4)", comp, mon, shain, nenkin)
    End Sub

    ''' <summary>The prefecture's premium rates in percent, applied from 2024-01-01.</summary>
    Friend Sub AddRates(ByVal kenCode As Integer, ByVal health As Decimal, ByVal care As Decimal, ByVal pension As Decimal)
        Scalar("INSERT INTO SF076 (適用日, 県コード, 健康保険料率, 介護保険料率, 厚生年金保険料率) VALUES (20240101, $1, $2, $3, $4)",
               kenCode, health, care, pension)
    End Sub

    ''' <summary>A grade's standard monthly amount and half and full premiums, applied from 2024-01-01.</summary>
    Friend Sub AddGrade(ByVal kenCode As Integer, ByVal grade As Integer, ByVal monthly As Integer,
                        ByVal healthHalf As Decimal, ByVal careHalf As Decimal, ByVal pensionHalf As Decimal,
                        Optional ByVal healthFull As Decimal = 0, Optional ByVal careFull As Decimal = 0, Optional ByVal pensionFull As Decimal = 0)
        Scalar("INSERT INTO SF075 (適用日, 県コード, 等級, 標準報酬月額, 健康保険料折半, 介護該当健康保険料折半, 厚生年金保険料折半, " &
               "健康保険料全額, 介護該当健康保険料全額, 厚生年金保険料全額) VALUES (20240101, $1, $2, $3, $4, $5, $6, $7, $8, $9)",
               kenCode, grade, monthly, healthHalf, careHalf, pensionHalf, healthFull, careFull, pensionFull)
    End Sub

    ''' <summary>The employee's SF210 health, care and pension amounts, as "health,care,pension".</summary>
    Friend Function Premiums(ByVal comp As Integer, ByVal mon As Integer, ByVal shain As Integer) As String
        Return Scalar("SELECT concat_ws(',', 社保健康保険, 社保介護保険, 社保厚生年金) FROM SF210 " &
                      "WHERE 会社コード = $1 AND 処理月数 = $2 AND 社員コード = $3", comp, mon, shain)
    End Function

    ''' <summary>ShahoChosyuCkeck's result and flags, as "result care,health,pension".</summary>
    Friend Function Flags(ByVal comp As Integer, ByVal mon As Integer, ByVal shain As Integer) As String
        Dim kaigo, kenko, kosei As Integer
        Dim ok As Boolean = CheckShaho.ShahoChosyuCkeck(Connection(), comp, mon, shain, kaigo, kenko, kosei)
        Return $"{ok} {kaigo},{kenko},{kosei}"
    End Function

End Module
