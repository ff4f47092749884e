' Wraps a VehicleLotValidation in a save request that replies with Confirmation; Item returns that
' same object, not a copy.
Imports ServiceStack.ServiceHost

#Region "VehicleLotValidationSave"

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleLotValidationSave
  Implements IReturn(Of Confirmation)

  Public Property VehicleLotValidation As VehicleLotValidation

  Public ReadOnly Property Item As VehicleLotValidation
    Get
      Return Me.VehicleLotValidation
    End Get
  End Property

End Class

#End Region
