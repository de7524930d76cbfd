' Draws the fixed, data-free text of the second page of a fitness report form onto a printer page.
' The text covers the title, identity-block captions, the grading scale, the descriptive anchors
' for blocks 38 and 39, the milestone and comments instructions, the promotion-recommendation
' captions, signature captions and the footer. All work happens in one PrintPage-style handler
' that makes a straight run of Graphics.DrawString calls at hard-coded coordinates. It reads only
' the module-level fonts UseTNRFont12, UseTNRFont8 and UseTNRFont6d5, which must already hold Font
' objects when the page is printed. No record values are read, so every call draws the same page.
Imports System.Drawing.Printing

Partial Public Module PrintModule

#Region "Global Variable Declarations"


    '   Declare print fonts to be used for FITREP/EVAL printing

#End Region

#Region "FITREP DBase Module Variable Declarations"

#End Region

#Region "Nav Fitness Report Print Process"

    ''' <summary>
    ''' The sender/PrintPageEventArgs signature matches PrintPageEventHandler, so this Sub can be
    ''' attached to a PrintDocument's PrintPage event. sender is never read and ev.HasMorePages is
    ''' left untouched. Every position is in ev.Graphics page units; with the printer default
    ''' Display unit these are hundredths of an inch, so y=1040 on the footer lands about 10.4
    ''' inches down. Each New StringFormat is a default format, so the given point is the top-left
    ''' corner of a single unwrapped line.
    ''' </summary>
    Public Sub NF_FitRepPage2Text(sender As Object, ev As PrintPageEventArgs)
        ' The title is the only text drawn in UseTNRFont12. The rest of the page uses UseTNRFont8
        ' for block captions and UseTNRFont6d5 for the dense trait table.
        ev.Graphics.DrawString("FITNESS REPORT & COUNSELING RECORD (W2-O6) (cont 'd)", UseTNRFont12, Brushes.Black, 26, 9, New StringFormat)

        ' Captions for blocks 1 to 4 share y=36 and sit at x 26, 404, 495 and 635. The space
        ' beside them is left for identity values, which this method does not draw.
        ev.Graphics.DrawString("1. Name (Last, First MI Suffix)", UseTNRFont8, Brushes.Black, 26, 36, New StringFormat)
        ev.Graphics.DrawString("2. Rank", UseTNRFont8, Brushes.Black, 404, 36, New StringFormat)
        ev.Graphics.DrawString("3. Desig", UseTNRFont8, Brushes.Black, 495, 36, New StringFormat)
        ev.Graphics.DrawString("4. SSN", UseTNRFont8, Brushes.Black, 635, 36, New StringFormat)

        ev.Graphics.DrawString("PERFORMANCE", UseTNRFont6d5, Brushes.Black, 36, 70, New StringFormat)
        ev.Graphics.DrawString("TRAITS", UseTNRFont6d5, Brushes.Black, 55, 81, New StringFormat)

        ' One-line scale labels put the number at y=69 and the caption at 82. Two-line captions
        ' (2.0 and 4.0) start at 65 and step by 10 to 75 and 85, so both kinds fill the same band.
        ' The asterisk on 1.0 pairs with the "*" note printed in block 41.
        ev.Graphics.DrawString("1.0*", UseTNRFont6d5, Brushes.Black, 203, 69, New StringFormat)
        ev.Graphics.DrawString("Below Standards", UseTNRFont6d5, Brushes.Black, 177, 82, New StringFormat)

        ' For example, "2.0" is at 65, "Pro-" at 75 and "gressing" at 85. The word is split by
        ' hand because DrawString with a point origin never wraps.
        ev.Graphics.DrawString("2.0", UseTNRFont6d5, Brushes.Black, 320, 65, New StringFormat)
        ev.Graphics.DrawString("Pro-", UseTNRFont6d5, Brushes.Black, 317, 75, New StringFormat)
        ev.Graphics.DrawString("gressing", UseTNRFont6d5, Brushes.Black, 310, 85, New StringFormat)

        ev.Graphics.DrawString("3.0", UseTNRFont6d5, Brushes.Black, 435, 69, New StringFormat)
        ev.Graphics.DrawString("Meets Standards", UseTNRFont6d5, Brushes.Black, 409, 82, New StringFormat)

        ev.Graphics.DrawString("4.0", UseTNRFont6d5, Brushes.Black, 563, 65, New StringFormat)
        ev.Graphics.DrawString("Above", UseTNRFont6d5, Brushes.Black, 555, 75, New StringFormat)
        ev.Graphics.DrawString("Standards", UseTNRFont6d5, Brushes.Black, 548, 85, New StringFormat)

        ev.Graphics.DrawString("5.0", UseTNRFont6d5, Brushes.Black, 679, 69, New StringFormat)
        ev.Graphics.DrawString("Greatly Exceeds Standards", UseTNRFont6d5, Brushes.Black, 632, 82, New StringFormat)

        ' The block 38 trait name sits in the left column at x=26, one line every 10 units from
        ' y=103 to 143. All multi-line text is built this way: each line is its own DrawString
        ' with y advanced by 10, so adding or rewording a line means shifting every later y in
        ' that column.
        ev.Graphics.DrawString("38.", UseTNRFont6d5, Brushes.Black, 26, 103, New StringFormat)
        ev.Graphics.DrawString("LEADERSHIP:", UseTNRFont6d5, Brushes.Black, 26, 113, New StringFormat)
        ev.Graphics.DrawString("Organizing, motivating", UseTNRFont6d5, Brushes.Black, 26, 123, New StringFormat)
        ev.Graphics.DrawString("and developing others", UseTNRFont6d5, Brushes.Black, 26, 133, New StringFormat)
        ev.Graphics.DrawString("to accomplish goals", UseTNRFont6d5, Brushes.Black, 26, 143, New StringFormat)

        ' The NOB caption for block 38 sits at y=253, just below the last 5.0 anchor line at 243,
        ' so lengthening the 5.0 text would run into it.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 253, New StringFormat)

        ' In the 1.0 column, a "-" bullet sits at x=128 and its text 4 units to the right at
        ' x=132. Continuation lines reuse x=132 without a bullet. Bullets here fall at y 103, 123,
        ' 143, 163, 183 and 193.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 103, New StringFormat)
        ev.Graphics.DrawString("Neglects growth/development or welfare", UseTNRFont6d5, Brushes.Black, 132, 103, New StringFormat)
        ev.Graphics.DrawString("of subordinates", UseTNRFont6d5, Brushes.Black, 132, 113, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 123, New StringFormat)
        ev.Graphics.DrawString("Fails to organize; creates problems", UseTNRFont6d5, Brushes.Black, 132, 123, New StringFormat)
        ev.Graphics.DrawString("for subordinates", UseTNRFont6d5, Brushes.Black, 132, 133, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 143, New StringFormat)
        ev.Graphics.DrawString("Does not set or achieve goals relevant", UseTNRFont6d5, Brushes.Black, 132, 143, New StringFormat)
        ev.Graphics.DrawString("to command's mission and vision", UseTNRFont6d5, Brushes.Black, 132, 153, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 163, New StringFormat)
        ev.Graphics.DrawString("Lacks ability to cope with or tolerate", UseTNRFont6d5, Brushes.Black, 132, 163, New StringFormat)
        ev.Graphics.DrawString("stress", UseTNRFont6d5, Brushes.Black, 132, 173, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 183, New StringFormat)
        ev.Graphics.DrawString("Inadequate communicator", UseTNRFont6d5, Brushes.Black, 132, 183, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 193, New StringFormat)
        ev.Graphics.DrawString("Tolerates hazards or unsafe practices", UseTNRFont6d5, Brushes.Black, 132, 193, New StringFormat)

        ' The 2.0 column carries bullets only, with no text, at x=305. Its six y values (103, 123,
        ' 143, 163, 173, 183) equal the bullet rows of the 3.0 column below. Moving a 3.0 anchor
        ' therefore means moving the matching dash here and the one at x=545.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 103, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 123, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 143, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 163, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 173, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 183, New StringFormat)

        ' In the 3.0 column, bullets sit at x=355 and text at x=359, the same 4-unit gap as the
        ' 1.0 column.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 103, New StringFormat)
        ev.Graphics.DrawString("Effectively stimulates growth/development in", UseTNRFont6d5, Brushes.Black, 359, 103, New StringFormat)
        ev.Graphics.DrawString("subordinates", UseTNRFont6d5, Brushes.Black, 359, 113, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 123, New StringFormat)
        ev.Graphics.DrawString("Organizes successfully, implementing process", UseTNRFont6d5, Brushes.Black, 359, 123, New StringFormat)
        ev.Graphics.DrawString("improvements and efficiencies", UseTNRFont6d5, Brushes.Black, 359, 133, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 143, New StringFormat)
        ev.Graphics.DrawString("Sets/achieves useful realistic goals that", UseTNRFont6d5, Brushes.Black, 359, 143, New StringFormat)
        ev.Graphics.DrawString("support command's mission", UseTNRFont6d5, Brushes.Black, 359, 153, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 163, New StringFormat)
        ev.Graphics.DrawString("Performs well in stressful situations", UseTNRFont6d5, Brushes.Black, 359, 163, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 173, New StringFormat)
        ev.Graphics.DrawString("Clear, timely communicator", UseTNRFont6d5, Brushes.Black, 359, 173, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 183, New StringFormat)
        ev.Graphics.DrawString("Ensures safety of personnel and", UseTNRFont6d5, Brushes.Black, 359, 183, New StringFormat)
        ev.Graphics.DrawString("equipment", UseTNRFont6d5, Brushes.Black, 359, 193, New StringFormat)

        ' Like the 2.0 column, the 4.0 column prints only bullets, here at x=545, on the same six
        ' rows as the 3.0 column.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 103, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 123, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 143, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 163, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 173, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 183, New StringFormat)

        ' In the 5.0 column, bullets sit at x=594 and text at x=599, a 5-unit gap. With eight
        ' anchors it is the longest column, running down to y=243, the lowest text of block 38.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 103, New StringFormat)
        ev.Graphics.DrawString("Inspiring motivator and trainer,", UseTNRFont6d5, Brushes.Black, 599, 103, New StringFormat)
        ev.Graphics.DrawString("subordinates reach highest level of growth", UseTNRFont6d5, Brushes.Black, 599, 113, New StringFormat)
        ev.Graphics.DrawString("and development", UseTNRFont6d5, Brushes.Black, 599, 123, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 133, New StringFormat)
        ev.Graphics.DrawString("Superb organizer, great foresight,", UseTNRFont6d5, Brushes.Black, 599, 133, New StringFormat)
        ev.Graphics.DrawString("develops process improvements and", UseTNRFont6d5, Brushes.Black, 599, 143, New StringFormat)
        ev.Graphics.DrawString("efficiencies", UseTNRFont6d5, Brushes.Black, 599, 153, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 163, New StringFormat)
        ev.Graphics.DrawString("Leadership achievements dramatically", UseTNRFont6d5, Brushes.Black, 599, 163, New StringFormat)
        ev.Graphics.DrawString("further command's mission and vision", UseTNRFont6d5, Brushes.Black, 599, 173, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 183, New StringFormat)
        ev.Graphics.DrawString("Perseveres through the toughest", UseTNRFont6d5, Brushes.Black, 599, 183, New StringFormat)
        ev.Graphics.DrawString("challenges and inspires others", UseTNRFont6d5, Brushes.Black, 599, 193, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 203, New StringFormat)
        ev.Graphics.DrawString("Exceptional communicator", UseTNRFont6d5, Brushes.Black, 599, 203, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 213, New StringFormat)
        ev.Graphics.DrawString("Makes subordinates safety-conscious;", UseTNRFont6d5, Brushes.Black, 599, 213, New StringFormat)
        ev.Graphics.DrawString("maintains top safety record", UseTNRFont6d5, Brushes.Black, 599, 223, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 233, New StringFormat)
        ev.Graphics.DrawString("Constantly improves the personal", UseTNRFont6d5, Brushes.Black, 599, 233, New StringFormat)
        ev.Graphics.DrawString("and professional lives of others", UseTNRFont6d5, Brushes.Black, 599, 243, New StringFormat)

        ' Block 39 repeats the block 38 grid 170 units lower. The trait name starts at y=273
        ' instead of 103, and the NOB caption sits at 383 instead of 253.
        ev.Graphics.DrawString("39.", UseTNRFont6d5, Brushes.Black, 26, 273, New StringFormat)
        ev.Graphics.DrawString("TACTICAL", UseTNRFont6d5, Brushes.Black, 26, 283, New StringFormat)
        ev.Graphics.DrawString("PERFORMANCE:", UseTNRFont6d5, Brushes.Black, 26, 293, New StringFormat)
        ev.Graphics.DrawString("(Warfare qualified", UseTNRFont6d5, Brushes.Black, 26, 303, New StringFormat)
        ev.Graphics.DrawString("officers only)", UseTNRFont6d5, Brushes.Black, 26, 313, New StringFormat)
        ev.Graphics.DrawString("Basic and tactical", UseTNRFont6d5, Brushes.Black, 26, 323, New StringFormat)
        ev.Graphics.DrawString("employment of weapons", UseTNRFont6d5, Brushes.Black, 26, 333, New StringFormat)
        ev.Graphics.DrawString("systems", UseTNRFont6d5, Brushes.Black, 26, 343, New StringFormat)

        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 383, New StringFormat)

        ' Bullets in the block 39 1.0 column fall at y 273, 293 and 333, and text lines again
        ' advance by 10.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 273, New StringFormat)
        ev.Graphics.DrawString("Has difficulty attaining qualification", UseTNRFont6d5, Brushes.Black, 132, 273, New StringFormat)
        ev.Graphics.DrawString("expected of the rank and experience", UseTNRFont6d5, Brushes.Black, 132, 283, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 293, New StringFormat)
        ev.Graphics.DrawString("Has difficulty in ship(s), aircraft", UseTNRFont6d5, Brushes.Black, 132, 293, New StringFormat)
        ev.Graphics.DrawString("or weapons systems employment", UseTNRFont6d5, Brushes.Black, 132, 303, New StringFormat)
        ev.Graphics.DrawString("Below others in knowledge and", UseTNRFont6d5, Brushes.Black, 132, 313, New StringFormat)
        ev.Graphics.DrawString("employment", UseTNRFont6d5, Brushes.Black, 132, 323, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 333, New StringFormat)
        ev.Graphics.DrawString("Warfare skills in specialty are", UseTNRFont6d5, Brushes.Black, 132, 333, New StringFormat)
        ev.Graphics.DrawString("below standards compared to", UseTNRFont6d5, Brushes.Black, 132, 343, New StringFormat)
        ev.Graphics.DrawString("others of same rank and", UseTNRFont6d5, Brushes.Black, 132, 353, New StringFormat)
        ev.Graphics.DrawString("experience", UseTNRFont6d5, Brushes.Black, 132, 363, New StringFormat)

        ' For block 39, the dash-only 2.0 and 4.0 columns use y 273, 293 and 333, the same bullet
        ' rows as the 1.0 and 5.0 columns of this block.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 273, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 293, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 333, New StringFormat)

        ' In the block 39 3.0 column, text is drawn one unit below its bullet, for example a
        ' bullet at 273 with text at 274. The bullets here fall at 273, 293 and 323.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 273, New StringFormat)
        ev.Graphics.DrawString("Attains qualifications as required", UseTNRFont6d5, Brushes.Black, 359, 274, New StringFormat)
        ev.Graphics.DrawString("and expected", UseTNRFont6d5, Brushes.Black, 359, 284, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 293, New StringFormat)
        ev.Graphics.DrawString("Capably employs ship(s), aircraft, or", UseTNRFont6d5, Brushes.Black, 359, 294, New StringFormat)
        ev.Graphics.DrawString("weapons systems. Equal to others in", UseTNRFont6d5, Brushes.Black, 359, 304, New StringFormat)
        ev.Graphics.DrawString("warfare knowledge and employment", UseTNRFont6d5, Brushes.Black, 359, 314, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 323, New StringFormat)
        ev.Graphics.DrawString("Warfare skills in specialty equal to", UseTNRFont6d5, Brushes.Black, 359, 324, New StringFormat)
        ev.Graphics.DrawString("others of same rank and experience", UseTNRFont6d5, Brushes.Black, 359, 334, New StringFormat)

        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 273, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 293, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 333, New StringFormat)

        ' The block 39 5.0 column ends at y=353, still above the NOB caption at 383.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 273, New StringFormat)
        ev.Graphics.DrawString("Fully qualified at appropriate level", UseTNRFont6d5, Brushes.Black, 599, 273, New StringFormat)
        ev.Graphics.DrawString("for rank and experience", UseTNRFont6d5, Brushes.Black, 599, 283, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 293, New StringFormat)
        ev.Graphics.DrawString("Innovatively employs ship(s),", UseTNRFont6d5, Brushes.Black, 599, 293, New StringFormat)
        ev.Graphics.DrawString("aircraft, or weapons systems. Well", UseTNRFont6d5, Brushes.Black, 599, 303, New StringFormat)
        ev.Graphics.DrawString("above others in warfare knowledge", UseTNRFont6d5, Brushes.Black, 599, 313, New StringFormat)
        ev.Graphics.DrawString("and employment", UseTNRFont6d5, Brushes.Black, 599, 323, New StringFormat)
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 333, New StringFormat)
        ev.Graphics.DrawString("Warfare skills in specialty exceed", UseTNRFont6d5, Brushes.Black, 599, 333, New StringFormat)
        ev.Graphics.DrawString("others of same rank and", UseTNRFont6d5, Brushes.Black, 599, 343, New StringFormat)
        ev.Graphics.DrawString("experience", UseTNRFont6d5, Brushes.Black, 599, 353, New StringFormat)

        ' Block 40 switches to UseTNRFont8, with lines at y 403, 413 and 424. Only the
        ' instructions are drawn; this method prints no recommendation text.
        ev.Graphics.DrawString("40. I recommend screening this individual for next career milestone(s) as follows: (maximum of two)", UseTNRFont8, Brushes.Black, 26, 403, New StringFormat)
        ev.Graphics.DrawString("Recommendations may be for competitive schools or duty assignments such as:", UseTNRFont8, Brushes.Black, 26, 413, New StringFormat)
        ev.Graphics.DrawString("SCP, Dept Head, XO, OIC, CO, Major Command, War College, PG School", UseTNRFont8, Brushes.Black, 26, 424, New StringFormat)

        ' The block 41 heading and rules are at y 453 and 463 in the small font. Nothing else is
        ' drawn until y=789, so the band in between stays empty on the page.
        ev.Graphics.DrawString("41. COMMENTS ON  PERFORMANCE: * All 1.0 marks, three 2.0 marks, and 2.0 marks in Block 34 must be specifically substantiated in comments. Comments must be verifiable.", UseTNRFont6d5, Brushes.Black, 26, 453, New StringFormat)
        ev.Graphics.DrawString("Font must be 10 or 12 pitch (10 or 12 point) only. Use upper and lower case", UseTNRFont6d5, Brushes.Black, 26, 463, New StringFormat)

        ' Two-line promotion captions use y 789 and 803, and one-line captions use 796, the
        ' midpoint ((789+803)/2), so every caption centres on the same band. From left to right,
        ' the x positions are 29/42, 134, 192, 261, 332, 409 and 479.
        ev.Graphics.DrawString("Promotion", UseTNRFont8, Brushes.Black, 42, 789, New StringFormat)
        ev.Graphics.DrawString("Recommendation", UseTNRFont8, Brushes.Black, 29, 803, New StringFormat)

        ev.Graphics.DrawString("NOB", UseTNRFont8, Brushes.Black, 134, 796, New StringFormat)

        ev.Graphics.DrawString("Significant", UseTNRFont8, Brushes.Black, 192, 789, New StringFormat)
        ev.Graphics.DrawString("Problems", UseTNRFont8, Brushes.Black, 195, 803, New StringFormat)

        ev.Graphics.DrawString("Progressing", UseTNRFont8, Brushes.Black, 261, 796, New StringFormat)

        ev.Graphics.DrawString("Promotable", UseTNRFont8, Brushes.Black, 332, 796, New StringFormat)

        ev.Graphics.DrawString("Must", UseTNRFont8, Brushes.Black, 414, 789, New StringFormat)
        ev.Graphics.DrawString("Promote", UseTNRFont8, Brushes.Black, 409, 803, New StringFormat)

        ev.Graphics.DrawString("Early", UseTNRFont8, Brushes.Black, 482, 789, New StringFormat)
        ev.Graphics.DrawString("Promote", UseTNRFont8, Brushes.Black, 479, 803, New StringFormat)

        ' Blocks 42 and 43 are labelled at x=26. The 10-unit step from "42." to "INDIVIDUAL"
        ' repeats for "43." and "SUMMARY" at 855 and 865.
        ev.Graphics.DrawString("42.", UseTNRFont8, Brushes.Black, 26, 823, New StringFormat)
        ev.Graphics.DrawString("INDIVIDUAL", UseTNRFont8, Brushes.Black, 26, 833, New StringFormat)

        ev.Graphics.DrawString("43.", UseTNRFont8, Brushes.Black, 26, 855, New StringFormat)
        ev.Graphics.DrawString("SUMMARY", UseTNRFont8, Brushes.Black, 26, 865, New StringFormat)

        ' The block 44 caption shares y=789 with the first promotion captions but starts at x=538,
        ' to the right of the last one at 479.
        ev.Graphics.DrawString("44. Reporting Senior Address", UseTNRFont8, Brushes.Black, 538, 789, New StringFormat)

        ' Blocks 45 and 46 both start at y=891, at x 26 and 398, which splits the signature row in
        ' two. The block 45 Date caption sits below it at x 285, y 926.
        ev.Graphics.DrawString("45. Signature of Reporting Senior", UseTNRFont8, Brushes.Black, 26, 891, New StringFormat)

        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 285, 926, New StringFormat)

        ' The doubled quotation marks are Visual Basic's escape for a literal quote character. The
        ' printed quotation opens here and closes at the end of the next line.
        ev.Graphics.DrawString("46. Signature of Individual evaluated. ""I have seen this report, been apprised of my", UseTNRFont8, Brushes.Black, 398, 891, New StringFormat)
        ev.Graphics.DrawString("performance, and understand my right to submit a statement.""", UseTNRFont8, Brushes.Black, 398, 901, New StringFormat)
        ' The two statement options share y=916, at x 398 and 582.
        ev.Graphics.DrawString("I intend to submit a statement.", UseTNRFont8, Brushes.Black, 398, 916, New StringFormat)
        ev.Graphics.DrawString("I do not intend to submit a statement.", UseTNRFont8, Brushes.Black, 582, 916, New StringFormat)

        ' These are captions only; the trait and summary group averages are neither computed nor
        ' printed here.
        ev.Graphics.DrawString("Member Trait Average:", UseTNRFont8, Brushes.Black, 26, 953, New StringFormat)

        ev.Graphics.DrawString("Summary Group Average:", UseTNRFont8, Brushes.Black, 200, 953, New StringFormat)

        ' Block 47 sits at y=971. The two Date captions at x=647 are placed at 948 and 1016, one
        ' above it and one below.
        ev.Graphics.DrawString("47. Typed name, grade, command, UIC, and signature of Regular Reporting Senior on Concurrent Report", UseTNRFont8, Brushes.Black, 26, 971, New StringFormat)
        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 647, 948, New StringFormat)
        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 647, 1016, New StringFormat)

        ' The footer line at y=1040 is the lowest text on the page, about 10.4 inches down in
        ' hundredths of an inch. The page must leave room that far down for it to print.
        ev.Graphics.DrawString("NAVPERS 1610/2 (REV 05-2025)", UseTNRFont8, Brushes.Black, 27, 1040, New StringFormat)
        ev.Graphics.DrawString("CUI When Filled In - Previous Editions are Obsolete", UseTNRFont8, Brushes.Black, 339, 1040, New StringFormat)

    End Sub
#End Region

End Module
