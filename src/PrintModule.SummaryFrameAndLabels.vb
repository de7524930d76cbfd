' Draws a fixed printed form onto a GDI+ print page in two passes. The frame routine rules every
' box and line with Pens.Black. The text routine writes the fixed captions, column headings and
' footer into the cells that grid forms. Both use only ev.Graphics and ignore sender, so either
' can serve as a PrintPage handler or be called from one with the same arguments. Each caption is
' placed a few units right of and below the rule it labels, so moving a line in one routine means
' moving the matching text in the other.
Imports System.Drawing.Printing

Partial Public Module PrintModule

    ''' <summary>
    ''' Rules the whole form in the Graphics object's current page units and keeps no state, so
    ''' calling it twice on one page just redraws the same lines. Each two-point DrawLines call
    ''' draws one straight segment. Most outer edges span x 23 to 793, a width of 770.
    ''' </summary>
    Public Sub NF_SumLtrPage1Frame(sender As Object, ev As PrintPageEventArgs)

        'Outline
        ev.Graphics.DrawRectangle(Pens.Black, 23, 28, 770, 202)
        ' The first box ends at y 230 (28 + 202). This second box runs from 236 to 617 (236 + 381)
        ' and holds the two-half table, leaving a 6-unit gap between them.
        ev.Graphics.DrawRectangle(Pens.Black, 23, 236, 770, 381)
        ' The third box spans x 23 to 351 and y 624 to 743. The horizontal line drawn later at y
        ' 682 stops at 350, one unit inside its right edge.
        ev.Graphics.DrawRectangle(Pens.Black, 23, 624, 328, 119)
        ' These 30 by 20 boxes start 5 units below the third box's top edge and end at x 280 and
        ' 345, both inside its right edge at 351.
        ev.Graphics.DrawRectangle(Pens.Black, 250, 629, 30, 20)
        ev.Graphics.DrawRectangle(Pens.Black, 315, 629, 30, 20)

        '1st Box (Page Filename No, R)
        ev.Graphics.DrawRectangle(Pens.Black, 682, 657, 111, 68)
        ' This small box sits below the 111 by 68 box, which ends at y 725 (657 + 68), and shares
        ' its right edge at x 793 (760 + 33).
        ev.Graphics.DrawRectangle(Pens.Black, 760, 732, 33, 20)

        'Second Box Dates (M, J, S)
        ev.Graphics.DrawRectangle(Pens.Black, 492, 890, 28, 23)
        ' The boxes at y 890 and 927 share the column x 492 to 520 and are 14 units apart
        ' vertically.
        ev.Graphics.DrawRectangle(Pens.Black, 492, 927, 28, 23)
        ' This wide box reaches x 790 and y 1016, so it stays inside the rectangle ruled later
        ' from 472,795 to 793,1030.
        ev.Graphics.DrawRectangle(Pens.Black, 492, 966, 298, 50)

        'Line 1 - Reporting Senior Name
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 65), New Point(793, 65)})

        'Line 1 - SSN
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 95), New Point(793, 95)})

        'Line 3 - Competencies
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 128), New Point(793, 128)})

        'line 4 - Breakout
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 164), New Point(793, 164)})

        'Line 5 - Total
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(225, 186), New Point(793, 186)})

        'Line 6 - Row 1
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 267), New Point(402, 267)})
        ' Each table row is ruled as two segments, 23 to 402 and 412 to 793. That leaves a 10-unit
        ' gutter between the halves, matching the double vertical rule at x 402 and 412.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 267), New Point(793, 267)})

        'Line 7 - Row 2
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 282), New Point(402, 282)})
        ' Row lines start at 267, which closes the heading band that began at 236, and step 15
        ' units from there.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 282), New Point(793, 282)})

        'Line 8 - Row 3
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 297), New Point(402, 297)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 297), New Point(793, 297)})

        'Line 9 - Row 4
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 312), New Point(402, 312)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 312), New Point(793, 312)})

        'Line 10 - Row 5
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 327), New Point(402, 327)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 327), New Point(793, 327)})

        'Line 11 - Row 6
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 342), New Point(402, 342)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 342), New Point(793, 342)})

        'Line 12 - Row 7
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 357), New Point(402, 357)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 357), New Point(793, 357)})

        'Line 13 - Row 8
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 372), New Point(402, 372)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 372), New Point(793, 372)})

        'Line 14 - Row 9
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 387), New Point(402, 387)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 387), New Point(793, 387)})

        'Line 15 - Row 10
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 402), New Point(402, 402)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 402), New Point(793, 402)})

        'Line 16 - Row 11
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 417), New Point(402, 417)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 417), New Point(793, 417)})

        'Line 17 - Row 12
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 433), New Point(402, 433)})
        ' From 417 through 481 the spacing widens to 16 units, then returns to 15 at 496. Since
        ' the box bottom stays fixed at 617, shifting any one row changes the height of the last
        ' row unless every later line moves with it.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 433), New Point(793, 433)})

        'Line 18 - Row 13
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 449), New Point(402, 449)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 449), New Point(793, 449)})

        'Line 19 - Row 14
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 465), New Point(402, 465)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 465), New Point(793, 465)})

        'Line 20 - Row 15
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 481), New Point(402, 481)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 481), New Point(793, 481)})

        'Line 21 - Row 16
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 496), New Point(402, 496)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 496), New Point(793, 496)})

        'Line 22 - Row 17
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 511), New Point(402, 511)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 511), New Point(793, 511)})

        'Line 23 - Row 18
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 526), New Point(402, 526)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 526), New Point(793, 526)})

        'Line 24 - Row 19
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 541), New Point(402, 541)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 541), New Point(793, 541)})

        'Line 25 - Row 20
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 556), New Point(402, 556)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 556), New Point(793, 556)})

        'Line 26 - Row 21
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 571), New Point(402, 571)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 571), New Point(793, 571)})

        'Line 27 - Row 22
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 586), New Point(402, 586)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 586), New Point(793, 586)})

        'Line 28 - Row 23
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 601), New Point(402, 601)})
        ' This is the last row rule; the final row runs on to the box edge at 617. Each half
        ' therefore has 23 rows below the heading band, 46 slots in all.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 601), New Point(793, 601)})

        'Line 29 - CMC
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 682), New Point(350, 682)})

        'Line 30 - SecNav Prom
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(682, 690), New Point(793, 690)})

        'Line 1 - NC/CA
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(472, 795), New Point(793, 795)})

        'Line 1 - NC/CA
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(472, 1030), New Point(793, 1030)})

        'Line 24 Transverse - JOO
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 816), New Point(40, 816)})
        ' The transverse marks are 17-unit ticks, 23 to 40 on the left and 308 to 325 on the
        ' right. Each pairs with a vertical tick drawn further down to form a corner. The ticks at
        ' 816 meet verticals running 816 to 833 (top corners). The ticks at 885 meet verticals
        ' running 868 to 885 (bottom corners). Together they bracket x 23 to 325 by y 816 to 885
        ' without drawing a full box.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(308, 816), New Point(325, 816)})

        'Line 28 Transverse - DOR
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 885), New Point(40, 885)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(308, 885), New Point(325, 885)})

        'Line 29 Transverse - MRO
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 916), New Point(40, 916)})
        ' The same corner pattern brackets y 916 to 988. Top corners at 916 meet verticals down to
        ' 931, which are 15 long rather than 17. Bottom corners at 988 meet verticals rising from
        ' 971.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(308, 916), New Point(325, 916)})

        'Line 49 Transverse - CAREER RECOMMENDATION
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 988), New Point(40, 988)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(308, 988), New Point(325, 988)})

        'Significant Problems Column Mark
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(253, 65), New Point(253, 164)})

        'NC/CA Column Mark
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(502, 28), New Point(502, 164)})

        '"Promotable, Must Promote, Early Promote Not Observed Mark
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(635, 65), New Point(635, 164)})

        ' Dividers at 225, 336, 450, 565 and 680 run from the row line at 164 to the first box's
        ' bottom at 230. They cut x 225 to 793 into five cells 111 to 115 units wide. The text
        ' routine puts one breakout heading in each cell, above the line at 186.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(225, 164), New Point(225, 230)})

        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(336, 164), New Point(336, 230)})

        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(450, 164), New Point(450, 230)})

        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(565, 164), New Point(565, 230)})

        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(680, 164), New Point(680, 230)})

        'Column 1 - Last Name
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(191, 236), New Point(191, 617)})

        'Column 2 - SSN
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(297, 236), New Point(297, 617)})

        'Column 3 - Trait Avg
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(402, 236), New Point(402, 617)})

        'Column 3 - Trait Avg
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 236), New Point(412, 617)})

        'Column 4 - Last Name
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(583, 236), New Point(583, 617)})

        'Column 5 - SSN
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(682, 236), New Point(682, 617)})

        'NC/CA Line
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(472, 795), New Point(472, 1030)})

        'Line to right of NC/CA
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(793, 795), New Point(793, 1030)})

        '24 JOO
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 816), New Point(23, 833)})
        ' The right-hand verticals stand at x 325, where the right horizontal ticks end, so every
        ' corner closes exactly.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(325, 816), New Point(325, 833)})

        '28 DOR
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 868), New Point(23, 885)})
        ' These bottom-corner verticals rise from 868 to meet the horizontal ticks at 885.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(325, 868), New Point(325, 885)})

        '29 MRO
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 916), New Point(23, 931)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(325, 916), New Point(325, 931)})

        '49 Transverse - CAREER RECOMMENDATION
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 971), New Point(23, 988)})
        ' This final pair closes the lower bracket at the same x 23 and 325 edges as the other
        ' three pairs.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(325, 971), New Point(325, 988)})

    End Sub

    ''' <summary>
    ''' Writes the captions, headings and footer over the grid from NF_SumLtrPage1Frame and draws no
    ''' lines itself. Each string is drawn at a point with a default StringFormat, so the point is
    ''' its top-left corner and the text neither wraps nor centres within its cell.
    ''' </summary>
    Public Sub NF_SumLtrPage2Text(sender As Object, ev As PrintPageEventArgs)

        ' Only the title uses UseTNRFont12; every other caption uses UseTNRFont8. The title sits
        ' between the top edge at 28 and the line at 65, left of the vertical at 502. "Filename:"
        ' sits just right of that vertical at 505.
        ev.Graphics.DrawString("FITREP/EVAL SUMMARY LETTER", UseTNRFont12, Brushes.Black, 25.0F, 39.0F, New StringFormat())
        ev.Graphics.DrawString("Filename:", UseTNRFont8, Brushes.Black, 505.0F, 31.0F, New StringFormat())
        ' Numbered captions follow a four-column grid. Their x positions 27, 256, 505 and 638 sit
        ' 3 or 4 units right of the left edge and the verticals at 253, 502 and 635. Their y
        ' positions 68, 99 and 131 sit just below the row lines at 65, 95 and 128.
        ev.Graphics.DrawString("1. Name of Reporting Senior (Blk22)", UseTNRFont8, Brushes.Black, 27.0F, 68.0F, New StringFormat())
        ev.Graphics.DrawString("2. Grade (Blk23)", UseTNRFont8, Brushes.Black, 256.0F, 68.0F, New StringFormat())
        ev.Graphics.DrawString("3. SSN (Blk27)", UseTNRFont8, Brushes.Black, 505.0F, 68.0F, New StringFormat())
        ev.Graphics.DrawString("4. UIC (Blk26)", UseTNRFont8, Brushes.Black, 638.0F, 68.0F, New StringFormat())
        ev.Graphics.DrawString("5. Paygrade (Blk2)", UseTNRFont8, Brushes.Black, 27.0F, 99.0F, New StringFormat())
        ev.Graphics.DrawString("6. Promotion Status (Blk8)", UseTNRFont8, Brushes.Black, 256.0F, 99.0F, New StringFormat())
        ev.Graphics.DrawString("7. Desig (Off Only)", UseTNRFont8, Brushes.Black, 505.0F, 99.0F, New StringFormat())
        ev.Graphics.DrawString("8. Duty Status (Blk5)", UseTNRFont8, Brushes.Black, 638.0F, 99.0F, New StringFormat())
        ' Captions 9 to 12 sit in the last ruled row, 128 to 164, which is bounded below by the
        ' breakout line.
        ev.Graphics.DrawString("9. Billet Subcategory (Blk21)", UseTNRFont8, Brushes.Black, 27.0F, 131.0F, New StringFormat())
        ev.Graphics.DrawString("10. Report Type (Blk17-19)", UseTNRFont8, Brushes.Black, 256.0F, 131.0F, New StringFormat())
        ev.Graphics.DrawString("11. MBR UIC (Enl Only)", UseTNRFont8, Brushes.Black, 505.0F, 131.0F, New StringFormat())
        ev.Graphics.DrawString("12. Rpt End Date (Blk15)", UseTNRFont8, Brushes.Black, 638.0F, 131.0F, New StringFormat())

        'Line 4
        ev.Graphics.DrawString("13. BREAKOUT", UseTNRFont8, Brushes.Black, 27.0F, 167.0F, New StringFormat())
        ' Each breakout heading sits at y 173 inside the 164 to 186 strip, one per cell. For
        ' example, "Progressing" at x 366 lands in the 336 to 450 cell. This routine leaves the
        ' strip from 186 to 230 empty.
        ev.Graphics.DrawString("Significant Problems", UseTNRFont8, Brushes.Black, 232.0F, 173.0F, New StringFormat())
        ev.Graphics.DrawString("Progressing", UseTNRFont8, Brushes.Black, 366.0F, 173.0F, New StringFormat())
        ev.Graphics.DrawString("Promotable", UseTNRFont8, Brushes.Black, 480.0F, 173.0F, New StringFormat())
        ev.Graphics.DrawString("Must Promote", UseTNRFont8, Brushes.Black, 589.0F, 173.0F, New StringFormat())
        ev.Graphics.DrawString("Early Promote", UseTNRFont8, Brushes.Black, 702.0F, 173.0F, New StringFormat())

        'Line 5
        ev.Graphics.DrawString("TOTAL", UseTNRFont8, Brushes.Black, 27.0F, 214.0F, New StringFormat())
        ' Headings at y 249 sit in the band from 236 to 267. The left set at x 46, 213 and 316
        ' falls in columns split at 191 and 297. The right set at 437, 603 and 709 falls in
        ' columns split at 583 and 682. Both halves carry the same three headings.
        ev.Graphics.DrawString("Last Name (ALPHA Order)", UseTNRFont8, Brushes.Black, 46.0F, 249.0F, New StringFormat())
        ev.Graphics.DrawString("SSN (Last 4)", UseTNRFont8, Brushes.Black, 213.0F, 249.0F, New StringFormat())
        ev.Graphics.DrawString("Trait Average", UseTNRFont8, Brushes.Black, 316.0F, 249.0F, New StringFormat())
        ev.Graphics.DrawString("Last Name (ALPHA Order)", UseTNRFont8, Brushes.Black, 437.0F, 249.0F, New StringFormat())
        ev.Graphics.DrawString("SSN (Last 4)", UseTNRFont8, Brushes.Black, 603.0F, 249.0F, New StringFormat())
        ev.Graphics.DrawString("Trait Average", UseTNRFont8, Brushes.Black, 709.0F, 249.0F, New StringFormat())

        'NAVPERS 1610/1 (REV 09-2024)
        ev.Graphics.DrawString("NAVPERS 1610/1 (REV 09-2024)", UseTNRFont8, Brushes.Black, 27.0F, 1028.0F, New StringFormat())
        ' All three footer strings share y 1028, spread across x 27, 339 and 742.
        ev.Graphics.DrawString("CUI When Filled In - Previous Editions are Obsolete", UseTNRFont8, Brushes.Black, 339.0F, 1028.0F, New StringFormat())
        ' Str reserves a leading space for non-negative numbers. With PrintPage 2 and iPrintCnt 5,
        ' the footer reads "Page  2 of  5", with two spaces before each number. Both values are
        ' read at draw time, so they must already hold the current page and the total when this
        ' runs.
        ev.Graphics.DrawString("Page " & Str(PrintPage) & " of " & Str(iPrintCnt), UseTNRFont8, Brushes.Black, 742.0F, 1028.0F, New StringFormat())

    End Sub

End Module
