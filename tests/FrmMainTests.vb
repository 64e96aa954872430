''' <summary>
''' One test for each job of the main window, driven as a user drives it.
''' </summary>
Public Class FrmMainTests

    ''' <summary>
    ''' Each test starts the program through App.Run, drives the main window from the UI thread
    ''' inside the callback, and checks what the callback recorded once Run has joined that thread.
    ''' A dialog that a click opens must be armed with App.ChooseFile or App.OnDialog before the
    ''' click: the modal loop lets the armed timer tick, so the dialog is answered while
    ''' PerformClick is still running. The tests touch state beyond the program: the system
    ''' clipboard, the process PATH and files in the temp directory.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheMainWindowWithItsResources()
        ' Set on the UI thread; it is only asserted after Run has joined that thread.
        Dim shown As Boolean
        App.Run(Sub(main)
                    shown = main.Visible
                    Assert.Equal("HTML SpecialChar Encoder 1.1 - Sample Studio", main.Text)
                    Assert.NotNull(main.Icon)
                    Assert.NotNull(main.ToolStripButton2.Image)
                    Assert.NotNull(main.CutToolStripMenuItem.Image)
                End Sub)
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub OpenDocumentShowsTheFileAsPlainText()
        ' GetTempFileName creates the file, so its text is written before the program opens it.
        Dim path = IO.Path.GetTempFileName()
        File.WriteAllText(path, "<p class=""x"">Caf&eacute;</p>")
        App.Run(Sub(main)
                    App.ChooseFile(main, path)
                    main.ToolStripButton2.PerformClick()
                    Assert.Equal("<p class=""x"">Caf&eacute;</p>", main.rtfLeft.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub ConvertWritesEntitiesOrSaysThereIsNoText()
        Dim message As Object = Nothing
        App.Run(Sub(main)
                    ' Worked case: "Café" becomes "Caf&eacute;", "5 €" becomes "5 &euro;", and the
                    ' quotes in the text become &quot;, while the tag and its attribute quotes
                    ' stay raw.
                    main.rtfLeft.Text = "<b title=""x"">Café ""5 €"" & ©</b>"
                    main.ToolStripButton1.PerformClick()
                    Assert.Equal("<b title=""x"">Caf&eacute; &quot;5 &euro;&quot; &amp; &copy;</b>", main.rtfRight.Text)

                    ' With the left pane empty, the click shows a message box instead of
                    ' converting.
                    main.rtfLeft.Text = ""
                    App.OnDialog(main, Sub(box)
                                           ' Mono's message box keeps its text in this field.
                                           message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                           ' Pressing the box's first button closes it, so the
                                           ' PerformClick below returns.
                                           box.Controls.OfType(Of Button)().First().PerformClick()
                                       End Sub)
                    main.ToolStripButton1.PerformClick()
                    ' Empty input leaves the previous output in the right pane untouched.
                    Assert.Equal("<b title=""x"">Caf&eacute; &quot;5 &euro;&quot; &amp; &copy;</b>", main.rtfRight.Text)
                End Sub)
        Assert.Equal("No text to covert!", message)
    End Sub

    <Fact>
    Public Sub SaveDocumentWritesTheEntitiesAsShown()
        ' A fresh name that does not exist yet, so only the save can create the file.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".html")
        App.Run(Sub(main)
                    main.rtfRight.Text = "Caf&eacute; &quot;5 &euro;&quot;"
                    App.ChooseFile(main, path)
                    main.ToolStripButton4.PerformClick()
                End Sub)
        Assert.Equal("Caf&eacute; &quot;5 &euro;&quot;", File.ReadAllText(path))
    End Sub

    <Fact>
    Public Sub EachContextMenuEditsItsOwnPane()
        App.Run(Sub(main)
                    EditsOnly(main.rtfLeft, main.rtfRight, main.CutToolStripMenuItem, main.CopyToolStripMenuItem, main.PasteToolStripMenuItem,
                              main.SelectAllToolStripMenuItem, main.UndoToolStripMenuItem, main.RedoToolStripMenuItem)
                    EditsOnly(main.rtfRight, main.rtfLeft, main.CutToolStripMenuItem1, main.CopyToolStripMenuItem4, main.PasteToolStripMenuItem4,
                              main.SelectAllToolStripMenuItem1, main.UndoToolStripMenuItem1, main.RedoToolStripMenuItem1)
                End Sub)
    End Sub

    ''' <summary>
    ''' Runs one pane's menu items in order; each step depends on the text and clipboard left by the
    ''' step before.
    ''' </summary>
    Private Shared Sub EditsOnly(ByVal pane As RichTextBox, ByVal other As RichTextBox, ByVal cut As ToolStripItem, ByVal copy As ToolStripItem,
                                 ByVal paste As ToolStripItem, ByVal selectAll As ToolStripItem, ByVal undo As ToolStripItem, ByVal redo As ToolStripItem)
        pane.Text = "abc def"
        other.Text = "other"
        other.Select(0, 0)
        ' Selecting 4 to 7 of "abc def" gives "def"; cutting 0 to 3 then takes "abc" and leaves "
        ' def".
        pane.Select(4, 3)
        copy.PerformClick()
        Assert.Equal("def", Clipboard.GetText())
        pane.Select(0, 3)
        cut.PerformClick()
        Assert.Equal(" def", pane.Text)
        Assert.Equal("abc", Clipboard.GetText())
        undo.PerformClick()
        Assert.Equal("abc def", pane.Text)
        redo.PerformClick()
        Assert.Equal(" def", pane.Text)
        pane.Select(pane.TextLength, 0)
        paste.PerformClick()
        ' Pasting "abc" at the end gives " defabc"; only the prefix is checked.
        Assert.StartsWith(" defabc", pane.Text)
        selectAll.PerformClick()
        Assert.Equal(pane.TextLength, pane.SelectionLength)
        ' The other pane keeps its text and empty selection, so the items act only on their own
        ' pane.
        Assert.Equal("other", other.Text)
        Assert.Equal(0, other.SelectionLength)
    End Sub

    <Fact>
    Public Sub PositionLabelsShowTheCaretAfterTypingAndClicking()
        App.Run(Sub(main)
                    App.ClickAndType(main.rtfLeft, New Drawing.Point(20, 20), "key a b c Return d e")
                    App.Until(Function() main.lblLPosition.Text = "Position: line 2/2, Char3")
                    Assert.Equal("Position: line 2/2, Char3", main.lblLPosition.Text)

                    App.ClickAndType(main.rtfLeft, New Drawing.Point(3, 3), "")
                    App.Until(Function() main.lblLPosition.Text = "Position: line 1/2, Char1")
                    Assert.Equal("Position: line 1/2, Char1", main.lblLPosition.Text)

                    App.ClickAndType(main.rtfRight, New Drawing.Point(20, 20), "key a b c Return d e")
                    App.Until(Function() main.lblRPosition.Text = "Position: line 2/2, Char3")
                    Assert.Equal("Position: line 2/2, Char3", main.lblRPosition.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub InfoOpensTheInfoWindow()
        App.Run(Sub(main)
                    ' Single requires exactly one info window. Because it is visible right after
                    ' PerformClick returns, it was shown without blocking.
                    main.InfoToolStripMenuItem.PerformClick()
                    Dim info = Application.OpenForms.OfType(Of frmAbout)().Single()
                    Assert.True(info.Visible)
                    Assert.Equal("HTML SpecialChar Encoder 1.1", info.lblTitle.Text)
                    ' Closing a window shown this way also disposes it.
                    info.btnOK.PerformClick()
                    Assert.True(info.IsDisposed)
                End Sub)
    End Sub

    <Fact>
    Public Sub WebLinksOpenTheSite()
        ' Mono hands a URL to the shell by running the file of that name found on PATH; this one
        ' records each call.
        Dim bin = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Dim opened = Path.Combine(bin, "opened")
        Directory.CreateDirectory(Path.Combine(bin, "http:"))
        File.WriteAllText(Path.Combine(bin, "http:", "www.samplestudio.example"), "#!/bin/sh" & vbLf & "echo ""$0"" >> " & opened & vbLf)
        Process.Start("chmod", "+x " & bin & "/http:/www.samplestudio.example").WaitForExit()
        ' Putting the folder first on PATH makes it win over any other match.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        App.Run(Sub(main)
                    main.VelbeRexDesignOnlineToolStripMenuItem.PerformClick()
                    main.ToolStripStatusLabel1.PerformClick()
                    ' Each click starts its own process, so the test waits until both lines are
                    ' written.
                    App.Until(Function() File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2)
                End Sub)
        Assert.Equal({bin & "/http://www.samplestudio.example", bin & "/http://www.samplestudio.example"}, File.ReadAllLines(opened))
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        App.Run(Sub(main)
                    ' The exit button closes and disposes the main window, so Run skips its own
                    ' Close.
                    main.ToolStripButton3.PerformClick()
                    Assert.True(main.IsDisposed)
                End Sub)
    End Sub
End Class
