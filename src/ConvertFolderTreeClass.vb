''' <summary>
''' Pairs an old folder ID with a new one, plus the old parent ID.
''' </summary>
Public Class ConvertFolderTreeClass
    Property OldFolderID As Integer
    Property NewFolderID As Integer
    Property OldParentID As Integer
End Class
