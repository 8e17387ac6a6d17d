' GALNEVIA's example: calls one of CheckShaho's public calls on the database that
' GALNEVIA_CONNECTION_KYU names and prints what came back.
Imports CKRBASELIBRARY
Imports COMLIBRARY

Module Program

    Private Const USAGE As String =
        "usage: ShahoChosyuCkeck 会社コード 処理月数 社員コード" & vbLf &
        "       ShahoJidoSet 会社コード 処理月数 社員From 社員To 所属From 所属To" & vbLf &
        "       KaisyaShahoGet 会社コード 処理月数 社員コード"

    Function Main(ByVal args As String()) As Integer
        ' The connection string comes from GALNEVIA_CONNECTION_KYU. The connection is built before
        ' the command name is checked, so the usage path builds one too. Building it does not open
        ' it.
        Dim conn As New DataConnection(ELREZOConnectionInfo.ConnectionStringKyu)
        ' Every argument after the command name goes through CInt. For each command, n(0) is the
        ' company code and n(1) the month count, as USAGE lists.
        Dim n As Integer() = args.Skip(1).Select(Function(a) CInt(a)).ToArray()
        Dim ok As Boolean
        ' With no arguments the command reads as empty, which falls to Case Else.
        Select Case If(args.Length > 0, args(0), "")
            Case "ShahoChosyuCkeck"
                Dim kaigo, kenko, kosei As Integer
                ok = CheckShaho.ShahoChosyuCkeck(conn, n(0), n(1), n(2), kaigo, kenko, kosei)
                Console.WriteLine("{0} 介護保険={1} 健康保険={2} 厚生年金={3}", ok, kaigo, kenko, kosei)
            Case "ShahoJidoSet"
                ok = CheckShaho.ShahoJidoSet(conn, n(0), n(1), n(2), n(3), n(4), n(5))
                Console.WriteLine(ok)
            Case "KaisyaShahoGet"
                Dim kenkoKin, koseiKin As Integer
                ok = CheckShaho.KaisyaShahoGet(conn, n(0), n(1), n(2), kenkoKin, koseiKin)
                Console.WriteLine("{0} 健康保険={1} 厚生年金={2}", ok, kenkoKin, koseiKin)
            Case Else
                Console.Error.WriteLine(USAGE)
                Return 2
        End Select
        ' Exit codes are 0 when the call returned True, 1 when it returned False, and 2 for usage.
        Return If(ok, 0, 1)
    End Function

End Module
