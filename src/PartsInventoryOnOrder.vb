''' <summary>
''' Carries five settable decimal quantities; none is computed from or checked against another.
''' </summary>
Public Class PartsInventoryOnOrder
    Public Property Total As Decimal
    Public Property Allocated As Decimal
    Public Property Available As Decimal
    Public Property Pending As Decimal
    Public Property BackOrder As Decimal
End Class
