''' <summary>
''' Named choices for menu-package group selection, request line kinds, and inquiry versus shipment
''' parts requests.
''' </summary>
Public Enum MenuPackageGroupType
    SingleSelect
    MultiSelect
    DefaultType
End Enum

Public Enum RequestLineType
    RequestLine
    MenuPackage
    TireStorage
    Inspection
    MemoInspection
End Enum

Public Enum PartsRequestType
    Inquiry
    ShipmentRequest
End Enum
