' Supplies a second set of design-time sample data with the same shape as the first set, in its
' own namespace so the types don't clash. It holds one read-only collection of items, and each
' item has two text values and a flag. The constructor loads its own packaged XAML resource into
' this instance, and any failure is swallowed so the collection stays empty. Item setters raise
' PropertyChanged only when Object.Equals reports a real change.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Expression.Blend.SampleData.SampleDataSource2
	Public Class SampleDataSource2
		Implements INotifyPropertyChanged
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

		Public Sub New()
			Try
				Dim resourceUri As New Uri("/Mp3Downloader;component/SampleData/SampleDataSource2/SampleDataSource2.xaml", UriKind.Relative)
				' Checks that the resource exists before loading, so LoadComponent is skipped when
				' nothing is packaged at that path.
				If Application.GetResourceStream(resourceUri) IsNot Nothing Then
					Application.LoadComponent(Me, resourceUri)
				End If
			Catch
			End Try
		End Sub

		''' <summary>
		''' Fixed for the life of the object, so bindings to Collection never need to pick up a new
		''' instance.
		''' </summary>
		Private _Collection As New ItemCollection
		Public ReadOnly Property Collection() As ItemCollection
			Get
				Return _Collection
			End Get
		End Property
	End Class

	Public Class Item
		Implements INotifyPropertyChanged
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub


		Public Sub New()
		End Sub

		Private _Property1 As String = String.Empty
		Public Property Property1() As String
			Get
				Return _Property1
			End Get
			Set(ByVal value As String)
				If Not Object.Equals(_Property1, value) Then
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
				' Assigning False while the value is already False does nothing and raises no
				' event.
				If Not Object.Equals(_Property2, value) Then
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
				If Not Object.Equals(_Property3, value) Then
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
