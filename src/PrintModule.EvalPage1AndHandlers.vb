' Page handlers for System.Drawing.Printing PrintPage events that draw an evaluation, chief or
' FitRep report, either both pages in one job or one page per job. Each handler calls its page's
' Text, Frame and Data routines in that order, so later routines draw over earlier ones on the
' same Graphics. NF_PrtEval uses the module-level PrintPage counter to decide which of its two
' pages the current event draws. NF_EvalPage1Data loads one Reports row chosen by the id in
' NF_Main.tbRptId and draws its columns at fixed positions with the module's shared fonts.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Module PrintModule

#Region " Eval Print Module "

  ' ************************************************************
  ' Print Eval Report
  ' ************************************************************
  Public Sub NF_PrtEval(sender As Object, ev As PrintPageEventArgs)

    ' PrintPage must be 1 when the job starts. The first event draws page one and sets
    ' HasMorePages, so the PrintDocument raises a second event, which then sees 2 and draws page
    ' two. Any other value draws nothing, and HasMorePages keeps its default of False, which ends
    ' the job.
    If PrintPage = 1 Then
      NF_EvalPage1Text(sender, ev)
      NF_EvalPage1Frame(sender, ev)
      NF_EvalPage1Data(sender, ev)
      ev.HasMorePages = True
      PrintPage = 2
    ElseIf PrintPage = 2 Then
      NF_EvalPage2Text(sender, ev)
      NF_EvalPage2Frame(sender, ev)
      NF_EvalPage2Data(sender, ev)
      ' Ends the job after page two. PrintPage is left at 2, so the caller must set it back to 1
      ' before the two-page report is printed again.
      ev.HasMorePages = False
    End If
  End Sub

  ''' <summary>
  ''' Prints page one alone as a one-page job, with no use of the PrintPage counter.
  ''' </summary>
  Public Sub NF_PrtEvalPg1(sender As Object, ev As PrintPageEventArgs)
    NF_EvalPage1Text(sender, ev)
    NF_EvalPage1Frame(sender, ev)
    NF_EvalPage1Data(sender, ev)
    ev.HasMorePages = False
  End Sub

  ''' <summary>
  ''' Prints page two alone. It draws the same content as the second pass of NF_PrtEval.
  ''' </summary>
  Public Sub NF_PrtEvalPg2(sender As Object, ev As PrintPageEventArgs)
    NF_EvalPage2Text(sender, ev)
    NF_EvalPage2Frame(sender, ev)
    NF_EvalPage2Data(sender, ev)
    ev.HasMorePages = False
  End Sub
#End Region

#Region " Chief Print "
  ' ************************************************************
  ' Print Chief Report
  ' ************************************************************
  Public Sub NF_PrtChiefPg1(sender As Object, ev As PrintPageEventArgs)
    ' The chief report follows the same Text, Frame, Data order, with one page per job.
    NF_ChiefPage1Text(sender, ev)
    NF_ChiefPage1Frame(sender, ev)
    NF_ChiefPage1Data(sender, ev)
    ev.HasMorePages = False
  End Sub

  Public Sub NF_PrtChiefPg2(sender As Object, ev As PrintPageEventArgs)
    NF_ChiefPage2Text(sender, ev)
    NF_ChiefPage2Frame(sender, ev)
    NF_ChiefPage2Data(sender, ev)
    ev.HasMorePages = False
  End Sub
#End Region

#Region " FitRep Print "
  ' ************************************************************
  ' Print FitRep Report
  ' ************************************************************
  Public Sub NF_PrtFitRepPg1(sender As Object, ev As PrintPageEventArgs)
    ' The FitRep handlers use the same pattern, each ending its job after one page.
    NF_FitRepPage1Text(sender, ev)
    NF_FitRepPage1Frame(sender, ev)
    NF_FitRepPage1Data(sender, ev)
    ev.HasMorePages = False
  End Sub

  Public Sub NF_PrtFitRepPg2(sender As Object, ev As PrintPageEventArgs)
    NF_FitRepPage2Text(sender, ev)
    NF_FitRepPage2Frame(sender, ev)
    NF_FitRepPage2Data(sender, ev)
    ev.HasMorePages = False
  End Sub
