Imports System.ComponentModel
Imports CKRBASELIBRARY

''' <summary>
''' One company's settings record. Every property except CompCode and SyoriMon raises
''' PropertyChanged when its value actually changes, and SetValue(DataRow) and SetValueInDataRow
''' copy the whole record to and from a single DataRow by column name.
''' </summary>
Public Class ClsSF010

    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Raised with the name of the changed property, as supplied by SetValue.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Raises PropertyChanged for the given name without comparing or storing anything, unlike
    ''' SetValue, which skips the event when the value is unchanged. RaiseEvent in Visual Basic does
    ''' nothing when no handler is attached, so neither this method nor SetValue has to check the
    ''' event for Nothing first.
    ''' </summary>
    Private Sub OnPropertyChanged(ByVal name As String)
        ' The sender is Me, so a handler attached to several instances, or to a copy made by
        ' Clone, can tell from the sender argument which object changed rather than relying on the
        ' property name alone.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(name))
    End Sub

#Region "初期値"
    ''' <summary>
    ''' Fields keep their type defaults until a setter or SetValue(DataRow) assigns them. Strings
    ''' start as Nothing, not empty, and numbers and enums start at 0.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region
#Region "列挙"

    ''' <summary>
    ''' The members' numbers are the values held in the row's columns, because SetValue(DataRow)
    ''' converts the column integer straight into the enum. Renumbering a member changes the meaning
    ''' of rows already saved. A new instance leaves every enum field at 0. Only
    ''' ENM_DAITYOKEISAN_KBN and ENM_RYOGAKUHASU_KBN have a member with that value.
    ''' </summary>
    Public Enum ENM_COMPNMPRINT_KBN
        ''' <summary>
        ''' Members in this region are written as hexadecimal literals, and &amp;H1 and &amp;H2 are
        ''' plain 1 and 2, the integers found in the row. CompNmPrintYn is the only property of this
        ''' type, so on a new instance it holds 0 until a row or a setter assigns one of these
        ''' members.
        ''' </summary>
        CmpNmPrintNo = &H1
        CmpNmPrintYes = &H2
    End Enum

    ''' <summary>
    ''' In this enum the Yes member is 0 and No is 1, the reverse of the other two-way enums in this
    ''' class, which number No or Yes from 1.
    ''' </summary>
    Public Enum ENM_DAITYOKEISAN_KBN
        DaityoKeisanYes = &H0
        DaityoKeisanNo = &H1
    End Enum

    ''' <summary>
    ''' HasuYokinYn is the only property of this type. It follows the pattern where 1 is No and 2 is
    ''' Yes, so a test written as "value &lt;&gt; 0" is true for both members and cannot tell them
    ''' apart.
    ''' </summary>
    Public Enum ENM_HASUUKEISAN_KBN
        HasuKeisanNo = &H1
        HasuKeisanYes = &H2
    End Enum

    ''' <summary>
    ''' HokenHifu is the only property of this type, and SetValueInDataRow writes it back to the
    ''' same single column that SetValue(DataRow) reads it from.
    ''' </summary>
    Public Enum ENM_HOKENHAIFU_KBN
        Hihokensya = &H1
        Kaisya = &H2
    End Enum

    ''' <summary>
    ''' Like every enum in this class, this one gives no underlying type, so it is Integer. That is
    ''' what lets the integer read from the row be stored in KyusyokuKbn, its only property, and
    ''' written back unchanged.
    ''' </summary>
    Public Enum ENM_KYUSYOKU_KBN
        Shugyo = &H1
        Taisyoku = &H2
    End Enum

    ''' <summary>
    ''' NippoInput is the only property of this type. A row can still hold a number other than 1 or
    ''' 2, and that number then compares unequal to both NippouDay and NippouSyain.
    ''' </summary>
    Public Enum ENM_NIPPOINPUT_KBN
        NippouDay = &H1
        NippouSyain = &H2
    End Enum

    ''' <summary>
    ''' The numbers are neither consecutive nor in member order, so code that compares or ranges
    ''' over these values must use the exact numbers listed here, not their position.
    ''' </summary>
    Public Enum ENM_RYOGAKUHASU_KBN
        ''' <summary>
        ''' In decimal these are 0, 50, 49 and 99, the integers held in the columns that are read
        ''' into the five properties of this type. Hasu50SenIka, at 49, is smaller than
        ''' Hasu50SenMiman at 50 even though it is declared after it, so sorting and "&lt;" tests
        ''' follow the numbers and not the declaration order.
        ''' </summary>
        HasuKirisute = &H0
        Hasu50SenMiman = &H32
        Hasu50SenIka = &H31
        HasuKiriage = &H63
    End Enum

    ''' <summary>
    ''' TimeCnvKbn is the only property of this type. Like the other enums numbered from 1, its
    ''' new-instance value of 0 matches no member.
    ''' </summary>
    Public Enum ENM_TIMECNV_KBN
        TimeCnv10 = &H1
        TimeCnv60 = &H2
    End Enum

    ''' <summary>
    ''' YukyuKanriYn is the only property of this type. It is numbered No 1 and Yes 2, the same as
    ''' ENM_COMPNMPRINT_KBN.
    ''' </summary>
    Public Enum ENM_YUKYUKANRI_KBN
        YukyuKanriNo = &H1
        YukyuKanriYes = &H2
    End Enum

