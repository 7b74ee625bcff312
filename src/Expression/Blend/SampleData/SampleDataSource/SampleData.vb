' Supplies sample data for design-time display. SampleDataSource owns one ItemCollection of Item
' objects and, when it is constructed, asks the application to fill itself from a XAML resource.
' Item exposes three bindable values whose setters raise PropertyChanged only when the value
' really changes. ItemCollection adds add and remove notifications by inheriting
' ObservableCollection.
Imports System
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Expression.Blend.SampleData.SampleDataSource
    Public Class SampleDataSource
        Implements INotifyPropertyChanged
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Tests the event's hidden backing field, so no event arguments are built when nobody has
        ''' subscribed.
        ''' </summary>
        Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
            If PropertyChangedEvent IsNot Nothing Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

        ''' <summary>
        ''' Created once with the instance and never replaced, because Collection is read-only;
        ''' bindings made to it stay valid, and its contents can be added to but the object cannot
        ''' be swapped.
        ''' </summary>
        Private _Collection As New ItemCollection()
        Public ReadOnly Property Collection() As ItemCollection
            Get
                Return _Collection
            End Get
        End Property

        Public Sub New()
            Try
                ' The resource is looked up before loading, so a missing file leaves an empty
                ' collection instead of failing; any other exception raised while loading is
                ' caught and dropped, so construction always completes.
                Dim res As Uri = New Uri("/Mp3Downloader;component/SampleData/SampleDataSource/SampleDataSource.xaml", UriKind.Relative)
                If System.Windows.Application.GetResourceStream(res) IsNot Nothing Then
                    System.Windows.Application.LoadComponent(Me, res)
                End If
            Catch ex As Exception
            End Try
        End Sub

    End Class

    Public Class Item
        Implements INotifyPropertyChanged
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
            If PropertyChangedEvent IsNot Nothing Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

        Private _Property1 As String = String.Empty
        Public Property Property1() As String
            Get
                Return _Property1
            End Get
            Set(ByVal value As String)
                ' Object.Equals compares string contents, so assigning "a" over "a" raises
                ' nothing; Nothing equals only Nothing, so replacing the initial String.Empty with
                ' Nothing does notify.
                If Not System.Object.Equals(_Property1, value) Then
                    _Property1 = value
                    OnPropertyChanged("Property1")
                End If
            End Set
        End Property

        Private _Property2 As Boolean = False
        Public Property Property2() As Boolean
            Get
                Return _Property2
            End Get
            Set(ByVal value As Boolean)
                ' Both Booleans are boxed and compared by value, so only a change between True and
                ' False notifies.
                If Not System.Object.Equals(_Property2, value) Then
                    _Property2 = value
                    OnPropertyChanged("Property2")
                End If
            End Set
        End Property

        Private _Property3 As String = String.Empty
        Public Property Property3() As String
            Get
                Return _Property3
            End Get
            Set(ByVal value As String)
                If Not System.Object.Equals(_Property3, value) Then
                    _Property3 = value
                    OnPropertyChanged("Property3")
                End If
            End Set
        End Property

    End Class

    Public Class ItemCollection
        Inherits ObservableCollection(Of Item)
    End Class
End Namespace
