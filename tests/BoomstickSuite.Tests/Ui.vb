Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the suite's windows from a test as a user would: through the main window's default
''' instance, its buttons, and answers to the modal dialogs that they open.
''' </summary>
Module Ui

    ''' <summary>The main window, shown, with its settings loaded as at start.</summary>
    Function MainWindow() As SuiteParent
        Dim main As SuiteParent = Boomstick_Suite.My.MyProject.Forms.SuiteParent
        main.Show()
        Return main
    End Function

    ''' <summary>A new, empty folder of the test's own in the temp folder.</summary>
    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>A new working folder holding src and Boomstick Suite, chosen as in Preferences.</summary>
    Function NewWorkingFolder() As String
        Dim wd As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(wd, "src"))
        Directory.CreateDirectory(Path.Combine(wd, "Boomstick Suite"))
        Settings.WorkingDirectory = wd
        Return wd
    End Function

    ''' <summary>Clicks a toolbar button and returns the MDI child of type T that it opened.</summary>
    Function Open(Of T As Form)(ByVal parent As Form, ByVal button As ToolStripButton) As T
        button.PerformClick()
        Return parent.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>Raises a control's event as the mouse or keyboard would, through its OnEvent method.</summary>
    Sub Raise(ByVal target As Control, ByVal eventName As String, ByVal e As EventArgs)
        GetType(Control).GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Function Click() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
    End Function

    ''' <summary>
    ''' Runs action while the modal dialogs it opens are answered in turn: Nothing presses Cancel
    ''' (or No); any other answer is typed into the dialog's text box, if it has one, and OK (or
    ''' Yes) is pressed.
    ''' </summary>
    Sub Answering(ByVal action As Action, ByVal ParamArray answers() As String)
        Dim pending As New Queue(Of String)(answers)
        Dim answered As Form = Nothing
        Dim seen As Form = Nothing
        ' A dialog is answered on the tick after it is first seen, when it has settled as it has
        ' for a user: the file dialog's thumbnails would otherwise deadlock an early Open.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog Is Nothing OrElse dialog Is answered OrElse pending.Count = 0 Then Exit Sub
                                   If dialog IsNot seen Then seen = dialog : Exit Sub
                                   answered = dialog
                                   Dim answer As String = pending.Dequeue()
                                   If answer Is Nothing Then dialog.CancelButton.PerformClick() : Exit Sub
                                   For Each box As TextBox In dialog.Controls.OfType(Of TextBox)()
                                       box.Text = answer
                                   Next
                                   dialog.AcceptButton.PerformClick()
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Assert.Empty(pending)
    End Sub

    ''' <summary>Closes every window a test left open, as closing the main window does.</summary>
    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

End Module
