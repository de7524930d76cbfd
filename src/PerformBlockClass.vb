''' <summary>
''' One performance grade of a trait: the trait name, grade text, standard and value.
''' </summary>
Public Class PerformBlockClass
    Property PerformTrt As String
    Property PerformGd As String
    Property PerformDn As String
    Property PerformVal As String
End Class
