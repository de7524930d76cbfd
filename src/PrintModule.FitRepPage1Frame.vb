''' <summary>
''' Draws the fixed ruled frame of one printed page in black with a thin pen: an outer border,
''' horizontal rules across the full width, vertical dividers that each cover only certain bands,
''' and empty boxes placed inside those cells. The single routine has the PrintPage handler
''' signature, so it can be attached to a PrintDocument, and it draws only onto ev.Graphics with no
''' shared state. Every coordinate is hardcoded in the units of ev.Graphics, so the layout moves
''' with its page unit and transform.
''' </summary>
Public Module PrintModule
    ''' <summary>
    ''' Each call draws the identical frame and ignores sender; ev.HasMorePages is never set, so it
    ''' keeps its default False and a print run using only this handler ends after one page.
    ''' </summary>
    Public Sub NF_FitRepPage1Frame(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' These four segments form the border from (24,31) to (785,1035), a box 761 wide and 1004
        ' tall; every later rule starts and ends on these edges so it joins the border cleanly.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(24, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 1035), New Point(785, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(785, 31)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(785, 31), New Point(785, 1035)})
        'Lines
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 63), New Point(785, 63)})
        ' Row heights are mostly 32 to 35 units, with taller bands such as 199 to 265, 265 to 351
        ' and the lower rows of about 117 units each.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 96), New Point(785, 96)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 131), New Point(785, 131)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 164), New Point(785, 164)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 199), New Point(785, 199)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 265), New Point(785, 265)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 351), New Point(785, 351)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 382), New Point(785, 382)})
        ' Sitting only 2 units below the rule at 382, this line prints as a double rule.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 384), New Point(785, 384)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 417), New Point(785, 417)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 450), New Point(785, 450)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 568), New Point(785, 568)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 684), New Point(785, 684)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 802), New Point(785, 802)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 919), New Point(785, 919)})
        ' Vertical dividers span only one band each; these at x 402, 493 and 633 split the top
        ' band from 31 to 63 into four cells.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(402, 31), New Point(402, 63)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(493, 31), New Point(493, 63)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(633, 31), New Point(633, 63)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(231, 63), New Point(231, 96)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(302, 63), New Point(302, 96)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(574, 63), New Point(574, 96)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(684, 63), New Point(684, 96)})
        ' This divider runs through two bands, 96 to 164, and the one at 633 below it spans 131 to
        ' 199.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(495, 96), New Point(495, 164)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(128, 131), New Point(128, 164)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(633, 131), New Point(633, 199)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(233, 164), New Point(233, 199)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(303, 164), New Point(303, 199)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(374, 164), New Point(374, 199)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(557, 164), New Point(557, 199)})
        ' These three dividers split only the single band from 351 to 382.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(273, 351), New Point(273, 382)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(382, 351), New Point(382, 382)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(573, 351), New Point(573, 382)})
        ' These five dividers run from 417 down to the bottom border, splitting every lower row
        ' into six columns.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(125, 417), New Point(125, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(304, 417), New Point(304, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(354, 417), New Point(354, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(544, 417), New Point(544, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(594, 417), New Point(594, 1035)})
        'Check Boxes
        ev.Graphics.DrawRectangle(Pens.Black, 42, 76, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 83, 76, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 123, 76, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 162, 76, 20, 17)

        ' Boxes at y 109 end at 126, inside the band 96 to 131; the row at 143 ends at 160, inside
        ' 131 to 164.
        ev.Graphics.DrawRectangle(Pens.Black, 102, 109, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 213, 109, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 344, 109, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 453, 109, 20, 17)

        ev.Graphics.DrawRectangle(Pens.Black, 102, 143, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 213, 143, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 344, 143, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 453, 143, 20, 17)

        ' This wider 161 by 17 box lies inside the band from 265 to 351.
        ev.Graphics.DrawRectangle(Pens.Black, 35, 280, 161, 17)

        ' Each lower row puts its boxes 22 units above its bottom rule, here 568 minus 22 gives
        ' 546, and each box ends 3 or 4 units left of the divider on its right: 102 plus 20 is 122
        ' before 125, and 762 plus 20 is 782 before the border at 785.
        ev.Graphics.DrawRectangle(Pens.Black, 102, 546, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 546, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 546, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 520, 546, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 546, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 546, 20, 17)

        ev.Graphics.DrawRectangle(Pens.Black, 102, 662, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 662, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 662, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 520, 662, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 662, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 662, 20, 17)

        ev.Graphics.DrawRectangle(Pens.Black, 102, 780, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 780, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 780, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 520, 780, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 780, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 780, 20, 17)

        ev.Graphics.DrawRectangle(Pens.Black, 102, 897, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 897, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 897, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 520, 897, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 897, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 897, 20, 17)


        ' This last row follows the same rule against the bottom border: 1035 minus 22 gives 1013,
        ' so the boxes end 5 units above it.
        ev.Graphics.DrawRectangle(Pens.Black, 102, 1013, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 1013, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 1013, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 520, 1013, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 1013, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 1013, 20, 17)


    End Sub
End Module
