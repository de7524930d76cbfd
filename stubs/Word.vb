' Stand-in for Word ("Word.Application"), reached through CreateObject by ProceduresModule.SpellCheck.
' It holds the text pasted into a document and copies it back; it has no dictionary, so its
' spelling check finds nothing to change.
<Runtime.InteropServices.ProgId("Word.Application")>
Public Class WordApplication
    Public Property Visible As Boolean
    Public Property WindowState As Integer
    Public Property Top As Integer
    Public ReadOnly Property Documents As New WordDocuments

    Public Sub Quit(Optional saveChanges As Object = Nothing)
    End Sub
End Class

Public Class WordDocuments
    Public Function Add() As WordDocument
        Return New WordDocument
    End Function
End Class

Public Class WordDocument
    Public Property Saved As Boolean
    Public ReadOnly Property Content As New WordRange

    Public Sub Activate()
    End Sub

    Public Sub CheckSpelling()
    End Sub

    Public Sub Close()
    End Sub
End Class

Public Class WordRange
    Public Property Text As String = ""

    Public Sub Paste()
        Text = Clipboard.GetText()
    End Sub

    Public Sub Copy()
        Clipboard.SetText(Text)
    End Sub
End Class
