''' <summary>
''' A binding source for the grids that rows are added to. As on Windows, AddNew makes the new row
''' current in the source and its grids, where Mono's stays on the row it was on; and the ItemAdded
''' that the DataView raises again when the new row is committed goes no further, since Mono's grids
''' add a second row for it.
''' </summary>
Friend Class 新規行BindingSource
    Inherits System.Windows.Forms.BindingSource

    Private _count As Integer

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Overrides Function AddNew() As Object
        AddNew = MyBase.AddNew()
        Position = Count - 1
        ' Into an empty list, Mono moves to the new row before its grids list it; they miss the move.
        If Count = 1 Then
            CurrencyManager.Refresh()
        End If
    End Function

    Protected Overrides Sub OnListChanged(ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso Count = _count Then
            Return
        End If
        _count = Count
        MyBase.OnListChanged(e)
    End Sub
End Class
