' Builds a grid of employees whose bonus long-term care, welfare pension and health insurance
' settings do not match their age, for the company and processing month given to the constructor.
' On load, company settings are read from SF010. MakeDspdata then reads each employee from SF200,
' runs Find_Age, and runs the three checks, which compare the employee-master flag against age
' limits and, in the month ranges tested in MakeDspdata, against amounts in SF210. Each check
' returns a result code that MakeDspdata turns into zero, one or two grid rows. All state is kept
' in Shared members, so Find_Age must run for an employee before the checks read Age and
' BeforeBirthday.
Imports COMLIBRARY
Imports CKRBASELIBRARY
Imports CKRBASELIBRARY.ElrezoConst

Public Class KyShahoChk

    ''' <summary>
    ''' The constructor sets CompCode and SyoriMon, and every SQL statement in this class filters on
    ''' them, so the queries only work after construction.
    ''' </summary>
    Friend Shared Property CompCode As Integer
    Friend Shared Property SyoriMon As Integer
    Friend Shared Property SyoriYm As Integer
    Public Shared Property SikyuYmd As Integer
    Public Shared Property Kaigo As Integer
    Public Shared Property Kosei As Integer
    Public Shared Property Kenko As Integer
    ''' <summary>
    ''' Both are yyyymmdd integers loaded by GetKbn_CompNm. Find_Age uses their years, and the age
    ''' checks compare NippoEndDay with BeforeBirthday to decide whether the birthday has passed by
    ''' the end of the period.
    ''' </summary>
    Public Shared Property NippoStartDay As Integer
    Public Shared Property NippoEndDay As Integer
    ''' <summary>
    ''' Find_Age overwrites these for each employee in turn. KaigoCheck, KoseiCheck, KenkoCheck and
    ''' their Syo variants read them as the current employee's values.
    ''' </summary>
    Public Shared Property BeforeBirthday As Integer
    Public Shared Property Birthday As Integer
    Public Shared Property Age As Integer
    Public Shared Property ShainStCD As Integer
    Public Shared Property ShainEdCD As Integer
    Public Shared Property ShozokuStCD As Integer
    Public Shared Property ShozokuEdCD As Integer
    ''' <summary>
    ''' Loaded from SF010. A value of 1 widens the SF200 filter in MakeDspdata so that employees
    ''' with 就労状況 3 are included as well as those with 1.
    ''' </summary>
    Public Shared Property KyusyokuKbn As Decimal
    ''' <summary>
    ''' Grid rows. MakeDspdata replaces this list on each run, and the Loaded handler binds it to
    ''' xdgdDialog.
    ''' </summary>
    Dim DspData As List(Of ClsDspData)
    ''' <summary>
    ''' Every query in this class runs through f_clsConKyu, which the constructor opens.
    ''' </summary>
    Friend Shared f_clsConKyu As DataConnection
    Friend Shared f_clsConCom As DataConnection
    Friend Shared GenMon As Integer
    Friend Shared GenKyuMon As Integer
    Friend Shared GenShoMon As Integer
    Friend Shared f_strCompName As String

    ''' <summary>
    ''' The *1 messages go with result codes 1 and 3, the *2 messages with codes 2 and 3, and the *4
    ''' and *5 messages with codes 4, 5 and 6, as mapped in MakeDspdata.
    ''' </summary>
    Private Const KYS_MSG_KAIGO1 As String = "『非対象者』です。　社員ﾏｽﾀの賞与介護保険区分を確認してください。"
    Private Const KYS_MSG_KAIGO2 As String = "『非対象者』です。　社員固定金額設定の介護保険を確認してください。"
    Private Const KYS_MSG_KAIGO4 As String = "【対象者】です。　社員ﾏｽﾀの賞与介護保険区分を確認してください。"
    Private Const KYS_MSG_KAIGO5 As String = "【対象者】です。　社員固定金額設定の介護保険を確認してください。"
    Private Const KYS_MSG_KOSEI1 As String = "『非対象者』です。　社員ﾏｽﾀの賞与厚生年金区分を確認してください。"
    Private Const KYS_MSG_KOSEI2 As String = "『非対象者』です。　社員固定金額設定の厚生年金を確認してください。"
    Private Const KYS_MSG_KOSEI3 As String = "『非対象者』です。　社員ﾏｽﾀと社員固定金額設定の厚生年金を確認してください。"
    Private Const KYS_MSG_KOSEI4 As String = "【対象者】です。　社員ﾏｽﾀの賞与厚生年金区分を確認してください。"
    Private Const KYS_MSG_KENKO1 As String = "『非対象者』です。　社員ﾏｽﾀの賞与健康保険区分を確認してください。"
    Private Const KYS_MSG_KENKO2 As String = "『非対象者』です。　社員固定金額設定の健康保険を確認してください。"
    Private Const KYS_MSG_KENKO3 As String = "『非対象者』です。　社員ﾏｽﾀと社員固定金額設定の健康保険を確認してください。"
    Private Const KYS_MSG_KENKO4 As String = "【対象者】です。　社員ﾏｽﾀの賞与健康保険区分を確認してください。"

    ''' <summary>
    ''' Status codes used by MakeDspdata and the SQL helpers. The check functions also use 0 to mean
    ''' nothing to report, return 1 to 6 as result codes, and share -1 for errors.
    ''' </summary>
    Private Const KYS_RTN_NORMAL As Integer = 0
    Private Const KYS_RTN_NODATA As Integer = 1
    Private Const KYS_RTN_ERROR As Integer = -1

    ''' <summary>
    ''' SF101 item numbers used by CheckSf101, which then reads SF210 at column ordinal item number
    ''' + 2.
    ''' </summary>
    Private Const KYS_KAIGO_KOU As Integer = 99
    Private Const KYS_KOSEI_KOU As Integer = 97
    Private Const KYS_KENKO_KOU As Integer = 96

    ''' <summary>
    ''' Stores the arguments in Shared properties so that every helper can read them. If opening a
    ''' connection throws, the error is shown and the window closes before it loads.
    ''' </summary>
    Public Sub New(ByVal sNowCompCd As Integer, ByVal sTuki As Integer, ByVal lNengetu As Integer, ByVal lSikyu As Integer)
        InitializeComponent()
        Try
            f_clsConKyu = New DataConnection(CKRBASELIBRARY.ELREZOConnectionInfo.ConnectionStringKyu)
            f_clsConCom = New DataConnection(CKRBASELIBRARY.ELREZOConnectionInfo.ConnectionStringCom)
            CompCode = sNowCompCd
            SyoriMon = sTuki
            SyoriYm = lNengetu
            SikyuYmd = lSikyu
        Catch ex As Exception
            CKRBASELIBRARY.ElrezoMessage.ShowErrorMessage(ex, "")
            Close()
        End Try

    End Sub

    Private Sub KyShahoChk_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        Try

            ' GetKbn_CompNm returns False both when SF010 has no row and when the query throws.
            ' Without the company period and KyusyokuKbn, no later step can run, so the dialog
            ' closes here.
            If Me.GetKbn_CompNm() = False Then
                Call CKRBASELIBRARY.ElrezoMessage.ShowInfomation("初期値の取得に失敗しました。" & System.Environment.NewLine & "プログラムを終了します。")
                Call Me.Close()
                Exit Sub
            End If

            Dim iRet As Integer
            ' KYS_RTN_ERROR closes the dialog with DialogResult False. KYS_RTN_NODATA (checks ran
            ' but found nothing) closes it with True, so the caller can go on.
            iRet = Me.MakeDspdata
            If iRet = KYS_RTN_ERROR Then
                DialogResult = False
                Close()
            ElseIf iRet = KYS_RTN_NODATA Then
                DialogResult = True
                Close()
            End If


            xdgdDialog.DataSource = DspData

        Catch ex As Exception
            ElrezoMessage.ShowErrorMessage(ex, "")
        End Try

    End Sub

    Private Sub KyShahoChk_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub
    ''' <summary>
    ''' OKボタンクリック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ElrezoDialogButton_OnOkClick(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles elrezoDialogButton.OnOkClick
        Try

            DialogResult = True
            Close()

        Catch ex As Exception
            ElrezoMessage.ShowErrorMessage(ex, "")
        End Try
    End Sub


    ''' <summary>
    ''' Sets BeforeBirthday to the birthday's month and day placed in one year of the work period,
    ''' and returns the age as that year minus the birth year. Example: period 20191221 to 20200120.
    ''' Birthday 19800110 falls in January, so the end year is used: BeforeBirthday = 20200110 and
    ''' age = 40. Birthday 19800601 uses the start year: BeforeBirthday = 20190601 and age = 39.
    ''' </summary>
    Private Sub Find_Age(iBirthDay As Integer, ByRef intAge As Integer)
        Dim iBirthDay_Y As Integer, iBirthDay_M As Integer, iBirthDay_D As Integer
        Dim iNow_Y As Integer, iNow_M As Integer, iNow_D As Integer
        Dim iNippoStartDay_Y As Integer
        Dim iNippoEndDay_Y As Integer

        If iBirthDay <> 0 Then
            iBirthDay_Y = iBirthDay \ 10000
            iBirthDay_M = (iBirthDay Mod 10000) \ 100
            iBirthDay_D = iBirthDay Mod 100

            ' DateTime.Parse throws on a birthday that is not a real date. Nothing in this method
            ' or in MakeDspdata catches it, so the exception reaches the Catch in the Loaded
            ' handler.
            Dim BirthDate As DateTime = DateTime.Parse(String.Format("{0}/{1}/{2}", iBirthDay_Y, iBirthDay_M, iBirthDay_D))
            Dim iDayBefore As Integer = CInt(BirthDate.AddDays(-1).ToString("yyyyMMdd"))

            ' The iNow_* values are the birth year, month and day. A zero birthday leaves them at
            ' 0, which makes the age equal to the period year.
            iNow_Y = iBirthDay \ 10000
            iNow_M = (iBirthDay Mod 10000) \ 100
            iNow_D = iBirthDay Mod 100
        Else
            iNow_Y = 0
            iNow_M = 0
            iNow_D = 0
        End If

        '給与期間
        iNippoStartDay_Y = NippoStartDay \ 10000     '20190401～20190430　4月21日より前で誕生日経過済かチェック
        iNippoEndDay_Y = NippoEndDay \ 10000

        ' Example: a period of 20190401 to 20190430 lies within one year, so birthday 19790415
        ' gives BeforeBirthday 20190415 and age 40. Because NippoEndDay 20190430 >= 20190415, the
        ' checks treat the birthday as passed.
        If iNippoStartDay_Y = iNippoEndDay_Y Then
            BeforeBirthday = iNippoEndDay_Y * 10000 + iNow_M * 100 + iNow_D
            intAge = iNippoEndDay_Y - iNow_Y
        ElseIf iNow_M = 1 Then '列挙日の時でも1月生まれは1歳歳をとる 
            BeforeBirthday = iNippoEndDay_Y * 10000 + iNow_M * 100 + iNow_D
            intAge = iNippoEndDay_Y - iNow_Y
        Else
            BeforeBirthday = iNippoStartDay_Y * 10000 + iNow_M * 100 + iNow_D
            intAge = iNippoStartDay_Y - iNow_Y
        End If

    End Sub

    ''' <summary>
    ''' 会社コードから会社名，作業期間を取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetKbn_CompNm() As Boolean
        ' One row per company and processing month is expected. An empty result makes the method
        ' return False.
        Dim strSQL As String = String.Format("SELECT 会社名, 作業日報期間開始, 作業日報期間終了, 休職者処理区分 " + _
                                            "FROM SF010 " + _
                                            "WHERE 会社コード={0} AND 処理月数={1}", KyShahoChk.CompCode, KyShahoChk.SyoriMon)

        Try
            Dim dtCOMPNAME As DataTable = f_clsConKyu.GetDataTable(strSQL)

            If dtCOMPNAME.Rows.Count > 0 Then
                ' If several rows come back, each overwrites the fields, so the last row's values
                ' are kept.
                For Each drComp As DataRow In dtCOMPNAME.Rows
                    f_strCompName = CKRBASELIBRARY.ElrezoFunc.CnvCStr(drComp("会社名"), "")
                    KyShahoChk.NippoStartDay = CKRBASELIBRARY.ElrezoFunc.CnvCInt(drComp("作業日報期間開始"), 0)
                    KyShahoChk.NippoEndDay = CKRBASELIBRARY.ElrezoFunc.CnvCInt(drComp("作業日報期間終了"), 0)
                    KyShahoChk.KyusyokuKbn = CKRBASELIBRARY.ElrezoFunc.CnvCInt(drComp("休職者処理区分"), 0)
                Next
            Else
                Return False
            End If
            Return True
        Catch ex As Exception
            CKRBASELIBRARY.ElrezoMessage.ShowErrorMessage(ex, "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns KYS_RTN_NORMAL when DspData has rows, KYS_RTN_NODATA when employees were read but no
    ''' check reported anything, and KYS_RTN_ERROR when SF200 returns no employees or any check
    ''' fails. Rows are ordered by employee code.
    ''' </summary>
    Private Function MakeDspdata() As Integer
        Dim sSQL As New Text.StringBuilder
        With sSQL
            .AppendLine("SELECT ")
            .AppendLine("社員コード")
            .AppendLine(", 社員名")
            .AppendLine(", 生年月日")
            .AppendLine(", 賞与厚生年金徴収")
            .AppendLine(", 賞与健康保険徴収")
            .AppendLine(", 賞与介護保険区分")
            .AppendLine(" FROM")
            .AppendLine(" SF200")
            .AppendFormat(" WHERE 会社コード = {0} ", KyShahoChk.CompCode)
            .AppendFormat(" AND 処理月数 = {0} ", KyShahoChk.SyoriMon)

            ' The filter depends on the leave-processing setting loaded from SF010 by
            ' GetKbn_CompNm.
            If KyShahoChk.KyusyokuKbn = 1 Then
                .AppendFormat("AND (SF200.就労状況 = 1 OR SF200.就労状況 = 3 ) ")
            Else
                .AppendFormat("AND SF200.就労状況 = 1 ")
            End If

            .AppendLine("AND 日報入力処理 IN (1,2,3) ")
            .AppendLine(" ORDER BY 社員コード")
        End With

        Dim dtsf200 = f_clsConKyu.GetDataTable(sSQL.ToString)

        ' An empty employee set returns KYS_RTN_ERROR, not KYS_RTN_NODATA, so the Loaded handler
        ' closes with DialogResult False.
        If dtsf200.Rows.Count = 0 Then
            Return KYS_RTN_ERROR
        Else
            If DspData IsNot Nothing Then
                DspData = Nothing
            End If
            DspData = New List(Of ClsDspData)

            Dim iRet As Integer
            Dim intBirthday As Integer
            Dim intKaigo As Integer
            Dim intKosei As Integer
            Dim intKenko As Integer
            Dim intShainCode As Integer
            Dim lKin As Long

            For Each DrSyain As DataRow In dtsf200.Rows
                intShainCode = ElrezoFunc.CnvCInt(DrSyain("社員コード"), 0)
                intBirthday = ElrezoFunc.CnvCInt(DrSyain("生年月日"), 0)
                intKaigo = ElrezoFunc.CnvCInt(DrSyain("賞与介護保険区分"), 0)
                intKosei = ElrezoFunc.CnvCInt(DrSyain("賞与厚生年金徴収"), 0)
                intKenko = ElrezoFunc.CnvCInt(DrSyain("賞与健康保険徴収"), 0)
                ' This must come before the checks below, because it sets the Shared Age and
                ' BeforeBirthday that they read.
                Call Find_Age(intBirthday, Age)

                ' Processing-month values 1–13, 21–33 and 41–53 are checked against calculated
                ' amounts in SF210. Any other value compares only the master flag with the age.
                If KyShahoChk.SyoriMon <= 13 OrElse (KyShahoChk.SyoriMon >= 21 AndAlso SyoriMon <= 33) OrElse (KyShahoChk.SyoriMon >= 41 AndAlso KyShahoChk.SyoriMon <= 53) Then
                    '↓ベースでの処理
                    iRet = CheckSf101(intShainCode, 3, lKin)
                    If iRet = KYS_RTN_ERROR Then
                        Return KYS_RTN_ERROR
                    End If
                    ' lKin comes from CheckSf101 with category 3, which looks up item 96 in SF101
                    ' and, when that item exists, reads SF210 column ordinal 98. CheckSf101 resets
                    ' lKin to 0, so with no item or no SF210 row the care check is skipped and
                    ' Kaigo stays 0.
                    If lKin <> 0 Then
                        iRet = KaigoCheck(intShainCode, intKaigo)
                        If iRet = KYS_RTN_ERROR Then
                            Return KYS_RTN_ERROR
                        Else
                            Kaigo = iRet
                        End If
                    Else
                        Kaigo = 0
                    End If
                    iRet = KoseiCheck(intShainCode, intKosei)
                    If iRet = KYS_RTN_ERROR Then
                        Return KYS_RTN_ERROR
                    Else
                        Kosei = iRet
                    End If
                    iRet = KenkoCheck(intShainCode, intKenko)
                    If iRet = KYS_RTN_ERROR Then
                        Return KYS_RTN_ERROR
                    Else
                        Kenko = iRet
                    End If
                Else
                    iRet = CheckSf101(intShainCode, 3, lKin)
                    If iRet = KYS_RTN_ERROR Then
                        Return KYS_RTN_ERROR
                    End If
                    If lKin <> 0 Then
                        ' On this path the care check compares only the master flag with the age
                        ' window. No SF210 amounts are read.
                        iRet = KaigoCheckSyo(intKaigo)
                        If iRet = KYS_RTN_ERROR Then
                            Return KYS_RTN_ERROR
                        Else
                            Kaigo = iRet
                        End If
                    Else
                        Kaigo = 0
                    End If
                    iRet = KoseiCheckSyo(intKosei)
                    If iRet = KYS_RTN_ERROR Then
                        Return KYS_RTN_ERROR
                    Else
                        Kosei = iRet
                    End If
                    iRet = KenkoCheckSyo(intKenko)
                    If iRet = KYS_RTN_ERROR Then
                        Return KYS_RTN_ERROR
                    Else
                        Kenko = iRet
                    End If
                End If

                ' Codes 3 and 6 fall into two of these blocks each, so one employee can get two
                ' care-insurance rows. Example: code 6 adds a row with KYS_MSG_KAIGO4 and a row
                ' with KYS_MSG_KAIGO5.
                If Kaigo <> 0 Then
                    If Kaigo = 1 OrElse Kaigo = 3 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "介護保険"
                        dspItem.JYOTAI = "徴収する"
                        dspItem.TAISHO = KYS_MSG_KAIGO1
                        DspData.Add(dspItem)
                    End If
                    If Kaigo = 2 OrElse Kaigo = 3 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "介護保険"
                        dspItem.JYOTAI = "徴収する"
                        dspItem.TAISHO = KYS_MSG_KAIGO2
                        DspData.Add(dspItem)
                    End If
                    If Kaigo = 4 OrElse Kaigo = 6 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "介護保険"
                        dspItem.JYOTAI = "徴収しない"
                        dspItem.TAISHO = KYS_MSG_KAIGO4
                        DspData.Add(dspItem)
                    End If

                    If Kaigo = 5 OrElse Kaigo = 6 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "介護保険"
                        dspItem.JYOTAI = "徴収しない"
                        dspItem.TAISHO = KYS_MSG_KAIGO5
                        DspData.Add(dspItem)
                    End If
                End If

                ' Pension codes: 1 and 3 add the master-flag message, 2 and 3 add the fixed-amount
                ' message, and 4 adds the target message. Any other code adds nothing.
                If Kosei <> 0 Then
                    If Kosei = 1 OrElse Kosei = 3 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "厚生年金"
                        dspItem.JYOTAI = "徴収する"
                        dspItem.TAISHO = KYS_MSG_KOSEI1
                        DspData.Add(dspItem)
                    End If
                    If Kosei = 2 OrElse Kosei = 3 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "厚生年金"
                        dspItem.JYOTAI = "徴収する"
                        dspItem.TAISHO = KYS_MSG_KOSEI2
                        DspData.Add(dspItem)
                    End If
                    If Kosei = 4 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "厚生年金"
                        dspItem.JYOTAI = "徴収しない"
                        dspItem.TAISHO = KYS_MSG_KOSEI4
                        DspData.Add(dspItem)
                    End If
                End If

                ' The health codes map to rows exactly as the pension codes do.
                If Kenko <> 0 Then
                    If Kenko = 1 OrElse Kenko = 3 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "健康保険"
                        dspItem.JYOTAI = "徴収する"
                        dspItem.TAISHO = KYS_MSG_KENKO1
                        DspData.Add(dspItem)
                    End If
                    If Kenko = 2 OrElse Kenko = 3 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "健康保険"
                        dspItem.JYOTAI = "徴収する"
                        dspItem.TAISHO = KYS_MSG_KENKO2
                        DspData.Add(dspItem)
                    End If
                    If Kenko = 4 Then
                        Dim dspItem As New ClsDspData
                        dspItem.SHAINCD = intShainCode
                        dspItem.SHAINNM = ElrezoFunc.CnvCStr(DrSyain("社員名"), "")
                        dspItem.NENREI = Age
                        dspItem.KOMOKU = "健康保険"
                        dspItem.JYOTAI = "徴収しない"
                        dspItem.TAISHO = KYS_MSG_KENKO4
                        DspData.Add(dspItem)
                    End If
                End If
            Next

            ' Every employee was checked and none produced a row.
            If DspData.Count = 0 Then
                Return KYS_RTN_NODATA
            End If
        End If
        Return KYS_RTN_NORMAL
    End Function
    ''' <summary>
    ''' Returns 0 to 6, or KYS_RTN_ERROR. The first part records a master-flag mismatch (1 = flag 2
    ''' on a non-target, 2 = flag not 2 on a target). The second part records an SF210 amount
    ''' mismatch for the current month. The pair is then folded into one code.
    ''' </summary>
    Private Function KaigoCheck(ByVal intShainCode As Integer, ByVal intKaigo As Integer) As Integer
        Dim intAns As Integer
        Dim iRet As Integer
        Dim intKaigo1 As Integer
        Dim intKaigo2 As Integer
        Dim KaitiGenStrTuki As Integer
        Dim KaitiGenEndTuki As Integer
        intKaigo1 = 0
        intKaigo2 = 0

        ' Selects the block of processing months that holds SyoriMon. Example: SyoriMon 25 is
        ' above 20 and at most 40, so months 21 to 33 are summed.
        If KyShahoChk.SyoriMon <= 20 Then
            KaitiGenStrTuki = 1
            KaitiGenEndTuki = 13
        ElseIf KyShahoChk.SyoriMon <= 40 Then
            KaitiGenStrTuki = 21
            KaitiGenEndTuki = 33
        Else
            KaitiGenStrTuki = 41
            KaitiGenEndTuki = 53
        End If
        ' Employee code 0 is passed, and the range query sums the care amount over every employee
        ' of the company for those months.
        iRet = GetSyainKeisanAll(1, KaitiGenStrTuki, KaitiGenEndTuki, 0, intAns)
        If iRet = KYS_RTN_ERROR Then
            Return KYS_RTN_ERROR
        End If


        ' If the company has no care amount in the whole block, the employee is not checked and 0
        ' is returned, meaning nothing to report.
        If intAns = 0 Then
            Return KYS_RTN_NORMAL
        End If

        ' Non-target age: outside 40 to 65, or 40 with the birthday still ahead of NippoEndDay, or
        ' 65 with the birthday already reached. Example: age 65, BeforeBirthday 20190415, period
        ' ending 20190430 counts as non-target here.
        If Not (KyShahoChk.Age > 39 AndAlso KyShahoChk.Age < 66) OrElse (KyShahoChk.Age = 40 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) OrElse (KyShahoChk.Age = 65 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) Then
            If intKaigo = 2 Then

                intKaigo1 = 1
                iRet = GetSyainKeisanAll(1, KyShahoChk.SyoriMon, KyShahoChk.SyoriMon, intShainCode, intAns)
                If iRet = KYS_RTN_ERROR Then
                    Return KYS_RTN_ERROR
                End If
                If intAns <> 0 Then
                    intKaigo2 = 1
                End If

            End If
        End If
        ' This is the exact complement of the condition above, so for any age exactly one of the
        ' two blocks runs. A target with no care amount in SF210 this month sets intKaigo2 = 2.
        If KyShahoChk.Age >= 41 AndAlso KyShahoChk.Age <= 64 OrElse (KyShahoChk.Age = 40 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) OrElse (KyShahoChk.Age = 65 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) Then
            If intKaigo <> 2 Then
                intKaigo1 = 2
            End If

            iRet = GetSyainKeisanAll(1, KyShahoChk.SyoriMon, KyShahoChk.SyoriMon, intShainCode, intAns)
            If iRet = KYS_RTN_ERROR Then
                Return KYS_RTN_ERROR
            End If
            If intAns = 0 Then
                intKaigo2 = 2
            End If
        End If
        ' Example: a target whose flag is not 2 and whose amount this month is 0 gives (2, 2),
        ' which returns 6.
        If intKaigo1 = 1 AndAlso intKaigo2 = 0 Then
            Return 1
        ElseIf intKaigo1 = 0 AndAlso intKaigo2 = 1 Then
            Return 2
        ElseIf intKaigo1 = 1 AndAlso intKaigo2 = 1 Then
            Return 3
        ElseIf intKaigo1 = 2 AndAlso intKaigo2 = 0 Then
            Return 4
        ElseIf intKaigo1 = 0 AndAlso intKaigo2 = 2 Then
            Return 5
        ElseIf intKaigo1 = 2 AndAlso intKaigo2 = 2 Then
            Return 6
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' The flag-only form of KaigoCheck: 1 when a non-target has flag 2, 4 when a target's flag is
    ''' not 2, otherwise 0. It uses the same age windows and reads no amounts.
    ''' </summary>
    Private Function KaigoCheckSyo(ByVal intKaigo As Integer) As Integer
        Dim intKaigo1 As Integer = 0

        If Not (KyShahoChk.Age > 39 AndAlso KyShahoChk.Age < 66) OrElse (KyShahoChk.Age = 40 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) OrElse (KyShahoChk.Age = 65 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) Then
            If intKaigo = 2 Then
                intKaigo1 = 1
            End If
        End If
        If KyShahoChk.Age >= 41 AndAlso KyShahoChk.Age <= 64 OrElse (KyShahoChk.Age = 40 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) OrElse (KyShahoChk.Age = 65 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) Then
            If intKaigo <> 2 Then
                intKaigo1 = 2
            End If
        End If
        If intKaigo1 = 1 Then
            Return 1

        ElseIf intKaigo1 = 2 Then
            Return 4
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Pension check. An employee counts as non-target from age 71, or at 70 once the birthday
    ''' falls on or before NippoEndDay. Codes 1 to 3 come from flag 2 on a non-target, with 3 when
    ''' SF210 also shows a pension amount this month.
    ''' </summary>
    Private Function KoseiCheck(ByVal intShainCode As Integer, ByVal intKosei As Integer) As Integer
        Dim intAns As Integer
        Dim iRet As Integer
        Dim intKosei1 As Integer
        Dim intKosei2 As Integer
        intKosei1 = 0
        intKosei2 = 0
        If KyShahoChk.Age >= 71 OrElse (KyShahoChk.Age = 70 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) Then
            If intKosei = 2 Then
                intKosei1 = 1

                iRet = GetSyainKeisanAll(2, KyShahoChk.SyoriMon, KyShahoChk.SyoriMon, intShainCode, intAns)
                If iRet = KYS_RTN_ERROR Then
                    Return KYS_RTN_ERROR
                End If
                If intAns <> 0 Then
                    intKosei2 = 1
                End If

            End If
        End If
        ' For a target, code 4 needs both a nonzero pension amount this month and a flag other
        ' than 2. With a zero amount the flag is not reported.
        If KyShahoChk.Age < 70 OrElse (KyShahoChk.Age = 70 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) Then
            iRet = GetSyainKeisanAll(2, KyShahoChk.SyoriMon, KyShahoChk.SyoriMon, intShainCode, intAns)
            If iRet = KYS_RTN_ERROR Then
                Return KYS_RTN_ERROR
            End If
            If intAns <> 0 Then
                If intKosei <> 2 Then
                    intKosei1 = 2
                End If


            End If

        End If
        ' Example: a target with amount 5000 and flag 1 gives intKosei1 = 2, which returns 4.
        If intKosei1 = 1 AndAlso intKosei2 = 0 Then
            Return 1
        ElseIf intKosei1 = 0 AndAlso intKosei2 = 1 Then
            Return 2
        ElseIf intKosei1 = 1 AndAlso intKosei2 = 1 Then
            Return 3
        ElseIf intKosei1 = 2 Then
            Return 4
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Flag only: 1 when a non-target (same age rule as KoseiCheck) has flag 2, 4 when a target's
    ''' flag is not 2, otherwise 0.
    ''' </summary>
    Private Function KoseiCheckSyo(ByVal intKosei As Integer) As Integer
        Dim intKosei1 As Integer = 0

        If KyShahoChk.Age >= 71 OrElse (KyShahoChk.Age = 70 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) Then
            If intKosei = 2 Then
                intKosei1 = 1

            End If
        End If
        If KyShahoChk.Age < 70 OrElse (KyShahoChk.Age = 70 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) Then

            If intKosei <> 2 Then
                intKosei1 = 2
            End If

        End If
        If intKosei1 = 1 Then
            Return 1
        ElseIf intKosei1 = 2 Then
            Return 4
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Follows KoseiCheck's pattern, with age 75 as the boundary and the health amount (category 3)
    ''' read from SF210.
    ''' </summary>
    Private Function KenkoCheck(ByVal intShainCode As Integer, ByVal intKenko As Integer) As Integer
        Dim intAns As Integer
        Dim iRet As Integer
        Dim intKenko1 As Integer
        Dim intKenko2 As Integer
        intKenko1 = 0
        intKenko2 = 0

        If KyShahoChk.Age >= 76 OrElse (KyShahoChk.Age = 75 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) Then
            If intKenko = 2 Then
                intKenko1 = 1

                iRet = GetSyainKeisanAll(3, KyShahoChk.SyoriMon, KyShahoChk.SyoriMon, intShainCode, intAns)
                If iRet = KYS_RTN_ERROR Then
                    Return KYS_RTN_ERROR
                End If
                If intAns <> 0 Then
                    intKenko2 = 1
                End If

            End If
        End If
        If KyShahoChk.Age < 75 OrElse (KyShahoChk.Age = 75 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) Then


            iRet = GetSyainKeisanAll(3, KyShahoChk.SyoriMon, KyShahoChk.SyoriMon, intShainCode, intAns)
            If iRet = KYS_RTN_ERROR Then
                Return KYS_RTN_ERROR
            End If
            If intAns <> 0 Then
                If intKenko <> 2 Then
                    intKenko1 = 2
                End If


            End If

        End If
        If intKenko1 = 1 AndAlso intKenko2 = 0 Then
            Return 1

        ElseIf intKenko1 = 0 AndAlso intKenko2 = 1 Then
            Return 2
        ElseIf intKenko1 = 1 AndAlso intKenko2 = 1 Then
            Return 3
        ElseIf intKenko1 = 2 Then
            Return 4
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Flag-only health check using the age-75 boundary: returns 1, 4 or 0, as KoseiCheckSyo does.
    ''' </summary>
    Private Function KenkoCheckSyo(ByVal intKenko As Integer) As Integer

        Dim intKenko1 As Integer = 0

        If KyShahoChk.Age >= 76 OrElse (KyShahoChk.Age = 75 AndAlso KyShahoChk.NippoEndDay >= KyShahoChk.BeforeBirthday) Then
            If intKenko = 2 Then
                intKenko1 = 1

            End If
        End If
        If KyShahoChk.Age < 75 OrElse (KyShahoChk.Age = 75 AndAlso KyShahoChk.NippoEndDay < KyShahoChk.BeforeBirthday) Then

            If intKenko <> 2 Then
                intKenko1 = 2
            End If

        End If
        If intKenko1 = 1 Then
            Return 1
        ElseIf intKenko1 = 2 Then
            Return 4
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' 社員計算ファイルから該当する値を取得する
    ''' </summary>
    ''' <param name="CkeKbn">[In]計算区分</param>
    ''' <param name="intStrTuki">[In]開始処理月数</param>
    ''' <param name="intEndTuki">[In]終了処理月数</param>
    ''' <param name="intShainCode">[In]社員コード</param>
    ''' <param name="intAns">[Out]金額</param>
    ''' <returns>0:Normal、1:No Data、-1:Error</returns>
    ''' <remarks></remarks>
    Private Function GetSyainKeisanAll(ByVal CkeKbn As Integer, ByVal intStrTuki As Integer, ByVal intEndTuki As Integer, ByVal intShainCode As Integer, ByRef intAns As Integer) As Integer
        Dim strKIN As String
        Dim strKINMei As String
        Dim strSQL As String

        ' An unknown category returns KYS_RTN_NODATA and leaves intAns unchanged.
        Select Case CkeKbn
            Case 1
                strKIN = "社保介護保険"
                strKINMei = "介護保険"
            Case 2
                strKIN = "社保厚生年金"
                strKINMei = "厚生年金"
            Case 3
                strKIN = "社保健康保険"
                strKINMei = "健康保険"
            Case Else
                Return KYS_RTN_NODATA
        End Select
        ' Equal months read one employee's amount for that month. A range sums over all employees
        ' of the company, and intShainCode is not used.
        If intStrTuki = intEndTuki Then
            strSQL = String.Format("SELECT ISNULL({0},0) AS {1} FROM SF210 WHERE 会社コード = {2} AND 処理月数 = {3} AND 社員コード = {4} ", strKIN, strKINMei, KyShahoChk.CompCode, intStrTuki, intShainCode)
        Else
            strSQL = String.Format("SELECT SUM(ISNULL({0},0)) AS {1} FROM SF210 WHERE 会社コード = {2} AND 処理月数 BETWEEN {3} AND {4} ", strKIN, strKINMei, KyShahoChk.CompCode, intStrTuki, intEndTuki)
        End If

        Try
            ' ISNULL turns a null column into 0, and the conversion also defaults to 0.
            intAns = ElrezoFunc.CnvCInt(f_clsConKyu.ExecuteScaler(strSQL), 0)
        Catch ex As Exception
            ElrezoMessage.ShowErrorMessage(ex, "")
            Return KYS_RTN_ERROR
        End Try
        Return KYS_RTN_NORMAL
    End Function

    ''' <summary>
    ''' Returns KYS_RTN_NODATA when the category is unknown or SF101 has no active item whose name
    ''' contains the matching insurance text. Otherwise it returns GetSyainKeisan's status, and lKin
    ''' holds the employee's amount.
    ''' </summary>
    Private Function CheckSf101(ByVal sSyainCd As Integer, ByVal sCheKbn As Integer, ByRef lKin As Long) As Integer
        Dim strSQL As New Text.StringBuilder
        Dim iHani As Integer

        ' Resetting first means that every NODATA return leaves lKin at 0, which MakeDspdata
        ' treats as no amount.
        lKin = 0


        Select Case sCheKbn
            Case 1

                iHani = KYS_KAIGO_KOU
            Case 2

                iHani = KYS_KOSEI_KOU
            Case 3
                iHani = KYS_KENKO_KOU
            Case Else
                Return KYS_RTN_NODATA
        End Select

        With strSQL

            .AppendLine("  SELECT")
            .AppendLine("  *")
            .AppendLine("  FROM SF101")
            .AppendLine(String.Format(" WHERE 会社コード = {0} ", KyShahoChk.CompCode))
            .AppendLine(String.Format(" AND 処理月数 = {0} ", KyShahoChk.SyoriMon))
            .AppendLine(String.Format(" AND 項目No = {0}", iHani))
            .AppendLine("  AND 使用区分 = 1 ")

            Select Case sCheKbn
                Case 1

                    .AppendLine(" AND 項目名 like '%介護保険%' ")
                Case 2

                    .AppendLine(" AND 項目名 like '%厚生年金%' ")
                Case Else
                    .AppendLine(" AND 項目名 like '%健康保険%' ")
            End Select
        End With
        Dim sf101 = f_clsConKyu.GetDataTable(strSQL.ToString)

        If sf101.Rows.Count > 0 Then
            ' The SF210 column is picked by position. Example: category 3 maps to 96, so ordinal
            ' 98 is read.
            Return GetSyainKeisan(sSyainCd, iHani + 2, lKin)
        End If

        Return KYS_RTN_NODATA
    End Function
    ''' <summary>
    ''' Reads one SF210 value for the employee and month at column ordinal lCol. It returns
    ''' KYS_RTN_NODATA without touching plAns when no row exists.
    ''' </summary>
    Private Function GetSyainKeisan(ByVal sSyainCd As Integer, ByVal lCol As Integer, ByRef plAns As Long) As Integer


        Dim strSQL As New Text.StringBuilder

        With strSQL
            .AppendLine("  SELECT")
            .AppendLine("  *")
            .AppendLine("  FROM SF210")
            .AppendLine(String.Format(" WHERE 会社コード = {0} ", KyShahoChk.CompCode))
            .AppendLine(String.Format(" AND 処理月数 = {0} ", KyShahoChk.SyoriMon))
            .AppendLine(String.Format(" AND 社員コード = {0}", sSyainCd))

        End With

        Dim Sf210 = f_clsConKyu.GetDataTable(strSQL.ToString)


        If Sf210.Rows.Count > 0 Then
            For Each ROW As DataRow In Sf210.Rows
                ' ROW(lCol) indexes by position in the SELECT * column order, and only the first
                ' row is used.
                plAns = ElrezoFunc.CnvCLng(ROW(lCol), 0)
                Exit For
            Next
        Else
            Return KYS_RTN_NODATA
        End If


        Return KYS_RTN_NORMAL
    End Function
End Class
