''' <summary>
''' Holds a text name and an integer id as two public fields.
''' </summary>
Public Class ComboBoxItem
    Public name As String
    Public id As Integer
End Class
