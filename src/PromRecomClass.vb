''' <summary>
''' One promotion recommendation: its text and the value stored in a report.
''' </summary>
Public Class PromRecomClass
    Property PromotionDn As String
    Property PromotionVal As Integer
End Class
