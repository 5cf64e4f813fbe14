' Builds a tree of menu entries for a bindable view. Each MenuParameter holds an identifier, a
' label, an optional group and a child collection that notifies on add and remove. Selection and
' expansion raise PropertyChanged so tree UI state can follow. The identifier, label, group and
' the child collection reference all change silently.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Public Class MenuParameter
    Implements INotifyPropertyChanged

    Private _idMenuParameter As String = Nothing
    Private _description As String = Nothing
    Private _subMenus As ObservableCollection(Of MenuParameter)
    Private _isSelected As Boolean = False
    Private _gruppo As Long? = Nothing
    Private _isMenuExpanded As Boolean = False

    Public Property IdMenuParameter As String
        Get
            Return _idMenuParameter
        End Get
        Set(ByVal _param As String)
            _idMenuParameter = _param
        End Set
    End Property

    Public Property Description As String
        Get
            Return _description
        End Get
        Set(ByVal _param As String)
            _description = _param
        End Set
    End Property

    Public Property SubMenus As ObservableCollection(Of MenuParameter)
        Get
            Return _subMenus
        End Get
        Set(ByVal _param As ObservableCollection(Of MenuParameter))
            _subMenus = _param
        End Set
    End Property

    ''' <summary>
    ''' True for a leaf. Count needs SubMenus to be non-null, and the constructor ensures this by
    ''' creating an empty collection.
    ''' </summary>
    Public ReadOnly Property NotHasSubMenus As Boolean
        Get
            Return _subMenus.Count = 0
        End Get
    End Property

    Public Property IsSelected As Boolean
        Get
            Return _isSelected
        End Get
        Set(ByVal _param As Boolean)
            _isSelected = _param
            ' Notifies on every assignment even if unchanged; IsMenuExpanded is the only other
            ' property that notifies.
            RaisePropertyChanged("IsSelected")
        End Set
    End Property

    Public Property Gruppo As Long?
        Get
            Return _gruppo
        End Get
        Set(ByVal _param As Long?)
            _gruppo = _param
        End Set
    End Property

    Public Property IsMenuExpanded As Boolean
        Get
            Return _isMenuExpanded
        End Get
        Set(ByVal _param As Boolean)
            _isMenuExpanded = _param
            RaisePropertyChanged("IsMenuExpanded")
        End Set
    End Property

    Public Sub New(ByVal idMenuParameter As String, ByVal description As String, ByVal gruppo As Long?)
        Me.IdMenuParameter = idMenuParameter
        ' The stored label is the id, a space and the given text, so id "2.1" with "Text" gives
        ' "2.1 Text". Setting Description later stores the value as given, without the prefix.
        Me.Description = String.Format("{0} {1}", idMenuParameter, description)
        Me.SubMenus = New ObservableCollection(Of MenuParameter)
        Me.Gruppo = gruppo
    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
