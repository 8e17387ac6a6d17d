Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Runtime.CompilerServices
Imports CKRBASELIBRARY
Public Class ClsSF210
    Implements INotifyPropertyChanged
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Private Sub OnPropertyChanged(name As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(name))
    End Sub
#Region "項目"
    '会社コード
    Private _CompCode As Integer
    Public Property CompCode() As Integer
        Get
            Return _CompCode
        End Get
        Set(ByVal value As Integer)
            _CompCode = value
        End Set
    End Property
    '処理月数
    Private _SyoriMon As Integer
    Public Property SyoriMon() As Integer
        Get
            Return _SyoriMon
        End Get
        Set(ByVal value As Integer)
            _SyoriMon = value
        End Set
    End Property
    '社員コード
    Private _ShainCode As Integer
    Public Property ShainCode() As Integer
        Get
            Return _ShainCode
        End Get
        Set(ByVal value As Integer)
            SetValue(_ShainCode, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '出勤日数
    Private _SyukinDayNo As Integer
    Public Property SyukinDayNo() As Integer
        Get
            Return _SyukinDayNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyukinDayNo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '就業日数
    Private _SyugyoDayNo As Integer
    Public Property SyugyoDayNo() As Integer
        Get
            Return _SyugyoDayNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyugyoDayNo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '欠勤日数
    Private _KekinDayNo As Integer
    Public Property KekinDayNo() As Integer
        Get
            Return _KekinDayNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_KekinDayNo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日出勤日数
    Private _HoliSDayNo As Integer
    Public Property HoliSDayNo() As Integer
        Get
            Return _HoliSDayNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliSDayNo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '労働時間数
    Private _RoudoTmNo As Integer
    Public Property RoudoTmNo() As Integer
        Get
            Return _RoudoTmNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_RoudoTmNo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日労働時間数
    Private _HoliRoudoTmNo As Integer
    Public Property HoliRoudoTmNo() As Integer
        Get
            Return _HoliRoudoTmNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliRoudoTmNo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '平日普通残業時間
    Private _NmlZanTm As Integer
    Public Property NmlZanTm() As Integer
        Get
            Return _NmlZanTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_NmlZanTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '平日深夜残業時間
    Private _NightZanTm As Integer
    Public Property NightZanTm() As Integer
        Get
            Return _NightZanTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_NightZanTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日基準内時間
    Private _HoliKijTm As Integer
    Public Property HoliKijTm() As Integer
        Get
            Return _HoliKijTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliKijTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日普通残業時間
    Private _HoliNmlZanTm As Integer
    Public Property HoliNmlZanTm() As Integer
        Get
            Return _HoliNmlZanTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliNmlZanTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日深夜残業時間
    Private _HoliNightZanTm As Integer
    Public Property HoliNightZanTm() As Integer
        Get
            Return _HoliNightZanTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliNightZanTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '公休基準内時間
    Private _KokyuKijTm As Integer
    Public Property KokyuKijTm() As Integer
        Get
            Return _KokyuKijTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuKijTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '公休普通残業時間
    Private _KokyuNmlZanTm As Integer
    Public Property KokyuNmlZanTm() As Integer
        Get
            Return _KokyuNmlZanTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuNmlZanTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '公休深夜残業時間
    Private _KokyuNightZanTm As Integer
    Public Property KokyuNightZanTm() As Integer
        Get
            Return _KokyuNightZanTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuNightZanTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '遅刻早退時間
    Private _TikokuTm As Integer
    Public Property TikokuTm() As Integer
        Get
            Return _TikokuTm
        End Get
        Set(ByVal value As Integer)
            SetValue(_TikokuTm, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '遅刻早退回数
    Private _TikokuSu As Integer
    Public Property TikokuSu() As Integer
        Get
            Return _TikokuSu
        End Get
        Set(ByVal value As Integer)
            SetValue(_TikokuSu, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '半休回数
    Private _HankyuSu As Integer
    Public Property HankyuSu() As Integer
        Get
            Return _HankyuSu
        End Get
        Set(ByVal value As Integer)
            SetValue(_HankyuSu, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '今回有給取得日数
    Private _YukyuDayNo As Integer
    Public Property YukyuDayNo() As Integer
        Get
            Return _YukyuDayNo
        End Get
        Set(ByVal value As Integer)
            SetValue(_YukyuDayNo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠1
    Private _Kintai1 As Integer
    Public Property Kintai1() As Integer
        Get
            Return _Kintai1
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠2
    Private _Kintai2 As Integer
    Public Property Kintai2() As Integer
        Get
            Return _Kintai2
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠3
    Private _Kintai3 As Integer
    Public Property Kintai3() As Integer
        Get
            Return _Kintai3
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠4
    Private _Kintai4 As Integer
    Public Property Kintai4() As Integer
        Get
            Return _Kintai4
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠5
    Private _Kintai5 As Integer
    Public Property Kintai5() As Integer
        Get
            Return _Kintai5
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠6
    Private _Kintai6 As Integer
    Public Property Kintai6() As Integer
        Get
            Return _Kintai6
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai6, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠7
    Private _Kintai7 As Integer
    Public Property Kintai7() As Integer
        Get
            Return _Kintai7
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai7, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠8
    Private _Kintai8 As Integer
    Public Property Kintai8() As Integer
        Get
            Return _Kintai8
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai8, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠9
    Private _Kintai9 As Integer
    Public Property Kintai9() As Integer
        Get
            Return _Kintai9
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai9, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠10
    Private _Kintai10 As Integer
    Public Property Kintai10() As Integer
        Get
            Return _Kintai10
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai10, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠11
    Private _Kintai11 As Integer
    Public Property Kintai11() As Integer
        Get
            Return _Kintai11
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai11, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠12
    Private _Kintai12 As Integer
    Public Property Kintai12() As Integer
        Get
            Return _Kintai12
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai12, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠13
    Private _Kintai13 As Integer
    Public Property Kintai13() As Integer
        Get
            Return _Kintai13
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai13, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠14
    Private _Kintai14 As Integer
    Public Property Kintai14() As Integer
        Get
            Return _Kintai14
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai14, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '勤怠15
    Private _Kintai15 As Integer
    Public Property Kintai15() As Integer
        Get
            Return _Kintai15
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kintai15, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '平日普通残業単価
    Private _NmlZanTk As Integer
    Public Property NmlZanTk() As Integer
        Get
            Return _NmlZanTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_NmlZanTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '平日深夜残業単価
    Private _NightZanTk As Integer
    Public Property NightZanTk() As Integer
        Get
            Return _NightZanTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_NightZanTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日基準内単価
    Private _HoliKijTk As Integer
    Public Property HoliKijTk() As Integer
        Get
            Return _HoliKijTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliKijTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日普通残業単価
    Private _HoliNmlZanTk As Integer
    Public Property HoliNmlZanTk() As Integer
        Get
            Return _HoliNmlZanTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliNmlZanTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日深夜残業単価
    Private _HoliNightZanTk As Integer
    Public Property HoliNightZanTk() As Integer
        Get
            Return _HoliNightZanTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliNightZanTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '公休基準内単価
    Private _KokyuKijTk As Integer
    Public Property KokyuKijTk() As Integer
        Get
            Return _KokyuKijTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuKijTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '公休普通残業単価
    Private _KokyuNmlZanTk As Integer
    Public Property KokyuNmlZanTk() As Integer
        Get
            Return _KokyuNmlZanTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuNmlZanTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '公休深夜残業単価
    Private _KokyuNightZanTk As Integer
    Public Property KokyuNightZanTk() As Integer
        Get
            Return _KokyuNightZanTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_KokyuNightZanTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '月給単価
    Private _MonTk As Integer
    Public Property MonTk() As Integer
        Get
            Return _MonTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_MonTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '日給単価
    Private _DayTk As Integer
    Public Property DayTk() As Integer
        Get
            Return _DayTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_DayTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '時給単価
    Private _TimeTk As Integer
    Public Property TimeTk() As Integer
        Get
            Return _TimeTk
        End Get
        Set(ByVal value As Integer)
            SetValue(_TimeTk, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '残業対象額
    Private _ZanPrc As Integer
    Public Property ZanPrc() As Integer
        Get
            Return _ZanPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_ZanPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価1
    Private _Tank1 As Integer
    Public Property Tank1() As Integer
        Get
            Return _Tank1
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価2
    Private _Tank2 As Integer
    Public Property Tank2() As Integer
        Get
            Return _Tank2
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価3
    Private _Tank3 As Integer
    Public Property Tank3() As Integer
        Get
            Return _Tank3
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価4
    Private _Tank4 As Integer
    Public Property Tank4() As Integer
        Get
            Return _Tank4
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価5
    Private _Tank5 As Integer
    Public Property Tank5() As Integer
        Get
            Return _Tank5
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価6
    Private _Tank6 As Integer
    Public Property Tank6() As Integer
        Get
            Return _Tank6
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank6, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価7
    Private _Tank7 As Integer
    Public Property Tank7() As Integer
        Get
            Return _Tank7
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank7, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価8
    Private _Tank8 As Integer
    Public Property Tank8() As Integer
        Get
            Return _Tank8
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank8, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価9
    Private _Tank9 As Integer
    Public Property Tank9() As Integer
        Get
            Return _Tank9
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank9, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価10
    Private _Tank10 As Integer
    Public Property Tank10() As Integer
        Get
            Return _Tank10
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank10, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価11
    Private _Tank11 As Integer
    Public Property Tank11() As Integer
        Get
            Return _Tank11
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank11, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価12
    Private _Tank12 As Integer
    Public Property Tank12() As Integer
        Get
            Return _Tank12
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank12, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価13
    Private _Tank13 As Integer
    Public Property Tank13() As Integer
        Get
            Return _Tank13
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank13, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価14
    Private _Tank14 As Integer
    Public Property Tank14() As Integer
        Get
            Return _Tank14
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank14, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価15
    Private _Tank15 As Integer
    Public Property Tank15() As Integer
        Get
            Return _Tank15
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank15, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価16
    Private _Tank16 As Integer
    Public Property Tank16() As Integer
        Get
            Return _Tank16
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank16, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価17
    Private _Tank17 As Integer
    Public Property Tank17() As Integer
        Get
            Return _Tank17
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank17, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価18
    Private _Tank18 As Integer
    Public Property Tank18() As Integer
        Get
            Return _Tank18
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank18, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価19
    Private _Tank19 As Integer
    Public Property Tank19() As Integer
        Get
            Return _Tank19
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank19, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '単価20
    Private _Tank20 As Integer
    Public Property Tank20() As Integer
        Get
            Return _Tank20
        End Get
        Set(ByVal value As Integer)
            SetValue(_Tank20, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '基本給
    Private _KihonKyu As Integer
    Public Property KihonKyu() As Integer
        Get
            Return _KihonKyu
        End Get
        Set(ByVal value As Integer)
            SetValue(_KihonKyu, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給1
    Private _Sikyu1 As Integer
    Public Property Sikyu1() As Integer
        Get
            Return _Sikyu1
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給2
    Private _Sikyu2 As Integer
    Public Property Sikyu2() As Integer
        Get
            Return _Sikyu2
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給3
    Private _Sikyu3 As Integer
    Public Property Sikyu3() As Integer
        Get
            Return _Sikyu3
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給4
    Private _Sikyu4 As Integer
    Public Property Sikyu4() As Integer
        Get
            Return _Sikyu4
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給5
    Private _Sikyu5 As Integer
    Public Property Sikyu5() As Integer
        Get
            Return _Sikyu5
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給6
    Private _Sikyu6 As Integer
    Public Property Sikyu6() As Integer
        Get
            Return _Sikyu6
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu6, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給7
    Private _Sikyu7 As Integer
    Public Property Sikyu7() As Integer
        Get
            Return _Sikyu7
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu7, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給8
    Private _Sikyu8 As Integer
    Public Property Sikyu8() As Integer
        Get
            Return _Sikyu8
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu8, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給9
    Private _Sikyu9 As Integer
    Public Property Sikyu9() As Integer
        Get
            Return _Sikyu9
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu9, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給10
    Private _Sikyu10 As Integer
    Public Property Sikyu10() As Integer
        Get
            Return _Sikyu10
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu10, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給11
    Private _Sikyu11 As Integer
    Public Property Sikyu11() As Integer
        Get
            Return _Sikyu11
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu11, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給12
    Private _Sikyu12 As Integer
    Public Property Sikyu12() As Integer
        Get
            Return _Sikyu12
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu12, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給13
    Private _Sikyu13 As Integer
    Public Property Sikyu13() As Integer
        Get
            Return _Sikyu13
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu13, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '普通残業手当
    Private _NmlZanPrc As Integer
    Public Property NmlZanPrc() As Integer
        Get
            Return _NmlZanPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_NmlZanPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '深夜残業手当
    Private _NightZanPrc As Integer
    Public Property NightZanPrc() As Integer
        Get
            Return _NightZanPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_NightZanPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '休日出勤手当
    Private _HoliPrc As Integer
    Public Property HoliPrc() As Integer
        Get
            Return _HoliPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_HoliPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給14
    Private _Sikyu14 As Integer
    Public Property Sikyu14() As Integer
        Get
            Return _Sikyu14
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu14, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給15
    Private _Sikyu15 As Integer
    Public Property Sikyu15() As Integer
        Get
            Return _Sikyu15
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu15, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給16
    Private _Sikyu16 As Integer
    Public Property Sikyu16() As Integer
        Get
            Return _Sikyu16
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu16, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給17
    Private _Sikyu17 As Integer
    Public Property Sikyu17() As Integer
        Get
            Return _Sikyu17
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu17, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給18
    Private _Sikyu18 As Integer
    Public Property Sikyu18() As Integer
        Get
            Return _Sikyu18
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu18, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給19
    Private _Sikyu19 As Integer
    Public Property Sikyu19() As Integer
        Get
            Return _Sikyu19
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu19, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    'その他支給
    Private _Takyu As Integer
    Public Property Takyu() As Integer
        Get
            Return _Takyu
        End Get
        Set(ByVal value As Integer)
            SetValue(_Takyu, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '通勤手当
    Private _TukinPrc As Integer
    Public Property TukinPrc() As Integer
        Get
            Return _TukinPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_TukinPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '支給20
    Private _Sikyu20 As Integer
    Public Property Sikyu20() As Integer
        Get
            Return _Sikyu20
        End Get
        Set(ByVal value As Integer)
            SetValue(_Sikyu20, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '給与総支給額
    Private _KyuyoTPrc As Integer
    Public Property KyuyoTPrc() As Integer
        Get
            Return _KyuyoTPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_KyuyoTPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '社保1
    Private _SyaHo1 As Integer
    Public Property SyaHo1() As Integer
        Get
            Return _SyaHo1
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyaHo1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '社保2
    Private _SyaHo2 As Integer
    Public Property SyaHo2() As Integer
        Get
            Return _SyaHo2
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyaHo2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年金
    Private _Nenkin As Integer
    Public Property Nenkin() As Integer
        Get
            Return _Nenkin
        End Get
        Set(ByVal value As Integer)
            SetValue(_Nenkin, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '健保
    Private _KenHo As Integer
    Public Property KenHo() As Integer
        Get
            Return _KenHo
        End Get
        Set(ByVal value As Integer)
            SetValue(_KenHo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '厚年
    Private _KouNen As Integer
    Public Property KouNen() As Integer
        Get
            Return _KouNen
        End Get
        Set(ByVal value As Integer)
            SetValue(_KouNen, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '雇保
    Private _KoHo As Integer
    Public Property KoHo() As Integer
        Get
            Return _KoHo
        End Get
        Set(ByVal value As Integer)
            SetValue(_KoHo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '介保
    Private _KaiHo As Integer
    Public Property KaiHo() As Integer
        Get
            Return _KaiHo
        End Get
        Set(ByVal value As Integer)
            SetValue(_KaiHo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '社保社会保険計
    Private _SyahoTPrc As Integer
    Public Property SyahoTPrc() As Integer
        Get
            Return _SyahoTPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyahoTPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '計算ＷＫ課税対象額
    Private _WkKazPrc As Integer
    Public Property WkKazPrc() As Integer
        Get
            Return _WkKazPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_WkKazPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '計算ＷＫ非課税支給額
    Private _WkHikPrc As Integer
    Public Property WkHikPrc() As Integer
        Get
            Return _WkHikPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_WkHikPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '6住民税
    Private _Int6JZei As Integer
    Public Property Int6JZei() As Integer
        Get
            Return _Int6JZei
        End Get
        Set(ByVal value As Integer)
            SetValue(_Int6JZei, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '7月以降住民税
    Private _Int7JZei As Integer
    Public Property Int7JZei() As Integer
        Get
            Return _Int7JZei
        End Get
        Set(ByVal value As Integer)
            SetValue(_Int7JZei, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '計算ＷＫ1
    Private _KeisanWk1 As Integer
    Public Property KeisanWk1() As Integer
        Get
            Return _KeisanWk1
        End Get
        Set(ByVal value As Integer)
            SetValue(_KeisanWk1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '計算ＷＫ2
    Private _KeisanWk2 As Integer
    Public Property KeisanWk2() As Integer
        Get
            Return _KeisanWk2
        End Get
        Set(ByVal value As Integer)
            SetValue(_KeisanWk2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除所得税
    Private _KojyoSZei As Integer
    Public Property KojyoSZei() As Integer
        Get
            Return _KojyoSZei
        End Get
        Set(ByVal value As Integer)
            SetValue(_KojyoSZei, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除住民税
    Private _KojyoJZei As Integer
    Public Property KojyoJZei() As Integer
        Get
            Return _KojyoJZei
        End Get
        Set(ByVal value As Integer)
            SetValue(_KojyoJZei, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除1
    Private _Kojyo1 As Integer
    Public Property Kojyo1() As Integer
        Get
            Return _Kojyo1
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除2
    Private _Kojyo2 As Integer
    Public Property Kojyo2() As Integer
        Get
            Return _Kojyo2
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除3
    Private _Kojyo3 As Integer
    Public Property Kojyo3() As Integer
        Get
            Return _Kojyo3
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除4
    Private _Kojyo4 As Integer
    Public Property Kojyo4() As Integer
        Get
            Return _Kojyo4
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除5
    Private _Kojyo5 As Integer
    Public Property Kojyo5() As Integer
        Get
            Return _Kojyo5
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除6
    Private _Kojyo6 As Integer
    Public Property Kojyo6() As Integer
        Get
            Return _Kojyo6
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo6, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除7
    Private _Kojyo7 As Integer
    Public Property Kojyo7() As Integer
        Get
            Return _Kojyo7
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo7, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除8
    Private _Kojyo8 As Integer
    Public Property Kojyo8() As Integer
        Get
            Return _Kojyo8
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo8, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除9
    Private _Kojyo9 As Integer
    Public Property Kojyo9() As Integer
        Get
            Return _Kojyo9
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo9, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除10
    Private _Kojyo10 As Integer
    Public Property Kojyo10() As Integer
        Get
            Return _Kojyo10
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo10, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除11
    Private _Kojyo11 As Integer
    Public Property Kojyo11() As Integer
        Get
            Return _Kojyo11
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo11, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除12
    Private _Kojyo12 As Integer
    Public Property Kojyo12() As Integer
        Get
            Return _Kojyo12
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo12, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除13
    Private _Kojyo13 As Integer
    Public Property Kojyo13() As Integer
        Get
            Return _Kojyo13
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo13, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除14
    Private _Kojyo14 As Integer
    Public Property Kojyo14() As Integer
        Get
            Return _Kojyo14
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo14, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除15
    Private _Kojyo15 As Integer
    Public Property Kojyo15() As Integer
        Get
            Return _Kojyo15
        End Get
        Set(ByVal value As Integer)
            SetValue(_Kojyo15, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除仮払金
    Private _KojyoKari As Integer
    Public Property KojyoKari() As Integer
        Get
            Return _KojyoKari
        End Get
        Set(ByVal value As Integer)
            SetValue(_KojyoKari, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除その他控除
    Private _KojyoTa As Integer
    Public Property KojyoTa() As Integer
        Get
            Return _KojyoTa
        End Get
        Set(ByVal value As Integer)
            SetValue(_KojyoTa, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '控除控除合計
    Private _KojyoTPrc As Integer
    Public Property KojyoTPrc() As Integer
        Get
            Return _KojyoTPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_KojyoTPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '端数預金
    Private _Hasu As Integer
    Public Property Hasu() As Integer
        Get
            Return _Hasu
        End Get
        Set(ByVal value As Integer)
            SetValue(_Hasu, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備1
    Private _Yobi1 As Integer
    Public Property Yobi1() As Integer
        Get
            Return _Yobi1
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備2
    Private _Yobi2 As Integer
    Public Property Yobi2() As Integer
        Get
            Return _Yobi2
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '差引支給額
    Private _SasiPrc As Integer
    Public Property SasiPrc() As Integer
        Get
            Return _SasiPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SasiPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備3
    Private _Yobi3 As Integer
    Public Property Yobi3() As Integer
        Get
            Return _Yobi3
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備4
    Private _Yobi4 As Integer
    Public Property Yobi4() As Integer
        Get
            Return _Yobi4
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備5
    Private _Yobi5 As Integer
    Public Property Yobi5() As Integer
        Get
            Return _Yobi5
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備6
    Private _Yobi6 As Integer
    Public Property Yobi6() As Integer
        Get
            Return _Yobi6
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi6, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与
    Private _Syoyo As Integer
    Public Property Syoyo() As Integer
        Get
            Return _Syoyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_Syoyo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給1
    Private _SyoyoS1 As Integer
    Public Property SyoyoS1() As Integer
        Get
            Return _SyoyoS1
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給2
    Private _SyoyoS2 As Integer
    Public Property SyoyoS2() As Integer
        Get
            Return _SyoyoS2
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給3
    Private _SyoyoS3 As Integer
    Public Property SyoyoS3() As Integer
        Get
            Return _SyoyoS3
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給4
    Private _SyoyoS4 As Integer
    Public Property SyoyoS4() As Integer
        Get
            Return _SyoyoS4
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給5
    Private _SyoyoS5 As Integer
    Public Property SyoyoS5() As Integer
        Get
            Return _SyoyoS5
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給6
    Private _SyoyoS6 As Integer
    Public Property SyoyoS6() As Integer
        Get
            Return _SyoyoS6
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS6, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給7
    Private _SyoyoS7 As Integer
    Public Property SyoyoS7() As Integer
        Get
            Return _SyoyoS7
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS7, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給8
    Private _SyoyoS8 As Integer
    Public Property SyoyoS8() As Integer
        Get
            Return _SyoyoS8
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS8, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給9
    Private _SyoyoS9 As Integer
    Public Property SyoyoS9() As Integer
        Get
            Return _SyoyoS9
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS9, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給10
    Private _SyoyoS10 As Integer
    Public Property SyoyoS10() As Integer
        Get
            Return _SyoyoS10
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS10, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与支給11
    Private _SyoyoS11 As Integer
    Public Property SyoyoS11() As Integer
        Get
            Return _SyoyoS11
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoS11, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与総支給額
    Private _SyoyoTPrc As Integer
    Public Property SyoyoTPrc() As Integer
        Get
            Return _SyoyoTPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoTPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与社保1
    Private _SyoyoH1 As Integer
    Public Property SyoyoH1() As Integer
        Get
            Return _SyoyoH1
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoH1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与社保2
    Private _SyoyoH2 As Integer
    Public Property SyoyoH2() As Integer
        Get
            Return _SyoyoH2
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoH2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与社保健康保険
    Private _SyoyoKenHo As Integer
    Public Property SyoyoKenHo() As Integer
        Get
            Return _SyoyoKenHo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKenHo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与社保厚生年金
    Private _SyoyoKouNen As Integer
    Public Property SyoyoKouNen() As Integer
        Get
            Return _SyoyoKouNen
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKouNen, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与社保雇用保険
    Private _SyoyoKoHo As Integer
    Public Property SyoyoKoHo() As Integer
        Get
            Return _SyoyoKoHo
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKoHo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与社保社会保険計
    Private _SyoyoSyaHoTPrc As Integer
    Public Property SyoyoSyaHoTPrc() As Integer
        Get
            Return _SyoyoSyaHoTPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoSyaHoTPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与計算ＷＫ課税対象額
    Private _SyoyoWkKazPrc As Integer
    Public Property SyoyoWkKazPrc() As Integer
        Get
            Return _SyoyoWkKazPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoWkKazPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与計算ＷＫ非課税支給額
    Private _SyoyoWkHikPrc As Integer
    Public Property SyoyoWkHikPrc() As Integer
        Get
            Return _SyoyoWkHikPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoWkHikPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与計算ＷＫ1
    Private _SyoyoWk1 As Integer
    Public Property SyoyoWk1() As Integer
        Get
            Return _SyoyoWk1
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoWk1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与計算ＷＫ2
    Private _SyoyoWk2 As Integer
    Public Property SyoyoWk2() As Integer
        Get
            Return _SyoyoWk2
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoWk2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除所得税
    Private _SyoyoKSzei As Integer
    Public Property SyoyoKSzei() As Integer
        Get
            Return _SyoyoKSzei
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKSzei, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除1
    Private _SyoyoK1 As Integer
    Public Property SyoyoK1() As Integer
        Get
            Return _SyoyoK1
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除2
    Private _SyoyoK2 As Integer
    Public Property SyoyoK2() As Integer
        Get
            Return _SyoyoK2
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除3
    Private _SyoyoK3 As Integer
    Public Property SyoyoK3() As Integer
        Get
            Return _SyoyoK3
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除4
    Private _SyoyoK4 As Integer
    Public Property SyoyoK4() As Integer
        Get
            Return _SyoyoK4
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除5
    Private _SyoyoK5 As Integer
    Public Property SyoyoK5() As Integer
        Get
            Return _SyoyoK5
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除6
    Private _SyoyoK6 As Integer
    Public Property SyoyoK6() As Integer
        Get
            Return _SyoyoK6
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK6, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除7
    Private _SyoyoK7 As Integer
    Public Property SyoyoK7() As Integer
        Get
            Return _SyoyoK7
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK7, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除8
    Private _SyoyoK8 As Integer
    Public Property SyoyoK8() As Integer
        Get
            Return _SyoyoK8
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK8, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除9
    Private _SyoyoK9 As Integer
    Public Property SyoyoK9() As Integer
        Get
            Return _SyoyoK9
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK9, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除10
    Private _SyoyoK10 As Integer
    Public Property SyoyoK10() As Integer
        Get
            Return _SyoyoK10
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK10, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除11
    Private _SyoyoK11 As Integer
    Public Property SyoyoK11() As Integer
        Get
            Return _SyoyoK11
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoK11, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与控除控除合計
    Private _SyoyoKTPrc As Integer
    Public Property SyoyoKTPrc() As Integer
        Get
            Return _SyoyoKTPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoKTPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与端数預金
    Private _SyoyoHasu As Integer
    Public Property SyoyoHasu() As Integer
        Get
            Return _SyoyoHasu
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoHasu, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備7
    Private _Yobi7 As Integer
    Public Property Yobi7() As Integer
        Get
            Return _Yobi7
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi7, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備8
    Private _Yobi8 As Integer
    Public Property Yobi8() As Integer
        Get
            Return _Yobi8
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi8, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与差引支給額
    Private _SyoyoSasiPrc As Integer
    Public Property SyoyoSasiPrc() As Integer
        Get
            Return _SyoyoSasiPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoSasiPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備9
    Private _Yobi9 As Integer
    Public Property Yobi9() As Integer
        Get
            Return _Yobi9
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi9, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備10
    Private _Yobi10 As Integer
    Public Property Yobi10() As Integer
        Get
            Return _Yobi10
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi10, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備11
    Private _Yobi11 As Integer
    Public Property Yobi11() As Integer
        Get
            Return _Yobi11
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi11, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '予備12
    Private _Yobi12 As Integer
    Public Property Yobi12() As Integer
        Get
            Return _Yobi12
        End Get
        Set(ByVal value As Integer)
            SetValue(_Yobi12, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '前月課税支給額
    Private _ZenKazPrc As Integer
    Public Property ZenKazPrc() As Integer
        Get
            Return _ZenKazPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_ZenKazPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賞与税率
    Private _SyoyoZeiPer As Integer
    Public Property SyoyoZeiPer() As Integer
        Get
            Return _SyoyoZeiPer
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyoyoZeiPer, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '総支給額累計
    Private _TPrcRui As Integer
    Public Property TPrcRui() As Integer
        Get
            Return _TPrcRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_TPrcRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '社会保険累計
    Private _SyaHoRui As Integer
    Public Property SyaHoRui() As Integer
        Get
            Return _SyaHoRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_SyaHoRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '課税支給額累計
    Private _KazPrcRui As Integer
    Public Property KazPrcRui() As Integer
        Get
            Return _KazPrcRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_KazPrcRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '非課税支給額累計
    Private _HikPrcRui As Integer
    Public Property HikPrcRui() As Integer
        Get
            Return _HikPrcRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_HikPrcRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '所得税累計
    Private _SZeiRui As Integer
    Public Property SZeiRui() As Integer
        Get
            Return _SZeiRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_SZeiRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '累積予備1
    Private _RuiYobi1 As Integer
    Public Property RuiYobi1() As Integer
        Get
            Return _RuiYobi1
        End Get
        Set(ByVal value As Integer)
            SetValue(_RuiYobi1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '累積予備2
    Private _RuiYobi2 As Integer
    Public Property RuiYobi2() As Integer
        Get
            Return _RuiYobi2
        End Get
        Set(ByVal value As Integer)
            SetValue(_RuiYobi2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '累積予備3
    Private _RuiYobi3 As Integer
    Public Property RuiYobi3() As Integer
        Get
            Return _RuiYobi3
        End Get
        Set(ByVal value As Integer)
            SetValue(_RuiYobi3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賃金累積課税支給額
    Private _TRuiKazPrc As Integer
    Public Property TRuiKazPrc() As Integer
        Get
            Return _TRuiKazPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_TRuiKazPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賃金累積社会保険累計
    Private _TRuiSyaHoRui As Integer
    Public Property TRuiSyaHoRui() As Integer
        Get
            Return _TRuiSyaHoRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_TRuiSyaHoRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '賃金累積所得税累計
    Private _TRuiSZeiRui As Integer
    Public Property TRuiSZeiRui() As Integer
        Get
            Return _TRuiSZeiRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_TRuiSZeiRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調生命保険料
    Private _NenSeiHo As Integer
    Public Property NenSeiHo() As Integer
        Get
            Return _NenSeiHo
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenSeiHo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調個人年金保険料
    Private _NenKNenHo As Integer
    Public Property NenKNenHo() As Integer
        Get
            Return _NenKNenHo
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenKNenHo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調損害保険短期
    Private _NenSonHoS As Integer
    Public Property NenSonHoS() As Integer
        Get
            Return _NenSonHoS
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenSonHoS, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調損害保険長期
    Private _NenSonHoL As Integer
    Public Property NenSonHoL() As Integer
        Get
            Return _NenSonHoL
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenSonHoL, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調小規模共済等
    Private _NenKyosai As Integer
    Public Property NenKyosai() As Integer
        Get
            Return _NenKyosai
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenKyosai, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調社会保険個人
    Private _NenSyaHoK As Integer
    Public Property NenSyaHoK() As Integer
        Get
            Return _NenSyaHoK
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenSyaHoK, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調住宅取得控除
    Private _NenJKojyo As Integer
    Public Property NenJKojyo() As Integer
        Get
            Return _NenJKojyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenJKojyo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調予備1
    Private _NenYobi1 As Integer
    Public Property NenYobi1() As Integer
        Get
            Return _NenYobi1
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenYobi1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調予備2
    Private _NenYobi2 As Integer
    Public Property NenYobi2() As Integer
        Get
            Return _NenYobi2
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenYobi2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調予備3
    Private _NenYobi3 As Integer
    Public Property NenYobi3() As Integer
        Get
            Return _NenYobi3
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenYobi3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調配偶者給与所得
    Private _NenHaiKyu As Integer
    Public Property NenHaiKyu() As Integer
        Get
            Return _NenHaiKyu
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenHaiKyu, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調配偶者給与外所得
    Private _NenHaiGai As Integer
    Public Property NenHaiGai() As Integer
        Get
            Return _NenHaiGai
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenHaiGai, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調予備4
    Private _NenYobi4 As Integer
    Public Property NenYobi4() As Integer
        Get
            Return _NenYobi4
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenYobi4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調予備5
    Private _NenYobi5 As Integer
    Public Property NenYobi5() As Integer
        Get
            Return _NenYobi5
        End Get
        Set(ByVal value As Integer)
            SetValue(_NenYobi5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果所得控除後金額
    Private _EndKojyoGoPrc As Integer
    Public Property EndKojyoGoPrc() As Integer
        Get
            Return _EndKojyoGoPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndKojyoGoPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果基礎配偶扶養控除
    Private _EndKisoKojyo As Integer
    Public Property EndKisoKojyo() As Integer
        Get
            Return _EndKisoKojyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndKisoKojyo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果生命個人年金控除
    Private _EndSeimeiKojyo As Integer
    Public Property EndSeimeiKojyo() As Integer
        Get
            Return _EndSeimeiKojyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndSeimeiKojyo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果損害保険控除
    Private _EndSonHoKojyo As Integer
    Public Property EndSonHoKojyo() As Integer
        Get
            Return _EndSonHoKojyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndSonHoKojyo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果配偶者特別控除
    Private _EndHaiguKyojyo As Integer
    Public Property EndHaiguKyojyo() As Integer
        Get
            Return _EndHaiguKyojyo
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndHaiguKyojyo, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果所得税累計
    Private _EndSZeiRui As Integer
    Public Property EndSZeiRui() As Integer
        Get
            Return _EndSZeiRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndSZeiRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果課税給与金額
    Private _EndKazeiKPrc As Integer
    Public Property EndKazeiKPrc() As Integer
        Get
            Return _EndKazeiKPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndKazeiKPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果年税額
    Private _EndYPerPrc As Integer
    Public Property EndYPerPrc() As Integer
        Get
            Return _EndYPerPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndYPerPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果差引年税額
    Private _EndSasiYPerPrc As Integer
    Public Property EndSasiYPerPrc() As Integer
        Get
            Return _EndSasiYPerPrc
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndSasiYPerPrc, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果不足額
    Private _EndFusoku As Integer
    Public Property EndFusoku() As Integer
        Get
            Return _EndFusoku
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndFusoku, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果社会保険累計
    Private _EndSyaHoRui As Integer
    Public Property EndSyaHoRui() As Integer
        Get
            Return _EndSyaHoRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndSyaHoRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果課税支給額累計
    Private _EndKazeiRui As Integer
    Public Property EndKazeiRui() As Integer
        Get
            Return _EndKazeiRui
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndKazeiRui, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果予備1
    Private _EndYobi1 As Integer
    Public Property EndYobi1() As Integer
        Get
            Return _EndYobi1
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndYobi1, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果予備2
    Private _EndYobi2 As Integer
    Public Property EndYobi2() As Integer
        Get
            Return _EndYobi2
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndYobi2, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果予備3
    Private _EndYobi3 As Integer
    Public Property EndYobi3() As Integer
        Get
            Return _EndYobi3
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndYobi3, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果予備4
    Private _EndYobi4 As Integer
    Public Property EndYobi4() As Integer
        Get
            Return _EndYobi4
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndYobi4, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '年調結果予備5
    Private _EndYobi5 As Integer
    Public Property EndYobi5() As Integer
        Get
            Return _EndYobi5
        End Get
        Set(ByVal value As Integer)
            SetValue(_EndYobi5, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '配賦支給差引額
    Private _HaifuSiKyuSa As Integer
    Public Property HaifuSiKyuSa() As Integer
        Get
            Return _HaifuSiKyuSa
        End Get
        Set(ByVal value As Integer)
            SetValue(_HaifuSiKyuSa, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
    '配賦保険差引額
    Private _HaifuHokenSa As Integer
    Public Property HaifuHokenSa() As Integer
        Get
            Return _HaifuHokenSa
        End Get
        Set(ByVal value As Integer)
            SetValue(_HaifuHokenSa, value, EqualityComparer(Of Integer).Default, False)
        End Set
    End Property
#End Region
    Private Sub SetValue(Of T)(ByRef storage As T, ByVal newValue As T, ByVal comparer As IEqualityComparer(Of T), Optional raiseeventtrigger As Boolean = True, <CallerMemberName()> Optional propertyName As String = Nothing)
        If Not comparer.Equals(storage, newValue) Then
            storage = newValue
            If (raiseeventtrigger) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End If
    End Sub

    Friend Sub SetValue(ByVal p_drw As DataRow)
        Me.CompCode = ElrezoFunc.CnvCInt(p_drw("会社コード"), 0)
        Me.SyoriMon = ElrezoFunc.CnvCInt(p_drw("処理月数"), 0)
        Me.ShainCode = ElrezoFunc.CnvCInt(p_drw("社員コード"), 0)
        Me.SyukinDayNo = ElrezoFunc.CnvCInt(p_drw("出勤日数"), 0)
        Me.SyugyoDayNo = ElrezoFunc.CnvCInt(p_drw("就業日数"), 0)
        Me.KekinDayNo = ElrezoFunc.CnvCInt(p_drw("欠勤日数"), 0)
        Me.HoliSDayNo = ElrezoFunc.CnvCInt(p_drw("休日出勤日数"), 0)
        Me.RoudoTmNo = ElrezoFunc.CnvCInt(p_drw("労働時間数"), 0)
        Me.HoliRoudoTmNo = ElrezoFunc.CnvCInt(p_drw("休日労働時間数"), 0)
        Me.NmlZanTm = ElrezoFunc.CnvCInt(p_drw("平日普通残業時間"), 0)
        Me.NightZanTm = ElrezoFunc.CnvCInt(p_drw("平日深夜残業時間"), 0)
        Me.HoliKijTm = ElrezoFunc.CnvCInt(p_drw("休日基準内時間"), 0)
        Me.HoliNmlZanTm = ElrezoFunc.CnvCInt(p_drw("休日普通残業時間"), 0)
        Me.HoliNightZanTm = ElrezoFunc.CnvCInt(p_drw("休日深夜残業時間"), 0)
        Me.KokyuKijTm = ElrezoFunc.CnvCInt(p_drw("公休基準内時間"), 0)
        Me.KokyuNmlZanTm = ElrezoFunc.CnvCInt(p_drw("公休普通残業時間"), 0)
        Me.KokyuNightZanTm = ElrezoFunc.CnvCInt(p_drw("公休深夜残業時間"), 0)
        Me.TikokuTm = ElrezoFunc.CnvCInt(p_drw("遅刻早退時間"), 0)
        Me.TikokuSu = ElrezoFunc.CnvCInt(p_drw("遅刻早退回数"), 0)
        Me.HankyuSu = ElrezoFunc.CnvCInt(p_drw("半休回数"), 0)
        Me.YukyuDayNo = ElrezoFunc.CnvCInt(p_drw("今回有給取得日数"), 0)
        Me.Kintai1 = ElrezoFunc.CnvCInt(p_drw("勤怠1"), 0)
        Me.Kintai2 = ElrezoFunc.CnvCInt(p_drw("勤怠2"), 0)
        Me.Kintai3 = ElrezoFunc.CnvCInt(p_drw("勤怠3"), 0)
        Me.Kintai4 = ElrezoFunc.CnvCInt(p_drw("勤怠4"), 0)
        Me.Kintai5 = ElrezoFunc.CnvCInt(p_drw("勤怠5"), 0)
        Me.Kintai6 = ElrezoFunc.CnvCInt(p_drw("勤怠6"), 0)
        Me.Kintai7 = ElrezoFunc.CnvCInt(p_drw("勤怠7"), 0)
        Me.Kintai8 = ElrezoFunc.CnvCInt(p_drw("勤怠8"), 0)
        Me.Kintai9 = ElrezoFunc.CnvCInt(p_drw("勤怠9"), 0)
        Me.Kintai10 = ElrezoFunc.CnvCInt(p_drw("勤怠10"), 0)
        Me.Kintai11 = ElrezoFunc.CnvCInt(p_drw("勤怠11"), 0)
        Me.Kintai12 = ElrezoFunc.CnvCInt(p_drw("勤怠12"), 0)
        Me.Kintai13 = ElrezoFunc.CnvCInt(p_drw("勤怠13"), 0)
        Me.Kintai14 = ElrezoFunc.CnvCInt(p_drw("勤怠14"), 0)
        Me.Kintai15 = ElrezoFunc.CnvCInt(p_drw("勤怠15"), 0)
        Me.NmlZanTk = ElrezoFunc.CnvCInt(p_drw("平日普通残業単価"), 0)
        Me.NightZanTk = ElrezoFunc.CnvCInt(p_drw("平日深夜残業単価"), 0)
        Me.HoliKijTk = ElrezoFunc.CnvCInt(p_drw("休日基準内単価"), 0)
        Me.HoliNmlZanTk = ElrezoFunc.CnvCInt(p_drw("休日普通残業単価"), 0)
        Me.HoliNightZanTk = ElrezoFunc.CnvCInt(p_drw("休日深夜残業単価"), 0)
        Me.KokyuKijTk = ElrezoFunc.CnvCInt(p_drw("公休基準内単価"), 0)
        Me.KokyuNmlZanTk = ElrezoFunc.CnvCInt(p_drw("公休普通残業単価"), 0)
        Me.KokyuNightZanTk = ElrezoFunc.CnvCInt(p_drw("公休深夜残業単価"), 0)
        Me.MonTk = ElrezoFunc.CnvCInt(p_drw("月給単価"), 0)
        Me.DayTk = ElrezoFunc.CnvCInt(p_drw("日給単価"), 0)
        Me.TimeTk = ElrezoFunc.CnvCInt(p_drw("時給単価"), 0)
        Me.ZanPrc = ElrezoFunc.CnvCInt(p_drw("残業対象額"), 0)
        Me.Tank1 = ElrezoFunc.CnvCInt(p_drw("単価1"), 0)
        Me.Tank2 = ElrezoFunc.CnvCInt(p_drw("単価2"), 0)
        Me.Tank3 = ElrezoFunc.CnvCInt(p_drw("単価3"), 0)
        Me.Tank4 = ElrezoFunc.CnvCInt(p_drw("単価4"), 0)
        Me.Tank5 = ElrezoFunc.CnvCInt(p_drw("単価5"), 0)
        Me.Tank6 = ElrezoFunc.CnvCInt(p_drw("単価6"), 0)
        Me.Tank7 = ElrezoFunc.CnvCInt(p_drw("単価7"), 0)
        Me.Tank8 = ElrezoFunc.CnvCInt(p_drw("単価8"), 0)
        Me.Tank9 = ElrezoFunc.CnvCInt(p_drw("単価9"), 0)
        Me.Tank10 = ElrezoFunc.CnvCInt(p_drw("単価10"), 0)
        Me.Tank11 = ElrezoFunc.CnvCInt(p_drw("単価11"), 0)
        Me.Tank12 = ElrezoFunc.CnvCInt(p_drw("単価12"), 0)
        Me.Tank13 = ElrezoFunc.CnvCInt(p_drw("単価13"), 0)
        Me.Tank14 = ElrezoFunc.CnvCInt(p_drw("単価14"), 0)
        Me.Tank15 = ElrezoFunc.CnvCInt(p_drw("単価15"), 0)
        Me.Tank16 = ElrezoFunc.CnvCInt(p_drw("単価16"), 0)
        Me.Tank17 = ElrezoFunc.CnvCInt(p_drw("単価17"), 0)
        Me.Tank18 = ElrezoFunc.CnvCInt(p_drw("単価18"), 0)
        Me.Tank19 = ElrezoFunc.CnvCInt(p_drw("単価19"), 0)
        Me.Tank20 = ElrezoFunc.CnvCInt(p_drw("単価20"), 0)
        Me.KihonKyu = ElrezoFunc.CnvCInt(p_drw("基本給"), 0)
        Me.Sikyu1 = ElrezoFunc.CnvCInt(p_drw("支給1"), 0)
        Me.Sikyu2 = ElrezoFunc.CnvCInt(p_drw("支給2"), 0)
        Me.Sikyu3 = ElrezoFunc.CnvCInt(p_drw("支給3"), 0)
        Me.Sikyu4 = ElrezoFunc.CnvCInt(p_drw("支給4"), 0)
        Me.Sikyu5 = ElrezoFunc.CnvCInt(p_drw("支給5"), 0)
        Me.Sikyu6 = ElrezoFunc.CnvCInt(p_drw("支給6"), 0)
        Me.Sikyu7 = ElrezoFunc.CnvCInt(p_drw("支給7"), 0)
        Me.Sikyu8 = ElrezoFunc.CnvCInt(p_drw("支給8"), 0)
        Me.Sikyu9 = ElrezoFunc.CnvCInt(p_drw("支給9"), 0)
        Me.Sikyu10 = ElrezoFunc.CnvCInt(p_drw("支給10"), 0)
        Me.Sikyu11 = ElrezoFunc.CnvCInt(p_drw("支給11"), 0)
        Me.Sikyu12 = ElrezoFunc.CnvCInt(p_drw("支給12"), 0)
        Me.Sikyu13 = ElrezoFunc.CnvCInt(p_drw("支給13"), 0)
        Me.NmlZanPrc = ElrezoFunc.CnvCInt(p_drw("普通残業手当"), 0)
        Me.NightZanPrc = ElrezoFunc.CnvCInt(p_drw("深夜残業手当"), 0)
        Me.HoliPrc = ElrezoFunc.CnvCInt(p_drw("休日出勤手当"), 0)
        Me.Sikyu14 = ElrezoFunc.CnvCInt(p_drw("支給14"), 0)
        Me.Sikyu15 = ElrezoFunc.CnvCInt(p_drw("支給15"), 0)
        Me.Sikyu16 = ElrezoFunc.CnvCInt(p_drw("支給16"), 0)
        Me.Sikyu17 = ElrezoFunc.CnvCInt(p_drw("支給17"), 0)
        Me.Sikyu18 = ElrezoFunc.CnvCInt(p_drw("支給18"), 0)
        Me.Sikyu19 = ElrezoFunc.CnvCInt(p_drw("支給19"), 0)
        Me.Takyu = ElrezoFunc.CnvCInt(p_drw("その他支給"), 0)
        Me.TukinPrc = ElrezoFunc.CnvCInt(p_drw("通勤手当"), 0)
        Me.Sikyu20 = ElrezoFunc.CnvCInt(p_drw("支給20"), 0)
        Me.KyuyoTPrc = ElrezoFunc.CnvCInt(p_drw("給与総支給額"), 0)
        Me.SyaHo1 = ElrezoFunc.CnvCInt(p_drw("社保1"), 0)
        Me.SyaHo2 = ElrezoFunc.CnvCInt(p_drw("社保2"), 0)
        Me.Nenkin = ElrezoFunc.CnvCInt(p_drw("社保年金基金"), 0)
        Me.KenHo = ElrezoFunc.CnvCInt(p_drw("社保健康保険"), 0)
        Me.KouNen = ElrezoFunc.CnvCInt(p_drw("社保厚生年金"), 0)
        Me.KoHo = ElrezoFunc.CnvCInt(p_drw("社保雇用保険"), 0)
        Me.KaiHo = ElrezoFunc.CnvCInt(p_drw("社保介護保険"), 0)
        Me.SyahoTPrc = ElrezoFunc.CnvCInt(p_drw("社保社会保険計"), 0)
        Me.WkKazPrc = ElrezoFunc.CnvCInt(p_drw("計算ＷＫ課税対象額"), 0)
        Me.WkHikPrc = ElrezoFunc.CnvCInt(p_drw("計算ＷＫ非課税支給額"), 0)
        Me.Int6JZei = ElrezoFunc.CnvCInt(p_drw("6住民税"), 0)
        Me.Int7JZei = ElrezoFunc.CnvCInt(p_drw("7月以降住民税"), 0)
        Me.KeisanWk1 = ElrezoFunc.CnvCInt(p_drw("計算ＷＫ1"), 0)
        Me.KeisanWk2 = ElrezoFunc.CnvCInt(p_drw("計算ＷＫ2"), 0)
        Me.KojyoSZei = ElrezoFunc.CnvCInt(p_drw("控除所得税"), 0)
        Me.KojyoJZei = ElrezoFunc.CnvCInt(p_drw("控除住民税"), 0)
        Me.Kojyo1 = ElrezoFunc.CnvCInt(p_drw("控除1"), 0)
        Me.Kojyo2 = ElrezoFunc.CnvCInt(p_drw("控除2"), 0)
        Me.Kojyo3 = ElrezoFunc.CnvCInt(p_drw("控除3"), 0)
        Me.Kojyo4 = ElrezoFunc.CnvCInt(p_drw("控除4"), 0)
        Me.Kojyo5 = ElrezoFunc.CnvCInt(p_drw("控除5"), 0)
        Me.Kojyo6 = ElrezoFunc.CnvCInt(p_drw("控除6"), 0)
        Me.Kojyo7 = ElrezoFunc.CnvCInt(p_drw("控除7"), 0)
        Me.Kojyo8 = ElrezoFunc.CnvCInt(p_drw("控除8"), 0)
        Me.Kojyo9 = ElrezoFunc.CnvCInt(p_drw("控除9"), 0)
        Me.Kojyo10 = ElrezoFunc.CnvCInt(p_drw("控除10"), 0)
        Me.Kojyo11 = ElrezoFunc.CnvCInt(p_drw("控除11"), 0)
        Me.Kojyo12 = ElrezoFunc.CnvCInt(p_drw("控除12"), 0)
        Me.Kojyo13 = ElrezoFunc.CnvCInt(p_drw("控除13"), 0)
        Me.Kojyo14 = ElrezoFunc.CnvCInt(p_drw("控除14"), 0)
        Me.Kojyo15 = ElrezoFunc.CnvCInt(p_drw("控除15"), 0)
        Me.KojyoKari = ElrezoFunc.CnvCInt(p_drw("控除仮払金"), 0)
        Me.KojyoTa = ElrezoFunc.CnvCInt(p_drw("控除その他控除"), 0)
        Me.KojyoTPrc = ElrezoFunc.CnvCInt(p_drw("控除控除合計"), 0)
        Me.Hasu = ElrezoFunc.CnvCInt(p_drw("端数預金"), 0)
        Me.Yobi1 = ElrezoFunc.CnvCInt(p_drw("予備1"), 0)
        Me.Yobi2 = ElrezoFunc.CnvCInt(p_drw("予備2"), 0)
        Me.SasiPrc = ElrezoFunc.CnvCInt(p_drw("差引支給額"), 0)
        Me.Yobi3 = ElrezoFunc.CnvCInt(p_drw("予備3"), 0)
        Me.Yobi4 = ElrezoFunc.CnvCInt(p_drw("予備4"), 0)
        Me.Yobi5 = ElrezoFunc.CnvCInt(p_drw("予備5"), 0)
        Me.Yobi6 = ElrezoFunc.CnvCInt(p_drw("予備6"), 0)
        Me.Syoyo = ElrezoFunc.CnvCInt(p_drw("賞与"), 0)
        Me.SyoyoS1 = ElrezoFunc.CnvCInt(p_drw("賞与支給1"), 0)
        Me.SyoyoS2 = ElrezoFunc.CnvCInt(p_drw("賞与支給2"), 0)
        Me.SyoyoS3 = ElrezoFunc.CnvCInt(p_drw("賞与支給3"), 0)
        Me.SyoyoS4 = ElrezoFunc.CnvCInt(p_drw("賞与支給4"), 0)
        Me.SyoyoS5 = ElrezoFunc.CnvCInt(p_drw("賞与支給5"), 0)
        Me.SyoyoS6 = ElrezoFunc.CnvCInt(p_drw("賞与支給6"), 0)
        Me.SyoyoS7 = ElrezoFunc.CnvCInt(p_drw("賞与支給7"), 0)
        Me.SyoyoS8 = ElrezoFunc.CnvCInt(p_drw("賞与支給8"), 0)
        Me.SyoyoS9 = ElrezoFunc.CnvCInt(p_drw("賞与支給9"), 0)
        Me.SyoyoS10 = ElrezoFunc.CnvCInt(p_drw("賞与支給10"), 0)
        Me.SyoyoS11 = ElrezoFunc.CnvCInt(p_drw("賞与支給11"), 0)
        Me.SyoyoTPrc = ElrezoFunc.CnvCInt(p_drw("賞与総支給額"), 0)
        Me.SyoyoH1 = ElrezoFunc.CnvCInt(p_drw("賞与社保1"), 0)
        Me.SyoyoH2 = ElrezoFunc.CnvCInt(p_drw("賞与社保2"), 0)
        Me.SyoyoKenHo = ElrezoFunc.CnvCInt(p_drw("賞与社保健康保険"), 0)
        Me.SyoyoKouNen = ElrezoFunc.CnvCInt(p_drw("賞与社保厚生年金"), 0)
        Me.SyoyoKoHo = ElrezoFunc.CnvCInt(p_drw("賞与社保雇用保険"), 0)
        Me.SyoyoSyaHoTPrc = ElrezoFunc.CnvCInt(p_drw("賞与社保社会保険計"), 0)
        Me.SyoyoWkKazPrc = ElrezoFunc.CnvCInt(p_drw("賞与計算ＷＫ課税対象額"), 0)
        Me.SyoyoWkHikPrc = ElrezoFunc.CnvCInt(p_drw("賞与計算ＷＫ非課税支給額"), 0)
        Me.SyoyoWk1 = ElrezoFunc.CnvCInt(p_drw("賞与計算ＷＫ1"), 0)
        Me.SyoyoWk2 = ElrezoFunc.CnvCInt(p_drw("賞与計算ＷＫ2"), 0)
        Me.SyoyoKSzei = ElrezoFunc.CnvCInt(p_drw("賞与控除所得税"), 0)
        Me.SyoyoK1 = ElrezoFunc.CnvCInt(p_drw("賞与控除1"), 0)
        Me.SyoyoK2 = ElrezoFunc.CnvCInt(p_drw("賞与控除2"), 0)
        Me.SyoyoK3 = ElrezoFunc.CnvCInt(p_drw("賞与控除3"), 0)
        Me.SyoyoK4 = ElrezoFunc.CnvCInt(p_drw("賞与控除4"), 0)
        Me.SyoyoK5 = ElrezoFunc.CnvCInt(p_drw("賞与控除5"), 0)
        Me.SyoyoK6 = ElrezoFunc.CnvCInt(p_drw("賞与控除6"), 0)
        Me.SyoyoK7 = ElrezoFunc.CnvCInt(p_drw("賞与控除7"), 0)
        Me.SyoyoK8 = ElrezoFunc.CnvCInt(p_drw("賞与控除8"), 0)
        Me.SyoyoK9 = ElrezoFunc.CnvCInt(p_drw("賞与控除9"), 0)
        Me.SyoyoK10 = ElrezoFunc.CnvCInt(p_drw("賞与控除10"), 0)
        Me.SyoyoK11 = ElrezoFunc.CnvCInt(p_drw("賞与控除11"), 0)
        Me.SyoyoKTPrc = ElrezoFunc.CnvCInt(p_drw("賞与控除控除合計"), 0)
        Me.SyoyoHasu = ElrezoFunc.CnvCInt(p_drw("賞与端数預金"), 0)
        Me.Yobi7 = ElrezoFunc.CnvCInt(p_drw("予備7"), 0)
        Me.Yobi8 = ElrezoFunc.CnvCInt(p_drw("予備8"), 0)
        Me.SyoyoSasiPrc = ElrezoFunc.CnvCInt(p_drw("賞与差引支給額"), 0)
        Me.Yobi9 = ElrezoFunc.CnvCInt(p_drw("予備9"), 0)
        Me.Yobi10 = ElrezoFunc.CnvCInt(p_drw("予備10"), 0)
        Me.Yobi11 = ElrezoFunc.CnvCInt(p_drw("予備11"), 0)
        Me.Yobi12 = ElrezoFunc.CnvCInt(p_drw("予備12"), 0)
        Me.ZenKazPrc = ElrezoFunc.CnvCInt(p_drw("前月課税支給額"), 0)
        Me.SyoyoZeiPer = ElrezoFunc.CnvCInt(p_drw("賞与税率"), 0)
        Me.TPrcRui = ElrezoFunc.CnvCInt(p_drw("総支給額累計"), 0)
        Me.SyaHoRui = ElrezoFunc.CnvCInt(p_drw("社会保険累計"), 0)
        Me.KazPrcRui = ElrezoFunc.CnvCInt(p_drw("課税支給額累計"), 0)
        Me.HikPrcRui = ElrezoFunc.CnvCInt(p_drw("非課税支給額累計"), 0)
        Me.SZeiRui = ElrezoFunc.CnvCInt(p_drw("所得税累計"), 0)
        Me.RuiYobi1 = ElrezoFunc.CnvCInt(p_drw("累積予備1"), 0)
        Me.RuiYobi2 = ElrezoFunc.CnvCInt(p_drw("累積予備2"), 0)
        Me.RuiYobi3 = ElrezoFunc.CnvCInt(p_drw("累積予備3"), 0)
        Me.TRuiKazPrc = ElrezoFunc.CnvCInt(p_drw("賃金累積課税支給額"), 0)
        Me.TRuiSyaHoRui = ElrezoFunc.CnvCInt(p_drw("賃金累積社会保険累計"), 0)
        Me.TRuiSZeiRui = ElrezoFunc.CnvCInt(p_drw("賃金累積所得税累計"), 0)
        Me.NenSeiHo = ElrezoFunc.CnvCInt(p_drw("年調生命保険料"), 0)
        Me.NenKNenHo = ElrezoFunc.CnvCInt(p_drw("年調個人年金保険料"), 0)
        Me.NenSonHoS = ElrezoFunc.CnvCInt(p_drw("年調損害保険短期"), 0)
        Me.NenSonHoL = ElrezoFunc.CnvCInt(p_drw("年調損害保険長期"), 0)
        Me.NenKyosai = ElrezoFunc.CnvCInt(p_drw("年調小規模共済等"), 0)
        Me.NenSyaHoK = ElrezoFunc.CnvCInt(p_drw("年調社会保険個人"), 0)
        Me.NenJKojyo = ElrezoFunc.CnvCInt(p_drw("年調住宅取得控除"), 0)
        Me.NenYobi1 = ElrezoFunc.CnvCInt(p_drw("年調予備1"), 0)
        Me.NenYobi2 = ElrezoFunc.CnvCInt(p_drw("年調予備2"), 0)
        Me.NenYobi3 = ElrezoFunc.CnvCInt(p_drw("年調予備3"), 0)
        Me.NenHaiKyu = ElrezoFunc.CnvCInt(p_drw("年調配偶者給与所得"), 0)
        Me.NenHaiGai = ElrezoFunc.CnvCInt(p_drw("年調配偶者給与外所得"), 0)
        Me.NenYobi4 = ElrezoFunc.CnvCInt(p_drw("年調予備4"), 0)
        Me.NenYobi5 = ElrezoFunc.CnvCInt(p_drw("年調予備5"), 0)
        Me.EndKojyoGoPrc = ElrezoFunc.CnvCInt(p_drw("年調結果所得控除後金額"), 0)
        Me.EndKisoKojyo = ElrezoFunc.CnvCInt(p_drw("年調結果基礎配偶扶養控除"), 0)
        Me.EndSeimeiKojyo = ElrezoFunc.CnvCInt(p_drw("年調結果生命個人年金控除"), 0)
        Me.EndSonHoKojyo = ElrezoFunc.CnvCInt(p_drw("年調結果損害保険控除"), 0)
        Me.EndHaiguKyojyo = ElrezoFunc.CnvCInt(p_drw("年調結果配偶者特別控除"), 0)
        Me.EndSZeiRui = ElrezoFunc.CnvCInt(p_drw("年調結果所得税累計"), 0)
        Me.EndKazeiKPrc = ElrezoFunc.CnvCInt(p_drw("年調結果課税給与金額"), 0)
        Me.EndYPerPrc = ElrezoFunc.CnvCInt(p_drw("年調結果年税額"), 0)
        Me.EndSasiYPerPrc = ElrezoFunc.CnvCInt(p_drw("年調結果差引年税額"), 0)
        Me.EndFusoku = ElrezoFunc.CnvCInt(p_drw("年調結果不足額"), 0)
        Me.EndSyaHoRui = ElrezoFunc.CnvCInt(p_drw("年調結果社会保険累計"), 0)
        Me.EndKazeiRui = ElrezoFunc.CnvCInt(p_drw("年調結果課税支給額累計"), 0)
        Me.EndYobi1 = ElrezoFunc.CnvCInt(p_drw("年調結果予備1"), 0)
        Me.EndYobi2 = ElrezoFunc.CnvCInt(p_drw("年調結果予備2"), 0)
        Me.EndYobi3 = ElrezoFunc.CnvCInt(p_drw("年調結果予備3"), 0)
        Me.EndYobi4 = ElrezoFunc.CnvCInt(p_drw("年調結果予備4"), 0)
        Me.EndYobi5 = ElrezoFunc.CnvCInt(p_drw("年調結果予備5"), 0)
        Me.HaifuSiKyuSa = ElrezoFunc.CnvCInt(p_drw("配賦支給差引額"), 0)
        Me.HaifuHokenSa = ElrezoFunc.CnvCInt(p_drw("配賦保険差引額"), 0)

    End Sub
    Friend Function SetValueInDataRow(ByRef p_drw As DataRow) As DataRow
        p_drw("会社コード") = Me.CompCode
        p_drw("処理月数") = Me.SyoriMon
        p_drw("社員コード") = Me.ShainCode
        p_drw("出勤日数") = Me.SyukinDayNo
        p_drw("就業日数") = Me.SyugyoDayNo
        p_drw("欠勤日数") = Me.KekinDayNo
        p_drw("休日出勤日数") = Me.HoliSDayNo
        p_drw("労働時間数") = Me.RoudoTmNo
        p_drw("休日労働時間数") = Me.HoliRoudoTmNo
        p_drw("平日普通残業時間") = Me.NmlZanTm
        p_drw("平日深夜残業時間") = Me.NightZanTm
        p_drw("休日基準内時間") = Me.HoliKijTm
        p_drw("休日普通残業時間") = Me.HoliNmlZanTm
        p_drw("休日深夜残業時間") = Me.HoliNightZanTm
        p_drw("公休基準内時間") = Me.KokyuKijTm
        p_drw("公休普通残業時間") = Me.KokyuNmlZanTm
        p_drw("公休深夜残業時間") = Me.KokyuNightZanTm
        p_drw("遅刻早退時間") = Me.TikokuTm
        p_drw("遅刻早退回数") = Me.TikokuSu
        p_drw("半休回数") = Me.HankyuSu
        p_drw("今回有給取得日数") = Me.YukyuDayNo
        p_drw("勤怠1") = Me.Kintai1
        p_drw("勤怠2") = Me.Kintai2
        p_drw("勤怠3") = Me.Kintai3
        p_drw("勤怠4") = Me.Kintai4
        p_drw("勤怠5") = Me.Kintai5
        p_drw("勤怠6") = Me.Kintai6
        p_drw("勤怠7") = Me.Kintai7
        p_drw("勤怠8") = Me.Kintai8
        p_drw("勤怠9") = Me.Kintai9
        p_drw("勤怠10") = Me.Kintai10
        p_drw("勤怠11") = Me.Kintai11
        p_drw("勤怠12") = Me.Kintai12
        p_drw("勤怠13") = Me.Kintai13
        p_drw("勤怠14") = Me.Kintai14
        p_drw("勤怠15") = Me.Kintai15
        p_drw("平日普通残業単価") = Me.NmlZanTk
        p_drw("平日深夜残業単価") = Me.NightZanTk
        p_drw("休日基準内単価") = Me.HoliKijTk
        p_drw("休日普通残業単価") = Me.HoliNmlZanTk
        p_drw("休日深夜残業単価") = Me.HoliNightZanTk
        p_drw("公休基準内単価") = Me.KokyuKijTk
        p_drw("公休普通残業単価") = Me.KokyuNmlZanTk
        p_drw("公休深夜残業単価") = Me.KokyuNightZanTk
        p_drw("月給単価") = Me.MonTk
        p_drw("日給単価") = Me.DayTk
        p_drw("時給単価") = Me.TimeTk
        p_drw("残業対象額") = Me.ZanPrc
        p_drw("単価1") = Me.Tank1
        p_drw("単価2") = Me.Tank2
        p_drw("単価3") = Me.Tank3
        p_drw("単価4") = Me.Tank4
        p_drw("単価5") = Me.Tank5
        p_drw("単価6") = Me.Tank6
        p_drw("単価7") = Me.Tank7
        p_drw("単価8") = Me.Tank8
        p_drw("単価9") = Me.Tank9
        p_drw("単価10") = Me.Tank10
        p_drw("単価11") = Me.Tank11
        p_drw("単価12") = Me.Tank12
        p_drw("単価13") = Me.Tank13
        p_drw("単価14") = Me.Tank14
        p_drw("単価15") = Me.Tank15
        p_drw("単価16") = Me.Tank16
        p_drw("単価17") = Me.Tank17
        p_drw("単価18") = Me.Tank18
        p_drw("単価19") = Me.Tank19
        p_drw("単価20") = Me.Tank20
        p_drw("基本給") = Me.KihonKyu
        p_drw("支給1") = Me.Sikyu1
        p_drw("支給2") = Me.Sikyu2
        p_drw("支給3") = Me.Sikyu3
        p_drw("支給4") = Me.Sikyu4
        p_drw("支給5") = Me.Sikyu5
        p_drw("支給6") = Me.Sikyu6
        p_drw("支給7") = Me.Sikyu7
        p_drw("支給8") = Me.Sikyu8
        p_drw("支給9") = Me.Sikyu9
        p_drw("支給10") = Me.Sikyu10
        p_drw("支給11") = Me.Sikyu11
        p_drw("支給12") = Me.Sikyu12
        p_drw("支給13") = Me.Sikyu13
        p_drw("普通残業手当") = Me.NmlZanPrc
        p_drw("深夜残業手当") = Me.NightZanPrc
        p_drw("休日出勤手当") = Me.HoliPrc
        p_drw("支給14") = Me.Sikyu14
        p_drw("支給15") = Me.Sikyu15
        p_drw("支給16") = Me.Sikyu16
        p_drw("支給17") = Me.Sikyu17
        p_drw("支給18") = Me.Sikyu18
        p_drw("支給19") = Me.Sikyu19
        p_drw("その他支給") = Me.Takyu
        p_drw("通勤手当") = Me.TukinPrc
        p_drw("支給20") = Me.Sikyu20
        p_drw("給与総支給額") = Me.KyuyoTPrc
        p_drw("社保1") = Me.SyaHo1
        p_drw("社保2") = Me.SyaHo2
        p_drw("社保年金基金") = Me.Nenkin
        p_drw("社保健康保険") = Me.KenHo
        p_drw("社保厚生年金") = Me.KouNen
        p_drw("社保雇用保険") = Me.KoHo
        p_drw("社保介護保険") = Me.KaiHo
        p_drw("社保社会保険計") = Me.SyahoTPrc
        p_drw("計算ＷＫ課税対象額") = Me.WkKazPrc
        p_drw("計算ＷＫ非課税支給額") = Me.WkHikPrc
        p_drw("6住民税") = Me.Int6JZei
        p_drw("7月以降住民税") = Me.Int7JZei
        p_drw("計算ＷＫ1") = Me.KeisanWk1
        p_drw("計算ＷＫ2") = Me.KeisanWk2
        p_drw("控除所得税") = Me.KojyoSZei
        p_drw("控除住民税") = Me.KojyoJZei
        p_drw("控除1") = Me.Kojyo1
        p_drw("控除2") = Me.Kojyo2
        p_drw("控除3") = Me.Kojyo3
        p_drw("控除4") = Me.Kojyo4
        p_drw("控除5") = Me.Kojyo5
        p_drw("控除6") = Me.Kojyo6
        p_drw("控除7") = Me.Kojyo7
        p_drw("控除8") = Me.Kojyo8
        p_drw("控除9") = Me.Kojyo9
        p_drw("控除10") = Me.Kojyo10
        p_drw("控除11") = Me.Kojyo11
        p_drw("控除12") = Me.Kojyo12
        p_drw("控除13") = Me.Kojyo13
        p_drw("控除14") = Me.Kojyo14
        p_drw("控除15") = Me.Kojyo15
        p_drw("控除仮払金") = Me.KojyoKari
        p_drw("控除その他控除") = Me.KojyoTa
        p_drw("控除控除合計") = Me.KojyoTPrc
        p_drw("端数預金") = Me.Hasu
        p_drw("予備1") = Me.Yobi1
        p_drw("予備2") = Me.Yobi2
        p_drw("差引支給額") = Me.SasiPrc
        p_drw("予備3") = Me.Yobi3
        p_drw("予備4") = Me.Yobi4
        p_drw("予備5") = Me.Yobi5
        p_drw("予備6") = Me.Yobi6
        p_drw("賞与") = Me.Syoyo
        p_drw("賞与支給1") = Me.SyoyoS1
        p_drw("賞与支給2") = Me.SyoyoS2
        p_drw("賞与支給3") = Me.SyoyoS3
        p_drw("賞与支給4") = Me.SyoyoS4
        p_drw("賞与支給5") = Me.SyoyoS5
        p_drw("賞与支給6") = Me.SyoyoS6
        p_drw("賞与支給7") = Me.SyoyoS7
        p_drw("賞与支給8") = Me.SyoyoS8
        p_drw("賞与支給9") = Me.SyoyoS9
        p_drw("賞与支給10") = Me.SyoyoS10
        p_drw("賞与支給11") = Me.SyoyoS11
        p_drw("賞与総支給額") = Me.SyoyoTPrc
        p_drw("賞与社保1") = Me.SyoyoH1
        p_drw("賞与社保2") = Me.SyoyoH2
        p_drw("賞与社保健康保険") = Me.SyoyoKenHo
        p_drw("賞与社保厚生年金") = Me.SyoyoKouNen
        p_drw("賞与社保雇用保険") = Me.SyoyoKoHo
        p_drw("賞与社保社会保険計") = Me.SyoyoSyaHoTPrc
        p_drw("賞与計算ＷＫ課税対象額") = Me.SyoyoWkKazPrc
        p_drw("賞与計算ＷＫ非課税支給額") = Me.SyoyoWkHikPrc
        p_drw("賞与計算ＷＫ1") = Me.SyoyoWk1
        p_drw("賞与計算ＷＫ2") = Me.SyoyoWk2
        p_drw("賞与控除所得税") = Me.SyoyoKSzei
        p_drw("賞与控除1") = Me.SyoyoK1
        p_drw("賞与控除2") = Me.SyoyoK2
        p_drw("賞与控除3") = Me.SyoyoK3
        p_drw("賞与控除4") = Me.SyoyoK4
        p_drw("賞与控除5") = Me.SyoyoK5
        p_drw("賞与控除6") = Me.SyoyoK6
        p_drw("賞与控除7") = Me.SyoyoK7
        p_drw("賞与控除8") = Me.SyoyoK8
        p_drw("賞与控除9") = Me.SyoyoK9
        p_drw("賞与控除10") = Me.SyoyoK10
        p_drw("賞与控除11") = Me.SyoyoK11
        p_drw("賞与控除控除合計") = Me.SyoyoKTPrc
        p_drw("賞与端数預金") = Me.SyoyoHasu
        p_drw("予備7") = Me.Yobi7
        p_drw("予備8") = Me.Yobi8
        p_drw("賞与差引支給額") = Me.SyoyoSasiPrc
        p_drw("予備9") = Me.Yobi9
        p_drw("予備10") = Me.Yobi10
        p_drw("予備11") = Me.Yobi11
        p_drw("予備12") = Me.Yobi12
        p_drw("前月課税支給額") = Me.ZenKazPrc
        p_drw("賞与税率") = Me.SyoyoZeiPer
        p_drw("総支給額累計") = Me.TPrcRui
        p_drw("社会保険累計") = Me.SyaHoRui
        p_drw("課税支給額累計") = Me.KazPrcRui
        p_drw("非課税支給額累計") = Me.HikPrcRui
        p_drw("所得税累計") = Me.SZeiRui
        p_drw("累積予備1") = Me.RuiYobi1
        p_drw("累積予備2") = Me.RuiYobi2
        p_drw("累積予備3") = Me.RuiYobi3
        p_drw("賃金累積課税支給額") = Me.TRuiKazPrc
        p_drw("賃金累積社会保険累計") = Me.TRuiSyaHoRui
        p_drw("賃金累積所得税累計") = Me.TRuiSZeiRui
        p_drw("年調生命保険料") = Me.NenSeiHo
        p_drw("年調個人年金保険料") = Me.NenKNenHo
        p_drw("年調損害保険短期") = Me.NenSonHoS
        p_drw("年調損害保険長期") = Me.NenSonHoL
        p_drw("年調小規模共済等") = Me.NenKyosai
        p_drw("年調社会保険個人") = Me.NenSyaHoK
        p_drw("年調住宅取得控除") = Me.NenJKojyo
        p_drw("年調予備1") = Me.NenYobi1
        p_drw("年調予備2") = Me.NenYobi2
        p_drw("年調予備3") = Me.NenYobi3
        p_drw("年調配偶者給与所得") = Me.NenHaiKyu
        p_drw("年調配偶者給与外所得") = Me.NenHaiGai
        p_drw("年調予備4") = Me.NenYobi4
        p_drw("年調予備5") = Me.NenYobi5
        p_drw("年調結果所得控除後金額") = Me.EndKojyoGoPrc
        p_drw("年調結果基礎配偶扶養控除") = Me.EndKisoKojyo
        p_drw("年調結果生命個人年金控除") = Me.EndSeimeiKojyo
        p_drw("年調結果損害保険控除") = Me.EndSonHoKojyo
        p_drw("年調結果配偶者特別控除") = Me.EndHaiguKyojyo
        p_drw("年調結果所得税累計") = Me.EndSZeiRui
        p_drw("年調結果課税給与金額") = Me.EndKazeiKPrc
        p_drw("年調結果年税額") = Me.EndYPerPrc
        p_drw("年調結果差引年税額") = Me.EndSasiYPerPrc
        p_drw("年調結果不足額") = Me.EndFusoku
        p_drw("年調結果社会保険累計") = Me.EndSyaHoRui
        p_drw("年調結果課税支給額累計") = Me.EndKazeiRui
        p_drw("年調結果予備1") = Me.EndYobi1
        p_drw("年調結果予備2") = Me.EndYobi2
        p_drw("年調結果予備3") = Me.EndYobi3
        p_drw("年調結果予備4") = Me.EndYobi4
        p_drw("年調結果予備5") = Me.EndYobi5
        p_drw("配賦支給差引額") = Me.HaifuSiKyuSa
        p_drw("配賦保険差引額") = Me.HaifuHokenSa
        Return p_drw
    End Function
    Friend Function Clone() As ClsSF210
        Return CType(MemberwiseClone, ClsSF210)
    End Function
End Class
