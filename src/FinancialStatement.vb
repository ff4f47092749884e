' Groups a dealer's statement for one financial year and month, with Lines created empty per
' instance so lines can be added directly.
Imports System
Imports System.Collections.Generic

Public Class FinancialStatement

    Public Property DealerCode As String

    Public Property SerialNumber As String

    Public Property FinancialYear As Integer

    Public Property FinancialMonth As Integer

    Public Property FinancialName As String

    Public Property Lines As New List(Of FinancialStatementLine)

End Class

Public Class FinancialStatementLine
End Class
