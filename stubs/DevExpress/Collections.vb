' Stand-in for the DevExpress WinForms collection types (editor items and buttons, grid columns,
' repository items, ribbon pages, bars, slider images): one list that tells its owner when it changes.
Namespace DevExpress.Utils

    Public Class ItemCollection(Of T)
        Inherits ObjectModel.Collection(Of T)

        Friend Changed As Action

        Public Sub AddRange(items As T())
            For Each x In items
                Add(x)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

End Namespace
