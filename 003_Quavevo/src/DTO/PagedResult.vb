' Holds one page of items and derives navigation flags and the page count from Page, PageSize and
' TotalCount.
Namespace DTO
Public Class PagedResult(Of T)
    Public Property Items As IEnumerable(Of T)
    Public Property TotalCount As Integer
    Public Property Page As Integer
    Public Property PageSize As Integer

    Public ReadOnly Property HasNextPage As Boolean
        Get
            ' Page is 1-based: page 2 of size 10 ends at item 20, so TotalCount 25 still has a
            ' next page.
            Return (Page * PageSize) < TotalCount
        End Get
    End Property

    Public ReadOnly Property HasPreviousPage As Boolean
        Get
            Return Page > 1
        End Get
    End Property

    Public ReadOnly Property TotalPages As Integer
        Get
            If PageSize = 0 Then Return 1
            Return CInt(Math.Ceiling(CDbl(TotalCount) / CDbl(PageSize)))
        End Get
    End Property
End Class

End Namespace
