''' <summary>
''' The captions of a NumberLed, drawn in their order.
''' </summary>
<Serializable()> Public Class CaptionItemCollection
    Inherits System.Collections.CollectionBase

    Default Public ReadOnly Property Item(ByVal index As Integer) As CaptionItem
        Get
            Return CType(List.Item(index), CaptionItem)
        End Get
    End Property

    Public Function Add(ByVal value As CaptionItem) As Integer
        Return List.Add(value)
    End Function

End Class
