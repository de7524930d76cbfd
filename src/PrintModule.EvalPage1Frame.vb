' Draws the fixed ruled frame of a printed form page: an outer border, horizontal rules that split
' it into bands, vertical dividers inside some bands, and small boxes at set positions. Every
' shape is drawn in black at hard-coded coordinates onto the Graphics passed by the print event,
' in that Graphics object's current units. No text is drawn, nothing is read from the sender, and
' HasMorePages is left untouched.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Module PrintModule
    ''' <summary>
    ''' The signature matches PrintPageEventHandler, so the method can be attached to a
    ''' PrintDocument's PrintPage event.
    ''' </summary>
    Public Sub NF_EvalPage1Frame(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
		With ev.Graphics
			' The outer border is built from four separate two-point lines rather than one
			' rectangle; corners (24,31) and (785,1035) give a frame 761 wide and 1004 tall.
			.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(24, 1035)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 1035), New Point(785, 1035)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(785, 31)})
			.DrawLines(Pens.Black, New Point() {New Point(785, 31), New Point(785, 1035)})
			
			' Each rule runs the full frame width from x 24 to 785. The bands fall between
			' consecutive rules, so the top band spans y 31 to 63 and is 32 units tall.
			.DrawLines(Pens.Black, New Point() {New Point(24, 63), New Point(785, 63)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 96), New Point(785, 96)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 131), New Point(785, 131)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 164), New Point(785, 164)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 199), New Point(785, 199)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 265), New Point(785, 265)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 351), New Point(785, 351)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 382), New Point(785, 382)})
			' This rule lies 2 units below the one at 382, so the pair prints as a double line.
			.DrawLines(Pens.Black, New Point() {New Point(24, 384), New Point(785, 384)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 417), New Point(785, 417)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 450), New Point(785, 450)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 568), New Point(785, 568)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 684), New Point(785, 684)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 802), New Point(785, 802)})
			.DrawLines(Pens.Black, New Point() {New Point(24, 919), New Point(785, 919)})

			' These three dividers at x 402, 493 and 633 split the top band (31–63) into four
			' cells.
			.DrawLines(Pens.Black, New Point() {New Point(402, 31), New Point(402, 63)})
			.DrawLines(Pens.Black, New Point() {New Point(493, 31), New Point(493, 63)})
			.DrawLines(Pens.Black, New Point() {New Point(633, 31), New Point(633, 63)})

			.DrawLines(Pens.Black, New Point() {New Point(231, 63), New Point(231, 96)})
			.DrawLines(Pens.Black, New Point() {New Point(302, 63), New Point(302, 96)})
			.DrawLines(Pens.Black, New Point() {New Point(574, 63), New Point(574, 96)})
            .DrawLines(Pens.Black, New Point() {New Point(684, 63), New Point(684, 96)})

            ' This single divider spans two bands, 96 to 164, crossing the rule at y 131.
            .DrawLines(Pens.Black, New Point() {New Point(495, 96), New Point(495, 164)})

            .DrawLines(Pens.Black, New Point() {New Point(128, 131), New Point(128, 164)})
            ' This divider likewise spans two bands, 131 to 199.
            .DrawLines(Pens.Black, New Point() {New Point(633, 131), New Point(633, 199)})

            .DrawLines(Pens.Black, New Point() {New Point(233, 164), New Point(233, 199)})
            .DrawLines(Pens.Black, New Point() {New Point(303, 164), New Point(303, 199)})
            .DrawLines(Pens.Black, New Point() {New Point(374, 164), New Point(374, 199)})
            .DrawLines(Pens.Black, New Point() {New Point(557, 164), New Point(557, 199)})

            .DrawLines(Pens.Black, New Point() {New Point(273, 351), New Point(273, 382)})
            .DrawLines(Pens.Black, New Point() {New Point(382, 351), New Point(382, 382)})
            .DrawLines(Pens.Black, New Point() {New Point(573, 351), New Point(573, 382)})

            ' These five dividers run from y 417 down to the bottom border at 1035, forming six
            ' columns through every lower band. The box x positions below depend on them.
            .DrawLines(Pens.Black, New Point() {New Point(125, 417), New Point(125, 1035)})
            .DrawLines(Pens.Black, New Point() {New Point(304, 417), New Point(304, 1035)})
            .DrawLines(Pens.Black, New Point() {New Point(354, 417), New Point(354, 1035)})
            .DrawLines(Pens.Black, New Point() {New Point(544, 417), New Point(544, 1035)})
            .DrawLines(Pens.Black, New Point() {New Point(594, 417), New Point(594, 1035)})

            ' Each small box is 20 by 17. The box at (42,76) covers y 76–93, which sits inside the
            ' 63–96 band.
            .DrawRectangle(Pens.Black, 42, 76, 20, 17)
            .DrawRectangle(Pens.Black, 83, 76, 20, 17)
            .DrawRectangle(Pens.Black, 123, 76, 20, 17)
            .DrawRectangle(Pens.Black, 162, 76, 20, 17)

            .DrawRectangle(Pens.Black, 102, 109, 20, 17)
            .DrawRectangle(Pens.Black, 213, 109, 20, 17)
            .DrawRectangle(Pens.Black, 344, 109, 20, 17)
            .DrawRectangle(Pens.Black, 453, 109, 20, 17)

            .DrawRectangle(Pens.Black, 102, 143, 20, 17)
            .DrawRectangle(Pens.Black, 213, 143, 20, 17)
            .DrawRectangle(Pens.Black, 344, 143, 20, 17)

            ' This wider box, 161 wide, sits in the band from 265 to 351.
            .DrawRectangle(Pens.Black, 35, 280, 161, 17)

            ' Each lower band gets six boxes placed just left of a column edge. For example,
            ' 102+20=122 against the divider at 125, 281+20=301 against 304, and 762+20=782
            ' against the border at 785. The row's bottom edge is 546+17=563, 5 above the rule at
            ' 568.
            .DrawRectangle(Pens.Black, 102, 546, 20, 17)
            .DrawRectangle(Pens.Black, 281, 546, 20, 17)
            .DrawRectangle(Pens.Black, 331, 546, 20, 17)
            .DrawRectangle(Pens.Black, 520, 546, 20, 17)
            .DrawRectangle(Pens.Black, 571, 546, 20, 17)
            .DrawRectangle(Pens.Black, 762, 546, 20, 17)

            .DrawRectangle(Pens.Black, 102, 662, 20, 17)
            .DrawRectangle(Pens.Black, 281, 662, 20, 17)
            .DrawRectangle(Pens.Black, 331, 662, 20, 17)
            .DrawRectangle(Pens.Black, 520, 662, 20, 17)
            .DrawRectangle(Pens.Black, 571, 662, 20, 17)
            .DrawRectangle(Pens.Black, 762, 662, 20, 17)

            .DrawRectangle(Pens.Black, 102, 780, 20, 17)
            .DrawRectangle(Pens.Black, 281, 780, 20, 17)
            .DrawRectangle(Pens.Black, 331, 780, 20, 17)
            .DrawRectangle(Pens.Black, 520, 780, 20, 17)
            .DrawRectangle(Pens.Black, 571, 780, 20, 17)
            .DrawRectangle(Pens.Black, 762, 780, 20, 17)

            .DrawRectangle(Pens.Black, 102, 897, 20, 17)
            .DrawRectangle(Pens.Black, 281, 897, 20, 17)
            .DrawRectangle(Pens.Black, 331, 897, 20, 17)
            .DrawRectangle(Pens.Black, 520, 897, 20, 17)
            .DrawRectangle(Pens.Black, 571, 897, 20, 17)
            .DrawRectangle(Pens.Black, 762, 897, 20, 17)

            ' The last row ends at 1013+17=1030, 5 above the bottom border at 1035, so moving that
            ' border requires moving this row too.
            .DrawRectangle(Pens.Black, 102, 1013, 20, 17)
            .DrawRectangle(Pens.Black, 281, 1013, 20, 17)
            .DrawRectangle(Pens.Black, 331, 1013, 20, 17)
            .DrawRectangle(Pens.Black, 520, 1013, 20, 17)
            .DrawRectangle(Pens.Black, 571, 1013, 20, 17)
            .DrawRectangle(Pens.Black, 762, 1013, 20, 17)

        End With
    End Sub
End Module
