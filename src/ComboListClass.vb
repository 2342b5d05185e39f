' Pairs a display name with a string ID; ToString returns the name, so list controls show it as
' the item text.
Imports System.Globalization.CultureInfo
Imports System.Data.OleDb
Public Class ComboListClass
    Property Name() As String
    Property ItemData() As String

    ''' <summary>
    ''' The default ID is "0", not an empty string.
    ''' </summary>
    Public Sub New()
        Name = ""
        ItemData = "0"
    End Sub
    Public Sub New(ByVal Name As String, ByVal ID As String)
        Me.Name = Name
        Me.ItemData = ID
    End Sub
    Public Overrides Function ToString() As String
        Return Me.Name

    End Function

End Class
