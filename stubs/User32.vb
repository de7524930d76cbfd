' Stand-in for user32.dll SendMessage, which answers 0 under Mono. It answers the two edit-control
' messages the report screens send (EM_GETLINECOUNT, EM_LINEINDEX) from the TextBox itself, its
' lines wrapped by the box's own width as Windows wraps them, whether its tab page was shown or not.
Module User32

    Private Const EM_GETLINECOUNT As Integer = &HBA
    Private Const EM_LINEINDEX As Integer = &HBB

    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal theMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        Dim box As TextBoxBase = TryCast(Control.FromHandle(hWnd), TextBoxBase)
        If box Is Nothing Then Return IntPtr.Zero
        ' Mono wraps a text set before the box had a handle by a default width until the box is
        ' resized or shown: its layout is redone by the box's width first.
        GetType(TextBoxBase).GetMethod("CalculateDocument", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, Nothing)
        Select Case theMsg
            Case EM_GETLINECOUNT
                ' Mono numbers the lines from 1, Windows from 0: counted from the first line's number.
                Return New IntPtr(box.GetLineFromCharIndex(box.TextLength) - box.GetLineFromCharIndex(0) + 1)
            Case EM_LINEINDEX
                Return New IntPtr(box.GetFirstCharIndexFromLine(wParam.ToInt32()))
        End Select
        Return IntPtr.Zero
    End Function

End Module
