''' <summary>
''' Groups a deal's gross figures with its reserve details. Each new DealGross creates its own
''' DealReserve, so Reserve is not Nothing by default, and every amount starts at zero.
''' </summary>
Public Class DealGross
  Public Sub New()

  End Sub

  Public Property Reserve As DealReserve = New DealReserve
  Public Property VehicleGross As Decimal = 0D
  Public Property AccessoryGross As Decimal = 0D
  Public Property FinanceGross As Decimal = 0D
  Public Property DealGross As Decimal = 0D
  Public Property Incentives As Decimal = 0D
End Class

Public Class DealReserve

  Public Sub New()

  End Sub

  Public Property Amount As Decimal = 0D
  Public Property BaseRate As Decimal = 0D
  Public Property MidRate As Decimal = 0D
  Public Property Factor As Decimal = 0D
End Class
