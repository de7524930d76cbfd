' Prints fixed paper forms through System.Drawing.Printing. Each Print* sub builds a new
' PrintDocument and offers it in a PrintDialog, printing only on OK; PrintScale.Hundredths and
' then a page handler are attached to its PrintPage event. The two-page handlers share the
' module-level PrintPage counter as a state machine: the launcher resets it to 1, the first event
' draws page 1, sets HasMorePages and advances to 2, and the next event draws page 2 and ends the
' job. A page is built from Text and Frame routines, plus a Data routine for filled forms, all on
' the same Graphics. NF_SumLtrPage2Frame draws one such fixed grid of ruled lines.
Imports System.Drawing.Printing

Partial Public Module PrintModule

    ''' <summary>
    ''' Draws only the ruling of the page, with no text, as absolute coordinates in whatever units
    ''' the Graphics has when this runs. Each two-point DrawLines call draws one straight segment.
    ''' Moving any box edge means moving every line that starts or ends on it.
    ''' </summary>
    Public Sub NF_SumLtrPage2Frame(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Upper box spans x 23 to 793 (23 + 770) and y 28 to 230 (28 + 202). Every full-width rule
        ' and vertical below stays inside these edges.
        ev.Graphics.DrawRectangle(Pens.Black, 23, 28, 770, 202)
        ' Lower box sits 6 below the upper one and spans y 236 to 1014 (236 + 778). The row grid
        ' below fills it.
        ev.Graphics.DrawRectangle(Pens.Black, 23, 236, 770, 778)
        ' Four full-width rules at 65, 95, 128 and 164 split the upper box into bands; the bottom
        ' band (164 to 230) is divided further by the verticals further down.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 65), New Point(793, 65)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 95), New Point(793, 95)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 128), New Point(793, 128)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 164), New Point(793, 164)})
        ' Starts at x 225, not 23, so it splits only the five right-hand cells of the bottom band
        ' (186 to 230) and leaves the cell at 23–225 as one tall cell.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(225, 186), New Point(793, 186)})
        ' From here on, each row rule is drawn as two segments, 23–402 and 412–793. This gives two
        ' side-by-side grids with a 10-unit gap between them. The first pair at 267 closes a
        ' 31-unit header row under the box top at 236.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 267), New Point(402, 267)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 267), New Point(793, 267)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 282), New Point(402, 282)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 282), New Point(793, 282)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 297), New Point(402, 297)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 297), New Point(793, 297)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 312), New Point(402, 312)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 312), New Point(793, 312)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 327), New Point(402, 327)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 327), New Point(793, 327)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 342), New Point(402, 342)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 342), New Point(793, 342)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 357), New Point(402, 357)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 357), New Point(793, 357)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 372), New Point(402, 372)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 372), New Point(793, 372)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 387), New Point(402, 387)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 387), New Point(793, 387)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 402), New Point(402, 402)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 402), New Point(793, 402)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 417), New Point(402, 417)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 417), New Point(793, 417)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 433), New Point(402, 433)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 433), New Point(793, 433)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 449), New Point(402, 449)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 449), New Point(793, 449)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 465), New Point(402, 465)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 465), New Point(793, 465)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 481), New Point(402, 481)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 481), New Point(793, 481)})
        ' Rule spacing is mostly 15 but 16 in several places (417→433 through 465→481, 692→708,
        ' 738→754 and others). A new row cannot be added at a fixed step without re-checking its
        ' neighbours.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 496), New Point(402, 496)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 496), New Point(793, 496)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 511), New Point(402, 511)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 511), New Point(793, 511)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 526), New Point(402, 526)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 526), New Point(793, 526)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 541), New Point(402, 541)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 541), New Point(793, 541)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 556), New Point(402, 556)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 556), New Point(793, 556)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 571), New Point(402, 571)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 571), New Point(793, 571)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 586), New Point(402, 586)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 586), New Point(793, 586)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 601), New Point(402, 601)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 601), New Point(793, 601)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 616), New Point(402, 616)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 616), New Point(793, 616)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 631), New Point(402, 631)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 631), New Point(793, 631)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 646), New Point(402, 646)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 646), New Point(793, 646)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 661), New Point(402, 661)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 661), New Point(793, 661)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 677), New Point(402, 677)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 677), New Point(793, 677)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 692), New Point(402, 692)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 692), New Point(793, 692)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 708), New Point(402, 708)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 708), New Point(793, 708)})

        ' Rules continue down to 998, giving 49 rules per side. The last row, 998 to the box
        ' bottom at 1014, is 16 high, so each grid has 49 rows under its header.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 723), New Point(402, 723)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 723), New Point(793, 723)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 738), New Point(402, 738)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 738), New Point(793, 738)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 754), New Point(402, 754)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 754), New Point(793, 754)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 769), New Point(402, 769)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 769), New Point(793, 769)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 784), New Point(402, 784)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 784), New Point(793, 784)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 799), New Point(402, 799)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 799), New Point(793, 799)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 815), New Point(402, 815)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 815), New Point(793, 815)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 830), New Point(402, 830)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 830), New Point(793, 830)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 845), New Point(402, 845)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 845), New Point(793, 845)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 860), New Point(402, 860)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 860), New Point(793, 860)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 875), New Point(402, 875)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 875), New Point(793, 875)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 890), New Point(402, 890)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 890), New Point(793, 890)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 906), New Point(402, 906)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 906), New Point(793, 906)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 921), New Point(402, 921)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 921), New Point(793, 921)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 937), New Point(402, 937)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 937), New Point(793, 937)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 952), New Point(402, 952)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 952), New Point(793, 952)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 967), New Point(402, 967)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 967), New Point(793, 967)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 982), New Point(402, 982)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 982), New Point(793, 982)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(23, 998), New Point(402, 998)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 998), New Point(793, 998)})

        ' Vertical at 253 and the one at 635 below run only through the middle bands (65 to 164).
        ' The top band, 28 to 65, is therefore split only by the divider at 502.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(253, 65), New Point(253, 164)})
        ' This divider starts at the box top (28), so it also cuts the top band into two cells:
        ' 23–502 and 502–793.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(502, 28), New Point(502, 164)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(635, 65), New Point(635, 164)})
        ' Verticals at 225, 336, 450, 565 and 680 divide the bottom band into one 202-wide cell
        ' and five cells of 111 to 115 each. They stop at 230, the upper box's bottom edge.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(225, 164), New Point(225, 230)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(336, 164), New Point(336, 230)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(450, 164), New Point(450, 230)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(565, 164), New Point(565, 230)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(680, 164), New Point(680, 230)})

        ' Lower-box verticals run the full height from 236 to 1014, so they also cut the header
        ' row. Left grid columns: 23–191, 191–297 and 297–402.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(191, 236), New Point(191, 1014)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(297, 236), New Point(297, 1014)})
        ' The verticals at 402 and 412 both run full height, so the gap between the two grids is
        ' enclosed as a 10-wide strip rather than left open.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(402, 236), New Point(402, 1014)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(412, 236), New Point(412, 1014)})
        ' Right grid columns: 412–583, 583–682 and 682–793, with widths that differ from the left
        ' grid's.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(583, 236), New Point(583, 1014)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(682, 236), New Point(682, 1014)})
    End Sub

    Sub PrintEvalPg1()
        ' Resets the shared page counter before the job starts. A counter left at 2 by an earlier
        ' two-page job would otherwise leak into this one.
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        ' Assigned before the document is handed to the dialog, so the dialog opens on the
        ' evaluation settings. PrinterSettings is a reference type, so the document holds the
        ' shared EvalPrinterSettings object itself, not a copy.
        theDoc.PrinterSettings = EvalPrinterSettings
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Evaluation Page 1"
        ' Handlers run in the order they were added, so on every PrintPage event Hundredths runs
        ' before the page drawing routine, on the same Graphics.
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtEvalPg1
        ' On Cancel or close nothing prints, but PrintPage has still been reset to 1.
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as PrintEvalPg1, including the shared evaluation printer settings, but the
    ''' PrintPage handler is NF_PrtEvalPg2.
    ''' </summary>
    Sub PrintEvalPg2()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        theDoc.PrinterSettings = EvalPrinterSettings
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Evaluation Page 2"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtEvalPg2
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the evaluation launchers, this one assigns no PrinterSettings, so the dialog starts
    ''' from the new document's default settings.
    ''' </summary>
    Sub PrintChiefPg1()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Chief Evaluation Report Page 1"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtChiefPg1
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Same as PrintChiefPg1 except for the document name and the handler, NF_PrtChiefPg2.
    ''' </summary>
    Sub PrintChiefPg2()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Chief Evaluation Report Page 2"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtChiefPg2
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Same launcher pattern as PrintChiefPg1, using default printer settings and NF_PrtFitRepPg1
    ''' as the page handler.
    ''' </summary>
    Sub PrintFitRepPg1()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Fitness Report Page 1"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtFitRepPg1
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Same launcher pattern as PrintChiefPg1, using default printer settings and NF_PrtFitRepPg2
    ''' as the page handler.
    ''' </summary>
    Sub PrintFitRepPg2()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Fitness Report Page 2"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtFitRepPg2
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Prints the fitness report form without data, through NF_PrtBlankFitRep, as a two-page job
    ''' driven by PrintPage.
    ''' </summary>
    Sub PrintBlankFitRep()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Blank Fitness Report"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtBlankFitRep
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Two-page blank form: Text and Frame for each page, with no Data step. If PrintPage is
    ''' neither 1 nor 2, nothing is drawn and HasMorePages stays at its default of False, so one
    ''' empty page is output.
    ''' </summary>
    Sub NF_PrtBlankChief(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        If PrintPage = 1 Then
            NF_ChiefPage1Text(sender, ev)
            NF_ChiefPage1Frame(sender, ev)
            ' Asks the print system to raise PrintPage again. The next call finds PrintPage = 2
            ' and takes the second branch.
            ev.HasMorePages = True
            ' Must change after page 1 is drawn. If it stayed at 1, every event would redraw page
            ' 1 with HasMorePages True and the job would never end.
            PrintPage = 2
        ElseIf PrintPage = 2 Then
            NF_ChiefPage2Text(sender, ev)
            NF_ChiefPage2Frame(sender, ev)
            ' Ends the job. PrintPage is left at 2, which is why each launcher resets it before
            ' printing.
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Blank two-page fitness report, following the same counter sequence as NF_PrtBlankChief: page
    ''' 1 then page 2, with Text and Frame only.
    ''' </summary>
    Sub NF_PrtBlankFitRep(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        If PrintPage = 1 Then
            NF_FitRepPage1Text(sender, ev)
            NF_FitRepPage1Frame(sender, ev)
            ev.HasMorePages = True
            PrintPage = 2
        ElseIf PrintPage = 2 Then
            NF_FitRepPage2Text(sender, ev)
            NF_FitRepPage2Frame(sender, ev)
            ev.HasMorePages = False
        End If
    End Sub


    ''' <summary>
    ''' Launches the filled two-page chief report through NF_PrtChief, using the new document's
    ''' default printer settings.
    ''' </summary>
    Sub PrintChief()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Chief Evaluation Report"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtChief
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Launches the filled two-page fitness report through NF_PrtFitRep, using the new document's
    ''' default printer settings.
    ''' </summary>
    Sub PrintFitRep()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Fitness Report"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtFitRep
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Filled version of NF_PrtBlankChief, with the same page-counter handling.
    ''' </summary>
    Sub NF_PrtChief(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        If PrintPage = 1 Then
            NF_ChiefPage1Text(sender, ev)
            NF_ChiefPage1Frame(sender, ev)
            ' Data is drawn last on each page, so it lies on top of the labels and rules already
            ' drawn.
            NF_ChiefPage1Data(sender, ev)
            ev.HasMorePages = True
            PrintPage = 2
        ElseIf PrintPage = 2 Then
            NF_ChiefPage2Text(sender, ev)
            NF_ChiefPage2Frame(sender, ev)
            NF_ChiefPage2Data(sender, ev)
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Filled fitness report. Each page runs Text, Frame, then Data, and the counter goes from 1 to
    ''' 2 exactly as in NF_PrtChief.
    ''' </summary>
    Sub NF_PrtFitRep(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        If PrintPage = 1 Then
            NF_FitRepPage1Text(sender, ev)
            NF_FitRepPage1Frame(sender, ev)
            NF_FitRepPage1Data(sender, ev)
            ev.HasMorePages = True
            PrintPage = 2
        ElseIf PrintPage = 2 Then
            NF_FitRepPage2Text(sender, ev)
            NF_FitRepPage2Frame(sender, ev)
            NF_FitRepPage2Data(sender, ev)
            ev.HasMorePages = False
        End If
    End Sub


    ''' <summary>
    ''' Two-page evaluation job through NF_PrtEval. Like the single-page evaluation launchers, it
    ''' starts from the shared EvalPrinterSettings.
    ''' </summary>
    Sub PrintEval()
        PrintPage = 1
        Dim theDoc As New PrintDocument
        Dim thePrintDialog As New PrintDialog
        ' Any change the user makes in the dialog is made to the shared settings object, so it
        ' carries over into later evaluation prints.
        theDoc.PrinterSettings = EvalPrinterSettings
        thePrintDialog.Document = theDoc
        theDoc.DocumentName = "BELREBEX Evaluation"
        AddHandler theDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler theDoc.PrintPage, AddressOf NF_PrtEval
        If thePrintDialog.ShowDialog() = DialogResult.OK Then
            theDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Blank evaluation form: Text and Frame for pages 1 and 2, with no Data step. It uses the same
    ''' PrintPage hand-off as the other two-page handlers, so the caller must set PrintPage to 1
    ''' first.
    ''' </summary>
    Sub NF_PrtBlankEval(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        If PrintPage = 1 Then
            NF_EvalPage1Text(sender, ev)
            NF_EvalPage1Frame(sender, ev)
            ev.HasMorePages = True
            PrintPage = 2
        ElseIf PrintPage = 2 Then
            NF_EvalPage2Text(sender, ev)
            NF_EvalPage2Frame(sender, ev)
            ev.HasMorePages = False
        End If
    End Sub

End Module