#End Region

#Region " Print Page 1 Module "

#Region " Print Page"

#Region " Print Print Adjst Top "
#End Region

  ''' <summary>
  ''' Fills page one with data. It opens an OleDb connection, reads the Reports row for the current
  ''' report id, and draws each column at fixed page coordinates. Text columns that are DBNull are
  ''' skipped, and true flag columns draw an "X" in their box.
  ''' </summary>
  Public Sub NF_EvalPage1Data(sender As Object, ev As PrintPageEventArgs)
    'Eval Info

    Dim dr As OleDbDataReader, cmd As OleDbCommand
    '.   Select data record to modify
    Dim cn As New OleDbConnection
    Dim cnTmp As OleDbConnectionStringBuilder

    '========================================================================
    '========================================================================
    If Len(My.Settings.DBPath) <= 0 Then
      ' With no database path configured, the page prints without any record data. The other
      ' page-one routines still run.
      Exit Sub
    End If

    ' The connection string is built in two steps on the same builder. The provider must be added
    ' before the builder's string is copied at 107.
    cnTmp = IdentifySettings.AddDataSourceDBPath()
    IdentifySettings.AddDBProvider(cnTmp)
    '========================================================================
    '========================================================================
    '.   Make Data Connection
    cn.ConnectionString = cnTmp.ConnectionString
    ' There is no Catch. A failure to open, an id that is not a number, or a conversion error
    ' while drawing propagates to the print caller after the Finally cleanup.
    Try
    cn.Open()

    ' OleDb binds parameters by position, not name. The "?" takes the first added parameter, so
    ' the name "ReportId" at 113 is only a label.
    cmd = New OleDbCommand("Select * from Reports where ReportId = ? ", cn)
    cmd.Parameters.Clear()
    ' CInt throws if the text box is empty or not numeric. Because that happens before
    ' ExecuteReader, dr is still Nothing, which the Finally check allows for.
    cmd.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))
    dr = cmd.ExecuteReader

    ' When no report matches, nothing is drawn. Only the first matching row is read.
    If dr.HasRows Then
      dr.Read()
      If Not CBool(dr("isValidated")) Then
      End If

      If Not IsDBNull(dr("FullName")) Then
        ' Each text column is passed as an Object and converted implicitly to a string for
        ' DrawString. All fields on this row share y = 46 and differ only in x.
        ev.Graphics.DrawString(dr("FullName"), UseCNFont12, Brushes.Black, 29, 46, New StringFormat)
      End If

      If Not IsDBNull(dr("rate")) Then
        ev.Graphics.DrawString(dr("rate"), UseCNFont12, Brushes.Black, 407, 46, New StringFormat)
      End If

      If Not IsDBNull(dr("desig")) Then
        ev.Graphics.DrawString(dr("Desig"), UseCNFont12, Brushes.Black, 498, 46, New StringFormat)
      End If

      If Not IsDBNull(dr("SSN")) Then
        ' The SSN is formatted by FillSocSecNmb before drawing. The same call is used for the
        ' rater's SSN at 228.
        ev.Graphics.DrawString(FillSocSecNmb(dr("SSN"), 9, True), UseCNFont12, Brushes.Black, 637, 46, New StringFormat)
      End If

      ' The flag columns are not checked for DBNull, and CBool of DBNull throws. These columns
      ' must therefore hold a value, or page one fails partway through drawing.
      If CBool(dr("active")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 45, 76, New StringFormat)
      End If
      If CBool(dr("tar")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 86, 76, New StringFormat)
      End If
      If CBool(dr("inactive")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 126, 76, New StringFormat)
      End If
      If CBool(dr("atadsw")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 166, 76, New StringFormat)
      End If

      If Not IsDBNull(dr("uic")) Then
        ev.Graphics.DrawString(dr("UIC"), UseCNFont12, Brushes.Black, 236, 78, New StringFormat)
      End If

      If Not IsDBNull(dr("shipstation")) Then
        ev.Graphics.DrawString(dr("shipstation"), UseCNFont12, Brushes.Black, 306, 78, New StringFormat)
      End If

      If Not IsDBNull(dr("promotionstatus")) Then
        ev.Graphics.DrawString(dr("promotionstatus"), UseCNFont12, Brushes.Black, 577, 78, New StringFormat)
      End If

      If Not IsDBNull(dr("datereported")) Then
        ' The date is formatted as a two-digit year, the culture's abbreviated month name and a
        ' two-digit day, then uppercased, so a month shown as Mar prints as MAR. The same format
        ' is used for fromdate and todate.
        ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", dr("datereported"))), UseCNFont12, Brushes.Black, 688, 78, New StringFormat)
      End If

      If CBool(dr("periodic")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 109, New StringFormat)
      End If
      If CBool(dr("detind")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 216, 109, New StringFormat)
      End If
      If CBool(dr("frocking")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 346, 109, New StringFormat)
      End If
      If CBool(dr("special")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 456, 109, New StringFormat)
      End If


      If Not IsDBNull(dr("fromdate")) Then
        ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", dr("fromdate"))), UseCNFont12, Brushes.Black, 548, 112, New StringFormat)
      End If

      If Not IsDBNull(dr("todate")) Then
        ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", dr("todate"))), UseCNFont12, Brushes.Black, 684, 112, New StringFormat)
      End If

      If CBool(dr("nob")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 143, New StringFormat)
      End If
      If CBool(dr("regular")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 216, 143, New StringFormat)
      End If
      If CBool(dr("concurrent")) Then
        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 346, 143, New StringFormat)
      End If

      If Not IsDBNull(dr("physicalreadiness")) Then
        ev.Graphics.DrawString(dr("physicalreadiness"), UseCNFont12, Brushes.Black, 498, 146, New StringFormat)
      End If

      If Not IsDBNull(dr("billetsubcat")) Then
        ev.Graphics.DrawString(dr("billetsubcat"), UseCNFont12, Brushes.Black, 637, 146, New StringFormat)
      End If


      If Not IsDBNull(dr("reportingsenior")) Then
        ev.Graphics.DrawString(dr("reportingsenior"), UseCNFont12, Brushes.Black, 29, 179, New StringFormat)
      End If

      If Not IsDBNull(dr("rsgrade")) Then
        ev.Graphics.DrawString(dr("rsgrade"), UseCNFont12, Brushes.Black, 236, 179, New StringFormat)
      End If

      If Not IsDBNull(dr("rsdesig")) Then
        ev.Graphics.DrawString(dr("rsdesig"), UseCNFont12, Brushes.Black, 306, 179, New StringFormat)
      End If

      If Not IsDBNull(dr("rstitle")) Then
        ev.Graphics.DrawString(dr("rstitle"), UseCNFont12, Brushes.Black, 377, 179, New StringFormat)
      End If

      If Not IsDBNull(dr("rsuic")) Then
        ev.Graphics.DrawString(dr("rsuic"), UseCNFont12, Brushes.Black, 561, 179, New StringFormat)
      End If

      If Not IsDBNull(dr("rsssn")) Then
        ev.Graphics.DrawString(FillSocSecNmb(dr("rsSSN"), 9, True), UseCNFont12, Brushes.Black, 637, 179, New StringFormat)
      End If


      If Not IsDBNull(dr("achievements")) Then
        ' Drawing into a RectangleF wraps the text to 755 units wide. Lines that fall below the
        ' 44-unit height are clipped, so long text is cut off rather than overflowing into the
        ' next section.
        ev.Graphics.DrawString(dr("achievements"),
                               UseCNFont9d65,
                               Brushes.Black, New RectangleF(29, 214, 755, 44))
      End If


      If Not IsDBNull(dr("primaryduty")) Then
        ev.Graphics.DrawString(dr("primaryduty"), UseCNFont12, Brushes.Black, 35, 279, New StringFormat)
      End If

      If Not IsDBNull(dr("duties")) Then
        ' The 21 leading spaces indent only the first wrapped line, leaving room beside the
        ' primary duty text drawn just above at 240. Later lines start at the box's left edge.
        ev.Graphics.DrawString(Space(21) & dr("duties"),
                               UseCNFont9d65,
                               Brushes.Black, New RectangleF(28, 285, 755, 65))
      End If

      If Not IsDBNull(dr("datecounseled")) Then
        ' Unlike the other dates, this value is not formatted with yyMMMdd. It prints in its
        ' default string form in the smaller font.
        ev.Graphics.DrawString(dr("datecounseled"), UseCNFont10, Brushes.Black, 276, 363, New StringFormat)
      End If

      If Not IsDBNull(dr("counseler")) Then
        ev.Graphics.DrawString(dr("counseler"), UseCNFont10, Brushes.Black, 384, 363, New StringFormat)
      End If

      If Not IsDBNull(dr("prof")) Then
        ' A 0–5 value selects one of six boxes on a single row. For example, prof = 3 puts an X at
        ' (523, 546). Any other integer draws nothing, and a non-numeric value makes CInt throw.
        Select Case CInt(dr("prof"))
          Case 0
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 546, New StringFormat)
          Case 1
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 546, New StringFormat)
          Case 2
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 546, New StringFormat)
          Case 3
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 546, New StringFormat)
          Case 4
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 546, New StringFormat)
          Case 5
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 546, New StringFormat)
        End Select
      End If

      If Not IsDBNull(dr("qual")) Then
        ' The same six x positions are used here one row lower, at y = 662.
        Select Case CInt(dr("qual"))
          Case 0
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 662, New StringFormat)
          Case 1
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 662, New StringFormat)
          Case 2
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 662, New StringFormat)
          Case 3
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 662, New StringFormat)
          Case 4
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 662, New StringFormat)
          Case 5
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 662, New StringFormat)
        End Select
      End If

      If Not IsDBNull(dr("eo")) Then
        ' The same 0–5 mapping is used at y = 780.
        Select Case CInt(dr("eo"))
          Case 0
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 780, New StringFormat)
          Case 1
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 780, New StringFormat)
          Case 2
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 780, New StringFormat)
          Case 3
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 780, New StringFormat)
          Case 4
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 780, New StringFormat)
          Case 5
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 780, New StringFormat)
        End Select
      End If

      If Not IsDBNull(dr("mil")) Then
        ' The same mapping is used at y = 897.
        Select Case CInt(dr("mil"))
          Case 0
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 897, New StringFormat)
          Case 1
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 897, New StringFormat)
          Case 2
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 897, New StringFormat)
          Case 3
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 897, New StringFormat)
          Case 4
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 897, New StringFormat)
          Case 5
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 897, New StringFormat)
        End Select
      End If

      If Not IsDBNull(dr("pa")) Then
        ' The last graded row, at y = 1013, uses the same six positions.
        Select Case CInt(dr("pa"))
          Case 0
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 1013, New StringFormat)
          Case 1
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 1013, New StringFormat)
          Case 2
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 1013, New StringFormat)
          Case 3
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 1013, New StringFormat)
          Case 4
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 1013, New StringFormat)
          Case 5
            ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 1013, New StringFormat)
        End Select
      End If

    End If
    Finally
    ' This runs after success or an exception. The reader is closed before its connection, and it
    ' may be Nothing if the failure came before ExecuteReader.
    If dr IsNot Nothing Then dr.Close()
    cn.Close()
    ' Disposing the connection after closing it releases it even when drawing threw midway.
    cn.Dispose()
    End Try
    '========================================================================

  End Sub

#End Region

#End Region

End Module
