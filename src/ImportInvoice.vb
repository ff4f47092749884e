' Carries one imported invoice file with its sender, serial and analysis text.
Imports System

Public Class ImportInvoice

    ''' <summary>
    ''' Text fields start as empty strings, but FileContents stays Nothing until assigned.
    ''' </summary>
    Public Sub New()
        Me.SerialNumber = String.Empty
        Me.Sender = String.Empty
        Me.AnalyzedResult = String.Empty
        Me.FileName = String.Empty
    End Sub

    Public Property SerialNumber As String

    Public Property Sender As String

    Public Property AnalyzedResult As String

    Public Property FileName As String

    Public Property FileContents As Byte()

End Class
