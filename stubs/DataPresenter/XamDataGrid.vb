' Stand-in for the commercial XamDataGrid, which no registry here serves: a WPF DataGrid that
' shows the rows of its DataSource, under the XML namespace that KyShahoChk.xaml uses for it.
Imports System.Windows.Controls

<Assembly: System.Windows.Markup.XmlnsDefinition("http://infragistics.com/DataPresenter", "DataPresenter")>

Public Class XamDataGrid
    Inherits DataGrid

    Public Sub New()
        IsReadOnly = True
    End Sub

    Public Property DataSource As IEnumerable
        Get
            Return ItemsSource
        End Get
        Set(ByVal value As IEnumerable)
            ItemsSource = value
        End Set
    End Property

End Class
