''' <summary>
''' Holds the list of Column objects and gathers their change notifications into one Changed event.
''' Adding, inserting or removing a column raises Changed with the collection as sender. An edit to
''' a column already in the list is forwarded with that column as sender. Listeners therefore see
''' both structural and property changes through a single handler.
''' </summary>
<Serializable()> _
Public Class ColumnCollection
	Inherits System.Collections.CollectionBase

	Public Delegate Sub ChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
	Public Event Changed As ChangedEventHandler

	Default Public Property Item(ByVal index As Integer) As Column
		Get
			Return List.Item(index)
		End Get
		Set(ByVal Value As Column)
			List(index) = Value
		End Set
	End Property
	Public Function Add(ByVal value As Column) As Integer
		Dim i As Integer
		i = List.Add(value)
		' The collection subscribes to the column so that later Text or Width edits bubble up
		' through this collection's Changed event.
		AddHandler value.Changed, AddressOf OnChanged
		OnChanged(Me, New System.EventArgs)
		Return i
	End Function
	Function Add(ByVal text As String) As Column
		Dim c As New Column
		' Text is set before the column joins the list, so this assignment's Changed event reaches
		' no listener; the Add call that follows raises the single notification.
		c.Text = text
		Add(c)
		Return c
	End Function
	Public Function Add(ByVal text As String, ByVal width As Integer) As Column
		Dim c As New Column
		c.Text = text
		c.Width = width
		Add(c)
		Return c
	End Function
	Function IndexOf(ByVal value As Column) As Integer
		Return List.IndexOf(value)
	End Function
	Sub Insert(ByVal index As Integer, ByVal value As Column)
		List.Insert(index, value)
		AddHandler value.Changed, AddressOf OnChanged
		OnChanged(Me, New System.EventArgs)
	End Sub
	Sub Remove(ByVal value As Column)
		List.Remove(value)
		' The column is detached so that edits made to it after removal no longer reach the
		' collection's listeners.
		RemoveHandler value.Changed, AddressOf OnChanged
		OnChanged(Me, New System.EventArgs)
	End Sub
	Function Contains(ByVal value As Column) As Boolean
		Return List.Contains(value)
	End Function

	Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		RaiseEvent Changed(sender, e)
	End Sub

End Class
