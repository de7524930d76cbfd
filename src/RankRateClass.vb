''' <summary>
''' One RankRating row: an officer or enlisted rank or rate with its pay grade.
''' </summary>
Public Class RankRateClass
    Property ID As Integer
    Property OffEnlCd As String
    Property RankRate As String
    Property RateAbv As String
    Property Grade As String
End Class
