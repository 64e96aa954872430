''' <summary>
''' Runs the program as a user starts it, through its own entry point, and drives its windows.
''' </summary>
Friend Module App

    ''' <summary>
    ''' Starts the entry point on a thread of its own; once the main window shows, hands it to
    ''' drive, then closes it so that the entry point returns. A failure in drive, or in a window
    ''' it opens, comes back to the test; a program that does not end within a minute fails it, and
    ''' its thread, a background one, does not keep the test run alive.
    ''' </summary>
    Friend Sub Run(ByVal drive As Action(Of frmMain))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim ui As New Thread(DirectCast(
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler timer.Tick,
                    Sub()
                        Dim main = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
                        If main Is Nothing Then Return
                        timer.Stop()
                        Try
                            drive(main)
                        Catch ex As Exception
                            failure = ExceptionDispatchInfo.Capture(ex)
                        End Try
                        If Not main.IsDisposed Then main.Close()
                    End Sub
                timer.Start()
                Try
                    Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                    GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(If(ex.InnerException, ex))
                End Try
            End Sub, ThreadStart))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        Assert.True(ui.Join(TimeSpan.FromMinutes(1)), "the program did not end")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Once a window other than main shows (a dialog or message box that the job opens), hands
    ''' it to answer.
    ''' </summary>
    Friend Sub OnDialog(ByVal main As Form, ByVal answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot main AndAlso f.Visible)
                If dialog Is Nothing Then Return
                timer.Stop()
                answer(dialog)
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Types the file's path into a file dialog and presses its Open or Save button.</summary>
    Friend Sub ChooseFile(ByVal main As Form, ByVal path As String)
        OnDialog(main,
            Sub(dialog)
                dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
            End Sub)
    End Sub

    ''' <summary>Keeps the window working until done holds, for ten seconds at most.</summary>
    Friend Function Until(ByVal done As Func(Of Boolean)) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until done() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ''' <summary>
    ''' Moves the real pointer to the point of the control, clicks there and then sends the X
    ''' display the given xdotool keys, as a user's mouse and keyboard would.
    ''' </summary>
    Friend Sub ClickAndType(ByVal target As Control, ByVal at As Drawing.Point, ByVal keys As String)
        Dim spot = target.PointToScreen(at)
        Dim xdotool = Process.Start("xdotool", String.Format("mousemove {0} {1} click 1 {2}", spot.X, spot.Y, keys))
        Until(Function() xdotool.HasExited)
    End Sub
End Module
