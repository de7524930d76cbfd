''' <summary>
''' The report screens' reach to the Windows-only hosts: Word for the spell check, the clipboard for
''' the Edit menu, the browser for Internet Help, and the edit control's line messages for the line
''' limits of the text boxes.
''' </summary>
Public Class HostTests

    ''' <summary>Opens a new database and a new Chief Evaluation in its root folder.</summary>
    Private Sub OpenNewChief()
        ' The database path is set before NF_Main is shown, and the first folder node is selected
        ' before AddChief is clicked, so the new Chief Evaluation opens in the root folder of a
        ' fresh database.
        My.Settings.DBPath = NewDatabase()
        NF_Main.Show()
        NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
        NF_Main.AddChief.PerformClick()
    End Sub

    ''' <summary>
    ''' The Chief screen closes before the main window. Every test that calls OpenNewChief ends
    ''' here, so neither form is left open for the next test.
    ''' </summary>
    Private Sub CloseChief()
        NF_Chief.Close()
        NF_Main.Close()
    End Sub

    <Fact>
    Public Sub SpellCheckReturnsTheTextToItsBox()
        Ui.Run(Sub()
                   OpenNewChief()
                   NF_Chief.tbCComments.Text = "Sailor of the quarter."
                   ' Seen is cleared so that the exact two-entry comparison below holds only the
                   ' messages raised by this spell check.
                   Ui.Seen.Clear()
                   ' Two answers are queued, one for each message box the check raises: the start
                   ' notice and the completion notice.
                   Ui.Answer("OK", "OK")
                   NF_Chief.SpellCheckToolStripMenuItem.PerformClick()
                   Assert.Equal("Sailor of the quarter.", NF_Chief.tbCComments.Text)
                   Assert.Equal({"BELREBEX|Initiating Spell Check, minimize open applications to see the Speck Check Diologue",
                                 "BELREBEX Spell Check|Spell Check Completed"}, Ui.Seen)
                   Assert.True(NF_Chief.Visible)
                   CloseChief()
               End Sub)
    End Sub

    <Fact>
    Public Sub SpellCheckOfBlankBoxesDoesNotStartWordAndStillCompletes()
        Ui.Run(Sub()
                   OpenNewChief()
                   ' A known value is put on the clipboard. With every box blank, no text passes
                   ' through the clipboard, so this value must still be there afterwards.
                   Clipboard.SetText("kept")
                   Ui.Seen.Clear()
                   Ui.Answer("OK", "OK")
                   NF_Chief.SpellCheckToolStripMenuItem.PerformClick()
                   ' Word would have taken the text through the clipboard.
                   Assert.Equal("kept", Clipboard.GetText())
                   Assert.Contains("BELREBEX Spell Check|Spell Check Completed", Ui.Seen)
                   CloseChief()
               End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuCutAndPasteMovesText()
        Ui.Run(Sub()
                   OpenNewChief()
                   ' Selecting the back tab puts tbCComments on screen, so Focus can take effect.
                   NF_Chief.tabChief.SelectedTab = NF_Chief.tabCBack
                   Dim box = NF_Chief.tbCComments
                   box.Focus()
                   ' Long enough to wrap, and the cut runs across the wrap.
                   Dim words = String.Join(" ", Enumerable.Range(1, 40).Select(Function(i) "word" & i))
                   box.Text = words
                   ' The 40 words run to 270 characters: word1 to word9 take 5 each, word10 to
                   ' word40 take 6 each, plus 39 spaces. The selection starts at index 7, inside
                   ' "word2" just after its "w", and takes 150 characters, so 120 remain after the
                   ' cut.
                   box.Select(7, 150)
                   NF_Chief.CutToolStripMenuItem.PerformClick()
                   Assert.Equal(words.Remove(7, 150), box.Text)
                   ' The caret is moved to the end, so Paste appends the cut text after the
                   ' remainder.
                   box.Select(box.TextLength, 0)
                   NF_Chief.PasteToolStripMenuItem.PerformClick()
                   Assert.Equal(words.Remove(7, 150) & words.Substring(7, 150), box.Text)
                   box.Text = "Alpha Beta"
                   ' The selection covers "Alpha " with its trailing space. Copy fills the
                   ' clipboard, then Delete removes the same text, and the clipboard still holds
                   ' it afterwards.
                   box.Select(0, 6)
                   NF_Chief.CopyToolStripMenuItem.PerformClick()
                   NF_Chief.DeleteToolStripMenuItem.PerformClick()
                   Assert.Equal("Beta", box.Text)
                   Assert.Equal("Alpha ", Clipboard.GetText())
                   CloseChief()
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndHowToTheInstructions()
        Ui.Run(Sub()
                   OpenNewChief()
                   ' As after a restart: the settings saved at exit and read again.
                   My.Settings.Save()
                   My.Settings.Reload()
                   NF_Chief.AboutBelreBexToolStripMenuItem.PerformClick()
                   Assert.True(NF_About.Visible)
                   Assert.Equal("Version 2.2.0.332   August 9, 2026", NF_About.lblVersion.Text)
                   Assert.StartsWith("Serving our Nation", NF_About.lblMission.Text)
                   ' After OK closes the About box, both screens are closed. NF_Main is shown
                   ' again so the How To item is reached from the main window's own menu.
                   NF_About.cmdOK.PerformClick()
                   CloseChief()
                   NF_Main.Show()
                   NF_Main.HowToToolStripMenuItem.PerformClick()
                   Assert.True(NF_HowTo.Visible)
                   Assert.StartsWith("Create a Database:", NF_HowTo.tbHowTo.Text)
                   NF_HowTo.cmdOK.PerformClick()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub InternetHelpOpensTheHelpAddressInTheBrowser()
        ' A stand-in browser first on the PATH records the address it is given.
        Dim bin = IO.Path.Combine(IO.Path.GetTempPath(), "belrebex-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(bin)
        Dim opened = IO.Path.Combine(bin, "opened")
        ' The script writes its first argument into the file named by opened. Lines end in vbLf
        ' because sh would take a carriage return as part of the command.
        IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > '" & opened & "'" & vbLf)
        ' The script must be executable to be found on PATH. WaitForExit makes sure the mode is
        ' set before the menu click.
        Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        ' The new folder goes before the old PATH, with ":" as the separator, so it is searched
        ' first. The saved value is restored in Finally.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path)
        Try
            Ui.Run(Sub()
                       OpenNewChief()
                       NF_Chief.InternetHelpToolStripMenuItem.PerformClick()
                       CloseChief()
                   End Sub)
            ' The launch can return before the script writes. Polling runs up to 100 times at 100
            ' ms, about ten seconds. If the file never appears, ReadAllText throws and the test
            ' fails.
            Dim waited = 0
            While Not IO.File.Exists(opened) AndAlso waited < 100
                Threading.Thread.Sleep(100)
                waited += 1
            End While
            ' Trim drops the newline that echo appends.
            Assert.Equal("https://www.mynavyhr.navy.mil/Career-Management/Performance-Evaluation/", IO.File.ReadAllText(opened).Trim())
        Finally
            ' PATH is restored and the folder deleted with its contents, even when an assertion
            ' fails.
            Environment.SetEnvironmentVariable("PATH", path)
            IO.Directory.Delete(bin, True)
        End Try
    End Sub

    <Fact>
    Public Sub OverLongCommentIsCutAtItsLineLimit()
        Ui.Run(Sub()
                   OpenNewChief()
                   Dim box = NF_Chief.cbCLEADDN1
                   box.Focus()
                   ' Two lines are within the limit of a trait comment: no warning.
                   box.Text = "Line one" & vbCrLf & "Line two"
                   Assert.False(NF_Chief.lblCommentError1.Visible)
                   ' Lines made by word wrap count too.
                   Dim words = String.Join(" ", Enumerable.Range(1, 40).Select(Function(i) "word" & i))
                   box.Text = words
                   ' The warning shows while the box still holds all 270 characters.
                   Assert.True(NF_Chief.lblCommentError1.Visible)
                   ' Moving focus away is what cuts the text. Afterwards the box must hold a
                   ' non-empty prefix of the words, and the warning is gone.
                   NF_Chief.cbCLEADDN2.Focus()
                   Assert.True(box.Text.Length > 0 AndAlso box.Text.Length < words.Length)
                   Assert.StartsWith(box.Text, words)
                   Assert.False(NF_Chief.lblCommentError1.Visible)
                   CloseChief()
                   ' A folder's qualifications keep their first eight lines.
                   NF_Main.Show()
                   ' AddFolder opens NF_Template, and TabPage3 holds the qualifications box.
                   NF_Main.AddFolder.PerformClick()
                   NF_Template.TabControl1.SelectedTab = NF_Template.TabPage3
                   Dim lines = Enumerable.Range(1, 10).Select(Function(i) "QUAL" & i).ToArray()
                   NF_Template.tbTQualifications.Focus()
                   NF_Template.tbTQualifications.Text = String.Join(vbCrLf, lines)
                   ' Leaving the box keeps QUAL1 to QUAL8. The expected text ends in vbCrLf
                   ' because the break after the eighth line is kept.
                   NF_Template.tbTRater.Focus()
                   Assert.Equal(String.Join(vbCrLf, lines.Take(8)) & vbCrLf, NF_Template.tbTQualifications.Text)
                   NF_Template.cmdCancel.PerformClick()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuCutAndDeleteEmptyAScrolledLongComment()
        Ui.Run(Sub()
                   My.Settings.DBPath = NewDatabase()
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   ' This uses the same setup as OpenNewChief but opens an Evaluation instead.
                   NF_Main.AddEval.PerformClick()
                   NF_Eval.tabEval.SelectedTab = NF_Eval.tabEBack
                   Dim box = NF_Eval.tbEComments
                   box.Focus()
                   Dim lines = String.Join(vbCrLf, Enumerable.Range(1, 20).Select(Function(i) "LINE " & i))
                   ' Cut and Delete each get the same 20-line text, so both start from an
                   ' identical state.
                   For Each item In {NF_Eval.CutToolStripMenuItem, NF_Eval.DeleteToolStripMenuItem}
                       box.Text = lines
                       box.Select(box.TextLength, 0)
                       ' The caret goes to the end and the box scrolls, so the first lines are
                       ' off-screen before SelectAll covers everything.
                       box.ScrollToCaret()
                       box.SelectAll()
                       item.PerformClick()
                       Assert.Equal("", box.Text)
                       ' DoEvents handles pending messages between the two passes.
                       Application.DoEvents()
                   Next
                   ' The clipboard still holds what Cut took, because the Delete pass left it
                   ' alone.
                   Assert.Equal(lines, Clipboard.GetText())
                   NF_Eval.Close()
                   NF_Main.Close()
               End Sub)
    End Sub

End Class
