' Stands in for System.Windows.Forms.DataVisualization's Chart (Mono's assembly is an empty
' shell): the ChartAreas, Series and Legends collections, written from their callers in src/
' (Add, and indexing by position or by name). A change makes the owning chart redraw.


Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class ChartElementCollection(Of T As Class)
        Inherits Collection(Of T)

        Private ReadOnly owner As Chart
        Private ReadOnly getName As Func(Of T, String)

        Friend Sub New(owner As Chart, getName As Func(Of T, String))
            Me.owner = owner
            Me.getName = getName
        End Sub

        ' Element whose Name is the given name (as ChartAreas("ChartArea1"), Series("Series1")).
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element As T In Me
                    If getName(element) = name Then Return element
                Next
                Throw New ArgumentException("No chart element named '" & name & "'.", "name")
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Dim s = TryCast(item, Series)
            If s IsNot Nothing Then s.Owner = owner
            owner.RequestRedraw()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Dim s = TryCast(item, Series)
            If s IsNot Nothing Then s.Owner = owner
            owner.RequestRedraw()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            owner.RequestRedraw()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.RequestRedraw()
        End Sub

    End Class

End Namespace
