' Stand-in for the maker's WPF control library (CKRCOMCONTROL): a dialog's bottom bar with an OK
' button whose click raises OnOkClick.
Imports System.Windows
Imports System.Windows.Controls
Public Class ElrezoIInfoDialogBottom
    Inherits UserControl

    Public Event OnOkClick As RoutedEventHandler

    Public Sub New()
        Dim okButton As New Button With {.Content = "OK", .IsDefault = True, .MinWidth = 80, .Margin = New Thickness(5),
                                         .HorizontalAlignment = HorizontalAlignment.Right}
        AddHandler okButton.Click, Sub(sender, e) RaiseEvent OnOkClick(Me, e)
        Content = okButton
    End Sub

End Class
