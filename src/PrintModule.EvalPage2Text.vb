' Draws the fixed printed wording of a continuation page of an evaluation report onto one print
' page. It covers the page title, the identification header, the two trait blocks with their
' five-level scale, and the recommendation, promotion, retention and signature labels. Every call
' is a DrawString of a literal string at an absolute position, so the output does not depend on
' any record data. The font members UseTNRFont12, UseTNRFont8, UseTNRFont6d5 and UseTNRFont6 come
' from elsewhere in PrintModule and must already hold Font objects when the page prints, because
' DrawString throws on a null font.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Module PrintModule

    ''' <summary>
    ''' Its signature matches PrintPageEventHandler, so it can be attached to a PrintDocument's
    ''' PrintPage event; sender is not read. Positions are in the page units of ev.Graphics, by
    ''' default hundredths of an inch when printing, and each position is the top-left corner of the
    ''' text because a default StringFormat is passed. The point overload does no wrapping, so every
    ''' long label is split by hand into strings drawn 10 units apart. The handler never sets
    ''' ev.HasMorePages, so it ends the job after this page unless other code sets that flag.
    ''' </summary>
    Public Sub NF_EvalPage2Text(sender As Object, ev As System.Drawing.Printing.PrintPageEventArgs)


        ' The title sits at the very top (y=9), above the identification header that starts at
        ' y=36.
        ev.Graphics.DrawString("EVALUATION REPORT & COUNSELING RECORD (E1-E6) (cont'd)", UseTNRFont12, Brushes.Black, 38, 9, New StringFormat())

        ' These four header captions share y=36, and their x values (26, 404, 495, 635) mark the
        ' left edges of the name, rate, designator and SSN fields; moving one caption without its
        ' field would misalign the header.
        ev.Graphics.DrawString("1. Name (Last, First MI Suffix)", UseTNRFont8, Brushes.Black, 26, 36, New StringFormat())
        ev.Graphics.DrawString("2. Rate/Rating", UseTNRFont8, Brushes.Black, 404, 36, New StringFormat())
        ev.Graphics.DrawString("3. Desig", UseTNRFont8, Brushes.Black, 495, 36, New StringFormat())
        ev.Graphics.DrawString("4. SSN", UseTNRFont8, Brushes.Black, 635, 36, New StringFormat())

        'block35
        ev.Graphics.DrawString("PERFORMANCE", UseTNRFont6d5, Brushes.Black, 36, 70, New StringFormat())
        ' "TRAITS" is drawn one line under "PERFORMANCE" and indented to x=55, so together they
        ' label the left-hand column of the scale header.
        ev.Graphics.DrawString("TRAITS", UseTNRFont6d5, Brushes.Black, 55, 81, New StringFormat())
        ' The scale header is laid out so that headings of different heights share a middle.
        ' Single-word descriptions use two rows (69 and 82, mid-point about 75.5), and the 2.0 and
        ' 4.0 headings use three rows (65, 75, 85, mid-point 75). The asterisk on "1.0*" matches
        ' the asterisked rule printed in block 43.
        ev.Graphics.DrawString("1.0*", UseTNRFont6d5, Brushes.Black, 203, 69, New StringFormat())
        ev.Graphics.DrawString("Below Standards", UseTNRFont6d5, Brushes.Black, 177, 82, New StringFormat())
        ' The 2.0 description is hyphenated into "Pro-" and "gressing" to fit its narrow column,
        ' so it needs the three-row layout.
        ev.Graphics.DrawString("2.0", UseTNRFont6d5, Brushes.Black, 320, 65, New StringFormat())
        ev.Graphics.DrawString("Pro-", UseTNRFont6d5, Brushes.Black, 317, 75, New StringFormat())
        ev.Graphics.DrawString("gressing", UseTNRFont6d5, Brushes.Black, 310, 85, New StringFormat())
        ev.Graphics.DrawString("3.0", UseTNRFont6d5, Brushes.Black, 435, 69, New StringFormat())
        ev.Graphics.DrawString("Meets Standards", UseTNRFont6d5, Brushes.Black, 409, 82, New StringFormat())
        ev.Graphics.DrawString("4.0", UseTNRFont6d5, Brushes.Black, 563, 65, New StringFormat())
        ev.Graphics.DrawString("Above", UseTNRFont6d5, Brushes.Black, 555, 75, New StringFormat())
        ev.Graphics.DrawString("Standards", UseTNRFont6d5, Brushes.Black, 548, 85, New StringFormat())
        ev.Graphics.DrawString("5.0", UseTNRFont6d5, Brushes.Black, 679, 69, New StringFormat())
        ev.Graphics.DrawString("Greatly Exceeds Standards", UseTNRFont6d5, Brushes.Black, 632, 82, New StringFormat())


        ' Trait 38 starts at y=103. Its left caption stacks number, name and description at x=26
        ' in 10-unit steps, from 103 to 143.
        ev.Graphics.DrawString("38.", UseTNRFont6d5, Brushes.Black, 26, 103, New StringFormat())
        ev.Graphics.DrawString("TEAMWORK:", UseTNRFont6d5, Brushes.Black, 26, 113, New StringFormat())
        ev.Graphics.DrawString("Contributions to team", UseTNRFont6d5, Brushes.Black, 26, 123, New StringFormat())
        ev.Graphics.DrawString("building and team", UseTNRFont6d5, Brushes.Black, 26, 133, New StringFormat())
        ev.Graphics.DrawString("results", UseTNRFont6d5, Brushes.Black, 26, 143, New StringFormat())
        ' The NOB label is set under the caption at y=163, which is below the last text row of
        ' this trait (153), so it never overlaps the descriptors.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 163, New StringFormat())
        ' Each descriptor bullet is a "-" drawn 4 or 5 units to the left of its text: 128/132 in
        ' the 1.0 column, 355/359 in the 3.0 column and 594/599 in the 5.0 column. Shifting a
        ' column means changing both numbers of the pair.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 103, New StringFormat())
        ev.Graphics.DrawString("Creates conflict, unwilling to work", UseTNRFont6d5, Brushes.Black, 132, 103, New StringFormat())
        ev.Graphics.DrawString("with others, puts self above team", UseTNRFont6d5, Brushes.Black, 132, 113, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 123, New StringFormat())
        ev.Graphics.DrawString("Fails to understand team goals or", UseTNRFont6d5, Brushes.Black, 132, 123, New StringFormat())
        ev.Graphics.DrawString("teamwork techniques", UseTNRFont6d5, Brushes.Black, 132, 133, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 143, New StringFormat())
        ev.Graphics.DrawString("Does not take direction well", UseTNRFont6d5, Brushes.Black, 132, 143, New StringFormat())
        ' The 2.0 column has only bullets and no text, drawn at x=305 on the same rows as the 1.0
        ' bullets (103, 123, 143).
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 103, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 123, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 143, New StringFormat())
        ' The 3.0 column uses the same three rows as the 1.0 column here, because each of its
        ' descriptors also wraps to at most two lines.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 103, New StringFormat())
        ev.Graphics.DrawString("Reinforces others' efforts, meets", UseTNRFont6d5, Brushes.Black, 359, 103, New StringFormat())
        ev.Graphics.DrawString("commitments to team", UseTNRFont6d5, Brushes.Black, 359, 113, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 123, New StringFormat())
        ev.Graphics.DrawString("Understands goals, employs good", UseTNRFont6d5, Brushes.Black, 359, 123, New StringFormat())
        ev.Graphics.DrawString("teamwork techniques", UseTNRFont6d5, Brushes.Black, 359, 133, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 143, New StringFormat())
        ev.Graphics.DrawString("Accepts and offers team direction", UseTNRFont6d5, Brushes.Black, 359, 143, New StringFormat())
        ' The 4.0 column, like the 2.0 column, gets bullets only, at x=545 on the 1.0 column's
        ' rows.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 103, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 123, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 143, New StringFormat())
        ' In the 5.0 column the second descriptor fits on one line (123), so the third bullet
        ' still lands at 143. The last descriptor wraps to 153, the lowest row of trait 38.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 103, New StringFormat())
        ev.Graphics.DrawString("Team builder, inspires cooperation and", UseTNRFont6d5, Brushes.Black, 599, 103, New StringFormat())
        ev.Graphics.DrawString("progress", UseTNRFont6d5, Brushes.Black, 599, 113, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 123, New StringFormat())
        ev.Graphics.DrawString("Focuses goals and techniques for teams", UseTNRFont6d5, Brushes.Black, 599, 123, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 143, New StringFormat())
        ev.Graphics.DrawString("The best at accepting and offering team", UseTNRFont6d5, Brushes.Black, 599, 143, New StringFormat())
        ev.Graphics.DrawString("direction", UseTNRFont6d5, Brushes.Black, 599, 153, New StringFormat())

        ' Trait 39 starts at y=185, 22 units below trait 38's NOB row, and repeats the same column
        ' layout with more descriptors.
        ev.Graphics.DrawString("39.", UseTNRFont6d5, Brushes.Black, 26, 185, New StringFormat())
        ev.Graphics.DrawString("LEADERSHIP:", UseTNRFont6d5, Brushes.Black, 26, 195, New StringFormat())
        ev.Graphics.DrawString("Organizing, motivating", UseTNRFont6d5, Brushes.Black, 26, 205, New StringFormat())
        ev.Graphics.DrawString("and developing others", UseTNRFont6d5, Brushes.Black, 26, 215, New StringFormat())
        ev.Graphics.DrawString("to accomplish goals", UseTNRFont6d5, Brushes.Black, 26, 225, New StringFormat())
        ' NOB for trait 39 is placed at y=332, far below its caption, because the 5.0 column runs
        ' on to y=325 (see the seven bullets at x=594). The NOB sits just past the tallest column.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 332, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 185, New StringFormat())
        ev.Graphics.DrawString("Neglects growth/development or welfare", UseTNRFont6d5, Brushes.Black, 132, 185, New StringFormat())
        ev.Graphics.DrawString("of subordinates", UseTNRFont6d5, Brushes.Black, 132, 195, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 205, New StringFormat())
        ev.Graphics.DrawString("Fails to organize; creates problems", UseTNRFont6d5, Brushes.Black, 132, 205, New StringFormat())
        ev.Graphics.DrawString("for subordinates", UseTNRFont6d5, Brushes.Black, 132, 215, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 225, New StringFormat())
        ev.Graphics.DrawString("Does not set or achieve goals relevant", UseTNRFont6d5, Brushes.Black, 132, 225, New StringFormat())
        ev.Graphics.DrawString("to command's mission and vision", UseTNRFont6d5, Brushes.Black, 132, 235, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 245, New StringFormat())
        ev.Graphics.DrawString("Lacks ability to cope with or tolerate", UseTNRFont6d5, Brushes.Black, 132, 245, New StringFormat())
        ev.Graphics.DrawString("stress", UseTNRFont6d5, Brushes.Black, 132, 255, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 265, New StringFormat())
        ev.Graphics.DrawString("Inadequate communicator", UseTNRFont6d5, Brushes.Black, 132, 265, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 275, New StringFormat())
        ev.Graphics.DrawString("Tolerates hazards or unsafe practices", UseTNRFont6d5, Brushes.Black, 132, 275, New StringFormat())

        ' These bullet-only 2.0 rows copy the 1.0 column's rows exactly (185, 205, 225, 245, 265,
        ' 275), including the 10-unit gap at the end where "Inadequate communicator" takes one
        ' line.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 185, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 205, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 225, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 245, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 265, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 275, New StringFormat())

        ' The 3.0 column has its own row sequence (185, 205, 225, 245, 255, 265), because its
        ' wrapping differs from the 1.0 column. Its bullets are therefore not level with the 2.0
        ' and 4.0 dashes from 255 down.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 185, New StringFormat())
        ev.Graphics.DrawString("Effectively stimulates growth/development in", UseTNRFont6d5, Brushes.Black, 359, 185, New StringFormat())
        ev.Graphics.DrawString("subordinates", UseTNRFont6d5, Brushes.Black, 359, 195, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 205, New StringFormat())
        ev.Graphics.DrawString("Organizes successfully, implementing process", UseTNRFont6d5, Brushes.Black, 359, 205, New StringFormat())
        ev.Graphics.DrawString("improvements and efficiencies", UseTNRFont6d5, Brushes.Black, 359, 215, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 225, New StringFormat())
        ev.Graphics.DrawString("Sets/achieves useful, realistic goals that", UseTNRFont6d5, Brushes.Black, 359, 225, New StringFormat())
        ev.Graphics.DrawString("support command's mission", UseTNRFont6d5, Brushes.Black, 359, 235, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 245, New StringFormat())
        ev.Graphics.DrawString("Performs well in stressful situations", UseTNRFont6d5, Brushes.Black, 359, 245, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 255, New StringFormat())
        ev.Graphics.DrawString("Clear, timely communicator", UseTNRFont6d5, Brushes.Black, 359, 255, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 265, New StringFormat())
        ev.Graphics.DrawString("Ensures safety of personnel and", UseTNRFont6d5, Brushes.Black, 359, 265, New StringFormat())
        ev.Graphics.DrawString("equipment", UseTNRFont6d5, Brushes.Black, 359, 275, New StringFormat())

        ' The 4.0 bullets again follow the 1.0 column's rows, not the 3.0 column's, so the
        ' bullet-only columns line up with the left-most described column.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 185, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 205, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 225, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 245, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 265, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 275, New StringFormat())

        ' The 5.0 column is the tallest. It has seven descriptors whose wrapped lines fill rows
        ' 185 to 325, and that height sets where the NOB label and block 40 can start.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 185, New StringFormat())
        ev.Graphics.DrawString("Inspiring motivator and trainer;", UseTNRFont6d5, Brushes.Black, 599, 185, New StringFormat())
        ev.Graphics.DrawString("subordinates reach highest level of growth", UseTNRFont6d5, Brushes.Black, 599, 195, New StringFormat())
        ev.Graphics.DrawString("and development", UseTNRFont6d5, Brushes.Black, 599, 205, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 215, New StringFormat())
        ev.Graphics.DrawString("Superb organizer, great foresight,", UseTNRFont6d5, Brushes.Black, 599, 215, New StringFormat())
        ev.Graphics.DrawString("develops process improvements and", UseTNRFont6d5, Brushes.Black, 599, 225, New StringFormat())
        ev.Graphics.DrawString("efficiencies", UseTNRFont6d5, Brushes.Black, 599, 235, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 245, New StringFormat())
        ev.Graphics.DrawString("Leadership achievements dramatically", UseTNRFont6d5, Brushes.Black, 599, 245, New StringFormat())
        ev.Graphics.DrawString("further command's mission and vision", UseTNRFont6d5, Brushes.Black, 599, 255, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 265, New StringFormat())
        ev.Graphics.DrawString("Perseveres through the toughest", UseTNRFont6d5, Brushes.Black, 599, 265, New StringFormat())
        ev.Graphics.DrawString("challenges and inspires others", UseTNRFont6d5, Brushes.Black, 599, 275, New StringFormat())
        ' From here the 5.0 column has no matching bullets in any other column, since those
        ' columns end at row 275.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 285, New StringFormat())
        ev.Graphics.DrawString("Exceptional communicator", UseTNRFont6d5, Brushes.Black, 599, 285, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 295, New StringFormat())
        ev.Graphics.DrawString("Makes subordinates safety-conscious,", UseTNRFont6d5, Brushes.Black, 599, 295, New StringFormat())
        ev.Graphics.DrawString("maintains top safety record", UseTNRFont6d5, Brushes.Black, 599, 305, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 315, New StringFormat())
        ev.Graphics.DrawString("Constantly improves the personal", UseTNRFont6d5, Brushes.Black, 599, 315, New StringFormat())
        ev.Graphics.DrawString("and professional lives of others", UseTNRFont6d5, Brushes.Black, 599, 325, New StringFormat())
        ' Block 40 starts at y=353, 21 units below the trait 39 NOB row. Its three caption lines
        ' share x=26 with the trait captions.
        ev.Graphics.DrawString("40. Individual Trait Avg.", UseTNRFont6d5, Brushes.Black, 26, 353, New StringFormat())
        ev.Graphics.DrawString("Total of trait scores divided by", UseTNRFont6d5, Brushes.Black, 26, 363, New StringFormat())
        ev.Graphics.DrawString("number of graded traits.", UseTNRFont6d5, Brushes.Black, 26, 373, New StringFormat())
        ' Block 41 uses UseTNRFont6 instead of UseTNRFont6d5 and starts at x=155, to the right of
        ' the block 40 caption. Its three rows (353, 363, 373) line up with block 40's rows.
        ev.Graphics.DrawString("41. I recommend this individual for (maximum of two): Assignment in Rating,", UseTNRFont6, Brushes.Black, 155, 353, New StringFormat())
        ev.Graphics.DrawString("Sea Special Programs, Shore Special Programs, Commissioning Programs,", UseTNRFont6, Brushes.Black, 155, 363, New StringFormat())
        ev.Graphics.DrawString("Special Warfare Programs, Rating Instructor Duty, Other. (Be specific)", UseTNRFont6, Brushes.Black, 155, 373, New StringFormat())
        ' Block 42 starts at y=355, two units below blocks 40 and 41, and its wrapped line follows
        ' 10 units later at 365.
        ev.Graphics.DrawString("42. Signature of Rater (Typed Name & Rating): I have evaluated this member against the above", UseTNRFont6, Brushes.Black, 445, 355, New StringFormat())
        ev.Graphics.DrawString("performance standards and have forwarded written explanation of marks 1.0 and 5.0.", UseTNRFont6, Brushes.Black, 445, 365, New StringFormat())
        ' The rater's date caption sits at x=663, the same x used by the later reporting-senior
        ' and concurrent-report date captions, so those captions form one column.
        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 663, 401, New StringFormat())
        ' This long sentence is drawn as a single unwrapped line, because the point overload does
        ' not break text. Any added wording has to be split by hand like the other labels.
        ev.Graphics.DrawString("43. COMMENTS ON PERFORMANCE: * All 1.0 marks, three 2.0 marks, and 2.0 marks in Block 35 must be specifically substantiated in comments. Comments must be verifiable.", UseTNRFont6d5, Brushes.Black, 26, 433, New StringFormat())
        ev.Graphics.DrawString("Font must be 10 or 12 pitch (10 or 12 point) only. Use upper and lower case.", UseTNRFont6d5, Brushes.Black, 26, 443, New StringFormat())
        ' Block 44's caption is at y=731, which leaves the space between the block 43 note (ending
        ' near 453) and this line open for comment text.
        ev.Graphics.DrawString("44. QUALIFICATIONS/ACHIEVEMENTS - Education, awards, community involvement, etc., during this period", UseTNRFont8, Brushes.Black, 26, 731, New StringFormat())
        ' The promotion-recommendation row puts two-word labels on rows 789 and 803 and one-word
        ' labels on the mid-row 796 (NOB, Progressing, Promotable), so each label is centred in
        ' its box.
        ev.Graphics.DrawString("Promotion", UseTNRFont8, Brushes.Black, 42, 789, New StringFormat())
        ev.Graphics.DrawString("Recommendation", UseTNRFont8, Brushes.Black, 29, 803, New StringFormat())
        ' NOB here is drawn with UseTNRFont8, unlike the trait NOB labels above, which use
        ' UseTNRFont6d5.
        ev.Graphics.DrawString("NOB", UseTNRFont8, Brushes.Black, 134, 796, New StringFormat())
        ev.Graphics.DrawString("Significant", UseTNRFont8, Brushes.Black, 192, 789, New StringFormat())
        ev.Graphics.DrawString("Problems", UseTNRFont8, Brushes.Black, 195, 803, New StringFormat())
        ev.Graphics.DrawString("Progressing", UseTNRFont8, Brushes.Black, 261, 796, New StringFormat())
        ev.Graphics.DrawString("Promotable", UseTNRFont8, Brushes.Black, 332, 796, New StringFormat())
        ev.Graphics.DrawString("Must", UseTNRFont8, Brushes.Black, 414, 789, New StringFormat())
        ev.Graphics.DrawString("Promote", UseTNRFont8, Brushes.Black, 409, 803, New StringFormat())
        ev.Graphics.DrawString("Early", UseTNRFont8, Brushes.Black, 482, 789, New StringFormat())
        ev.Graphics.DrawString("Promote", UseTNRFont8, Brushes.Black, 479, 803, New StringFormat())
        ' The retention caption begins at x=538 on the same row as the two-line promotion
        ' headings. Its choices share row 803, at x=538 and x=671.
        ev.Graphics.DrawString("47. Retention:", UseTNRFont8, Brushes.Black, 538, 789, New StringFormat())
        ev.Graphics.DrawString("Not Recommended", UseTNRFont8, Brushes.Black, 538, 803, New StringFormat())
        ev.Graphics.DrawString("Recommended", UseTNRFont8, Brushes.Black, 671, 803, New StringFormat())
        ' The INDIVIDUAL and SUMMARY row labels for blocks 45 and 46 sit at x=26, each 10 units
        ' below its number and 32 units apart (823, 855).
        ev.Graphics.DrawString("45.", UseTNRFont8, Brushes.Black, 26, 823, New StringFormat())
        ev.Graphics.DrawString("INDIVIDUAL", UseTNRFont8, Brushes.Black, 26, 833, New StringFormat())
        ev.Graphics.DrawString("46.", UseTNRFont8, Brushes.Black, 26, 855, New StringFormat())
        ev.Graphics.DrawString("SUMMARY", UseTNRFont8, Brushes.Black, 26, 865, New StringFormat())
        ' The reporting senior address caption shares y=823 with block 45 but sits at x=538, under
        ' the retention caption, so it starts a right-hand column.
        ev.Graphics.DrawString("48. Reporting Senior Address", UseTNRFont8, Brushes.Black, 538, 823, New StringFormat())

        ' Block 49 is two manually wrapped UseTNRFont6 lines (892 and 902) at the left margin; its
        ' date caption follows at y=923, x=306.
        ev.Graphics.DrawString("49. Signature of Senior Rater (Typed Name & Rate/Rank): I have reviewed the evaluation of this member", UseTNRFont6, Brushes.Black, 26, 892, New StringFormat())
        ev.Graphics.DrawString("against these performance standards and have provided written explanation to support the marks of 1.0 and 5.0.", UseTNRFont6, Brushes.Black, 26, 902, New StringFormat())
        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 306, 923, New StringFormat())
        ' Block 50 sits in the right-hand half at x=427, and its date (x=663) shares y=923 with
        ' block 49's date, so both signature areas end on one row.
        ev.Graphics.DrawString("50. Signature of Reporting Senior", UseTNRFont8, Brushes.Black, 427, 890, New StringFormat())
        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 663, 923, New StringFormat())
        ev.Graphics.DrawString("Summary Group Average:", UseTNRFont8, Brushes.Black, 427, 937, New StringFormat())
        ' A doubled quote ("") inside a Visual Basic string literal prints one quote character, so
        ' the printed statement opens here and closes at the end of the next line.
        ev.Graphics.DrawString("51. Signature of Individual Evaluated. ""I have seen this report, been apprised of my", UseTNRFont8, Brushes.Black, 26, 957, New StringFormat())
        ev.Graphics.DrawString("performance, and understand my right to submit a statement.""", UseTNRFont8, Brushes.Black, 26, 967, New StringFormat())
        ' The two statement choices share y=981 and sit side by side at x=26 and x=208.
        ev.Graphics.DrawString("I intend to submit a statement.", UseTNRFont8, Brushes.Black, 26, 981, New StringFormat())
        ev.Graphics.DrawString("I do Not intend to submit a statement.", UseTNRFont8, Brushes.Black, 208, 981, New StringFormat())

        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 306, 1004, New StringFormat())

        ' Block 52 starts at y=957 on the right-hand half, level with block 51 on the left, and
        ' its date shares y=1004 with block 51's date at x=306.
        ev.Graphics.DrawString("52. Type name, Rate/Rank, command, UIC, and signature of Regular ", UseTNRFont8, Brushes.Black, 427, 957, New StringFormat())
        ev.Graphics.DrawString("Reporting Senior on Concurrent Report", UseTNRFont8, Brushes.Black, 427, 967, New StringFormat())
        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 663, 1004, New StringFormat())
        ' The footer is drawn at y=1040, the lowest y on the page; any label added below it would
        ' need to stay inside the printable area of the page.
        ev.Graphics.DrawString("NAVPERS 1616/26 (REV 05-2025)", UseTNRFont8, Brushes.Black, 27, 1040, New StringFormat())
        ' The second footer caption shares y=1040 and starts at x=339, to the right of the form
        ' identifier.
        ev.Graphics.DrawString("CUI When Filled In - Previous Editions are Obsolete", UseTNRFont8, Brushes.Black, 339, 1040, New StringFormat())



    End Sub
End Module
