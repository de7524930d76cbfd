' Draws the fixed wording of page one of a fitness report form onto a print page: the numbered
' header captions, the performance-trait legend and scale headings, the descriptor text for trait
' blocks 33 to 37, and a footer line. All of it is done by one method, NF_FitRepPage1Text, whose
' signature fits a PrintPage event handler. It reads no report data and draws only text, with no
' lines or boxes. Its only link to the rest of PrintModule is the four UseTNRFont fields it reads
' for its text sizes, so changing one of those fields changes every matching caption here.
Partial Public Module PrintModule

    ''' <summary>
    ''' Each call draws one literal string in black at a fixed x, y point with a fresh default
    ''' StringFormat. Text therefore runs left-aligned from that point and never wraps, which is why
    ''' longer wording is split by hand into separate calls about 10 to 11 units apart. Coordinates
    ''' are in the Graphics page units, which default to hundredths of an inch on a print page
    ''' unless the caller changes PageUnit. The calls are independent, so their order only matters
    ''' where strings overlap. The method never sets ev.HasMorePages, so the page count is left to
    ''' the caller.
    ''' </summary>
    Public Sub NF_FitRepPage1Text(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        'Draw Section Titles
        ev.Graphics.DrawString("FITNESS REPORT & COUNSELING RECORD (W2-O6)", UseTNRFont12, Brushes.Black, 38, 9, New StringFormat())

        ' Items 1 to 4 share the row at y 36. Their x values (26, 404, 495, 635) set the column
        ' starts, and later rows reuse some of them: 635 returns for items 21 and 27, and 26 is
        ' the left margin for nearly every label on the page.
        ev.Graphics.DrawString("1. Name (Last, First MI Suffix)", UseTNRFont8, Brushes.Black, 26, 36, New StringFormat())
        ev.Graphics.DrawString("2. Rank", UseTNRFont8, Brushes.Black, 404, 36, New StringFormat())
        ev.Graphics.DrawString("3. Desig", UseTNRFont8, Brushes.Black, 495, 36, New StringFormat())
        ev.Graphics.DrawString("4. SSN", UseTNRFont8, Brushes.Black, 635, 36, New StringFormat())

        ' Item 5 uses the smaller 7.5-named font at y 65, three units above the y 68 of items 6 to
        ' 9 on the same row. Its option words run left to right at x 42, 82, 117 and 153.
        ev.Graphics.DrawString("5.", UseTNRFont7d5, Brushes.Black, 26, 65, New StringFormat())
        ev.Graphics.DrawString("ACT", UseTNRFont7d5, Brushes.Black, 42, 65, New StringFormat())
        ev.Graphics.DrawString("TAR", UseTNRFont7d5, Brushes.Black, 82, 65, New StringFormat())
        ev.Graphics.DrawString("INACT", UseTNRFont7d5, Brushes.Black, 117, 65, New StringFormat())
        ev.Graphics.DrawString("AT/ADSW/", UseTNRFont7d5, Brushes.Black, 153, 65, New StringFormat())
        ' This second line of the last option label sits 12 units below its first line (65 to 77)
        ' and is shifted right to x 187, because a point-anchored DrawString cannot wrap on its
        ' own.
        ev.Graphics.DrawString("265", UseTNRFont7d5, Brushes.Black, 187, 77, New StringFormat())
        ' Items 6 to 9 sit at y 68 on the same row as item 5, starting at x 233 so they clear the
        ' item 5 option labels that end near x 187 plus the width of that text.
        ev.Graphics.DrawString("6. UIC", UseTNRFont8, Brushes.Black, 233, 68, New StringFormat())
        ev.Graphics.DrawString("7. Ship/Station", UseTNRFont8, Brushes.Black, 303, 68, New StringFormat())
        ev.Graphics.DrawString("8. Promotion Status", UseTNRFont8, Brushes.Black, 574, 68, New StringFormat())
        ev.Graphics.DrawString("9. Date Reported", UseTNRFont8, Brushes.Black, 685, 68, New StringFormat())

        ' Group headings such as this one sit at y 98, 17 units above their first numbered caption
        ' at y 115, so the heading reads as a label over the captions below it.
        ev.Graphics.DrawString("Occasion for Report", UseTNRFont8, Brushes.Black, 26, 98, New StringFormat())
        ev.Graphics.DrawString("10. Periodic", UseTNRFont8, Brushes.Black, 26, 115, New StringFormat())
        ' Two-line captions put the extra word 12 units above the numbered line (103 over 115).
        ' The upper word is indented, 148 against 132, so it starts roughly above the text after
        ' the "11." number instead of above the number.
        ev.Graphics.DrawString("Detachment", UseTNRFont8, Brushes.Black, 148, 103, New StringFormat())
        ev.Graphics.DrawString("11. of Individual", UseTNRFont8, Brushes.Black, 132, 115, New StringFormat())
        ' Same two-line pattern as item 11: upper line at y 103, numbered line at y 115, with the
        ' upper line shifted 16 units right (259 against 243).
        ev.Graphics.DrawString("Detachment of", UseTNRFont8, Brushes.Black, 259, 103, New StringFormat())
        ev.Graphics.DrawString("12. Reporting Senior", UseTNRFont8, Brushes.Black, 243, 115, New StringFormat())
        ev.Graphics.DrawString("13. Special", UseTNRFont8, Brushes.Black, 393, 115, New StringFormat())
        ' "Period of Report" shares x 497 with item 14 below it, mirroring how "Occasion for
        ' Report" sits over item 10 at x 26. Item 15 then starts at x 645, beyond the reach of the
        ' "14. From:" label.
        ev.Graphics.DrawString("Period of Report", UseTNRFont8, Brushes.Black, 497, 98, New StringFormat())
        ev.Graphics.DrawString("14. From:", UseTNRFont8, Brushes.Black, 497, 115, New StringFormat())
        ev.Graphics.DrawString("15. To:", UseTNRFont8, Brushes.Black, 645, 115, New StringFormat())
        ' Item 16 wraps onto a second line at y 146, 11 units below. That line is indented to x 42
        ' so it lines up under the text after the "16." number rather than under the number.
        ev.Graphics.DrawString("16. Not Observed", UseTNRFont8, Brushes.Black, 26, 135, New StringFormat())
        ev.Graphics.DrawString("Report", UseTNRFont8, Brushes.Black, 42, 146, New StringFormat())
        ' "Type of Report" heads items 17 to 19, which sit 16 units lower at y 151. Items 20 and
        ' 21 stay on the heading row at y 135 because they belong to different groups.
        ev.Graphics.DrawString("Type of Report", UseTNRFont8, Brushes.Black, 130, 135, New StringFormat())
        ev.Graphics.DrawString("17. Regular", UseTNRFont8, Brushes.Black, 143, 151, New StringFormat())
        ev.Graphics.DrawString("18. Concurrent", UseTNRFont8, Brushes.Black, 270, 151, New StringFormat())
        ev.Graphics.DrawString("19. OpsCdr", UseTNRFont8, Brushes.Black, 392, 151, New StringFormat())
        ' Items 20 and 21 reuse the x 497 and x 635 column starts of items 14 and 4, so the right
        ' half of the form keeps the same vertical edges from row to row.
        ev.Graphics.DrawString("20. Physical Readiness", UseTNRFont8, Brushes.Black, 497, 135, New StringFormat())
        ev.Graphics.DrawString("21. Billet Subcategory (if any)", UseTNRFont8, Brushes.Black, 635, 135, New StringFormat())

        ' Reporting-senior captions 22 to 27 share the row at y 167. Item 27 again starts at x
        ' 635, the same column as items 4 and 21 above it.
        ev.Graphics.DrawString("22. Reporting Senior (Last, FI MI)", UseTNRFont8, Brushes.Black, 26, 167, New StringFormat())
        ev.Graphics.DrawString("23. Grade", UseTNRFont8, Brushes.Black, 234, 167, New StringFormat())
        ev.Graphics.DrawString("24. Desig", UseTNRFont8, Brushes.Black, 304, 167, New StringFormat())
        ev.Graphics.DrawString("25. Title", UseTNRFont8, Brushes.Black, 375, 167, New StringFormat())
        ev.Graphics.DrawString("26. UIC", UseTNRFont8, Brushes.Black, 559, 167, New StringFormat())
        ev.Graphics.DrawString("27. SSN", UseTNRFont8, Brushes.Black, 635, 167, New StringFormat())

        ' Items 28 and 29 are single-line captions. The 66-unit gap from y 202 to 268, and the
        ' 84-unit gap from 268 to the counseling row at 352, leave blank space under each caption;
        ' nothing is drawn in that space here.
        ev.Graphics.DrawString("28. Command Employment and Command Achievements", UseTNRFont8, Brushes.Black, 26, 202, New StringFormat())
        ' This caption is one long line at x 26. Since it cannot wrap, any added wording extends
        ' to the right and could run past the page edge instead of moving to a new line.
        ev.Graphics.DrawString("29. Primary/Collateral/Watchstanding duties (Enter primary duty abbreviation in box)", UseTNRFont8, Brushes.Black, 26, 268, New StringFormat())

        ' This counseling note is split over two calls 10 units apart (352 and 362). It uses the
        ' 7.5-named font, like items 30 to 32 beside it, so the whole band matches in size.
        ev.Graphics.DrawString("For Mid-term Counseling Use. (When completing FITREP,", UseTNRFont7d5, Brushes.Black, 26, 352, New StringFormat())
        ev.Graphics.DrawString("enter 30 and 31 from counseling worksheet, sign 32.)", UseTNRFont7d5, Brushes.Black, 26, 362, New StringFormat())
        ' Items 30 to 32 sit on the first note line at y 352, starting at x 274, which clears the
        ' note text that begins at x 26.
        ev.Graphics.DrawString("30. Date Counseled", UseTNRFont7d5, Brushes.Black, 274, 352, New StringFormat())
        ev.Graphics.DrawString("31. Counselor", UseTNRFont7d5, Brushes.Black, 382, 352, New StringFormat())
        ev.Graphics.DrawString("32. Signature of Individual Counseled", UseTNRFont7d5, Brushes.Black, 574, 352, New StringFormat())

        ' The trait legend is one sentence broken across two calls (y 387 and 398), with the break
        ' placed by hand mid-phrase after "Meets all 3.0". Editing the wording means rebalancing
        ' both strings so neither line runs off the page.
        ev.Graphics.DrawString("PERFORMANCE TRAITS: 1.0 - Below standards/not progressing or UNSAT in any one standard; 2.0 - Does not yet meet all 3.0 standards; 3.0 - Meets all 3.0", UseTNRFont8, Brushes.Black, 26, 387, New StringFormat())
        ev.Graphics.DrawString("standards; 4.0 - Exceeds most 3.0 standards; 5.0 - Meets overall criteria and most of the specific standards for 5.0. Standards are not all inclusive.", UseTNRFont8, Brushes.Black, 26, 398, New StringFormat())

        ' Everything from here down uses the smallest font, the 6.5-named one, so the scale
        ' headings and descriptors fit the narrow trait columns.
        ev.Graphics.DrawString("PERFORMANCE", UseTNRFont6d5, Brushes.Black, 36, 422, New StringFormat())
        ev.Graphics.DrawString("TRAITS", UseTNRFont6d5, Brushes.Black, 55, 433, New StringFormat())

        ' One-line scale headings put their number at y 421 and a caption at y 434. The caption
        ' starts left of the number (177 against 203) so that the longer caption sits roughly
        ' centred under it.
        ev.Graphics.DrawString("1.0*", UseTNRFont6d5, Brushes.Black, 203, 421, New StringFormat())
        ev.Graphics.DrawString("Below Standards", UseTNRFont6d5, Brushes.Black, 177, 434, New StringFormat())

        ' Headings with a three-line caption, such as 2.0 and 4.0, start four units higher at y
        ' 417 and step by 10 (417, 427, 437). This keeps their bottom line close to the y 434 of
        ' the one-line captions.
        ev.Graphics.DrawString("2.0", UseTNRFont6d5, Brushes.Black, 320, 417, New StringFormat())
        ev.Graphics.DrawString("Pro-", UseTNRFont6d5, Brushes.Black, 317, 427, New StringFormat())
        ev.Graphics.DrawString("gressing", UseTNRFont6d5, Brushes.Black, 310, 437, New StringFormat())
        ev.Graphics.DrawString("3.0", UseTNRFont6d5, Brushes.Black, 435, 421, New StringFormat())
        ev.Graphics.DrawString("Meets Standards", UseTNRFont6d5, Brushes.Black, 409, 434, New StringFormat())
        ev.Graphics.DrawString("4.0", UseTNRFont6d5, Brushes.Black, 563, 417, New StringFormat())
        ev.Graphics.DrawString("Above", UseTNRFont6d5, Brushes.Black, 555, 427, New StringFormat())
        ev.Graphics.DrawString("Standards", UseTNRFont6d5, Brushes.Black, 548, 437, New StringFormat())
        ev.Graphics.DrawString("5.0", UseTNRFont6d5, Brushes.Black, 679, 421, New StringFormat())
        ev.Graphics.DrawString("Greatly Exceeds Standards", UseTNRFont6d5, Brushes.Black, 632, 434, New StringFormat())

        ' Each trait block follows the same layout: a number and title at x 26, "NOB" at x 69 near
        ' the block's bottom, and descriptor columns whose bullet and text start at 128/132 (1.0),
        ' 355/359 (3.0) and 594/599 (5.0). The 2.0 and 4.0 columns get bare dashes at x 305 and
        ' 545.
        ev.Graphics.DrawString("33.", UseTNRFont6d5, Brushes.Black, 26, 453, New StringFormat())
        ev.Graphics.DrawString("PROFESSIONAL", UseTNRFont6d5, Brushes.Black, 26, 464, New StringFormat())
        ev.Graphics.DrawString("EXPERTISE:", UseTNRFont6d5, Brushes.Black, 26, 475, New StringFormat())
        ev.Graphics.DrawString("Professional knowledge", UseTNRFont6d5, Brushes.Black, 26, 486, New StringFormat())
        ev.Graphics.DrawString("proficiency, and", UseTNRFont6d5, Brushes.Black, 26, 497, New StringFormat())
        ev.Graphics.DrawString("qualifications", UseTNRFont6d5, Brushes.Black, 26, 508, New StringFormat())
        ' "NOB" for block 33 is placed at y 549, well below the title lines that end at 508. Each
        ' block places its own "NOB" at a hand-picked y (549, 664, 785, 900, 1016) rather than at
        ' a fixed offset.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 549, New StringFormat())

        ' Each 1.0-column bullet is a separate "-" at x 128, with its text four units right at x
        ' 132 and one unit lower (453 against 454). Wrapped continuation lines repeat x 132
        ' without a dash, 10 units down.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 453, New StringFormat())
        ' The usable width of the 1.0 column runs from x 132 to the 2.0 dashes at x 305, about 173
        ' units. Longer descriptor text has to be split by hand into extra calls or it will draw
        ' over those dashes.
        ev.Graphics.DrawString("Lacks basic professional knowledge to", UseTNRFont6d5, Brushes.Black, 132, 454, New StringFormat())
        ev.Graphics.DrawString("perform effectively", UseTNRFont6d5, Brushes.Black, 132, 464, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 473, New StringFormat())
        ev.Graphics.DrawString("Cannot apply basic skills", UseTNRFont6d5, Brushes.Black, 132, 474, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 483, New StringFormat())
        ev.Graphics.DrawString("Fails to develop professionally or", UseTNRFont6d5, Brushes.Black, 132, 484, New StringFormat())
        ev.Graphics.DrawString("achieve timely qualifications", UseTNRFont6d5, Brushes.Black, 132, 494, New StringFormat())

        ' The 2.0 column holds only dashes, at y 453, 475 and 497. These match the 5.0 column's
        ' bullet rows for this block rather than the 1.0 column's rows (453, 473, 483).
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 453, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 475, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 497, New StringFormat())

        ' The 3.0 column has its bullet at x 355 and text at x 359. Its text runs about 186 units
        ' before meeting the 4.0 dashes at x 545.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 453, New StringFormat())
        ev.Graphics.DrawString("Has thorough professional knowledge", UseTNRFont6d5, Brushes.Black, 359, 454, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 463, New StringFormat())
        ev.Graphics.DrawString("Competently performs both routine and", UseTNRFont6d5, Brushes.Black, 359, 464, New StringFormat())
        ev.Graphics.DrawString("new tasks", UseTNRFont6d5, Brushes.Black, 359, 474, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 483, New StringFormat())
        ev.Graphics.DrawString("Steadily improves skills, achieves timely", UseTNRFont6d5, Brushes.Black, 359, 484, New StringFormat())
        ev.Graphics.DrawString("qualifications", UseTNRFont6d5, Brushes.Black, 359, 494, New StringFormat())

        ' The 4.0 dashes repeat the 2.0 column's y values (453, 475, 497) at x 545, so the two
        ' descriptor-less columns stay level with each other.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 453, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 475, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 497, New StringFormat())

        ' In the 5.0 column, bullet and text start on the same y (453 for both), unlike the
        ' one-unit drop used in the 1.0 and 3.0 columns of this block.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 453, New StringFormat())
        ' Text from x 599 has no column to its right, so it can run as far as the printable width
        ' allows. Its lines are still split by hand at about the same length as the other columns.
        ev.Graphics.DrawString("Recognized expert, sought after to solve", UseTNRFont6d5, Brushes.Black, 599, 453, New StringFormat())
        ev.Graphics.DrawString("difficult problems", UseTNRFont6d5, Brushes.Black, 599, 464, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 475, New StringFormat())
        ev.Graphics.DrawString("Exceptionally skilled, develops and", UseTNRFont6d5, Brushes.Black, 599, 475, New StringFormat())
        ev.Graphics.DrawString("executes innovative ideas", UseTNRFont6d5, Brushes.Black, 599, 486, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 497, New StringFormat())
        ev.Graphics.DrawString("Achieves early/highly advanced", UseTNRFont6d5, Brushes.Black, 599, 497, New StringFormat())
        ev.Graphics.DrawString("qualifications", UseTNRFont6d5, Brushes.Black, 599, 508, New StringFormat())

        ' Block 34's title lines step by 10 (573 to 603), not the 11 used for block 33. A blank
        ' 20-unit gap then sets off the description that starts at y 623.
        ev.Graphics.DrawString("34.", UseTNRFont6d5, Brushes.Black, 26, 573, New StringFormat())
        ev.Graphics.DrawString("COMMAND OR", UseTNRFont6d5, Brushes.Black, 26, 583, New StringFormat())
        ev.Graphics.DrawString("ORGANIZATIONAL", UseTNRFont6d5, Brushes.Black, 26, 593, New StringFormat())
        ev.Graphics.DrawString("CLIMATE:", UseTNRFont6d5, Brushes.Black, 26, 603, New StringFormat())

        ' The description lines continue the 10-unit step at x 26, from 623 to 653. "NOB" then
        ' follows 11 units below at y 664.
        ev.Graphics.DrawString("Contributions to growth", UseTNRFont6d5, Brushes.Black, 26, 623, New StringFormat())
        ev.Graphics.DrawString("and development,", UseTNRFont6d5, Brushes.Black, 26, 633, New StringFormat())
        ev.Graphics.DrawString("human worth,", UseTNRFont6d5, Brushes.Black, 26, 643, New StringFormat())
        ev.Graphics.DrawString("community", UseTNRFont6d5, Brushes.Black, 26, 653, New StringFormat())

        ' Here "NOB" at y 664 falls inside the descriptor rows, which reach y 672 in the 3.0
        ' column. It does not collide with them because it sits at x 69, left of every descriptor
        ' column.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 664, New StringFormat())

        ' The 1.0 bullets in this block sit 20 units apart (572, 592, 612, 632), which leaves room
        ' for a second or third wrapped line under each one.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 572, New StringFormat())
        ev.Graphics.DrawString("Actions counter to Navy's retention goals", UseTNRFont6d5, Brushes.Black, 132, 572, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 592, New StringFormat())
        ev.Graphics.DrawString("Uninvolved with mentoring or professional", UseTNRFont6d5, Brushes.Black, 132, 592, New StringFormat())
        ev.Graphics.DrawString("development of subordinates", UseTNRFont6d5, Brushes.Black, 132, 602, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 612, New StringFormat())
        ev.Graphics.DrawString("Demonstrates behavior that stifles command", UseTNRFont6d5, Brushes.Black, 132, 612, New StringFormat())
        ev.Graphics.DrawString("or work center success", UseTNRFont6d5, Brushes.Black, 132, 622, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 632, New StringFormat())
        ev.Graphics.DrawString("Actions counter to good order and", UseTNRFont6d5, Brushes.Black, 132, 632, New StringFormat())
        ev.Graphics.DrawString("discipline and negatively affect command/", UseTNRFont6d5, Brushes.Black, 132, 642, New StringFormat())
        ev.Graphics.DrawString("organizational climate", UseTNRFont6d5, Brushes.Black, 132, 652, New StringFormat())

        ' The 2.0 dashes here (572, 592, 622, 652) follow neither the 1.0 rows nor the 3.0 rows
        ' exactly. They are hand-placed near item starts in the neighbouring columns.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 572, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 592, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 622, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 652, New StringFormat())

        ' The 3.0 bullets in this block are drawn one unit above their text (571 against 572), the
        ' reverse of the offset used in block 33. The column has six items, the most of any column
        ' in this block.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 571, New StringFormat())
        ev.Graphics.DrawString("Positive leadership supports Navy's increased", UseTNRFont6d5, Brushes.Black, 359, 572, New StringFormat())
        ev.Graphics.DrawString("retention goals. Active in decreasing attrition", UseTNRFont6d5, Brushes.Black, 359, 582, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 591, New StringFormat())
        ev.Graphics.DrawString("Actions adequately encourage/support", UseTNRFont6d5, Brushes.Black, 359, 592, New StringFormat())
        ev.Graphics.DrawString("subordinates' personal/professional growth", UseTNRFont6d5, Brushes.Black, 359, 602, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 611, New StringFormat())
        ev.Graphics.DrawString("Fosters an atmosphere conducive to personal", UseTNRFont6d5, Brushes.Black, 359, 612, New StringFormat())
        ev.Graphics.DrawString("and team success", UseTNRFont6d5, Brushes.Black, 359, 622, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 631, New StringFormat())
        ev.Graphics.DrawString("Appreciates contributions of Navy personnel", UseTNRFont6d5, Brushes.Black, 359, 632, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 641, New StringFormat())
        ev.Graphics.DrawString("Positive influence on command climate", UseTNRFont6d5, Brushes.Black, 359, 642, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 651, New StringFormat())
        ev.Graphics.DrawString("Actions contribute to good order and discipline", UseTNRFont6d5, Brushes.Black, 359, 652, New StringFormat())
        ev.Graphics.DrawString("and positively improves command/", UseTNRFont6d5, Brushes.Black, 359, 662, New StringFormat())
        ev.Graphics.DrawString("organizational climate", UseTNRFont6d5, Brushes.Black, 359, 672, New StringFormat())

        ' The 4.0 dashes copy the 2.0 column's y values for this block (572, 592, 622, 652).
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 572, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 592, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 622, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 652, New StringFormat())

        ' The 5.0 column of block 34 has three items. Their bullets at 572, 592 and 622 leave a
        ' 30-unit gap before the third, because the second item wraps to three lines (592 to 612).
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 572, New StringFormat())
        ev.Graphics.DrawString("Measurably contributes to Navy's increased", UseTNRFont6d5, Brushes.Black, 599, 572, New StringFormat())
        ev.Graphics.DrawString("retention and reduced attrition objectives", UseTNRFont6d5, Brushes.Black, 599, 582, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 592, New StringFormat())
        ev.Graphics.DrawString("Proactive leader/exemplary mentor. Involved", UseTNRFont6d5, Brushes.Black, 599, 592, New StringFormat())
        ev.Graphics.DrawString("in subordinates' personal development leading", UseTNRFont6d5, Brushes.Black, 599, 602, New StringFormat())
        ev.Graphics.DrawString("to professional growth/sustained commitment", UseTNRFont6d5, Brushes.Black, 599, 612, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 622, New StringFormat())
        ev.Graphics.DrawString("Initiates support programs for military,", UseTNRFont6d5, Brushes.Black, 599, 622, New StringFormat())
        ev.Graphics.DrawString("civilian, and families to achieve exceptional", UseTNRFont6d5, Brushes.Black, 599, 632, New StringFormat())
        ev.Graphics.DrawString("command and organizational climate", UseTNRFont6d5, Brushes.Black, 599, 642, New StringFormat())

        ' Block 35 returns to an 11-unit title step (687 to 753) and runs its description straight
        ' on at x 26 without a blank gap.
        ev.Graphics.DrawString("35.", UseTNRFont6d5, Brushes.Black, 26, 687, New StringFormat())
        ev.Graphics.DrawString("MILITARY BEARING/", UseTNRFont6d5, Brushes.Black, 26, 698, New StringFormat())
        ev.Graphics.DrawString("CHARACTER:", UseTNRFont6d5, Brushes.Black, 26, 709, New StringFormat())
        ev.Graphics.DrawString("Appearance, conduct,", UseTNRFont6d5, Brushes.Black, 26, 720, New StringFormat())
        ev.Graphics.DrawString("physical fitness,", UseTNRFont6d5, Brushes.Black, 26, 731, New StringFormat())
        ev.Graphics.DrawString("adherance to Navy Core", UseTNRFont6d5, Brushes.Black, 26, 742, New StringFormat())
        ev.Graphics.DrawString("Values", UseTNRFont6d5, Brushes.Black, 26, 753, New StringFormat())

        ' "NOB" for block 35 sits at y 785, 32 units under the last title line, which fills the
        ' block's height down to block 36 at y 809.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 785, New StringFormat())

        ' The 1.0 bullets here step by 11 (687, 698, 709) and then jump to 731. The jump leaves
        ' room for the wrapped "readiness standards" line at y 720.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 687, New StringFormat())
        ev.Graphics.DrawString("Consistent unsatisfactory appearance", UseTNRFont6d5, Brushes.Black, 132, 687, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 698, New StringFormat())
        ev.Graphics.DrawString("Unsatisfactory demeanor, or conduct", UseTNRFont6d5, Brushes.Black, 132, 698, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 709, New StringFormat())
        ev.Graphics.DrawString("Unable to meet one or more physical", UseTNRFont6d5, Brushes.Black, 132, 709, New StringFormat())
        ev.Graphics.DrawString("readiness standards", UseTNRFont6d5, Brushes.Black, 132, 720, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 731, New StringFormat())
        ev.Graphics.DrawString("Fails to live up to one or more Navy", UseTNRFont6d5, Brushes.Black, 132, 731, New StringFormat())
        ev.Graphics.DrawString("Core Values: HONOR, COURAGE,", UseTNRFont6d5, Brushes.Black, 132, 742, New StringFormat())
        ev.Graphics.DrawString("COMMITMENT", UseTNRFont6d5, Brushes.Black, 132, 753, New StringFormat())

        ' The 2.0 dashes here reuse exactly the 1.0 and 3.0 bullet rows (687, 698, 709, 731).
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 687, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 698, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 709, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 731, New StringFormat())

        ' The 3.0 column mirrors the 1.0 column's row layout, with bullets and text on the same y
        ' values, so matching descriptors across the two columns read level with each other.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 687, New StringFormat())
        ev.Graphics.DrawString("Excellent personal appearance", UseTNRFont6d5, Brushes.Black, 359, 687, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 698, New StringFormat())
        ev.Graphics.DrawString("Excellent demeanor or conduct", UseTNRFont6d5, Brushes.Black, 359, 698, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 709, New StringFormat())
        ev.Graphics.DrawString("Complies with physical readiness", UseTNRFont6d5, Brushes.Black, 359, 709, New StringFormat())
        ev.Graphics.DrawString("program", UseTNRFont6d5, Brushes.Black, 359, 720, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 731, New StringFormat())
        ev.Graphics.DrawString("Always lives up to Navy Core Values:", UseTNRFont6d5, Brushes.Black, 359, 731, New StringFormat())
        ev.Graphics.DrawString("HONOR, COURAGE, COMMITMENT", UseTNRFont6d5, Brushes.Black, 359, 742, New StringFormat())

        ' The 4.0 dashes repeat the same four rows as the 2.0 column, keeping the empty columns
        ' aligned.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 687, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 698, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 709, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 731, New StringFormat())

        ' The 5.0 column of block 35 uses its own 10-unit step (687, 697, 707, 717), with text one
        ' unit below each bullet. Its rows therefore drift above the other columns' rows; for
        ' example its fourth bullet is at 717, against 731 in the 1.0 column.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 687, New StringFormat())
        ev.Graphics.DrawString("Exemplary personal appearance", UseTNRFont6d5, Brushes.Black, 599, 688, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 697, New StringFormat())
        ev.Graphics.DrawString("Exemplary Navy representative", UseTNRFont6d5, Brushes.Black, 599, 698, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 707, New StringFormat())
        ev.Graphics.DrawString("A leader in physical readiness", UseTNRFont6d5, Brushes.Black, 599, 708, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 717, New StringFormat())
        ev.Graphics.DrawString("Exemplifies Navy Core Values:", UseTNRFont6d5, Brushes.Black, 599, 718, New StringFormat())
        ev.Graphics.DrawString("HONOR, COURAGE, COMMITMENT", UseTNRFont6d5, Brushes.Black, 599, 728, New StringFormat())

        ' Block 36's title and description lines step by 11 from y 809 to 853.
        ev.Graphics.DrawString("36.", UseTNRFont6d5, Brushes.Black, 26, 809, New StringFormat())
        ev.Graphics.DrawString("TEAMWORK:", UseTNRFont6d5, Brushes.Black, 26, 820, New StringFormat())
        ev.Graphics.DrawString("Contributions toward", UseTNRFont6d5, Brushes.Black, 26, 831, New StringFormat())
        ev.Graphics.DrawString("team building and", UseTNRFont6d5, Brushes.Black, 26, 842, New StringFormat())
        ev.Graphics.DrawString("team results", UseTNRFont6d5, Brushes.Black, 26, 853, New StringFormat())

        ' "NOB" at y 900 sits 47 units below the last title line, filling the rest of the block
        ' down to block 37 at y 926.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 900, New StringFormat())

        ' Bullets in every column of block 36 share the rows 809, 831 and 853. This 22-unit step
        ' leaves exactly one wrapped line (at +11) under each item.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 809, New StringFormat())
        ev.Graphics.DrawString("Creates conflict, unwilling to work", UseTNRFont6d5, Brushes.Black, 132, 809, New StringFormat())
        ev.Graphics.DrawString("with others, puts self above team", UseTNRFont6d5, Brushes.Black, 131, 820, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 831, New StringFormat())
        ev.Graphics.DrawString("Fails to understand team goals or", UseTNRFont6d5, Brushes.Black, 132, 831, New StringFormat())
        ev.Graphics.DrawString("teamwork techniques", UseTNRFont6d5, Brushes.Black, 132, 842, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 853, New StringFormat())
        ev.Graphics.DrawString("Does not take direction well", UseTNRFont6d5, Brushes.Black, 132, 853, New StringFormat())

        ' The 2.0 and 3.0 sections of block 36 are written together here. The 2.0 dashes at x 305
        ' are followed directly by the 3.0 bullet and text pairs at 355/359 on the same three
        ' rows.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 809, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 831, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 853, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 809, New StringFormat())
        ev.Graphics.DrawString("Reinforces others' efforts, meets personal", UseTNRFont6d5, Brushes.Black, 359, 809, New StringFormat())
        ev.Graphics.DrawString("commitments to team", UseTNRFont6d5, Brushes.Black, 359, 820, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 831, New StringFormat())
        ev.Graphics.DrawString("Understands team goals, employs good", UseTNRFont6d5, Brushes.Black, 359, 831, New StringFormat())
        ev.Graphics.DrawString("teamwork techniques", UseTNRFont6d5, Brushes.Black, 359, 842, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 853, New StringFormat())
        ev.Graphics.DrawString("Accepts and offers team direction", UseTNRFont6d5, Brushes.Black, 359, 853, New StringFormat())

        ' As with the 2.0 and 3.0 columns just above, the 4.0 dashes and the 5.0 bullet and text
        ' pairs share the 809, 831 and 853 rows.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 809, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 831, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 853, New StringFormat())
        ' In the 5.0 column, bullet and text both start on the row y with no offset. Each wrapped
        ' line sits 11 units below its bullet.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 809, New StringFormat())
        ev.Graphics.DrawString("Team builder, inspires cooperation and", UseTNRFont6d5, Brushes.Black, 599, 809, New StringFormat())
        ev.Graphics.DrawString("progress", UseTNRFont6d5, Brushes.Black, 599, 820, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 831, New StringFormat())
        ev.Graphics.DrawString("Talented mentor; focuses goals and", UseTNRFont6d5, Brushes.Black, 599, 831, New StringFormat())
        ev.Graphics.DrawString("techniques for team", UseTNRFont6d5, Brushes.Black, 599, 842, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 853, New StringFormat())
        ev.Graphics.DrawString("The best at accepting and offering team", UseTNRFont6d5, Brushes.Black, 599, 853, New StringFormat())
        ev.Graphics.DrawString("direction", UseTNRFont6d5, Brushes.Black, 599, 864, New StringFormat())

        ' Block 37's title runs on a 10-unit step from 926 to 986 at x 26, with the description
        ' following immediately with no gap.
        ev.Graphics.DrawString("37.", UseTNRFont6d5, Brushes.Black, 26, 926, New StringFormat())
        ev.Graphics.DrawString("MISSION", UseTNRFont6d5, Brushes.Black, 26, 936, New StringFormat())
        ev.Graphics.DrawString("ACCOMPLISHMENT", UseTNRFont6d5, Brushes.Black, 26, 946, New StringFormat())
        ev.Graphics.DrawString("AND INITIATIVE:", UseTNRFont6d5, Brushes.Black, 26, 956, New StringFormat())
        ev.Graphics.DrawString("Taking initiative,", UseTNRFont6d5, Brushes.Black, 26, 966, New StringFormat())
        ev.Graphics.DrawString("planning/prioritizing,", UseTNRFont6d5, Brushes.Black, 26, 976, New StringFormat())
        ev.Graphics.DrawString("achieving mission", UseTNRFont6d5, Brushes.Black, 26, 986, New StringFormat())

        ' "NOB" for block 37 at y 1016 is the lowest trait text, 24 units above the footer at y
        ' 1040.
        ev.Graphics.DrawString("NOB", UseTNRFont6d5, Brushes.Black, 69, 1016, New StringFormat())

        ' The 1.0 and 3.0 columns of block 37 have four one-line items each, so their bullets step
        ' by 10 (926 to 956), with text drawn one unit lower.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 926, New StringFormat())
        ev.Graphics.DrawString("Lacks initiative", UseTNRFont6d5, Brushes.Black, 132, 927, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 936, New StringFormat())
        ev.Graphics.DrawString("Unable to plan or prioritize", UseTNRFont6d5, Brushes.Black, 132, 937, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 946, New StringFormat())
        ev.Graphics.DrawString("Does not maintain readiness", UseTNRFont6d5, Brushes.Black, 132, 947, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 128, 956, New StringFormat())
        ev.Graphics.DrawString("Fails to get the job done", UseTNRFont6d5, Brushes.Black, 132, 957, New StringFormat())

        ' The 2.0 dashes step by 20 (926, 946, 966, 986). This matches the 5.0 column, where each
        ' item wraps to a second line, rather than the 10-unit rows of the 1.0 and 3.0 columns.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 926, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 946, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 966, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 305, 986, New StringFormat())

        ' The 3.0 texts are short enough to fit on one line each, which keeps this column on the
        ' same 10-unit rows as the 1.0 column.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 926, New StringFormat())
        ev.Graphics.DrawString("Takes initiative to meet goals", UseTNRFont6d5, Brushes.Black, 359, 927, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 936, New StringFormat())
        ev.Graphics.DrawString("Plans/prioritizes effectively", UseTNRFont6d5, Brushes.Black, 359, 937, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 946, New StringFormat())
        ev.Graphics.DrawString("Maintains high state of readiness", UseTNRFont6d5, Brushes.Black, 359, 947, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 355, 956, New StringFormat())
        ev.Graphics.DrawString("Always gets the job done", UseTNRFont6d5, Brushes.Black, 359, 957, New StringFormat())

        ' The 4.0 dashes copy the 2.0 column's 20-unit rows for this block.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 926, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 946, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 966, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 545, 986, New StringFormat())

        ' The 5.0 items each take two lines, 10 units apart. With bullets at 926, 946, 966 and
        ' 986, the last wrapped line lands at 996, just above the "NOB" at 1016.
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 926, New StringFormat())
        ev.Graphics.DrawString("Develops innovative ways to accomplish", UseTNRFont6d5, Brushes.Black, 599, 926, New StringFormat())
        ev.Graphics.DrawString("mission", UseTNRFont6d5, Brushes.Black, 599, 936, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 946, New StringFormat())
        ev.Graphics.DrawString("Plans/prioritizes with exceptional skill", UseTNRFont6d5, Brushes.Black, 599, 946, New StringFormat())
        ev.Graphics.DrawString("and foresight", UseTNRFont6d5, Brushes.Black, 599, 956, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 966, New StringFormat())
        ev.Graphics.DrawString("Maintains superior readiness, even with", UseTNRFont6d5, Brushes.Black, 599, 966, New StringFormat())
        ev.Graphics.DrawString("limited resources", UseTNRFont6d5, Brushes.Black, 599, 976, New StringFormat())
        ev.Graphics.DrawString("-", UseTNRFont6d5, Brushes.Black, 594, 986, New StringFormat())
        ev.Graphics.DrawString("Gets jobs done earlier and far better than", UseTNRFont6d5, Brushes.Black, 599, 986, New StringFormat())
        ev.Graphics.DrawString("expected", UseTNRFont6d5, Brushes.Black, 599, 996, New StringFormat())

        'Draw Form Revision number and CUI
        ev.Graphics.DrawString("NAVPERS 1610/2 (REV 05-2025)", UseTNRFont8, Brushes.Black, 27, 1040, New StringFormat())
        ' The footer text shares y 1040 with the form-number line and starts at x 339, leaving
        ' room for the form number on the left. Both are drawn with the 8-named font.
        ev.Graphics.DrawString("CUI When Filled In - Previous Editions are Obsolete", UseTNRFont8, Brushes.Black, 339, 1040, New StringFormat())
    End Sub

End Module
