''' <summary>
''' One trait block heading of a report form: its number, title and description.
''' </summary>
Public Class TraitBlockClass
    Property BlockNum As String
    Property BlockTitle As String
    Property BlockDn As String
End Class