#End Region
#Region "プロパティ"
    ''' <summary>
    ''' CompCode and SyoriMon are plain auto-properties, so setting them raises no PropertyChanged,
    ''' not even from SetValue(DataRow). Controls bound to these two are not refreshed when they
    ''' change.
    ''' </summary>
    Public Property CompCode As Integer
    ''' <summary>
    ''' SetValue(DataRow) assigns CompCode and SyoriMon before anything else, and they raise
    ''' nothing. Any handler triggered by a later property during the load therefore already sees
    ''' both new values.
    ''' </summary>
    Public Property SyoriMon As Integer

    Private _CompName As String
    ''' <summary>
    ''' The getter returns the field directly, and only the setter passes through SetValue. Code in
    ''' this class that assigns _CompName itself therefore skips both the equality check and the
    ''' event. Every property below splits its getter and setter the same way.
    ''' </summary>
    Public Property CompName As String
        Get
            Return _CompName
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal, so any character difference, including case alone, counts
            ' as a change and raises PropertyChanged. Nothing and an empty string also count as
            ' different. The other string properties follow the same rule.
            SetValue(_CompName, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _CompShortNm As String
    Public Property CompShortNm As String
        Get
            Return _CompShortNm
        End Get
        Set(ByVal value As String)
            ' The ordinal rule from CompName applies here. Setting "abc" over "ABC" raises
            ' PropertyChanged with "CompShortNm", while setting "abc" over "abc" raises nothing.
            SetValue(_CompShortNm, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _CompKana As String
    Public Property CompKana As String
        Get
            Return _CompKana
        End Get
        Set(ByVal value As String)
            SetValue(_CompKana, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _Address1 As String
    Public Property Address1 As String
        Get
            Return _Address1
        End Get
        Set(ByVal value As String)
            SetValue(_Address1, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _Address2 As String
    Public Property Address2 As String
        Get
            Return _Address2
        End Get
        Set(ByVal value As String)
            SetValue(_Address2, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _PostNo As String
    Public Property PostNo As String
        Get
            Return _PostNo
        End Get
        Set(ByVal value As String)
            ' The value is kept as a String, so no numeric conversion happens on load or save.
            ' Whatever text ToString() gives for the column is stored as it is and written back as
            ' it is.
            SetValue(_PostNo, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _TelNo As String
    Public Property TelNo As String
        Get
            Return _TelNo
        End Get
        Set(ByVal value As String)
            SetValue(_TelNo, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _FaxNo As String
    Public Property FaxNo As String
        Get
            Return _FaxNo
        End Get
        Set(ByVal value As String)
            SetValue(_FaxNo, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _SyukinDayNo As Integer
    Public Property SyukinDayNo As Integer
        Get
            Return _SyukinDayNo
        End Get
        Set(ByVal value As Integer)
            ' Integer properties use EqualityComparer(Of Integer).Default, which is plain value
            ' equality. Assigning 5 over 5 raises nothing, and assigning 6 over 5 stores 6 and
            ' raises PropertyChanged with "SyukinDayNo" once.
            SetValue(_SyukinDayNo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyuGyoDayNo As Integer
    Public Property SyuGyoDayNo As Integer
        Get
            Return _SyuGyoDayNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyuGyoDayNo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _RoudouTimeNo As Integer
    Public Property RoudouTimeNo As Integer
        Get
            Return _RoudouTimeNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_RoudouTimeNo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KyuRoudouTime As Integer
    Public Property KyuRoudouTime As Integer
        Get
            Return _KyuRoudouTime
        End Get
        Set(ByVal value As Integer)
            SetValue(_KyuRoudouTime, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _WeekZangyo As Integer
    ''' <summary>
    ''' WeekZangyo through KokyuNight are eight independent Integers kept unscaled. The eight Wari
    ''' rates further down are different: they are Decimals, and the row keeps them times 100.
    ''' Setting one of these eight never updates another.
    ''' </summary>
    Public Property WeekZangyo As Integer
        Get
            Return _WeekZangyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_WeekZangyo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _WeekNight As Integer
    Public Property WeekNight As Integer
        Get
            Return _WeekNight
        End Get
        Set(ByVal value As Integer)
            SetValue(_WeekNight, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HoliKijun As Integer
    Public Property HoliKijun As Integer
        Get
            Return _HoliKijun
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliKijun, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HoliZangyo As Integer
    Public Property HoliZangyo As Integer
        Get
            Return _HoliZangyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliZangyo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HoliNight As Integer
    Public Property HoliNight As Integer
        Get
            Return _HoliNight
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliNight, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KokyuKijun As Integer
    Public Property KokyuKijun As Integer
        Get
            Return _KokyuKijun
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuKijun, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KokyuZangyo As Integer
    Public Property KokyuZangyo As Integer
        Get
            Return _KokyuZangyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuZangyo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KokyuNight As Integer
    Public Property KokyuNight As Integer
        Get
            Return _KokyuNight
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuNight, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property
    Private _TimeCnvKbn As ENM_TIMECNV_KBN
    Public Property TimeCnvKbn As ENM_TIMECNV_KBN
        Get
            Return _TimeCnvKbn
        End Get
        Set(ByVal value As ENM_TIMECNV_KBN)
            ' Enum properties use the enum's default equality comparer, which compares the
            ' underlying integers. A new instance holds 0, which is neither TimeCnv10 nor
            ' TimeCnv60, so a Select Case on this property needs a Case Else until a row or a
            ' setter assigns it.
            SetValue(_TimeCnvKbn, value, EqualityComparer(Of ENM_TIMECNV_KBN).Default)
        End Set
    End Property

    Private _KyusyokuKbn As ENM_KYUSYOKU_KBN
    Public Property KyusyokuKbn As ENM_KYUSYOKU_KBN
        Get
            Return _KyusyokuKbn
        End Get
        Set(ByVal value As ENM_KYUSYOKU_KBN)
            ' On a new instance the field is 0, so assigning Shugyo (1) counts as a change and
            ' raises PropertyChanged with "KyusyokuKbn". Assigning Shugyo a second time raises
            ' nothing.
            SetValue(_KyusyokuKbn, value, EqualityComparer(Of ENM_KYUSYOKU_KBN).Default)
        End Set
    End Property

    Private _GimuDayNoYn As Integer
    Public Property GimuDayNoYn As Integer
        Get
            Return _GimuDayNoYn
        End Get
        Set(ByVal value As Integer)
            ' Unlike CompNmPrintYn, YukyuKanriYn and HasuYokinYn, this property is a plain Integer
            ' with no enum. Any integer is stored and compared by value, and no member names
            ' describe its allowed values.
            SetValue(_GimuDayNoYn, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NippoInput As ENM_NIPPOINPUT_KBN
    Public Property NippoInput As ENM_NIPPOINPUT_KBN
        Get
            Return _NippoInput
        End Get
        Set(ByVal value As ENM_NIPPOINPUT_KBN)
            ' A value other than 1 or 2 read from the row stays here as that number. Comparing it
            ' with NippouDay or NippouSyain then gives False for both.
            SetValue(_NippoInput, value, EqualityComparer(Of ENM_NIPPOINPUT_KBN).Default)
        End Set
    End Property

    Private _KyuyoSiharai As Integer
    Public Property KyuyoSiharai As Integer
        Get
            Return _KyuyoSiharai
        End Get
        Set(ByVal value As Integer)
            SetValue(_KyuyoSiharai, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoSiharai As Integer
    Public Property SyoyoSiharai As Integer
        Get
            Return _SyoyoSiharai
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoSiharai, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NencyoShoriKbn As Integer
    Public Property NencyoShoriKbn As Integer
        Get
            Return _NencyoShoriKbn
        End Get
        Set(ByVal value As Integer)
            ' This is an Integer rather than an enum, although SyoriKbn, TimeCnvKbn and
            ' KyusyokuKbn are enums. Whatever integer the row holds passes through unchanged.
            SetValue(_NencyoShoriKbn, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KyuyoMeisaiPaper As Integer
    Public Property KyuyoMeisaiPaper As Integer
        Get
            Return _KyuyoMeisaiPaper
        End Get
        Set(ByVal value As Integer)
            ' KyuyoMeisaiPaper, SyoyoMeisaiPaper and NmlPaper are plain Integers with no enum.
            ' This class lists no allowed values for them and accepts any integer.
            SetValue(_KyuyoMeisaiPaper, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoMeisaiPaper As Integer
    Public Property SyoyoMeisaiPaper As Integer
        Get
            Return _SyoyoMeisaiPaper
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoMeisaiPaper, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NmlPaper As Integer
    Public Property NmlPaper As Integer
        Get
            Return _NmlPaper
        End Get
        Set(ByVal value As Integer)
            SetValue(_NmlPaper, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenHifu As ENM_HOKENHAIFU_KBN
    Public Property HokenHifu As ENM_HOKENHAIFU_KBN
        Get
            Return _HokenHifu
        End Get
        Set(ByVal value As ENM_HOKENHAIFU_KBN)
            ' Hihokensya is 1 and Kaisya is 2, so a row value of 2 loads as Kaisya. A value of 0
            ' leaves a number that has no member.
            SetValue(_HokenHifu, value, EqualityComparer(Of ENM_HOKENHAIFU_KBN).Default)
        End Set
    End Property

    Private _CompNmPrintYn As ENM_COMPNMPRINT_KBN
    Public Property CompNmPrintYn As ENM_COMPNMPRINT_KBN
        Get
            Return _CompNmPrintYn
        End Get
        Set(ByVal value As ENM_COMPNMPRINT_KBN)
            ' No is 1 and Yes is 2, so compare with the named members rather than with 0 or True.
            ' A nonzero test is true for both CmpNmPrintNo and CmpNmPrintYes.
            SetValue(_CompNmPrintYn, value, EqualityComparer(Of ENM_COMPNMPRINT_KBN).Default)
        End Set
    End Property

    Private _YukyuKanriYn As ENM_YUKYUKANRI_KBN
    Public Property YukyuKanriYn As ENM_YUKYUKANRI_KBN
        Get
            Return _YukyuKanriYn
        End Get
        Set(ByVal value As ENM_YUKYUKANRI_KBN)
            SetValue(_YukyuKanriYn, value, EqualityComparer(Of ENM_YUKYUKANRI_KBN).Default)
        End Set
    End Property

    Private _HasuYokinYn As ENM_HASUUKEISAN_KBN
    Public Property HasuYokinYn As ENM_HASUUKEISAN_KBN
        Get
            Return _HasuYokinYn
        End Get
        Set(ByVal value As ENM_HASUUKEISAN_KBN)
            ' HasuKeisanNo is 1 and HasuKeisanYes is 2. Setting this property does not touch
            ' HasuYokinKin, because the two have separate fields and separate columns.
            SetValue(_HasuYokinYn, value, EqualityComparer(Of ENM_HASUUKEISAN_KBN).Default)
        End Set
    End Property
    Private _HasuYokinKin As Integer
    Public Property HasuYokinKin As Integer
        Get
            Return _HasuYokinKin
        End Get
        Set(ByVal value As Integer)
            SetValue(_HasuYokinKin, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NippoSimeYmd As Integer
    Public Property NippoSimeYmd As Integer
        Get
            Return _NippoSimeYmd
        End Get
        Set(ByVal value As Integer)
            ' The value is kept as an Integer, and this class does no date parsing or validation
            ' on it. The column's number is carried through on load and save as it is.
            SetValue(_NippoSimeYmd, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KijunRoudoTime As Integer
    Public Property KijunRoudoTime As Integer
        Get
            Return _KijunRoudoTime
        End Get
        Set(ByVal value As Integer)
            SetValue(_KijunRoudoTime, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _DaySyugyo As Integer
    Public Property DaySyugyo As Integer
        Get
            Return _DaySyugyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_DaySyugyo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    ''' <summary>
    ''' Holds the unscaled figure. The row keeps this value times 100, and the conversion happens
    ''' only in SetValue(DataRow) and SetValueInDataRow.
    ''' </summary>
    Private _KijunDayNo As Decimal
    ''' <summary>
    ''' KijunDayNo is a Decimal so that fractions such as 21.5 survive. Assigning 21.5 to a new
    ''' instance, whose value is 0, raises PropertyChanged with "KijunDayNo".
    ''' </summary>
    Public Property KijunDayNo As Decimal
        Get
            Return _KijunDayNo
        End Get
        Set(ByVal value As Decimal)
            ' Decimal equality ignores trailing zeros, so setting 1.250 over 1.25 counts as no
            ' change and raises no event. The same holds for every Decimal property here.
            SetValue(_KijunDayNo, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _NippoStartYmd As Integer
    Public Property NippoStartYmd As Integer
        Get
            Return _NippoStartYmd
        End Get
        Set(ByVal value As Integer)
            ' NippoStartYmd and NippoEndYmd are set independently, and nothing in this class
            ' checks one against the other, so any pair of integers is accepted.
            SetValue(_NippoStartYmd, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NippoEndYmd As Integer
    Public Property NippoEndYmd As Integer
        Get
            Return _NippoEndYmd
        End Get
        Set(ByVal value As Integer)
            SetValue(_NippoEndYmd, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NowNippoDataNo As Integer
    Public Property NowNippoDataNo As Integer
        Get
            Return _NowNippoDataNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_NowNippoDataNo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NippoCnt As Integer
    Public Property NippoCnt As Integer
        Get
            Return _NippoCnt
        End Get
        Set(ByVal value As Integer)
            SetValue(_NippoCnt, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenHonBunsi1 As Integer
    Public Property HokenHonBunsi1 As Integer
        Get
            Return _HokenHonBunsi1
        End Get
        Set(ByVal value As Integer)
            ' The twelve properties from HokenHonBunsi1 to HokenCompBunbo3 are independent
            ' Integers, and none is derived from another. Setting one raises PropertyChanged for
            ' that property only.
            SetValue(_HokenHonBunsi1, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenHonBunbo1 As Integer
    Public Property HokenHonBunbo1 As Integer
        Get
            Return _HokenHonBunbo1
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenHonBunbo1, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenCompBunsi1 As Integer
    Public Property HokenCompBunsi1 As Integer
        Get
            Return _HokenCompBunsi1
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenCompBunsi1, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenCompBunbo1 As Integer
    Public Property HokenCompBunbo1 As Integer
        Get
            Return _HokenCompBunbo1
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenCompBunbo1, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenHonBunsi2 As Integer
    Public Property HokenHonBunsi2 As Integer
        Get
            Return _HokenHonBunsi2
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenHonBunsi2, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenHonBunbo2 As Integer
    Public Property HokenHonBunbo2 As Integer
        Get
            Return _HokenHonBunbo2
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenHonBunbo2, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenCompBunsi2 As Integer
    Public Property HokenCompBunsi2 As Integer
        Get
            Return _HokenCompBunsi2
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenCompBunsi2, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenCompBunbo2 As Integer
    Public Property HokenCompBunbo2 As Integer
        Get
            Return _HokenCompBunbo2
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenCompBunbo2, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenHonBunsi3 As Integer
    Public Property HokenHonBunsi3 As Integer
        Get
            Return _HokenHonBunsi3
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenHonBunsi3, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenHonBunbo3 As Integer
    Public Property HokenHonBunbo3 As Integer
        Get
            Return _HokenHonBunbo3
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenHonBunbo3, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenCompBunsi3 As Integer
    Public Property HokenCompBunsi3 As Integer
        Get
            Return _HokenCompBunsi3
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenCompBunsi3, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _HokenCompBunbo3 As Integer
    Public Property HokenCompBunbo3 As Integer
        Get
            Return _HokenCompBunbo3
        End Get
        Set(ByVal value As Integer)
            SetValue(_HokenCompBunbo3, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoHokenbunsi As Integer
    Public Property SyoyoHokenbunsi As Integer
        Get
            Return _SyoyoHokenbunsi
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoHokenbunsi, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoHokenbunbo As Integer
    Public Property SyoyoHokenbunbo As Integer
        Get
            Return _SyoyoHokenbunbo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoHokenbunbo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoNenkinbunsi As Integer
    Public Property SyoyoNenkinbunsi As Integer
        Get
            Return _SyoyoNenkinbunsi
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoNenkinbunsi, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoNenkinbunbo As Integer
    Public Property SyoyoNenkinbunbo As Integer
        Get
            Return _SyoyoNenkinbunbo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoNenkinbunbo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    ''' <summary>
    ''' The premium rates through WariKokyuNight hold unscaled values. The row keeps each one times
    ''' 100.
    ''' </summary>
    Private _WariWeekNomal As Decimal
    Public Property WariWeekNomal As Decimal
        Get
            Return _WariWeekNomal
        End Get
        Set(ByVal value As Decimal)
            ' Handlers bound to the rate see the unscaled figure, such as 1.25, never the 125 kept
            ' in the row. Only SetValue(DataRow) and SetValueInDataRow convert between the two
            ' scales.
            SetValue(_WariWeekNomal, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _WariWeekNight As Decimal
    Public Property WariWeekNight As Decimal
        Get
            Return _WariWeekNight
        End Get
        Set(ByVal value As Decimal)
            SetValue(_WariWeekNight, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _WariHoliKijun As Decimal
    Public Property WariHoliKijun As Decimal
        Get
            Return _WariHoliKijun
        End Get
        Set(ByVal value As Decimal)
            SetValue(_WariHoliKijun, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _WariHoliNomal As Decimal
    Public Property WariHoliNomal As Decimal
        Get
            Return _WariHoliNomal
        End Get
        Set(ByVal value As Decimal)
            SetValue(_WariHoliNomal, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _WariHoliNight As Decimal
    Public Property WariHoliNight As Decimal
        Get
            Return _WariHoliNight
        End Get
        Set(ByVal value As Decimal)
            SetValue(_WariHoliNight, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _WariKokyuKijun As Decimal
    Public Property WariKokyuKijun As Decimal
        Get
            Return _WariKokyuKijun
        End Get
        Set(ByVal value As Decimal)
            SetValue(_WariKokyuKijun, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _WariKokyuNomal As Decimal
    Public Property WariKokyuNomal As Decimal
        Get
            Return _WariKokyuNomal
        End Get
        Set(ByVal value As Decimal)
            SetValue(_WariKokyuNomal, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _WariKokyuNight As Decimal
    Public Property WariKokyuNight As Decimal
        Get
            Return _WariKokyuNight
        End Get
        Set(ByVal value As Decimal)
            SetValue(_WariKokyuNight, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _TankNm1 As String
    Public Property TankNm1 As String
        Get
            Return _TankNm1
        End Get
        Set(ByVal value As String)
            SetValue(_TankNm1, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _Tank1 As Integer
    Public Property Tank1 As Integer
        Get
            Return _Tank1
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank1, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _TankNm2 As String
    Public Property TankNm2 As String
        Get
            Return _TankNm2
        End Get
        Set(ByVal value As String)
            SetValue(_TankNm2, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _Tank2 As Integer
    Public Property Tank2 As Integer
        Get
            Return _Tank2
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank2, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _TankNm3 As String
    Public Property TankNm3 As String
        Get
            Return _TankNm3
        End Get
        Set(ByVal value As String)
            SetValue(_TankNm3, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _Tank3 As Integer
    Public Property Tank3 As Integer
        Get
            Return _Tank3
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank3, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _TankNm4 As String
    Public Property TankNm4 As String
        Get
            Return _TankNm4
        End Get
        Set(ByVal value As String)
            SetValue(_TankNm4, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _Tank4 As Integer
    Public Property Tank4 As Integer
        Get
            Return _Tank4
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank4, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _TankNm5 As String
    Public Property TankNm5 As String
        Get
            Return _TankNm5
        End Get
        Set(ByVal value As String)
            SetValue(_TankNm5, value, StringComparer.Ordinal)
        End Set
    End Property

    Private _Tank5 As Integer
    Public Property Tank5 As Integer
        Get
            Return _Tank5
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank5, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KyuyoFlg As Integer
    Public Property KyuyoFlg As Integer
        Get
            Return _KyuyoFlg
        End Get
        Set(ByVal value As Integer)
            SetValue(_KyuyoFlg, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    ''' <summary>
    ''' Holds the unscaled figure, and the row keeps it times 100, the same as KijunDayNo.
    ''' </summary>
    Private _GimuDayNo As Decimal
    Public Property GimuDayNo As Decimal
        Get
            Return _GimuDayNo
        End Get
        Set(ByVal value As Decimal)
            ' This value is a Decimal and is scaled by 100 in the row. GimuDayNoYn, by contrast,
            ' is an Integer that is read and written with no scaling.
            SetValue(_GimuDayNo, value, EqualityComparer(Of Decimal).Default)
        End Set
    End Property

    Private _HifuTisyoMonNo As Integer
    Public Property HifuTisyoMonNo As Integer
        Get
            Return _HifuTisyoMonNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_HifuTisyoMonNo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KyuyoDicyoCnt As Integer
    Public Property KyuyoDicyoCnt As Integer
        Get
            Return _KyuyoDicyoCnt
        End Get
        Set(ByVal value As Integer)
            SetValue(_KyuyoDicyoCnt, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoFlg As Integer
    Public Property SyoyoFlg As Integer
        Get
            Return _SyoyoFlg
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoFlg, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoDicyoCnt As Integer
    Public Property SyoyoDicyoCnt As Integer
        Get
            Return _SyoyoDicyoCnt
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoDicyoCnt, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _NencyoFlg As Integer
    Public Property NencyoFlg As Integer
        Get
            Return _NencyoFlg
        End Get
        Set(ByVal value As Integer)
            SetValue(_NencyoFlg, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoHokenMax As Integer
    Public Property SyoyoHokenMax As Integer
        Get
            Return _SyoyoHokenMax
        End Get
        Set(ByVal value As Integer)
            ' SyoyoHokenMax and SyoyoKouseMax are copied as plain Integers. Nothing in this class
            ' limits any other property by them.
            SetValue(_SyoyoHokenMax, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoKouseMax As Integer
    Public Property SyoyoKouseMax As Integer
        Get
            Return _SyoyoKouseMax
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKouseMax, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoKaigoBunsi As Integer
    Public Property SyoyoKaigoBunsi As Integer
        Get
            Return _SyoyoKaigoBunsi
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKaigoBunsi, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoKaigoBunbo As Integer
    Public Property SyoyoKaigoBunbo As Integer
        Get
            Return _SyoyoKaigoBunbo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKaigoBunbo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoKikinBunsi As Integer
    Public Property SyoyoKikinBunsi As Integer
        Get
            Return _SyoyoKikinBunsi
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKikinBunsi, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoKikinBunbo As Integer
    Public Property SyoyoKikinBunbo As Integer
        Get
            Return _SyoyoKikinBunbo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKikinBunbo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyoyoHokenHasu As ENM_RYOGAKUHASU_KBN
    Public Property SyoyoHokenHasu As ENM_RYOGAKUHASU_KBN
        Get
            Return _SyoyoHokenHasu
        End Get
        Set(ByVal value As ENM_RYOGAKUHASU_KBN)
            ' This property is typed with ENM_RYOGAKUHASU_KBN, which has a member at 0, so a new
            ' instance already holds HasuKirisute. Unlike the enum properties numbered from 1, a
            ' value of 0 here is a named member, and a row that converts to 0 looks the same as an
            ' explicit HasuKirisute.
            SetValue(_SyoyoHokenHasu, value, EqualityComparer(Of ENM_RYOGAKUHASU_KBN).Default)
        End Set
    End Property

    Private _SyoyoKaigoHasu As ENM_RYOGAKUHASU_KBN
    Public Property SyoyoKaigoHasu As ENM_RYOGAKUHASU_KBN
        Get
            Return _SyoyoKaigoHasu
        End Get
        Set(ByVal value As ENM_RYOGAKUHASU_KBN)
            ' Each of the four Syoyo...Hasu properties has its own field and column. They can hold
            ' different members, and they are changed and notified one at a time.
            SetValue(_SyoyoKaigoHasu, value, EqualityComparer(Of ENM_RYOGAKUHASU_KBN).Default)
        End Set
    End Property

    Private _SyoyoKouseHasu As ENM_RYOGAKUHASU_KBN
    Public Property SyoyoKouseHasu As ENM_RYOGAKUHASU_KBN
        Get
            Return _SyoyoKouseHasu
        End Get
        Set(ByVal value As ENM_RYOGAKUHASU_KBN)
            SetValue(_SyoyoKouseHasu, value, EqualityComparer(Of ENM_RYOGAKUHASU_KBN).Default)
        End Set
    End Property

    Private _SyoyoKikinHasu As ENM_RYOGAKUHASU_KBN
    Public Property SyoyoKikinHasu As ENM_RYOGAKUHASU_KBN
        Get
            Return _SyoyoKikinHasu
        End Get
        Set(ByVal value As ENM_RYOGAKUHASU_KBN)
            SetValue(_SyoyoKikinHasu, value, EqualityComparer(Of ENM_RYOGAKUHASU_KBN).Default)
        End Set
    End Property

    Private _KyuKeiYmd As Integer
    Public Property KyuKeiYmd As Integer
        Get
            Return _KyuKeiYmd
        End Get
        Set(ByVal value As Integer)
            ' KyuKeiYmd and RomuJidYmd are Integers with no date handling in this class. The row's
            ' number is stored and written back as it is.
            SetValue(_KyuKeiYmd, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _RomuJidYmd As Integer
    Public Property RomuJidYmd As Integer
        Get
            Return _RomuJidYmd
        End Get
        Set(ByVal value As Integer)
            SetValue(_RomuJidYmd, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _FukouTokuZeiBunsi As Integer
    Public Property FukouTokuZeiBunsi As Integer
        Get
            Return _FukouTokuZeiBunsi
        End Get
        Set(ByVal value As Integer)
            ' FukouTokuZeiBunsi and FukouTokuZeiBunbo are set separately. During
            ' SetValue(DataRow), a handler on the first runs before the second has its new value.
            SetValue(_FukouTokuZeiBunsi, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _FukouTokuZeiBunbo As Integer
    Public Property FukouTokuZeiBunbo As Integer
        Get
            Return _FukouTokuZeiBunbo
        End Get
        Set(ByVal value As Integer)
            SetValue(_FukouTokuZeiBunbo, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _KenCode As Integer
    Public Property KenCode As Integer
        Get
            Return _KenCode
        End Get
        Set(ByVal value As Integer)
            SetValue(_KenCode, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyahoYmd As Integer
    Public Property SyahoYmd As Integer
        Get
            Return _SyahoYmd
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyahoYmd, value, EqualityComparer(Of Integer).Default)
        End Set
    End Property

    Private _SyahoRyogakuHasu As ENM_RYOGAKUHASU_KBN
    Public Property SyahoRyogakuHasu As ENM_RYOGAKUHASU_KBN
        Get
            Return _SyahoRyogakuHasu
        End Get
        Set(ByVal value As ENM_RYOGAKUHASU_KBN)
            ' This is the fifth property of type ENM_RYOGAKUHASU_KBN. SetValue(DataRow) loads it
            ' last, and SetValueInDataRow writes it last.
            SetValue(_SyahoRyogakuHasu, value, EqualityComparer(Of ENM_RYOGAKUHASU_KBN).Default)
        End Set
    End Property

    Private _SyoriKbn As ENM_DAITYOKEISAN_KBN
    ''' <summary>
    ''' SyoriKbn is the only property typed with ENM_DAITYOKEISAN_KBN. Because that enum puts
    ''' DaityoKeisanYes at 0, a new instance reads as DaityoKeisanYes, not as No.
    ''' </summary>
    Public Property SyoriKbn As ENM_DAITYOKEISAN_KBN
        Get
            Return _SyoriKbn
        End Get
        Set(ByVal value As ENM_DAITYOKEISAN_KBN)
            SetValue(_SyoriKbn, value, EqualityComparer(Of ENM_DAITYOKEISAN_KBN).Default)
        End Set
    End Property

#End Region

#Region "マッピング"
    ''' <summary>
    ''' Every notifying property goes through this setter. When the comparer reports the values
    ''' equal, it returns before assigning, so setting a property to the value it already holds
    ''' never raises PropertyChanged. The compiler fills propertyName with the name of the calling
    ''' member, so the event names the right property only when this is called straight from that
    ''' property's setter. Passing raiseeventtrigger as False stores the value without any notice.
    ''' </summary>
    Private Sub SetValue(Of T)(ByRef storage As T, ByVal newValue As T, ByVal comparer As IEqualityComparer(Of T), Optional ByVal raiseeventtrigger As Boolean = True, <System.Runtime.CompilerServices.CallerMemberName> Optional ByVal propertyName As String = Nothing)
        ' Each setter supplies its own comparer rather than having one inferred from T, so a new
        ' property has to pass one. A comparer of Nothing would throw NullReferenceException here
        ' before the field changes. For strings, the Ordinal comparer treats Nothing as equal only
        ' to Nothing.
        If comparer.Equals(storage, newValue) Then
            ' Returning here also leaves the stored object in place, so a String instance that is
            ' ordinally equal but a different object is not swapped in.
            Return
        End If
        ' The field is assigned before the event is raised, so handlers that read the property
        ' back see the new value.
        storage = newValue
        ' Every property setter in this class passes only the first three arguments. The
        ' raiseeventtrigger flag therefore stays True for all of them, and this branch runs
        ' whenever a value changes.
        If raiseeventtrigger Then
            ' Handlers run synchronously before the setter returns. If one throws, the exception
            ' reaches the caller, but the field already holds the new value. During
            ' SetValue(DataRow), the properties after the failing one are then not loaded.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Loads every property from the row through the property setters. Each value that differs from
    ''' the current one raises PropertyChanged, and an unchanged value raises nothing. The DataRow
    ''' indexer throws ArgumentException for a column name the table lacks, and loading then stops
    ''' with the earlier properties already replaced.
    ''' </summary>
    Friend Sub SetValue(ByVal p_drw As DataRow)
        ' p_drw must not be Nothing, because the first indexer access would throw
        ' NullReferenceException before any property changes. Each numeric and enum column below
        ' is converted through ElrezoFunc.CnvCInt with 0 as its second argument, not through a
        ' direct cast.
        Me.CompCode = ElrezoFunc.CnvCInt(p_drw("会社コード"), 0)
        Me.SyoriMon = ElrezoFunc.CnvCInt(p_drw("処理月数"), 0)
        ' Text columns are read through ToString(), so a DBNull column loads as an empty string.
        ' SetValueInDataRow later writes that empty string back, not DBNull.
        Me.CompName = p_drw("会社名").ToString()
        Me.CompShortNm = p_drw("会社略称").ToString()
        Me.CompKana = p_drw("カナ名称").ToString()
        Me.Address1 = p_drw("住所1").ToString()
        Me.Address2 = p_drw("住所2").ToString()
        Me.PostNo = p_drw("郵便番号").ToString()
        Me.TelNo = p_drw("電話番号").ToString()
        Me.FaxNo = p_drw("ＦＡＸ番号").ToString()
        ' Properties are set one at a time, and each changed property raises PropertyChanged at
        ' once. A handler running during this method sees the columns above it already loaded and
        ' the ones below it still holding their earlier values.
        Me.SyukinDayNo = ElrezoFunc.CnvCInt(p_drw("出勤日数"), 0)
        Me.SyuGyoDayNo = ElrezoFunc.CnvCInt(p_drw("就業日数"), 0)
        Me.RoudouTimeNo = ElrezoFunc.CnvCInt(p_drw("労働時間数"), 0)
        Me.KyuRoudouTime = ElrezoFunc.CnvCInt(p_drw("休日労働時間"), 0)
        Me.WeekZangyo = ElrezoFunc.CnvCInt(p_drw("平日残業"), 0)
        Me.WeekNight = ElrezoFunc.CnvCInt(p_drw("平日深夜"), 0)
        Me.HoliKijun = ElrezoFunc.CnvCInt(p_drw("休日基準内"), 0)
        Me.HoliZangyo = ElrezoFunc.CnvCInt(p_drw("休日残業"), 0)
        Me.HoliNight = ElrezoFunc.CnvCInt(p_drw("休日深夜"), 0)
        Me.KokyuKijun = ElrezoFunc.CnvCInt(p_drw("公休基準内"), 0)
        Me.KokyuZangyo = ElrezoFunc.CnvCInt(p_drw("公休残業"), 0)
        Me.KokyuNight = ElrezoFunc.CnvCInt(p_drw("公休深夜"), 0)
        ' Enum properties take the converted integer as it is. Visual Basic does not check an
        ' integer against an enum's members, so a number outside the enum is stored here and
        ' written back unchanged.
        Me.TimeCnvKbn = ElrezoFunc.CnvCInt(p_drw("時間換算区分"), 0)
        Me.KyusyokuKbn = ElrezoFunc.CnvCInt(p_drw("休職者処理区分"), 0)
        ' GimuDayNoYn is an Integer, so this line is a plain copy with no enum involved, unlike
        ' the lines around it.
        Me.GimuDayNoYn = ElrezoFunc.CnvCInt(p_drw("義務日数指定有無"), 0)
        Me.NippoInput = ElrezoFunc.CnvCInt(p_drw("日報入力種別"), 0)
        Me.KyuyoSiharai = ElrezoFunc.CnvCInt(p_drw("給与支払方法"), 0)
        Me.SyoyoSiharai = ElrezoFunc.CnvCInt(p_drw("賞与支払方法"), 0)
        Me.NencyoShoriKbn = ElrezoFunc.CnvCInt(p_drw("年調処理区分"), 0)
        Me.KyuyoMeisaiPaper = ElrezoFunc.CnvCInt(p_drw("給与明細書用紙"), 0)
        Me.SyoyoMeisaiPaper = ElrezoFunc.CnvCInt(p_drw("賞与明細書用紙"), 0)
        Me.NmlPaper = ElrezoFunc.CnvCInt(p_drw("通常用紙"), 0)
        ' These four lines load four different enums, each numbered from 1. A converted value of 0
        ' leaves the property at 0, which names no member in any of them.
        Me.HokenHifu = ElrezoFunc.CnvCInt(p_drw("雇用保険配賦区分"), 0)
        Me.CompNmPrintYn = ElrezoFunc.CnvCInt(p_drw("明細書社名印刷有無"), 0)
        Me.YukyuKanriYn = ElrezoFunc.CnvCInt(p_drw("有休管理有無"), 0)
        Me.HasuYokinYn = ElrezoFunc.CnvCInt(p_drw("端数預金処理有無"), 0)
        Me.HasuYokinKin = ElrezoFunc.CnvCInt(p_drw("端数預金金額円未満"), 0)
        Me.NippoSimeYmd = ElrezoFunc.CnvCInt(p_drw("作業日報締日"), 0)
        Me.KijunRoudoTime = ElrezoFunc.CnvCInt(p_drw("基準内労働時間"), 0)
        Me.DaySyugyo = ElrezoFunc.CnvCInt(p_drw("一日就業分"), 0)
        ' The row holds this value times 100, while the property holds the plain number, so a
        ' stored 2150 reads as 21.5. SetValueInDataRow multiplies by 100 on the way back, so the
        ' two scale factors have to change together.
        Me.KijunDayNo = ElrezoFunc.CnvCInt(p_drw("月基準日数"), 0) / 100
        ' NippoStartYmd is loaded before NippoEndYmd, so a handler on the start value can run
        ' while the end value is still the earlier one.
        Me.NippoStartYmd = ElrezoFunc.CnvCInt(p_drw("作業日報期間開始"), 0)
        Me.NippoEndYmd = ElrezoFunc.CnvCInt(p_drw("作業日報期間終了"), 0)
        Me.NowNippoDataNo = ElrezoFunc.CnvCInt(p_drw("現在作業日報データNo"), 0)
        Me.NippoCnt = ElrezoFunc.CnvCInt(p_drw("作業日報登録件数"), 0)
        ' The twelve Hoken...Bunsi and Bunbo values load in groups of four, first suffix 1, then
        ' 2, then 3. A handler on a group 1 property runs while groups 2 and 3 still hold their
        ' earlier values.
        Me.HokenHonBunsi1 = ElrezoFunc.CnvCInt(p_drw("雇用保険率本人分子1"), 0)
        Me.HokenHonBunbo1 = ElrezoFunc.CnvCInt(p_drw("雇用保険率本人分母1"), 0)
        Me.HokenCompBunsi1 = ElrezoFunc.CnvCInt(p_drw("雇用保険率会社分子1"), 0)
        Me.HokenCompBunbo1 = ElrezoFunc.CnvCInt(p_drw("雇用保険率会社分母1"), 0)
        Me.HokenHonBunsi2 = ElrezoFunc.CnvCInt(p_drw("雇用保険率本人分子2"), 0)
        Me.HokenHonBunbo2 = ElrezoFunc.CnvCInt(p_drw("雇用保険率本人分母2"), 0)
        Me.HokenCompBunsi2 = ElrezoFunc.CnvCInt(p_drw("雇用保険率会社分子2"), 0)
        Me.HokenCompBunbo2 = ElrezoFunc.CnvCInt(p_drw("雇用保険率会社分母2"), 0)
        Me.HokenHonBunsi3 = ElrezoFunc.CnvCInt(p_drw("雇用保険率本人分子3"), 0)
        Me.HokenHonBunbo3 = ElrezoFunc.CnvCInt(p_drw("雇用保険率本人分母3"), 0)
        Me.HokenCompBunsi3 = ElrezoFunc.CnvCInt(p_drw("雇用保険率会社分子3"), 0)
        Me.HokenCompBunbo3 = ElrezoFunc.CnvCInt(p_drw("雇用保険率会社分母3"), 0)
        Me.SyoyoHokenbunsi = ElrezoFunc.CnvCInt(p_drw("賞与健康保険分子"), 0)
        Me.SyoyoHokenbunbo = ElrezoFunc.CnvCInt(p_drw("賞与健康保険分母"), 0)
        Me.SyoyoNenkinbunsi = ElrezoFunc.CnvCInt(p_drw("賞与厚生年金分子"), 0)
        Me.SyoyoNenkinbunbo = ElrezoFunc.CnvCInt(p_drw("賞与厚生年金分母"), 0)
        ' The eight premium rates use the same times-100 storage as KijunDayNo. A stored 125
        ' becomes 1.25 here and is written back as 1.25 * 100 = 125.
        Me.WariWeekNomal = ElrezoFunc.CnvCInt(p_drw("割増率平日普通"), 0) / 100
        ' The "/" operator is Visual Basic's floating division, not the integer division "\", so
        ' the fraction survives. A stored 135 gives 1.35, where "\" would give 1.
        Me.WariWeekNight = ElrezoFunc.CnvCInt(p_drw("割増率平日深夜"), 0) / 100
        Me.WariHoliKijun = ElrezoFunc.CnvCInt(p_drw("割増率休日基準"), 0) / 100
        Me.WariHoliNomal = ElrezoFunc.CnvCInt(p_drw("割増率休日普通"), 0) / 100
        Me.WariHoliNight = ElrezoFunc.CnvCInt(p_drw("割増率休日深夜"), 0) / 100
        Me.WariKokyuKijun = ElrezoFunc.CnvCInt(p_drw("割増率公休基準"), 0) / 100
        Me.WariKokyuNomal = ElrezoFunc.CnvCInt(p_drw("割増率公休普通"), 0) / 100
        Me.WariKokyuNight = ElrezoFunc.CnvCInt(p_drw("割増率公休深夜"), 0) / 100
        ' All five names are loaded before any of the five Tank values. A handler on TankNm3
        ' therefore runs while Tank3 still holds its earlier value.
        Me.TankNm1 = p_drw("単価名称1").ToString()
        Me.TankNm2 = p_drw("単価名称2").ToString()
        Me.TankNm3 = p_drw("単価名称3").ToString()
        Me.TankNm4 = p_drw("単価名称4").ToString()
        Me.TankNm5 = p_drw("単価名称5").ToString()
        Me.Tank1 = ElrezoFunc.CnvCInt(p_drw("単価1"), 0)
        Me.Tank2 = ElrezoFunc.CnvCInt(p_drw("単価2"), 0)
        Me.Tank3 = ElrezoFunc.CnvCInt(p_drw("単価3"), 0)
        Me.Tank4 = ElrezoFunc.CnvCInt(p_drw("単価4"), 0)
        Me.Tank5 = ElrezoFunc.CnvCInt(p_drw("単価5"), 0)
        Me.KyuyoFlg = ElrezoFunc.CnvCInt(p_drw("給与処理ＦＬＧ"), 0)
        ' Scaled by 100 like KijunDayNo, so a stored 2000 reads as 20.
        Me.GimuDayNo = ElrezoFunc.CnvCInt(p_drw("給与義務日数"), 0) / 100
        Me.HifuTisyoMonNo = ElrezoFunc.CnvCInt(p_drw("給与配賦対象月数"), 0)
        Me.KyuyoDicyoCnt = ElrezoFunc.CnvCInt(p_drw("給与賃金台帳累積回数"), 0)
        Me.SyoyoFlg = ElrezoFunc.CnvCInt(p_drw("賞与処理ＦＬＧ"), 0)
        ' SyoyoDicyoCnt reads column 賞与税計算用前回給与月数, and SetValueInDataRow writes the same column,
        ' so trace this value by that column name.
        Me.SyoyoDicyoCnt = ElrezoFunc.CnvCInt(p_drw("賞与税計算用前回給与月数"), 0)
        Me.NencyoFlg = ElrezoFunc.CnvCInt(p_drw("年調処理ＦＬＧ"), 0)
        Me.SyoyoHokenMax = ElrezoFunc.CnvCInt(p_drw("賞与健康保険限度額"), 0)
        Me.SyoyoKouseMax = ElrezoFunc.CnvCInt(p_drw("賞与厚生年金限度額"), 0)
        Me.SyoyoKaigoBunsi = ElrezoFunc.CnvCInt(p_drw("賞与介護保険分子"), 0)
        Me.SyoyoKaigoBunbo = ElrezoFunc.CnvCInt(p_drw("賞与介護保険分母"), 0)
        Me.SyoyoKikinBunsi = ElrezoFunc.CnvCInt(p_drw("賞与年金基金分子"), 0)
        Me.SyoyoKikinBunbo = ElrezoFunc.CnvCInt(p_drw("賞与年金基金分母"), 0)
        ' These four lines and the last line of the method are the only loads into
        ' ENM_RYOGAKUHASU_KBN properties. A converted 49 loads as Hasu50SenIka, and a converted 0
        ' loads as HasuKirisute.
        Me.SyoyoHokenHasu = ElrezoFunc.CnvCInt(p_drw("賞与健康保険丸め区分"), 0)
        Me.SyoyoKaigoHasu = ElrezoFunc.CnvCInt(p_drw("賞与介護保険丸め区分"), 0)
        Me.SyoyoKouseHasu = ElrezoFunc.CnvCInt(p_drw("賞与厚生年金丸め区分"), 0)
        Me.SyoyoKikinHasu = ElrezoFunc.CnvCInt(p_drw("賞与年金基金丸め区分"), 0)
        Me.KyuKeiYmd = ElrezoFunc.CnvCInt(p_drw("給与計算日"), 0)
        Me.RomuJidYmd = ElrezoFunc.CnvCInt(p_drw("労務自動仕訳日付"), 0)
        Me.FukouTokuZeiBunsi = ElrezoFunc.CnvCInt(p_drw("復興特別所得税分子"), 0)
        Me.FukouTokuZeiBunbo = ElrezoFunc.CnvCInt(p_drw("復興特別所得税分母"), 0)
        Me.KenCode = ElrezoFunc.CnvCInt(p_drw("都道府県コード"), 0)
        Me.SyahoYmd = ElrezoFunc.CnvCInt(p_drw("社保適用日"), 0)
        ' After this line, every property except CompCode and SyoriMon has been set through its
        ' setter once. Those whose value did not change have raised nothing.
        Me.SyahoRyogakuHasu = ElrezoFunc.CnvCInt(p_drw("社会保険料額丸め区分"), 0)
    End Sub
    ''' <summary>
    ''' Writes each property to the same column that SetValue(DataRow) reads it from, so a column
    ''' added to or renamed in one method needs the matching entry in the other. The row passed in
    ''' is changed in place and is also returned.
    ''' </summary>
    Friend Function SetValueInDataRow(ByRef p_drw As DataRow) As DataRow

        ' The row must not be Nothing. A column the table lacks makes the indexer throw
        ' ArgumentException, and the columns written before it stay changed in the row, because
        ' this method does not roll them back.
        p_drw("会社コード") = Me.CompCode
        p_drw("処理月数") = Me.SyoriMon
        ' Strings go in as they are, with no trimming or length check in this method.
        p_drw("会社名") = Me.CompName
        p_drw("会社略称") = Me.CompShortNm
        p_drw("カナ名称") = Me.CompKana
        p_drw("住所1") = Me.Address1
        p_drw("住所2") = Me.Address2
        p_drw("郵便番号") = Me.PostNo
        p_drw("電話番号") = Me.TelNo
        p_drw("ＦＡＸ番号") = Me.FaxNo
        p_drw("出勤日数") = Me.SyukinDayNo
        p_drw("就業日数") = Me.SyuGyoDayNo
        p_drw("労働時間数") = Me.RoudouTimeNo
        p_drw("休日労働時間") = Me.KyuRoudouTime
        p_drw("平日残業") = Me.WeekZangyo
        p_drw("平日深夜") = Me.WeekNight
        p_drw("休日基準内") = Me.HoliKijun
        p_drw("休日残業") = Me.HoliZangyo
        p_drw("休日深夜") = Me.HoliNight
        p_drw("公休基準内") = Me.KokyuKijun
        p_drw("公休残業") = Me.KokyuZangyo
        p_drw("公休深夜") = Me.KokyuNight
        ' Enum properties are assigned as enum values. For an integer column the row stores the
        ' underlying number, so TimeCnv60 goes in as 2, the same integer that SetValue(DataRow)
        ' reads back.
        p_drw("時間換算区分") = Me.TimeCnvKbn
        p_drw("休職者処理区分") = Me.KyusyokuKbn
        p_drw("義務日数指定有無") = Me.GimuDayNoYn
        p_drw("日報入力種別") = Me.NippoInput
        p_drw("給与支払方法") = Me.KyuyoSiharai
        p_drw("賞与支払方法") = Me.SyoyoSiharai
        p_drw("年調処理区分") = Me.NencyoShoriKbn
        p_drw("給与明細書用紙") = Me.KyuyoMeisaiPaper
        p_drw("賞与明細書用紙") = Me.SyoyoMeisaiPaper
        p_drw("通常用紙") = Me.NmlPaper
        p_drw("雇用保険配賦区分") = Me.HokenHifu
        p_drw("明細書社名印刷有無") = Me.CompNmPrintYn
        p_drw("有休管理有無") = Me.YukyuKanriYn
        p_drw("端数預金処理有無") = Me.HasuYokinYn
        p_drw("端数預金金額円未満") = Me.HasuYokinKin
        p_drw("作業日報締日") = Me.NippoSimeYmd
        p_drw("基準内労働時間") = Me.KijunRoudoTime
        p_drw("一日就業分") = Me.DaySyugyo
        ' This is the inverse of the division by 100 on load, so a property value of 21.5 is
        ' written as 2150.
        p_drw("月基準日数") = Me.KijunDayNo * 100
        ' The multiplication produces a Decimal, for example 21.5 * 100 = 2150.0. The column's
        ' type decides how that is stored, and the load divides what it reads back by 100.
        p_drw("作業日報期間開始") = Me.NippoStartYmd
        p_drw("作業日報期間終了") = Me.NippoEndYmd
        p_drw("現在作業日報データNo") = Me.NowNippoDataNo
        p_drw("作業日報登録件数") = Me.NippoCnt
        p_drw("雇用保険率本人分子1") = Me.HokenHonBunsi1
        p_drw("雇用保険率本人分母1") = Me.HokenHonBunbo1
        p_drw("雇用保険率会社分子1") = Me.HokenCompBunsi1
        p_drw("雇用保険率会社分母1") = Me.HokenCompBunbo1
        p_drw("雇用保険率本人分子2") = Me.HokenHonBunsi2
        p_drw("雇用保険率本人分母2") = Me.HokenHonBunbo2
        p_drw("雇用保険率会社分子2") = Me.HokenCompBunsi2
        p_drw("雇用保険率会社分母2") = Me.HokenCompBunbo2
        p_drw("雇用保険率本人分子3") = Me.HokenHonBunsi3
        p_drw("雇用保険率本人分母3") = Me.HokenHonBunbo3
        p_drw("雇用保険率会社分子3") = Me.HokenCompBunsi3
        p_drw("雇用保険率会社分母3") = Me.HokenCompBunbo3
        p_drw("賞与健康保険分子") = Me.SyoyoHokenbunsi
        p_drw("賞与健康保険分母") = Me.SyoyoHokenbunbo
        p_drw("賞与厚生年金分子") = Me.SyoyoNenkinbunsi
        p_drw("賞与厚生年金分母") = Me.SyoyoNenkinbunbo
        ' This is the inverse of the division by 100 on load, and it applies to all eight premium
        ' rates that follow.
        p_drw("割増率平日普通") = Me.WariWeekNomal * 100
        ' A rate with more than two decimal places, such as 1.255, gives 125.5 here. The column's
        ' type decides whether the fraction is kept, and the load then divides whatever it reads
        ' by 100.
        p_drw("割増率平日深夜") = Me.WariWeekNight * 100
        p_drw("割増率休日基準") = Me.WariHoliKijun * 100
        p_drw("割増率休日普通") = Me.WariHoliNomal * 100
        p_drw("割増率休日深夜") = Me.WariHoliNight * 100
        p_drw("割増率公休基準") = Me.WariKokyuKijun * 100
        p_drw("割増率公休普通") = Me.WariKokyuNomal * 100
        p_drw("割増率公休深夜") = Me.WariKokyuNight * 100
        p_drw("単価名称1") = Me.TankNm1
        p_drw("単価名称2") = Me.TankNm2
        p_drw("単価名称3") = Me.TankNm3
        p_drw("単価名称4") = Me.TankNm4
        p_drw("単価名称5") = Me.TankNm5
        p_drw("単価1") = Me.Tank1
        p_drw("単価2") = Me.Tank2
        p_drw("単価3") = Me.Tank3
        p_drw("単価4") = Me.Tank4
        p_drw("単価5") = Me.Tank5
        p_drw("給与処理ＦＬＧ") = Me.KyuyoFlg
        ' This is the inverse of the division by 100 on load, so 20 is written as 2000.
        p_drw("給与義務日数") = Me.GimuDayNo * 100
        p_drw("給与配賦対象月数") = Me.HifuTisyoMonNo
        p_drw("給与賃金台帳累積回数") = Me.KyuyoDicyoCnt
        p_drw("賞与処理ＦＬＧ") = Me.SyoyoFlg
        p_drw("賞与税計算用前回給与月数") = Me.SyoyoDicyoCnt
        p_drw("年調処理ＦＬＧ") = Me.NencyoFlg
        p_drw("賞与健康保険限度額") = Me.SyoyoHokenMax
        p_drw("賞与厚生年金限度額") = Me.SyoyoKouseMax
        p_drw("賞与介護保険分子") = Me.SyoyoKaigoBunsi
        p_drw("賞与介護保険分母") = Me.SyoyoKaigoBunbo
        p_drw("賞与年金基金分子") = Me.SyoyoKikinBunsi
        p_drw("賞与年金基金分母") = Me.SyoyoKikinBunbo
        ' ENM_RYOGAKUHASU_KBN values go in as their numbers, so HasuKiriage is written as 99 and
        ' HasuKirisute as 0.
        p_drw("賞与健康保険丸め区分") = Me.SyoyoHokenHasu
        p_drw("賞与介護保険丸め区分") = Me.SyoyoKaigoHasu
        p_drw("賞与厚生年金丸め区分") = Me.SyoyoKouseHasu
        p_drw("賞与年金基金丸め区分") = Me.SyoyoKikinHasu
        p_drw("給与計算日") = Me.KyuKeiYmd
        p_drw("労務自動仕訳日付") = Me.RomuJidYmd
        p_drw("復興特別所得税分子") = Me.FukouTokuZeiBunsi
        p_drw("復興特別所得税分母") = Me.FukouTokuZeiBunbo
        p_drw("都道府県コード") = Me.KenCode
        p_drw("社保適用日") = Me.SyahoYmd
        p_drw("社会保険料額丸め区分") = Me.SyahoRyogakuHasu
        ' The row returned is the same row that was passed in, not a copy. ByRef would let the
        ' method replace the caller's variable, but the body only writes into the row, so the
        ' caller's reference still points to the row it passed.
        Return p_drw
    End Function
#End Region

    ''' <summary>
    ''' MemberwiseClone copies every field, including the delegate behind PropertyChanged. The copy
    ''' therefore starts with the same subscribers as the original, and changes made on the copy
    ''' notify them too. Every other field is a string or a value type, so assigning a property on
    ''' the copy leaves the original's values as they were.
    ''' </summary>
    Friend Function Clone() As ClsSF010
        ' MemberwiseClone returns Object, and the result is narrowed to ClsSF010 without a cast,
        ' which relies on Option Strict Off. The same setting lets SetValue(DataRow) assign
        ' converted integers to enum properties. A handler added to the copy after cloning is
        ' attached to the copy only, because adding a handler builds a new delegate for that
        ' instance.
        Return Me.MemberwiseClone()
    End Function

End Class
