Partial Public Module PrintModule

    ''' <summary>
    ''' Draws the fixed ruling of the second Chief page: an outer border, header dividers, four
    ''' horizontal trait rules with their column lines and small value boxes, and the boxes and
    ''' rules of the summary and signature areas below. It draws only lines and rectangles, no text.
    ''' The coordinates line up with the text positions used by NF_ChiefPage2Data, so moving a line
    ''' or box here needs the matching text moved there.
    ''' </summary>
    Public Sub NF_ChiefPage2Frame(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ' Only entries 4 to 7 are used. They must equal the band tops 97, 251, 405 and 559 that
        ' NF_ChiefPage2Data keeps in its own array.
        Dim ycoord(7) As Integer


        ' The four lines form the page border, from (24, 31) to (785, 1035).
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(24, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 1035), New Point(785, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(785, 31)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(785, 31), New Point(785, 1035)})

        ycoord(0) = 0
        ycoord(1) = 0
        ycoord(2) = 0
        ycoord(3) = 0
        ' 0 + 68 + 29 = 97. Each later rule is 29 + 125 = 154 below the one before.
        ycoord(4) = ycoord(3) + 68 + 29
        ycoord(5) = ycoord(4) + 29 + 125
        ycoord(6) = ycoord(5) + 29 + 125
        ycoord(7) = ycoord(6) + 29 + 125

        ' Closes the header row, where name, rate, designator and SSN print at y 46.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 63), New Point(785, 63)})
        'Verbal Field
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, ycoord(4)), New Point(785, ycoord(4))})
        'Value of Help
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, ycoord(5)), New Point(785, ycoord(5))})
        'Probablility of Advancy
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(50, ycoord(6)), New Point(785, ycoord(6))})
        'Performance Trait
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, ycoord(7)), New Point(785, ycoord(7))})
        ' A second rule 12 units below the last band, at y 571.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, ycoord(7) + 12), New Point(785, ycoord(7) + 12)})
        ' The top edge of a trait value box, 25 units above the next band. The data page prints
        ' the value inside this box, at x 308, 20 units above that band.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24 + 281, ycoord(5) - 25), New Point(24 + 281 + 35, ycoord(5) - 25)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24 + 281, ycoord(6) - 25), New Point(24 + 281 + 35, ycoord(6) - 25)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24 + 281, ycoord(7) - 25), New Point(24 + 281 + 35, ycoord(7) - 25)})

        'Middle Lines for OPERATIONAL
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 715), New Point(785, 715)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 745), New Point(785, 745)})
        ' This rule is split at 277 and 404 so that it does not cross the 761 to 791 box where the
        ' trait average prints at (313, 771).
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 770), New Point(277, 770)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(404, 770), New Point(785, 770)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 795), New Point(785, 795)})

        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 840), New Point(785, 840)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 885), New Point(785, 885)})

        'ORAL EXAM
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 945), New Point(499, 945)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 1000), New Point(499, 1000)})

        'Top Vertical Lines
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(402, 31), New Point(402, 63)})
        ' These dividers sit just left of the rate, designator and SSN text, at x 407, 498 and
        ' 637.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(493, 31), New Point(493, 63)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(633, 31), New Point(633, 63)})

        'Verbal Vertical Lines
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(50, ycoord(4)), New Point(50, ycoord(7))}) 'Edge of left box containing Name
        ' The 175 and 340 columns start at 97 - 34 = 63, on the header rule. They bound the grade
        ' text at x 176 and the comment lines at x 341.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(175, ycoord(4) - 34), New Point(175, ycoord(7))})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(340, ycoord(4) - 34), New Point(340, ycoord(7))})
        ' These verticals close the left side of each value box. The 340 column forms the right
        ' side.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24 + 281, ycoord(5) - 25), New Point(24 + 281, ycoord(5))})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24 + 281, ycoord(6) - 25), New Point(24 + 281, ycoord(6))})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24 + 281, ycoord(7) - 25), New Point(24 + 281, ycoord(7))})

        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(277, 715), New Point(277, 795)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(404, 745), New Point(404, 795)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(531, 715), New Point(531, 840)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(231, 840), New Point(231, 885)})

        'Oral Exam Verticals
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(499, 885), New Point(499, 1035)})

        'Rectangle overlay for TAKEN #
        ev.Graphics.DrawRectangle(Pens.Black, 109, 748, 165, 20)
        ' Each box starts 3 units left and above its printed value, e.g. the summary rank at (135,
        ' 773) sits in the box at (132, 773).
        ev.Graphics.DrawRectangle(Pens.Black, 132, 773, 40, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 227, 773, 40, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 310, 761, 50, 30)
        ev.Graphics.DrawRectangle(Pens.Black, 487, 748, 40, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 487, 773, 40, 17)

        'Higher Rectangles
        ev.Graphics.DrawRectangle(Pens.Black, 178, 815, 40, 20)
        ' These frame the five summary counts that print at y 815.
        ev.Graphics.DrawRectangle(Pens.Black, 258, 815, 40, 20)
        ev.Graphics.DrawRectangle(Pens.Black, 328, 815, 40, 20)
        ev.Graphics.DrawRectangle(Pens.Black, 400, 815, 40, 20)
        ev.Graphics.DrawRectangle(Pens.Black, 474, 815, 40, 20)

        'Day Month YEAR Rectangle
        'Rank
        ev.Graphics.DrawRectangle(Pens.Black, 325, 858, 20, 17)
        ' The statement yes and no boxes, where X is drawn at (328, 858) and (438, 858).
        ev.Graphics.DrawRectangle(Pens.Black, 435, 858, 20, 17)
        'Date Exam taken
        ev.Graphics.DrawRectangle(Pens.Black, 465, 843, 200, 38)
        'Studied
        ev.Graphics.DrawRectangle(Pens.Black, 700, 858, 80, 25)
        'RANK ELIGIBLE
        ev.Graphics.DrawRectangle(Pens.Black, 400, 917, 95, 25)
        'Recommendation for advanceancement Board Action
        ev.Graphics.DrawRectangle(Pens.Black, 400, 1005, 95, 25)


    End Sub

End Module
