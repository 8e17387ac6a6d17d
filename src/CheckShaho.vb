' Decides, for one processing month, whether nursing-care (介護), welfare-pension (厚生) and health
' (健康) premiums apply to each employee. Depending on the entry point, it reports those flags,
' writes the employee share of each premium into SF210, or returns two amounts for a single
' employee. Each public entry point first copies its connection, company code and month into
' Shared fields and calls GetSF010 to load period dates, rounding modes and the prefecture code.
' Find_Age then turns a birth date into Age and BeforeBirthday, and the three ...ChosyuCkeck
' functions compare those with the pay date or the period end. Amounts come from the SF075 grade
' table through GetKF075. All state is Shared, so each step reads what the previous one left, and
' the values from one call stay until another call overwrites them.
Imports COMLIBRARY
Imports System.Text
Imports CKRBASELIBRARY.ElrezoFunc
Imports CKRBASELIBRARY

Public Class CheckShaho

    ' 定数宣言
    Private Const KYS_BUNBO = 100000

    ''' <summary>
    ''' GetShain, GetKF075 and JidoSetMain return these codes. NODATA is not treated as a failure:
    ''' ShahoJidoSet and KaisyaShahoGet turn it into a True result with nothing written and, for
    ''' KaisyaShahoGet, both amounts left at 0.
    ''' </summary>
    Private Const KYS_RTN_NORMAL = 0                                        'リターンコード正常値
    Private Const KYS_RTN_NODATA = 1                                        'リターンコードデータなし
    Private Const KYS_RTN_ERROR = -1                                        'リターンコードエラー

    ''' <summary>
    ''' Only KIRISUTE is tested by name. Any other mode value is divided by 100 and added before
    ''' rounding down. In JidoSetMain, where the sum is floored, a half share of 4920.5 becomes 4921
    ''' with 50 (+0.50), 4920 with 49 (+0.49), 4921 with 99 (+0.99), and 4920 with 0.
    ''' </summary>
    Private Const KYS_RYOGAKUHASU_KIRISUTE As Integer = 0                   '両額端数処理は切り捨て
    Private Const KYS_RYOGAKUHASU_50SENMIMAN As Integer = 50                '両額端数処理は50銭未満
    Private Const KYS_RYOGAKUHASU_50SENIKA As Integer = 49                  '両額端数処理は50銭以下 
    Private Const KYS_RYOGAKUHASU_KIRIAGE As Integer = 99                   '両額端数処理は切り上げ

    ''' <summary>
    ''' Holds the SF010 row for the current company and month. ShahoJidoSet replaces it with a new
    ''' instance, SetDataBinding fills it, ShahoJidoSet adds the premium fractions, and UpdateSF010
    ''' writes it back. GetSF076 reads its SyahoYmd and KenCode, so it must be loaded before that
    ''' call.
    ''' </summary>
    Friend Shared m_clsMain As New ClsSF010
    ''' <summary>
    ''' One instance is reused for every employee in JidoSetMain. SetDataBinding2 loads a row into
    ''' it, JidoSetMain stores the three amounts, and UpdateSF210 writes it out before the next
    ''' employee's row is loaded.
    ''' </summary>
    Friend Shared m_clsSF210 As New ClsSF210
    ''' <summary>
    ''' Every query and update in this class goes through this connection. Each entry point sets it
    ''' from its own argument before doing anything else.
    ''' </summary>
    Friend Shared f_clsConKyu As DataConnection
    Friend Shared f_clsConCom As DataConnection                             '共通DBコネクション

    Friend Shared GenMon As Integer
    Friend Shared GenKyuMon As Integer
    Friend Shared GenShoMon As Integer
    ''' <summary>
    ''' Filled by GetSF010 from the 会社名 column of SF010.
    ''' </summary>
    Friend Shared f_strCompName As String       '会社名

    '2009/04/06(s) '対象メモリＤＢを判定する為
    Friend Shared _CompCode As Integer
    Friend Shared _SyoriMon As Integer
    Friend Shared _SyoriYm As Integer
    ''' <summary>
    ''' Every query here that filters on 会社コード takes the value from CompCode, either directly or as
    ''' the argument passed to GetBirthDay and GetSikyuYmd.
    ''' </summary>
    Friend Shared Property CompCode() As Integer
        Get
            Return _CompCode
        End Get
        Set(ByVal Value As Integer)
            _CompCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Filters the SF010, SF200 and SF210 queries and drives the month-range test in GetSF010 and
    ''' the three checks. For a month inside those ranges, it also chooses which 支給年月日 column
    ''' GetSikyuYmd reads.
    ''' </summary>
    Friend Shared Property SyoriMon() As Integer
        Get
            Return _SyoriMon
        End Get
        Set(ByVal Value As Integer)
            _SyoriMon = Value
        End Set
    End Property
    Friend Shared Property SyoriYm() As Integer
        Get
            Return _SyoriYm
        End Get
        Set(ByVal Value As Integer)
            _SyoriYm = Value
        End Set
    End Property

    ''' <summary>
    ''' Set only by ShahoChosyuCkeck. There it selects the single SF200 row whose birth date is
    ''' read.
    ''' </summary>
    Public Shared _ShainCD As Integer
    Public Shared Property ShainCD() As Integer
        Get
            Return _ShainCD
        End Get
        Set(ByVal Value As Integer)
            _ShainCD = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled by GetSF010 only for months in the three ranges. For other months it keeps whatever
    ''' an earlier call stored, but the checks then use NippoEndDay instead.
    ''' </summary>
    Public Shared _SikyuYmd As Integer
    Public Shared Property SikyuYmd() As Integer
        Get
            Return _SikyuYmd
        End Get
        Set(ByVal Value As Integer)
            _SikyuYmd = Value
        End Set
    End Property
    Public Shared _Kaigo As Integer
    Public Shared Property Kaigo() As Integer
        Get
            Return _Kaigo
        End Get
        Set(ByVal Value As Integer)
            _Kaigo = Value
        End Set
    End Property
    Public Shared _Kosei As Integer
    Public Shared Property Kosei() As Integer
        Get
            Return _Kosei
        End Get
        Set(ByVal Value As Integer)
            _Kosei = Value
        End Set
    End Property
    Public Shared _Kenko As Integer
    Public Shared Property Kenko() As Integer
        Get
            Return _Kenko
        End Get
        Set(ByVal Value As Integer)
            _Kenko = Value
        End Set
    End Property
    ''' <summary>
    ''' Integer in yyyyMMdd form, loaded by GetSF010 and again in ShahoJidoSet from m_clsMain.
    ''' Find_Age uses only its year part.
    ''' </summary>
    Public Shared _NippoStartDay As Integer
    Public Shared Property NippoStartDay() As Integer
        Get
            Return _NippoStartDay
        End Get
        Set(ByVal Value As Integer)
            _NippoStartDay = Value
        End Set
    End Property
    ''' <summary>
    ''' Find_Age uses the year part of this yyyyMMdd value. The three checks use the whole value as
    ''' the cut-off date outside the pay-date months.
    ''' </summary>
    Public Shared _NippoEndDay As Integer
    Public Shared Property NippoEndDay() As Integer
        Get
            Return _NippoEndDay
        End Get
        Set(ByVal Value As Integer)
            _NippoEndDay = Value
        End Set
    End Property
    ''' <summary>
    ''' Written by Find_Age as a period year followed by the birth month and day. For example, for a
    ''' birth date of 19800615 in a 2023 period it is 20230615. Each check compares its cut-off date
    ''' against it to decide the boundary ages.
    ''' </summary>
    Public Shared _BeforeBirthday As Integer
    Public Shared Property BeforeBirthday() As Integer
        Get
            Return _BeforeBirthday
        End Get
        Set(ByVal Value As Integer)
            _BeforeBirthday = Value
        End Set
    End Property
    Public Shared _Birthday As Integer
    Public Shared Property Birthday() As Integer
        Get
            Return _Birthday
        End Get
        Set(ByVal Value As Integer)
            _Birthday = Value
        End Set
    End Property
    ''' <summary>
    ''' Written by Find_Age for the employee currently being processed and read by all three checks.
    ''' It must therefore be recomputed before each employee's checks, which both loops do.
    ''' </summary>
    Public Shared _Age As Integer
    Public Shared Property Age() As Integer
        Get
            Return _Age
        End Get
        Set(ByVal Value As Integer)
            _Age = Value
        End Set
    End Property
    ''' <summary>
    ''' GetShain uses ShainStCD and ShainEdCD as an inclusive BETWEEN range. KaisyaShahoGet sets
    ''' both to the same code so that only one employee can match.
    ''' </summary>
    Public Shared _ShainStCD As Integer
    Public Shared Property ShainStCD() As Integer
        Get
            Return _ShainStCD
        End Get
        Set(ByVal Value As Integer)
            _ShainStCD = Value
        End Set
    End Property
    Public Shared _ShainEdCD As Integer
    Public Shared Property ShainEdCD() As Integer
        Get
            Return _ShainEdCD
        End Get
        Set(ByVal Value As Integer)
            _ShainEdCD = Value
        End Set
    End Property
    ''' <summary>
    ''' Compared in GetShain with 部コード * 100 + 課コード. For example, 部 12 and 課 3 give 1203, so a range
    ''' of 1200 to 1299 covers every 課 of 部 12. The range applies only when GetShain is called with
    ''' 0.
    ''' </summary>
    Public Shared _ShozokuStCD As Integer
    Public Shared Property ShozokuStCD() As Integer
        Get
            Return _ShozokuStCD
        End Get
        Set(ByVal Value As Integer)
            _ShozokuStCD = Value
        End Set
    End Property
    Public Shared _ShozokuEdCD As Integer
    Public Shared Property ShozokuEdCD() As Integer
        Get
            Return _ShozokuEdCD
        End Get
        Set(ByVal Value As Integer)
            _ShozokuEdCD = Value
        End Set
    End Property
    ''' <summary>
    ''' Filters the GetKF075 lookup and selects the separate premium formulas in JidoSetMain when it
    ''' equals 48.
    ''' </summary>
    Public Shared _KenCode As Integer
    Public Shared Property KenCode() As Integer
        Get
            Return _KenCode
        End Get
        Set(ByVal Value As Integer)
            _KenCode = Value
        End Set
    End Property
    ''' <summary>
    ''' GetKF075 takes the newest SF075 row whose 適用日 is not after this yyyyMMdd value.
    ''' </summary>
    Public Shared _SyahoYmd As Integer
    Public Shared Property SyahoYmd() As Integer
        Get
            Return _SyahoYmd
        End Get
        Set(ByVal Value As Integer)
            _SyahoYmd = Value
        End Set
    End Property
    ''' <summary>
    ''' Percentage rates read by GetSF076. ShahoJidoSet converts each into a fraction numerator over
    ''' KYS_BUNBO for one half of the premium.
    ''' </summary>
    Public Shared _HokenRitu As Decimal
    Public Shared Property HokenRitu() As Decimal
        Get
            Return _HokenRitu
        End Get
        Set(ByVal Value As Decimal)
            _HokenRitu = Value
        End Set
    End Property
    Public Shared _KaigoRitu As Decimal
    Public Shared Property KaigoRitu() As Decimal
        Get
            Return _KaigoRitu
        End Get
        Set(ByVal Value As Decimal)
            _KaigoRitu = Value
        End Set
    End Property
    Public Shared _NenkinRitu As Decimal
    Public Shared Property NenkinRitu() As Decimal
        Get
            Return _NenkinRitu
        End Get
        Set(ByVal Value As Decimal)
            _NenkinRitu = Value
        End Set
    End Property
    ''' <summary>
    ''' GetShain adds 就労状況 3 to the selection only when this equals 1; any other value selects 就労状況
    ''' 1 alone.
    ''' </summary>
    Public Shared _KyusyokuKbn As Decimal
    Public Shared Property KyusyokuKbn() As Decimal
        Get
            Return _KyusyokuKbn
        End Get
        Set(ByVal Value As Decimal)
            _KyusyokuKbn = Value
        End Set
    End Property
    ''' <summary>
    ''' Rounding-mode values for the three premiums. Their meaning is described at the
    ''' KYS_RYOGAKUHASU constants.
    ''' </summary>
    Public Shared _SyoyoHokenHasu As Integer
    Public Shared Property SyoyoHokenHasu() As Integer
        Get
            Return _SyoyoHokenHasu
        End Get
        Set(ByVal Value As Integer)
            _SyoyoHokenHasu = Value
        End Set
    End Property
    Public Shared _SyoyoKaigoHasu As Integer
    Public Shared Property SyoyoKaigoHasu() As Integer
        Get
            Return _SyoyoKaigoHasu
        End Get
        Set(ByVal Value As Integer)
            _SyoyoKaigoHasu = Value
        End Set
    End Property
    Public Shared _SyoyoKouseHasu As Integer
    Public Shared Property SyoyoKouseHasu() As Integer
        Get
            Return _SyoyoKouseHasu
        End Get
        Set(ByVal Value As Integer)
            _SyoyoKouseHasu = Value
        End Set
    End Property
    ''' <summary>
    ''' Shared copies of the care numerator and denominator that ShahoJidoSet stored in m_clsMain.
    ''' JidoSetMain reads them for the KenCode 48 care formula.
    ''' </summary>
    Public Shared _SyoyoKaigoBunsi As Integer
    Public Shared Property SyoyoKaigoBunsi() As Integer
        Get
            Return _SyoyoKaigoBunsi
        End Get
        Set(ByVal Value As Integer)
            _SyoyoKaigoBunsi = Value
        End Set
    End Property
    Public Shared _SyoyoKaigoBunbo As Integer
    Public Shared Property SyoyoKaigoBunbo() As Integer
        Get
            Return _SyoyoKaigoBunbo
        End Get
        Set(ByVal Value As Integer)
            _SyoyoKaigoBunbo = Value
        End Set
    End Property

    ''' <summary>
    ''' One entry per SF200 row that GetShain selects. BirthDate is in yyyyMMdd form, and Tokyuu is
    ''' the 健康保険厚生年金等級 grade; a grade of 0 makes both loops stop or skip that employee.
    ''' </summary>
    Public Class ClsSF200List
        Private _ShainCode As Integer
        Private _Tokyuu As Integer
        Private _BirthDate As Integer

        Public Property ShainCode() As Integer
            Get
                Return _ShainCode
            End Get
            Set(ByVal Value As Integer)
                _ShainCode = Value
            End Set
        End Property
        Public Property Tokyuu() As Integer
            Get
                Return _Tokyuu
            End Get
            Set(ByVal Value As Integer)
                _Tokyuu = Value
            End Set
        End Property

        Public Property BirthDate() As Integer
            Get
                Return _BirthDate
            End Get
            Set(ByVal Value As Integer)
                _BirthDate = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Nothing until the first GetShain call that finds rows. It is replaced only when rows are
    ''' found, so a NODATA result leaves the previous list in place.
    ''' </summary>
    Friend Shared m_SF200Data As List(Of ClsSF200List)

    '2009/04/06(e)
    Public Shared Function ShahoChosyuCkeck(ByVal clsConKyu As DataConnection, ByVal CompCd As Integer, ByVal MonNo As Integer, ByVal ShainCode As Integer, ByRef intKaigo As Integer,
                             ByRef intKenko As Integer, ByRef intKosei As Integer) As Boolean

        '========================================================================
        '機能      : 社保徴収判定ロジック
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/25 Add
        '========================================================================
        f_clsConKyu = clsConKyu
        ' ShahoChosyuCkeck works out the three collection flags for one employee. It loads SF010
        ' settings, reads the birth date from SF200, computes Age and BeforeBirthday, and maps
        ' each check's result to 1 or 0. It does not load m_clsMain, so Find_Age relies on the
        ' period dates that GetSF010 has just stored.
        CompCode = CompCd
        SyoriMon = MonNo
        ShainCD = ShainCode
        ' The ByRef outputs are cleared first, so any early False return leaves all three at 0.
        intKaigo = 0
        intKosei = 0
        intKenko = 0
        '選択された会社・処理年月の会社別運用情報テーブル読込
        If GetSF010() = False Then
            Return False
        End If
        '生年月日取得
        If GetBirthDay(CompCode, SyoriMon, ShainCD, Birthday) = False Then
            Return False
        End If
        '年齢計算
        Find_Age(Birthday, Age)
        '介護保険
        If KaigoChosyuCkeck() = 1 Then
            ' Only a check result of 1 sets a flag; 0 and the fallback 9 both give 0.
            intKaigo = 1
        Else
            intKaigo = 0
        End If
        '厚生年金
        If KoseiChosyuCkeck() = 1 Then
            intKosei = 1
        Else
            intKosei = 0
        End If
        '健康保険
        If KenkoChosyuCkeck() = 1 Then
            intKenko = 1
        Else
            intKenko = 0
        End If
        Return True
    End Function

    ''' <summary>
    ''' ShahoJidoSet fills in bonus social-insurance amounts for a range of employees and
    ''' departments. The steps run in order: GetSF010 supplies KyusyokuKbn for GetShain,
    ''' SetDataBinding loads the SF010 row GetSF076 needs, and the premium fractions are written
    ''' back to SF010 before JidoSetMain writes each employee's SF210 amounts.
    ''' </summary>
    Public Shared Function ShahoJidoSet(ByVal clsConKyu As DataConnection, ByVal CompCd As Integer, ByVal MonNo As Integer, ByVal ShainStCode As Integer,
                                        ByVal ShainEdCode As Integer, ByVal ShozokuStCode As Integer, ByVal ShozokuEdCode As Integer) As Boolean

        '========================================================================
        '機能      : 社保自動設定
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/19 Add
        '========================================================================
        Dim intRtn As Integer
        f_clsConKyu = clsConKyu
        CompCode = CompCd
        SyoriMon = MonNo
        ShainStCD = ShainStCode
        ShainEdCD = ShainEdCode
        ShozokuStCD = ShozokuStCode
        ShozokuEdCD = ShozokuEdCode
        '選択された会社・処理年月の会社別運用情報テーブル読込
        If GetSF010() = False Then
            Return False
        End If
        '該当社員判定処理
        intRtn = GetShain(0)
        ' NODATA means no employee matched, which counts as success with nothing written. ERROR
        ' has already been reported by GetShain.
        Select Case intRtn
            Case KYS_RTN_ERROR
                Return False
            Case KYS_RTN_NODATA
                Return True
        End Select
        '該当有り
        '社保設定処理
        m_clsMain = New ClsSF010
        '選択された会社・処理年月の会社別運用情報テーブル読込
        If SetDataBinding() = False Then
            Return False
        End If
        '日報期間、社保基本情報をセット
        NippoStartDay = m_clsMain.NippoStartYmd
        ' These replace the shared values GetSF010 read from the same SF010 row with those held by
        ' the freshly loaded m_clsMain. GetKF075, Find_Age and the rounding code read the shared
        ' copies.
        NippoEndDay = m_clsMain.NippoEndYmd
        KenCode = m_clsMain.KenCode
        SyahoYmd = m_clsMain.SyahoYmd
        KyusyokuKbn = m_clsMain.KyusyokuKbn
        SyoyoHokenHasu = m_clsMain.SyoyoHokenHasu
        SyoyoKaigoHasu = m_clsMain.SyoyoKaigoHasu
        SyoyoKouseHasu = m_clsMain.SyoyoKouseHasu
        '料率マスタ
        If GetSF076() = False Then
            Return False
        End If
        ' The numerator is half the percentage rate times 1000 over 100000. A rate of 9.84 gives
        ' 9840 / 2 = 4920, and 4920 / 100000 = 0.0492, which is half of 9.84%.
        m_clsMain.SyoyoHokenbunsi = (HokenRitu * 1000) / 2
        m_clsMain.SyoyoHokenbunbo = KYS_BUNBO
        m_clsMain.SyoyoNenkinbunsi = (NenkinRitu * 1000) / 2
        m_clsMain.SyoyoNenkinbunbo = KYS_BUNBO
        m_clsMain.SyoyoKaigoBunsi = (KaigoRitu * 1000) / 2
        ' The shared copy feeds JidoSetMain's KenCode 48 formula, which does not read m_clsMain.
        SyoyoKaigoBunsi = m_clsMain.SyoyoKaigoBunsi
        m_clsMain.SyoyoKaigoBunbo = KYS_BUNBO
        SyoyoKaigoBunbo = m_clsMain.SyoyoKaigoBunbo
        '社保関連情報更新
        If UpdateSF010() = False Then
            Return False
        End If
        '社保自動設定処理（メイン処理）
        intRtn = JidoSetMain()
        ' Any code other than NORMAL, which can only be ERROR from a failed grade lookup, is
        ' reported as False. SF210 rows already written for earlier employees stay committed.
        If intRtn <> KYS_RTN_NORMAL Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' KaisyaShahoGet returns, for one employee, the difference between the full and half health
    ''' amount and between the full and half pension amount from SF075. GetShain(1) skips the
    ''' department filter, and the employee range collapses to ShainCode. When no employee, grade or
    ''' rate row is found, the method returns True with both outputs at 0.
    ''' </summary>
    Public Shared Function KaisyaShahoGet(ByVal clsConKyu As DataConnection, ByVal CompCd As Integer, ByVal MonNo As Integer,
                                          ByVal ShainCode As Integer, ByRef KenkoKin As Integer, ByRef KoseiKin As Integer) As Boolean

        '========================================================================
        '機能      : 会社社保情報取得
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/19 Add
        '========================================================================
        Dim intRtn As Integer
        Dim KaigoFlg As Integer
        Dim KenkoFlg As Integer
        Dim KoseiFlg As Integer
        Dim HoshuKin As Integer
        Dim KoseiSpn As Decimal
        Dim KaiKenkoSpn As Decimal
        Dim KenkoSpn As Decimal
        Dim KoseiZen As Decimal
        Dim KaiKenkoZen As Decimal
        Dim KenkoZen As Decimal
        Dim intStart As Integer
        Dim intEnd As Integer
        Dim intKenko As Integer
        Dim intKosei As Integer

        f_clsConKyu = clsConKyu
        CompCode = CompCd
        SyoriMon = MonNo
        ' Start and end are the same code, so GetShain's BETWEEN matches only this employee.
        ShainStCD = ShainCode
        ShainEdCD = ShainCode

        '初期化
        KenkoKin = 0
        KoseiKin = 0
        '選択された会社・処理年月の会社別運用情報テーブル読込
        If GetSF010() = False Then
            Return False
        End If
        '該当社員判定処理
        intRtn = GetShain(1)
        Select Case intRtn
            Case KYS_RTN_ERROR
                Return False
            Case KYS_RTN_NODATA
                Return True
        End Select
        '該当データあり
        For ixDT As Integer = 0 To m_SF200Data.Count - 1
            KaigoFlg = 0
            KenkoFlg = 0
            KoseiFlg = 0
            intKenko = 0
            intKosei = 0

            ' The shared Age is overwritten here, and the checks below read it together with the
            ' BeforeBirthday that Find_Age stores.
            Find_Age(m_SF200Data.Item(ixDT).BirthDate, Age)

            '介護保険
            intRtn = KaigoChosyuCkeck()
            If intRtn = 1 Then
                KaigoFlg = 1
            Else
                KaigoFlg = 0
            End If
            '厚生年金
            intRtn = KoseiChosyuCkeck()
            If intRtn = 1 Then
                KoseiFlg = 1
            Else
                KoseiFlg = 0
            End If
            '健康保険
            intRtn = KenkoChosyuCkeck()
            If intRtn = 1 Then
                KenkoFlg = 1
            Else
                KenkoFlg = 0
            End If

            ' A grade of 0 leaves both amounts at 0 and still returns True.
            If m_SF200Data.Item(ixDT).Tokyuu = 0 Then
                Exit For
            End If

            intRtn = GetKF075(m_SF200Data.Item(ixDT).Tokyuu, HoshuKin,
                                            KenkoSpn,
                                            KaiKenkoSpn,
                                            KoseiSpn,
                                            KenkoZen,
                                            KaiKenkoZen,
                                            KoseiZen)

            ' GetKF075 has already shown the error message.
            If intRtn = KYS_RTN_ERROR Then
                Return False
            End If
            '料率テーブルがない場合　処理中断
            If intRtn = KYS_RTN_NODATA Then
                Exit For
            End If
            ' A missing SF210 row makes this method return False, whereas JidoSetMain skips such
            ' an employee.
            If SetDataBinding2(m_SF200Data.Item(ixDT).ShainCode) = False Then
                Return False
            End If
            ' When care applies, the care-inclusive health amounts are used in place of the plain
            ' ones; if neither applies, the health amount is 0. The result is full minus half. For
            ' example, with KIRISUTE and whole amounts of 9840 and 4920, intKenko is 4920.
            If KaigoFlg = 1 Then
                If SyoyoKaigoHasu = KYS_RYOGAKUHASU_KIRISUTE Then
                    intStart = CnvCInt(KaiKenkoSpn, 0)
                    intEnd = CnvCInt(KaiKenkoZen, 0)
                Else
                    intStart = CnvCInt(KaiKenkoSpn + (SyoyoKaigoHasu / 100), 0)
                    intEnd = CnvCInt(KaiKenkoZen + (SyoyoKaigoHasu / 100), 0)
                End If
                intKenko = intEnd - intStart
            ElseIf KenkoFlg = 1 Then
                If SyoyoHokenHasu = KYS_RYOGAKUHASU_KIRISUTE Then
                    intStart = CnvCInt(KenkoSpn, 0)
                    intEnd = CnvCInt(KenkoZen, 0)
                Else
                    intStart = CnvCInt(KenkoSpn + (SyoyoHokenHasu / 100), 0)
                    intEnd = CnvCInt(KenkoZen + (SyoyoHokenHasu / 100), 0)
                End If
                intKenko = intEnd - intStart
            Else
                intKenko = 0
            End If
            ' Both branches leave the loop, so the pension amount is fixed by this first employee.
            If KoseiFlg = 1 Then
                If SyoyoKouseHasu = KYS_RYOGAKUHASU_KIRISUTE Then
                    intStart = CnvCInt(KoseiSpn, 0)
                    intEnd = CnvCInt(KoseiZen, 0)
                Else
                    intStart = CnvCInt(KoseiSpn + (SyoyoKouseHasu / 100), 0)
                    intEnd = CnvCInt(KoseiZen + (SyoyoKouseHasu / 100), 0)
                End If
                intKosei = intEnd - intStart
                Exit For
            Else
                intKosei = 0
                Exit For
            End If
        Next
        ' Copied out only here, after the loop, so an early Return False leaves both outputs at
        ' the 0 set at the start.
        KenkoKin = intKenko
        KoseiKin = intKosei
        Return True
    End Function

    ''' <summary>
    ''' SetDataBinding loads the SF010 row for CompCode and SyoriMon into m_clsMain by passing each
    ''' matching row to SetValue in order. It returns False when there is no row. An exception from
    ''' GetTableSchema is not caught and reaches the caller.
    ''' </summary>
    Public Shared Function SetDataBinding() As Boolean

        '========================================================================
        '機能      : 選択された会社・処理年月の会社運用別情報テーブル内容をセットする
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/13 Add
        '========================================================================
        Dim strsql As String                 'SQL文
        Dim rs As DataTable              'レコードセット
        Dim wrow As DataRow                 'データビュー

        strsql = String.Format("SELECT * FROM SF010 WHERE 会社コード={0} AND 処理月数={1}", CompCode, SyoriMon)
        rs = f_clsConKyu.GetTableSchema(strsql, True)
        If rs.Rows.Count > 0 Then
            For Each wrow In rs.Rows
                m_clsMain.SetValue(wrow)
            Next
        Else
            '該当なし
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' UpdateSF010 writes m_clsMain back to SF010 inside its own transaction, opening and closing
    ''' the connection itself. It builds one new row from m_clsMain, merges it into the loaded
    ''' table, and hands that table to UpdateDataTable.
    ''' </summary>
    Public Shared Function UpdateSF010() As Boolean
        '========================================================================
        '機能      : SF010テーブル更新
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/13 Add
        '========================================================================
        Dim strsql As String                 'SQL文
        Dim rsTmp As DataTable              'レコードセット
        Dim rsUp As DataTable            '更新用レコードセット
        Dim wrow As DataRow                 'データビュー
        Try
            f_clsConKyu.Open()
            f_clsConKyu.BeginTransaction()
            'スキーマ取得
            strsql = "SELECT * FROM SF010"
            ' rsUp is used only to build the single new row that carries m_clsMain's values.
            rsUp = f_clsConKyu.GetTableSchema(strsql, False)
            wrow = rsUp.NewRow
            '値設定 
            m_clsMain.SetValueInDataRow(wrow)
            rsUp.Rows.Add(wrow)
            rsTmp = f_clsConKyu.GetTableSchema(strsql, True)
            ' DataTable.Merge matches rows by primary key when the loaded table has one, so the
            ' new row's values replace the stored row with the same key. Otherwise the row is
            ' appended. MissingSchemaAction.Ignore drops columns that the loaded table lacks.
            rsTmp.Merge(rsUp, False, MissingSchemaAction.Ignore)
            f_clsConKyu.UpdateDataTable(strsql, rsTmp)
            f_clsConKyu.CommitTransaction()
        Catch ex As Exception
            ' The transaction is rolled back and the exception rethrown, and Finally closes the
            ' connection on both paths.
            f_clsConKyu.RollbackTransaction()
            Throw
        Finally
            f_clsConKyu.Close()
        End Try
        ' Failures leave through the rethrown exception, so this method never returns False.
        Return True
    End Function

    ''' <summary>
    ''' SetDataBinding2 loads the SF210 row for one employee in the current company and month into
    ''' the shared m_clsSF210. It returns False when there is no such row, and both loops rely on
    ''' that to detect a missing row.
    ''' </summary>
    Public Shared Function SetDataBinding2(ByVal intShainCode As Integer) As Boolean

        '========================================================================
        '機能      : 選択された会社・処理年月の会社運用別情報テーブル内容をセットする
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/19 Add
        '========================================================================
        Dim strsql As String                 'SQL文
        Dim rs As DataTable              'レコードセット
        Dim wrow As DataRow                 'データビュー

        strsql = String.Format("SELECT * FROM SF210 WHERE 会社コード={0} AND 処理月数={1} AND 社員コード = {2} ", CompCode, SyoriMon, intShainCode)
        rs = f_clsConKyu.GetTableSchema(strsql, True)
        If rs.Rows.Count > 0 Then
            For Each wrow In rs.Rows
                m_clsSF210.SetValue(wrow)
            Next
        Else
            '該当なし
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' UpdateSF210 writes m_clsSF210 back to SF210 in the same merge-and-update way as UpdateSF010.
    ''' Each call commits its own transaction, so one employee's row stays written even if a later
    ''' employee fails.
    ''' </summary>
    Public Shared Function UpdateSF210() As Boolean
        '========================================================================
        '機能      : SF210テーブル更新
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/13 Add
        '========================================================================
        Dim strsql As String                 'SQL文
        Dim rsTmp As DataTable                 'レコードセット
        Dim rsUp As DataTable            '更新用レコードセット
        Dim wrow As DataRow                 'データビュー
        Try
            f_clsConKyu.Open()
            f_clsConKyu.BeginTransaction()
            'スキーマ取得
            strsql = "SELECT * FROM SF210"
            rsUp = f_clsConKyu.GetTableSchema(strsql, False)
            wrow = rsUp.NewRow
            '値設定 
            m_clsSF210.SetValueInDataRow(wrow)
            rsUp.Rows.Add(wrow)
            rsTmp = f_clsConKyu.GetTableSchema(strsql, True)
            rsTmp.Merge(rsUp, False, MissingSchemaAction.Ignore)
            f_clsConKyu.UpdateDataTable(strsql, rsTmp)
            f_clsConKyu.CommitTransaction()
        Catch ex As Exception
            f_clsConKyu.RollbackTransaction()
            Throw
        Finally
            f_clsConKyu.Close()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Find_Age derives the age from the birth year and the year of the daily-report period, not
    ''' from full dates. It also stores BeforeBirthday, the birthday within that period year, for
    ''' the checks' boundary-age comparisons. NippoStartDay and NippoEndDay must already be loaded.
    ''' </summary>
    Public Shared Sub Find_Age(ByVal iBirthDay As Integer, ByRef intAge As Integer)
        '========================================================================
        '機能      : 年齢計算
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/03 Add
        '========================================================================
        Dim wDate As Date
        Dim iYear As Integer
        Dim iMonth As Integer
        Dim iDay As Integer
        Dim iSDate As Integer

        Dim iSYear As Integer
        Dim iSMonth As Integer
        Dim iSDay As Integer
        Dim iEYear As Integer

        If iBirthDay <> 0 Then
            ' The yyyyMMdd integer is split by division. For example, 19800615 gives year 1980,
            ' month 6 and day 15. DateTime.Parse throws if these do not form a valid date, and the
            ' exception reaches the caller.
            iYear = iBirthDay \ 10000
            iMonth = (iBirthDay Mod 10000) \ 100
            iDay = iBirthDay Mod 100
            wDate = DateTime.Parse(String.Format("{0}/{1}/{2}", iYear, iMonth, iDay))
            iSDate = CInt(wDate.AddDays(-1).ToString("yyyyMMdd"))
            iSYear = iBirthDay \ 10000
            iSMonth = (iBirthDay Mod 10000) \ 100
            iSDay = iBirthDay Mod 100
        Else
            iSYear = 0
            iSMonth = 0
            iSDay = 0
        End If
        ' When the birth date is 0, iYear stays 0, so Age becomes the period year itself, such as
        ' 2023. Every check then returns 0.
        iSYear = NippoStartDay \ 10000
        iEYear = NippoEndDay \ 10000
        ' The period lies within one calendar year. For example, 20230521 to 20230620 with birth
        ' date 19800615 gives BeforeBirthday 20230615 and Age 43.
        If iSYear = iEYear Then
            BeforeBirthday = iEYear * 10000 + (iSMonth * 100) + iSDay
            intAge = iEYear - iYear
            Exit Sub
        Else
            ' The period spans a year end, such as 20221221 to 20230120. A January birthday, such
            ' as 19800110, is placed in the end year (20230110, Age 43). Any other month is placed
            ' in the start year: 19800615 gives 20220615 and Age 42.
            If iSMonth = 1 Then
                BeforeBirthday = iEYear * 10000 + (iSMonth * 100) + iSDay
                intAge = iEYear - iYear
            Else
                BeforeBirthday = iSYear * 10000 + (iSMonth * 100) + iSDay
                intAge = iSYear - iYear
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' GetSF010 reads the SF010 settings for CompCode and SyoriMon into the Shared fields and, for
    ''' the pay-date months, reads SikyuYmd too. Any exception is shown through the shared error
    ''' helper and turned into False, as is an empty result.
    ''' </summary>
    Public Shared Function GetSF010() As Boolean
        '========================================================================
        '機能      : 会社運用別情報データロード
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/14 Add
        '========================================================================
        Dim strSQL As New StringBuilder
        Dim tb As DataTable
        Dim row As DataRow

        With strSQL
            .AppendLine("SELECT")
            .AppendLine(" 会社名")
            .AppendLine(", 作業日報期間開始")
            .AppendLine(", 作業日報期間終了")
            .AppendLine(", 休職者処理区分")
            .AppendLine(", 賞与健康保険丸め区分")
            .AppendLine(", 賞与介護保険丸め区分")
            .AppendLine(", 都道府県コード")
            .AppendLine(", 賞与厚生年金丸め区分")
            .AppendLine(", 社保適用日")
            .AppendLine(" FROM SF010 ")
            .AppendFormat("WHERE 会社コード = {0} ", CompCode)
            .AppendFormat("AND 処理月数 = {0} ", SyoriMon)
        End With

        Try
            tb = f_clsConKyu.GetDataTable(strSQL.ToString())
            ' Each row overwrites the same fields, so if several rows match, the last one returned
            ' determines the values.
            If tb.Rows.Count > 0 Then
                For Each row In tb.Rows()
                    f_strCompName = CnvCStr(row("会社名"), "")
                    NippoStartDay = CnvCInt(row("作業日報期間開始"), 0)
                    NippoEndDay = CnvCInt(row("作業日報期間終了"), 0)
                    KyusyokuKbn = CnvCInt(row("休職者処理区分"), 0)
                    SyoyoHokenHasu = CnvCInt(row("賞与健康保険丸め区分"), 0)
                    SyoyoKaigoHasu = CnvCInt(row("賞与介護保険丸め区分"), 0)
                    SyoyoKouseHasu = CnvCInt(row("賞与厚生年金丸め区分"), 0)
                    KenCode = CnvCInt(row("都道府県コード"), 0)
                    SyahoYmd = CnvCInt(row("社保適用日"), 0)
                Next
            Else
                Return False
            End If
            '現金、給与、賞与の場合、支給年月日を取得
            If ((SyoriMon >= 14 And SyoriMon <= 18) Or (SyoriMon >= 34 And SyoriMon <= 38) Or (SyoriMon >= 54 And SyoriMon <= 58)) Then
                If GetSikyuYmd(CompCode, SyoriMon, SikyuYmd) = False Then
                    Return False
                End If
            End If
            Return True

        Catch ex As Exception
            ' 例外が発生した時の処理 
            ElrezoMessage.ShowErrorMessage(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' KaigoChosyuCkeck returns 1 when the care premium applies for the current Age and
    ''' BeforeBirthday. Ages 41 to 64 always apply, ages 39 and below or 66 and above never do, and
    ''' ages 40 and 65 depend on the cut-off date compared with BeforeBirthday.
    ''' </summary>
    Public Shared Function KaigoChosyuCkeck() As Integer
        '========================================================================
        '機能      : 介護保険料納付有無チェック処理
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/03 Add
        '========================================================================
        Dim intHantei As Integer

        ' These three SyoriMon ranges are the same ones for which GetSF010 reads SikyuYmd.
        ' The pay date is used for them and the period end for all other months, so the ranges in
        ' the four places must stay in step.
        If (SyoriMon >= 14 And SyoriMon <= 18) Or
            (SyoriMon >= 34 And SyoriMon <= 38) Or
            (SyoriMon >= 54 And SyoriMon <= 58) Then

            ' For the listed months the cut-off is the pay date; otherwise it is the end of the
            ' period.
            intHantei = SikyuYmd
        Else
            intHantei = NippoEndDay
        End If
        ' For example, with Age 40 and BeforeBirthday 20230615, a cut-off of 20230620 gives 1 and
        ' a cut-off of 20230610 gives 0. At Age 65 the outcome is the reverse: on or after the
        ' birthday gives 0.
        If Age <= 39 OrElse Age >= 66 Then
            Return 0
        ElseIf Age = 40 AndAlso intHantei < BeforeBirthday Then
            Return 0
        ElseIf Age = 65 AndAlso intHantei >= BeforeBirthday Then
            Return 0
        ElseIf Age >= 41 AndAlso Age <= 64 Then
            Return 1
        ElseIf Age = 40 AndAlso intHantei >= BeforeBirthday Then
            Return 1
        ElseIf Age = 65 AndAlso intHantei < BeforeBirthday Then
            Return 1
        Else
            Return 9
        End If
    End Function

    ''' <summary>
    ''' KoseiChosyuCkeck returns 1 when the pension premium applies. It uses the same cut-off date
    ''' as the care check, with 70 as the boundary age.
    ''' </summary>
    Public Shared Function KoseiChosyuCkeck() As Integer
        '========================================================================
        '機能      : 厚生年金保険料納付有無チェック処理
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/03 Add
        '========================================================================
        Dim intHantei As Integer

        If (SyoriMon >= 14 And SyoriMon <= 18) Or
            (SyoriMon >= 34 And SyoriMon <= 38) Or
            (SyoriMon >= 54 And SyoriMon <= 58) Then

            intHantei = SikyuYmd
        Else
            intHantei = NippoEndDay
        End If

        ' Below 70 the result is always 1, and from 71 it is always 0. At exactly 70 it is 1 only
        ' when the cut-off falls before BeforeBirthday; for example, 20230610 against 20230615
        ' gives 1.
        If Age >= 71 Then
            Return 0
        ElseIf Age = 70 AndAlso intHantei >= BeforeBirthday Then
            Return 0
        ElseIf Age < 70 Then
            Return 1
        ElseIf Age = 70 AndAlso intHantei < BeforeBirthday Then
            Return 1
        Else
            Return 9
        End If
    End Function

    ''' <summary>
    ''' KenkoChosyuCkeck returns 1 when the health premium applies. It uses the same cut-off date as
    ''' the other checks, with 75 as the boundary age.
    ''' </summary>
    Public Shared Function KenkoChosyuCkeck() As Integer
        '========================================================================
        '機能      : 健康保険料納付有無チェック処理
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/03 Add
        '========================================================================
        Dim intHantei As Integer

        If (SyoriMon >= 14 And SyoriMon <= 18) Or
            (SyoriMon >= 34 And SyoriMon <= 38) Or
            (SyoriMon >= 54 And SyoriMon <= 58) Then

            intHantei = SikyuYmd
        Else
            intHantei = NippoEndDay
        End If

        ' Below 75 the result is always 1, and from 76 it is always 0. At exactly 75 it is 1 only
        ' when the cut-off falls before BeforeBirthday.
        If Age >= 76 Then
            Return 0
        ElseIf Age = 75 AndAlso intHantei >= BeforeBirthday Then
            Return 0
        ElseIf Age < 75 Then
            Return 1
        ElseIf Age = 75 AndAlso intHantei < BeforeBirthday Then
            Return 1
        Else
            Return 9
        End If
    End Function

    ''' <summary>
    ''' GetBirthDay reads the yyyyMMdd birth date of one employee from SF200 into intBirthday. It
    ''' returns False only when the query throws, and unlike GetSF010 it shows no message.
    ''' </summary>
    Public Shared Function GetBirthDay(ByVal intCompCode As Integer, ByVal intSyoriMon As Integer, ByVal intShainCD As Integer,
                                       ByRef intBirthday As Integer) As Boolean
        '========================================================================
        '機能      : 生年月日を取得する
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/03 Add
        '========================================================================
        Dim strSQL As String
        strSQL = String.Format("SELECT 生年月日 FROM SF200 WHERE 会社コード = {0} AND 処理月数 = {1} AND 社員コード = {2} ", intCompCode, intSyoriMon, intShainCD)
        Try
            intBirthday = CnvCInt(f_clsConKyu.ExecuteScaler(strSQL), 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' GetSikyuYmd reads the pay date for one month from SF001, where each month has its own
    ''' column. It returns False only when the query throws.
    ''' </summary>
    Public Shared Function GetSikyuYmd(ByVal intCompCode As Integer, ByVal intSyoriMon As Integer, ByRef intSikyuYmd As Integer) As Boolean
        '========================================================================
        '機能      : 支給年月日を取得する
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/03 Add
        '========================================================================
        Dim strColumn As String
        Dim strSQL As String
        ' The column name is built from the month number. For example, SyoriMon 35 reads 支給年月日35.
        strColumn = String.Format("支給年月日{0}", intSyoriMon)
        strSQL = String.Format("SELECT {0} AS 支給年月日 FROM SF001 WHERE 会社コード = {1} ", strColumn, intCompCode)
        Try
            intSikyuYmd = CnvCInt(f_clsConKyu.ExecuteScaler(strSQL), 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' GetSF076 reads the health, care and pension rates in force on m_clsMain.SyahoYmd for
    ''' m_clsMain.KenCode. SetDataBinding must therefore have filled m_clsMain first. It returns
    ''' False when no rate row exists or when the query throws, showing the error in that case.
    ''' </summary>
    Public Shared Function GetSF076() As Boolean
        '========================================================================
        '機能      : 料率マスタデータを読み込む
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '                  
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/14 Add
        '========================================================================
        Dim strSQL As String
        Dim tb As DataTable
        Dim row As DataRow

        strSQL = String.Format("SELECT 健康保険料率, 介護保険料率, 厚生年金保険料率 FROM SF076 " _
                             & "WHERE 適用日 <= {0} AND 県コード = {1} ORDER BY 適用日 DESC, 県コード ", m_clsMain.SyahoYmd, m_clsMain.KenCode)
        Try
            tb = f_clsConKyu.GetDataTable(strSQL)
            If tb.Rows.Count > 0 Then
                ' Rows are sorted newest 適用日 first, and only the first row is read, which is the
                ' latest rate not after the cut-off date.
                For Each row In tb.Rows()
                    HokenRitu = CnvCDec(row("健康保険料率"), 0)
                    KaigoRitu = CnvCDec(row("介護保険料率"), 0)
                    NenkinRitu = CnvCDec(row("厚生年金保険料率"), 0)
                    Exit For
                Next
            Else
                Return False
            End If
            Return True

        Catch ex As Exception
            ' 例外が発生した時の処理 
            ElrezoMessage.ShowErrorMessage(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' GetShain selects the SF200 employees to process and replaces m_SF200Data with them in 社員コード
    ''' order. intKbn 0 also applies the department range; KaisyaShahoGet passes 1 to skip it. The
    ''' return value is one of the KYS_RTN codes, and errors are shown before ERROR is returned.
    ''' </summary>
    Public Shared Function GetShain(ByVal intKbn As Integer) As Integer
        '========================================================================
        '機能      : 該当者を取得する
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/19 Add
        '========================================================================
        Dim strSQL As New StringBuilder
        Dim tb As DataTable
        Dim row As DataRow


        With strSQL
            .AppendLine("SELECT")
            .AppendLine(" 社員コード")
            .AppendLine(", 生年月日")
            .AppendLine(", 健康保険厚生年金等級")
            .AppendLine(" FROM SF200")
            .AppendFormat("WHERE 会社コード = {0} ", CompCode)
            .AppendFormat("AND 処理月数 = {0}  ", SyoriMon)
            ' KyusyokuKbn comes from GetSF010, so that call must precede this one.
            If KyusyokuKbn = 1 Then
                .AppendFormat("AND (SF200.就労状況 = 1 OR SF200.就労状況 = 3 ) ")
            Else
                .AppendFormat("AND SF200.就労状況 = 1 ")
            End If
            .AppendLine("AND 日報入力処理 IN (1,2,3) ")
            .AppendFormat("AND 社員コード BETWEEN {0} AND {1}  ", ShainStCD, ShainEdCD)
            If intKbn = 0 Then
                ' 部コード * 100 + 課コード packs both codes into one number. For example, 部 5 and 課 12
                ' give 512, compared against ShozokuStCD and ShozokuEdCD inclusively.
                .AppendFormat("AND ((部コード * 100) + 課コード) >= {0} AND ((部コード * 100) + 課コード) <= {1}  ", ShozokuStCD, ShozokuEdCD)
            End If
            .AppendLine(" ORDER BY 社員コード")
        End With


        Try
            tb = f_clsConKyu.GetDataTable(strSQL.ToString())
            ' Returning here leaves the list from the previous successful call unchanged.
            If tb.Rows.Count = 0 Then
                '該当データなし　次の処理へ行く
                Return KYS_RTN_NODATA
            End If
            If (m_SF200Data IsNot Nothing) Then
                m_SF200Data = Nothing
            End If
            m_SF200Data = New List(Of ClsSF200List)

            For Each row In tb.Rows()

                Dim dat As New ClsSF200List
                dat.ShainCode = CnvCInt(row("社員コード"), 0)
                dat.BirthDate = CnvCInt(row("生年月日"), 0)
                dat.Tokyuu = CnvCInt(row("健康保険厚生年金等級"), 0)
                m_SF200Data.Add(dat)
            Next
            Return KYS_RTN_NORMAL

        Catch ex As Exception
            ' 例外が発生した時の処理 
            ElrezoMessage.ShowErrorMessage(ex, "")
            Return KYS_RTN_ERROR
        End Try
    End Function

    ''' <summary>
    ''' GetKF075 reads, for one grade, the standard monthly amount and the half and full premiums
    ''' from the newest SF075 row in force on the shared SyahoYmd for the shared KenCode. It returns
    ''' NODATA when no row exists, and ERROR after showing any exception.
    ''' </summary>
    Public Shared Function GetKF075(ByVal intTokyu As Integer, ByRef HyojyunGtgk As Integer, ByRef KenkoSpn As Decimal,
                             ByRef KaiKenkoSpn As Decimal, ByRef KoseiSpn As Decimal,
                             ByRef KenkoZen As Decimal, ByRef KaiKenkoZen As Decimal,
                             ByRef KoseiZen As Decimal) As Integer
        '========================================================================
        '機能      : 料率マスタを取得する
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/19 Add
        '========================================================================
        KenkoSpn = 0
        KaiKenkoSpn = 0
        KoseiSpn = 0
        HyojyunGtgk = 0
        Dim strSQL As New StringBuilder
        Dim tb As DataTable
        Dim row As DataRow


        With strSQL
            .AppendLine("SELECT")
            .AppendLine(" 適用日")
            .AppendLine(", 県コード")
            .AppendLine(", 等級")
            .AppendLine(", 標準報酬月額")
            .AppendLine(", 健康保険料折半")
            .AppendLine(", 介護該当健康保険料折半")
            .AppendLine(", 厚生年金保険料折半")
            .AppendLine(", 健康保険料全額")
            .AppendLine(", 介護該当健康保険料全額")
            .AppendLine(", 厚生年金保険料全額")
            .AppendLine(" FROM SF075 ")
            ' These use the shared SyahoYmd and KenCode, not m_clsMain's copies. Whichever entry
            ' point runs must have set those fields first.
            .AppendFormat("WHERE 適用日 <= {0} ", SyahoYmd)
            .AppendFormat("AND 県コード = {0} ", KenCode)
            .AppendFormat("AND 等級 = {0} ", intTokyu)
            .AppendLine(" ORDER BY 適用日 DESC, 県コード, 等級")
        End With

        Try
            tb = f_clsConKyu.GetDataTable(strSQL.ToString())
            If tb.Rows.Count > 0 Then
                ' Only the first row is read. Because of the sort, that is the latest 適用日 not
                ' after the cut-off date.
                For Each row In tb.Rows()
                    HyojyunGtgk = CnvCInt(row("標準報酬月額"), 0)
                    KenkoSpn = CnvCDec(row("健康保険料折半"), 0)
                    KaiKenkoSpn = CnvCDec(row("介護該当健康保険料折半"), 0)
                    KoseiSpn = CnvCDec(row("厚生年金保険料折半"), 0)
                    KenkoZen = CnvCDec(row("健康保険料全額"), 0)
                    KaiKenkoZen = CnvCDec(row("介護該当健康保険料全額"), 0)
                    KoseiZen = CnvCDec(row("厚生年金保険料全額"), 0)
                    Exit For
                Next
            Else
                Return KYS_RTN_NODATA
            End If
            Return KYS_RTN_NORMAL

        Catch ex As Exception
            ' 例外が発生した時の処理 
            ElrezoMessage.ShowErrorMessage(ex, "")
            Return KYS_RTN_ERROR
        End Try
    End Function

    ''' <summary>
    ''' JidoSetMain computes the employee share of the health, care and pension premiums for each
    ''' employee in m_SF200Data and saves it to SF210. It relies on GetShain, GetSF010 and
    ''' ShahoJidoSet having filled the list, the rounding modes and the care fraction. A failed
    ''' grade lookup stops the run with ERROR; every other missing piece just skips that employee.
    ''' </summary>
    Public Shared Function JidoSetMain() As Integer
        '========================================================================
        '機能      : 社保自動設定メイン処理
        '関数名    : 
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '機能      :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '引数      :
        '          
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '戻り値    :
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '履歴      :23/04/19 Add
        '========================================================================
        Dim intRtn As Integer
        Dim KaigoFlg As Integer
        Dim KenkoFlg As Integer
        Dim KoseiFlg As Integer
        Dim HoshuKin As Integer
        Dim KoseiSpn As Decimal
        Dim KaiKenkoSpn As Decimal
        Dim KenkoSpn As Decimal
        Dim KoseiZen As Decimal
        Dim KaiKenkoZen As Decimal
        Dim KenkoZen As Decimal

        Dim intKenko As Integer
        Dim intKaigo As Integer
        Dim intKosei As Integer
        Dim intKousei As Integer


        '料率マスタから取得する
        For ixDT As Integer = 0 To m_SF200Data.Count - 1
            KaigoFlg = 0
            KenkoFlg = 0
            KoseiFlg = 0
            intKenko = 0
            intKaigo = 0
            intKosei = 0
            intKousei = 0


            Find_Age(m_SF200Data.Item(ixDT).BirthDate, Age)

            '介護保険
            intRtn = KaigoChosyuCkeck()
            If intRtn = 1 Then
                KaigoFlg = 1
            Else
                KaigoFlg = 0
            End If
            '厚生年金
            intRtn = KoseiChosyuCkeck()
            If intRtn = 1 Then
                KoseiFlg = 1
            Else
                KoseiFlg = 0
            End If
            '健康保険
            intRtn = KenkoChosyuCkeck()
            If intRtn = 1 Then
                KenkoFlg = 1
            Else
                KenkoFlg = 0
            End If

            ' Employees with no grade, or with no premium applying, are skipped before any table
            ' lookup. Their SF210 rows are left untouched.
            If m_SF200Data.Item(ixDT).Tokyuu = 0 Then
                Continue For
            End If
            If KaigoFlg = 0 AndAlso KoseiFlg = 0 AndAlso KenkoFlg = 0 Then
                Continue For
            End If

            intRtn = GetKF075(m_SF200Data.Item(ixDT).Tokyuu, HoshuKin,
                                            KenkoSpn,
                                            KaiKenkoSpn,
                                            KoseiSpn,
                                            KenkoZen,
                                            KaiKenkoZen,
                                            KoseiZen)

            ' Employees already processed have been committed by UpdateSF210 and stay written.
            If intRtn = KYS_RTN_ERROR Then
                Return KYS_RTN_ERROR
            End If
            '料率テーブルがない場合　次の社員へ
            If intRtn = KYS_RTN_NODATA Then
                Continue For
            End If
            ' An employee without an SF210 row is skipped; 次の社員へ
            If SetDataBinding2(m_SF200Data.Item(ixDT).ShainCode) = False Then
                Continue For
            End If
            ' This amount is subtracted from the pension half share further down.
            intKousei = m_clsSF210.Nenkin '厚生費
            '健康保険
            If KenkoFlg = 1 Then
                ' For example, KenkoSpn 4920.5 gives 4920 with KIRISUTE and 4921 with mode 50.
                If SyoyoHokenHasu = KYS_RYOGAKUHASU_KIRISUTE Then
                    intKenko = CnvCInt(Math.Floor(KenkoSpn), 0)
                Else
                    intKenko = CnvCInt(Math.Floor(KenkoSpn + (SyoyoHokenHasu / 100)), 0)
                End If
            Else
                intKenko = 0
            End If

            '介護保険
            If KaigoFlg = 1 Then
                ' Outside KenCode 48, care is what remains after taking health out of the
                ' care-inclusive half share. For example, with KaiKenkoSpn 5830.5, KenkoSpn 4920.5
                ' and mode 50, the result is 5831 − 4921 = 910. KIRISUTE floors the difference of
                ' the two half shares instead, which here is also 910.
                If KenCode <> 48 Then
                    If SyoyoKaigoHasu = KYS_RYOGAKUHASU_KIRISUTE Then
                        intKaigo = CnvCInt(Math.Floor(KaiKenkoSpn - KenkoSpn), 0)
                    Else
                        intKaigo = CnvCInt(Math.Floor(KaiKenkoSpn + (SyoyoKaigoHasu / 100)), 0)
                        intKaigo = intKaigo - intKenko
                    End If
                Else
                    ' For example, HoshuKin 500000 with numerator 910 over 100000 gives 4550, plus
                    ' 0.50 for mode 50, floored to 4550. The product HoshuKin * SyoyoKaigoBunsi is
                    ' Integer arithmetic, so a result beyond Integer range raises an
                    ' OverflowException that is not caught here.
                    intKaigo = CnvCInt(Math.Floor((HoshuKin * SyoyoKaigoBunsi) / SyoyoKaigoBunbo + (SyoyoKaigoHasu / 100)), 0)   '標準報酬額×介護分子　÷介護分母＋介護端数
                End If
            Else
                intKaigo = 0
            End If

            ' For KenCode 48, health is recomputed as the rounded care-inclusive half share minus
            ' the care amount. With KaiKenkoSpn 5830.5, mode 50 and care 4550, this gives
            ' floor(5831.0 − 4550) = 1281. This happens only when the care amount is not 0.
            If intKaigo <> 0 AndAlso KenCode = 48 Then
                intKenko = CnvCInt(Math.Floor(KaiKenkoSpn + (SyoyoHokenHasu / 100) - intKaigo), 0)
            End If

            '厚生年金保険
            If KoseiFlg = 1 Then
                ' For example, KoseiSpn 45750 with a Nenkin of 0 gives 45750 under either mode.
                If SyoyoKouseHasu = KYS_RYOGAKUHASU_KIRISUTE Then
                    intKosei = CnvCInt(Math.Floor(KoseiSpn - intKousei), 0)
                Else
                    intKosei = CnvCInt(Math.Floor(KoseiSpn + (SyoyoKouseHasu / 100) - intKousei), 0)
                End If
            Else
                intKosei = 0
            End If
            ' The amounts go into the shared m_clsSF210, which now holds this employee's row
            ' loaded by SetDataBinding2, so UpdateSF210 writes them into that row.
            m_clsSF210.KenHo = intKenko
            m_clsSF210.KaiHo = intKaigo
            m_clsSF210.KouNen = intKosei
            '社保関連情報更新
            If UpdateSF210() = False Then
                ' UpdateSF210 signals failure by throwing, and that exception leaves JidoSetMain
                ' through its caller.
                Return KYS_RTN_NORMAL
            End If
        Next
        Return KYS_RTN_NORMAL
    End Function


End Class
