' Stand-in for the printer's drawing units. Under Mono a printer Graphics draws lines and rectangles
' in hundredths of an inch, as the print code expects, but text as if one unit were one point
' (1/72 inch), with fonts 4/3 too large, so text lands off the form and past the page edge (the
' same when printing to a file; print preview, which the program does not use, draws right).
' Added as a PrintPage handler ahead of each of the program's own, it sets every page in points
' scaled to hundredths of an inch, where text and lines agree. Mono keeps one Graphics for the
' whole job, so the transform is set outright on each page and never piles up.
Module PrintScale

    Public Sub Hundredths(sender As Object, ev As Printing.PrintPageEventArgs)
        ev.Graphics.PageUnit = GraphicsUnit.Point
        ev.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
    End Sub

End Module
