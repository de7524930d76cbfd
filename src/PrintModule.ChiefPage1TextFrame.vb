' Draws the fixed captions and ruled grid for page 1 of the E7-E9 evaluation and counseling form
' onto a print page. NF_ChiefPage1Text opens an OleDb connection and fills the shared
' traitBlockArray from LoadTraitBlocks("Chief", ...), but only while that array is empty. It then
' writes the header labels and the number, title and description of the first four trait blocks.
' NF_ChiefPage1Frame draws only lines and checkbox rectangles and reads no data. The two handlers
' share hand-placed coordinates, including the blocksY row tops, so a label moved in one usually
' needs its rule or box moved in the other.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.Win32

Partial Public Module PrintModule
    ''' <summary>
    ''' Draws every caption on the page and, on the first call with an empty traitBlockArray, loads
    ''' the trait block data that the loop near the end of this method prints.
    ''' </summary>
    Public Sub NF_ChiefPage1Text(sender As Object, ev As PrintPageEventArgs)

        ' AddDBProvider changes the builder in place, so it must run before ConnectionString is
        ' read for the OleDbConnection below.
        Dim sConnectionString As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(sConnectionString)
        Dim DBConn As New OleDbConnection(sConnectionString.ConnectionString)
        ' The Finally closes and disposes the connection even when Open or LoadTraitBlocks throws.
        ' The exception still leaves the handler, so nothing further is drawn on that page.
        Try
        DBConn.Open()
        ' The connection is opened on every call, but the query runs only while the array is
        ' empty. Later pages and later print runs reuse whatever entries are already in the array.
        If traitBlockArray.Count = 0 Then
            For Each t As TraitBlockClass In LoadTraitBlocks("Chief", DBConn)
                traitBlockArray.Add(t)
            Next
        End If

        Finally
        ' Close and Dispose both run here so the connection is released before any drawing starts.
        DBConn.Close()
        DBConn.Dispose()
        End Try

        'fixed pitch fonts 10 characters per inch, 6 lines per inch, portrait orientation, 850 pixels wide, 1100 pixels tall.
        ev.Graphics.DrawString("EVALUATION & COUNSELING RECORD (E7-E9)", UseTNRFont12, Brushes.Black, 38, 9, New StringFormat())


        '36 npp
        ev.Graphics.DrawString("1. Name (Last, First MI Suffix)", UseTNRFont8, Brushes.Black, 26, 36, New StringFormat())
        ' The x positions 404, 495 and 635 sit two pixels right of the frame verticals at 402, 493
        ' and 633, so each caption starts just inside its cell.
        ev.Graphics.DrawString("2. Rating", UseTNRFont8, Brushes.Black, 404, 36, New StringFormat())
        ev.Graphics.DrawString("3. Designation", UseTNRFont8, Brushes.Black, 495, 36, New StringFormat())
        ev.Graphics.DrawString("4. SSN", UseTNRFont8, Brushes.Black, 635, 36, New StringFormat())

        ' These item 5 labels at y 65 sit above the four status checkboxes that the frame draws at
        ' y 76, at x 42, 83, 123 and 162.
        ev.Graphics.DrawString("5.", UseTNRFont7d5, Brushes.Black, 26, 65, New StringFormat())
        ev.Graphics.DrawString("ACT", UseTNRFont7d5, Brushes.Black, 42, 65, New StringFormat())
        ev.Graphics.DrawString("TAR", UseTNRFont7d5, Brushes.Black, 82, 65, New StringFormat())
        ev.Graphics.DrawString("INACT", UseTNRFont7d5, Brushes.Black, 117, 65, New StringFormat())
        ev.Graphics.DrawString("AT/ADOS/265", UseTNRFont7d5, Brushes.Black, 153, 65, New StringFormat())
        ' Items 6-9 start at x 233, 303, 574 and 685, just right of the verticals at 231, 302, 574
        ' and 684 that span y 63-96.
        ev.Graphics.DrawString("6. UIC", UseTNRFont8, Brushes.Black, 233, 68, New StringFormat())
        ev.Graphics.DrawString("7. Ship/Station", UseTNRFont8, Brushes.Black, 303, 68, New StringFormat())
        ev.Graphics.DrawString("8. Promotion Status", UseTNRFont8, Brushes.Black, 574, 68, New StringFormat())
        ev.Graphics.DrawString("9. Date Reported", UseTNRFont8, Brushes.Black, 685, 68, New StringFormat())

        '98 occasion for report, period of report
        ev.Graphics.DrawString("Occasion for" & vbCrLf & "Report", UseTNRFont8, Brushes.Black, 35, 98, New StringFormat())
        ' The row from y 96 to 131 holds two-line captions at y 103 and one-line captions at y
        ' 110. This keeps both kinds roughly centred on the checkboxes at y 109.
        ev.Graphics.DrawString("10. Periodic", UseTNRFont8, Brushes.Black, 90, 110, New StringFormat())
        ev.Graphics.DrawString("11. Detachment" & vbCrLf & "of Individual", UseTNRFont8, Brushes.Black, 180, 103, New StringFormat())
        ev.Graphics.DrawString("12. Detachment of" & vbCrLf & "Reporting Senior", UseTNRFont8, Brushes.Black, 295, 103, New StringFormat())
        ev.Graphics.DrawString("13. Special", UseTNRFont8, Brushes.Black, 406, 110, New StringFormat())
        ' Period of Report starts at x 497, just right of the vertical at 495 that separates it
        ' from the occasion checkboxes.
        ev.Graphics.DrawString("Period of Report", UseTNRFont8, Brushes.Black, 497, 98, New StringFormat())
        ev.Graphics.DrawString("14. From:", UseTNRFont8, Brushes.Black, 497, 115, New StringFormat())
        ev.Graphics.DrawString("15. To:", UseTNRFont8, Brushes.Black, 645, 115, New StringFormat())

        '131 type of report
        ev.Graphics.DrawString("16.", UseTNRFont8, Brushes.Black, 26, 135, New StringFormat())
        ' The item 16 box is at x 110, y 143. The boxes for 17-19 are at x 213, 309 and 403, just
        ' right of each caption.
        ev.Graphics.DrawString("Not Observed" & vbCrLf & "Report", UseTNRFont8, Brushes.Black, 42, 135, New StringFormat())
        ev.Graphics.DrawString("Type of Report", UseTNRFont8, Brushes.Black, 135, 132, New StringFormat())
        ev.Graphics.DrawString("17. Regular", UseTNRFont8, Brushes.Black, 148, 145, New StringFormat())
        ev.Graphics.DrawString("18. Concurrent", UseTNRFont8, Brushes.Black, 235, 145, New StringFormat())
        ev.Graphics.DrawString("19. Ops Cdr", UseTNRFont8, Brushes.Black, 342, 145, New StringFormat())
        ' Items 20 and 21 fall right of the verticals at 440 and 633 that bound this row.
        ev.Graphics.DrawString("20. Physical Readiness", UseTNRFont8, Brushes.Black, 442, 135, New StringFormat())
        ev.Graphics.DrawString("21. Billet Subcategory (if any)", UseTNRFont8, Brushes.Black, 635, 135, New StringFormat())

        '163 reporting senior
        ev.Graphics.DrawString("22. Reporting Senior (Last, FI MI)", UseTNRFont8, Brushes.Black, 26, 167, New StringFormat())
        ' Items 23-27 line up with the verticals at 233, 303, 374, 557 and 633 between y 164 and
        ' 199.
        ev.Graphics.DrawString("23. Grade", UseTNRFont8, Brushes.Black, 234, 167, New StringFormat())
        ev.Graphics.DrawString("24. Desig", UseTNRFont8, Brushes.Black, 304, 167, New StringFormat())
        ev.Graphics.DrawString("25. Title", UseTNRFont8, Brushes.Black, 375, 167, New StringFormat())
        ev.Graphics.DrawString("26. UIC", UseTNRFont8, Brushes.Black, 559, 167, New StringFormat())
        ev.Graphics.DrawString("27. SSN", UseTNRFont8, Brushes.Black, 635, 167, New StringFormat())

        '203 command employment and achievements
        ev.Graphics.DrawString("28. Command Employment and Command Achievements", UseTNRFont7, Brushes.Black, 26, 202, New StringFormat())

        '266 primary and watchstanding duties
        ev.Graphics.DrawString("29. Primary/Watch-standing Duties/Collateral. (Enter Primary duty abbreviation in box. Qualifications and Watch-standing listed as Qualified, Progressing, Remedial, Or Delinquent.)", UseTNRFont6d5, Brushes.Black, 26, 268, New StringFormat())

        '350 mid term counseling 

        ev.Graphics.DrawString("For Mid-term Counseling Use. When completing CHIEFEVAL," & vbCrLf & "Enter 30 and 31 from Military Individual Development Plan " & vbCrLf & "(NAVPERS 1610/19).", UseTNRFont6d5, Brushes.Black, 26, 352, New StringFormat)
        ' Items 30-32 start just right of the counseling-row verticals at 273, 382 and 573.
        ev.Graphics.DrawString("30. Date Counseled", UseTNRFont7d5, Brushes.Black, 274, 352, New StringFormat)
        ev.Graphics.DrawString("31. Counselor", UseTNRFont7d5, Brushes.Black, 382, 352, New StringFormat)
        ev.Graphics.DrawString("32. Signature of Individual Counseled", UseTNRFont7d5, Brushes.Black, 574, 352, New StringFormat)
        ' These headings fill the band between the rules at y 384 and 417. The verticals at x 175
        ' and 340 split that band into the traits, grade and comments columns.
        ev.Graphics.DrawString("PERFORMANCE TRAITS", UseTNRFont7d5, Brushes.Black, 41, 394, New StringFormat)
        ev.Graphics.DrawString("PERFORMANCE GRADE", UseTNRFont7d5, Brushes.Black, 183, 394, New StringFormat)
        ev.Graphics.DrawString("PERFORMANCE COMMENTS", UseTNRFont7d5, Brushes.Black, 475, 394, New StringFormat)

        'PRINT BLOCKS 33-35, 37-39, 41-41
        ev.Graphics.DrawString("COMPETENCY", UseTNRFont8, Brushes.Black, 30, 500, VerticalDirection)
        ' The rotated category labels sit in the x 24-50 strip left of the vertical at x 50.
        ' COMPETENCY at y 500 falls in the upper group (417-725) and CHARACTER at y 800 falls in
        ' the lower group (725-1035); the full-width rule at y 725 divides the two.
        ev.Graphics.DrawString("CHARACTER", UseTNRFont8, Brushes.Black, 30, 800, VerticalDirection)

        ' Each entry is the top y of a trait row, and the last entry, 1035, is the frame bottom.
        ' Only indexes 0-3 are printed, so traitBlockArray must hold at least four entries or the
        ' indexing fails. For pb = 1 the row top is 571, so the number is drawn at y 579, the
        ' title at y 594 and the description at y 624.
        Dim blocksY() As Integer = {417, 571, 725, 879, 1035}
        For pb As Integer = 0 To 3
            ev.Graphics.DrawString(traitBlockArray(pb).BlockNum, UseTNRFont8, Brushes.Black, 51, blocksY(pb) + 8, New StringFormat())
            ev.Graphics.DrawString(traitBlockArray(pb).BlockTitle, UseTNRFont8, Brushes.Black, 51, blocksY(pb) + 23, New StringFormat())
            ev.Graphics.DrawString(traitBlockArray(pb).BlockDn, UseTNRFont6d5, Brushes.Black, 51, blocksY(pb) + 53, New StringFormat())
        Next


        ' The footer lines at y 1038 and 1040 sit just below the frame bottom at y 1035.
        ev.Graphics.DrawString("NAVPERS 1616/27 (REV 05-2025)", UseTNRFont8fB, Brushes.Black, 23, 1038, New StringFormat())
        ev.Graphics.DrawString("CUI When Filled In - Previous Editions are Obsolete", UseTNRFont8fB, Brushes.Black, 339, 1040, New StringFormat())

    End Sub

    ''' <summary>
    ''' Draws only geometry from literal coordinates and needs no loaded data, so it works whether
    ''' or not the text handler has run.
    ''' </summary>
    Public Sub NF_ChiefPage1Frame(sender As Object, ev As PrintPageEventArgs)

        'horizontal lines
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(24, 1035)}) 'form frame
        ' Together with the left edge above it, these three lines close the outer box from (24,
        ' 31) to (785, 1035).
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 1035), New Point(785, 1035)}) 'form frame bottom
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(785, 31)}) 'form frames top
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(785, 31), New Point(785, 1035)}) 'form frames right

        ' The full-width rules at y 63, 96, 131, 164, 199 and 265 bound the header rows. Each
        ' caption row in the text handler starts a few pixels below its rule.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 63), New Point(785, 63)}) '33 bottom of promotion status and date reported
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 96), New Point(785, 96)}) '66 occasion for report bottom
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 131), New Point(785, 131)}) '100 bottom of occasion for report
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 164), New Point(785, 164)}) '132 bottom of type of report
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 199), New Point(785, 199)}) '167 bottom of reporting senior information
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 265), New Point(785, 265)}) ' primary and watchstanding duties

        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 351), New Point(785, 351)}) 'top of mid term counseling graded box
        ' The rules at y 382 and 384 form a double line under the counseling row, and y 417 marks
        ' the top of the first trait row.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 382), New Point(785, 382)}) '383 mid term counseling signatures bottom
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 384), New Point(785, 384)}) '384 bottom of performance traits
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 417), New Point(785, 417)}) '417 start of traits

        'block 35
        Dim blocksY() As Integer = {417, 571, 725, 879, 1035}
        ' Here blocksY is read at indexes 1-4, because index 0 (417) is drawn above as a literal.
        ' The rules at 571 and 879 start at x 50, so they leave the category strip unbroken inside
        ' each group. The rule at 725 runs from x 24 so that it also cuts that strip.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(50, blocksY(1)), New Point(785, blocksY(1))}) '571 39
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, blocksY(2)), New Point(785, blocksY(2))}) '725 41 - blocks Y is 1 based index, this is the bottom of the upper block.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(50, blocksY(3)), New Point(785, blocksY(3))}) '879 42
        ' Each 35-pixel stub lies 25 pixels above a row bottom and runs from x 305 to the column
        ' line at 340. The verticals drawn further down at x 305 close it into a small box. For
        ' blocksY(1) = 571 the box spans y 546-571, and for blocksY(4) = 1035 it spans y
        ' 1010-1035.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(1) - 25), New Point(340, blocksY(1) - 25)}) '571 39
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(2) - 25), New Point(340, blocksY(2) - 25)}) '871 41 - blocks Y is 1 based index, this is the bottom of the upper block.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(3) - 25), New Point(340, blocksY(3) - 25)}) '879 42
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(4) - 25), New Point(340, blocksY(4) - 25)}) '879 42

        'vertical lines
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(402, 31), New Point(402, 63)}) '3- 5
        ' These verticals split the name, rating, designation and SSN cells in the first row.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(493, 31), New Point(493, 63)}) '5 - 8
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(633, 31), New Point(633, 63)}) '8 - 10

        ' These four verticals between y 63 and 96 divide the row into the cells for items 5-9.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(231, 63), New Point(231, 96)}) '32 - 33
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(302, 63), New Point(302, 96)}) '33 - 34
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(574, 63), New Point(574, 96)}) '33 - 36
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(684, 63), New Point(684, 96)}) '33 - 38
        ' The vertical at x 495 separates the occasion checkboxes from the period of report area.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(495, 96), New Point(495, 131)}) '66 - 100
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(440, 131), New Point(440, 164)}) '100 - 133
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(133, 131), New Point(133, 164)}) '100  - 138
        ' The vertical at x 633 spans two rows, y 131-199, and bounds both item 21 and item 27.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(633, 131), New Point(633, 199)}) '100 - 154
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(233, 164), New Point(233, 199)}) '132
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(303, 164), New Point(303, 199)}) '132
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(374, 164), New Point(374, 199)}) '132
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(557, 164), New Point(557, 199)}) '132

        ' These three verticals split the counseling row into note, date, counselor and signature
        ' cells.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(273, 351), New Point(273, 382)}) '350 - 383 mid term counseling date
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(382, 351), New Point(382, 382)}) '383 - 383 mid term counseling signatures
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(573, 351), New Point(573, 382)}) '383 - 384 mid term counseling counselee

        'grading column 36
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(50, 417), New Point(50, 1035)})
        ' The verticals at x 175 and 340 start at y 384, so they cut both the heading band and
        ' every trait row.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(175, 384), New Point(175, 1035)}) '383 - 383 mid term counseling signatures
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(340, 384), New Point(340, 1035)}) '383 - 384 mid term counseling counselee
        ' Each of these runs 25 pixels up from a row bottom at x 305 and forms the left side of
        ' the box started by the stubs above.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(1) - 25), New Point(305, blocksY(1))}) '39
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(2) - 25), New Point(305, blocksY(2))}) '41
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(3) - 25), New Point(305, blocksY(3))}) '42 start left edge
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(305, blocksY(4) - 25), New Point(305, blocksY(4))}) '42 start left edge

        'evaluation status checkboxes
        ev.Graphics.DrawRectangle(Pens.Black, 42, 76, 20, 17)
        ' DrawRectangle takes x, y, width and height, so each checkbox here is 20 by 17. The y 76
        ' boxes sit under the item 5 labels, and the y 109 boxes sit beside items 10-13.
        ev.Graphics.DrawRectangle(Pens.Black, 83, 76, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 123, 76, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 162, 76, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 155, 109, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 260, 109, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 385, 109, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 465, 109, 20, 17)

        ' These four boxes at y 143 belong to items 16-19 in the type of report row.
        ev.Graphics.DrawRectangle(Pens.Black, 110, 143, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 213, 143, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 309, 143, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 403, 143, 20, 17)

        'checkbox for primary and watchstanding
        ev.Graphics.DrawRectangle(Pens.Black, 26, 280, 161, 17)
    End Sub

    '_________________________________________________________________________________________________________________________________
    '***DO NOT PRINT ANYTHING BELOW THIS LINE UNLESS FOR ONE OFF CONTENT, THIS CONTENT CAN BE MOVED TO THE MODULE FILE.
    '_________________________________________________________________________________________________________________________________
End Module
