'The controls as a shown form holds them. The inner controls of Steering are found by name.
Public Class SteeringTests

    ''' <summary>
    ''' Docks the control to fill a new form, shows it and pumps pending messages so that handles
    ''' and layout exist before the tests read sizes and screen positions; the caller owns and
    ''' disposes the form.
    ''' </summary>
    Private Shared Function ShowHosted(ByVal control As Control) As Form
        Dim form As New Form
        control.Dock = DockStyle.Fill
        form.Controls.Add(control)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Searches all nested children, not just direct ones, and takes the first match, so a missing
    ''' name throws instead of returning Nothing.
    ''' </summary>
    Private Shared Function Find(ByVal steering As Control, ByVal name As String) As Control
        Return steering.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub ShowsTextBoxAndButtonOnTopChecklistLeftAndEightTabsRight()
        Dim steering As New workplanNav.Steering
        Using form As Form = ShowHosted(steering)
            Dim textBox As Control = Find(steering, "TextBox1")
            Dim tasks As Control = Find(steering, "clbTasks")
            Dim tabs As TabControl = Find(steering, "tabNavigator")
            Assert.True(textBox.Visible AndAlso Find(steering, "Button1").Visible AndAlso tasks.Visible AndAlso tabs.Visible)
            ' Screen coordinates are compared so that the text box's bottom edge must lie at or
            ' above the checklist's top, whichever containers hold each control.
            Assert.True(textBox.PointToScreen(Point.Empty).Y + textBox.Height <= tasks.PointToScreen(Point.Empty).Y)
            Assert.True(tasks.PointToScreen(Point.Empty).X + tasks.Width <= tabs.PointToScreen(Point.Empty).X)
            Assert.Equal(8, tabs.TabCount)
        End Using
    End Sub

    <Fact>
    Public Sub FillListboxAddsTheSelectedTabTitleUncheckedOnEveryCall()
        Dim steering As New workplanNav.Steering
        Using form As Form = ShowHosted(steering)
            Dim tasks As CheckedListBox = Find(steering, "clbTasks")
            ' The item count is read only after the tab change, so any item that change adds is
            ' left out and just the two explicit calls are counted.
            CType(Find(steering, "tabNavigator"), TabControl).SelectedIndex = 2
            Dim before As Integer = tasks.Items.Count
            steering.fillListbox()
            steering.fillListbox()
            Assert.Equal(before + 2, tasks.Items.Count)
            For i As Integer = before To before + 1
                Assert.Equal("Project Description", tasks.Items(i))
                Assert.False(tasks.GetItemChecked(i))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingATabAddsItsTitle()
        Dim steering As New workplanNav.Steering
        Using form As Form = ShowHosted(steering)
            Dim tasks As CheckedListBox = Find(steering, "clbTasks")
            Dim before As Integer = tasks.Items.Count
            ' The tab change alone is expected to add the item, and messages are pumped before
            ' counting so its handling has run.
            CType(Find(steering, "tabNavigator"), TabControl).SelectedIndex = 5
            Application.DoEvents()
            Assert.Equal(before + 1, tasks.Items.Count)
            Assert.Equal("Financial Analysis", tasks.Items(before))
        End Using
    End Sub

    <Fact>
    Public Sub UserControl1IsHeldAndDisposedWithItsForm()
        Dim control As New workplanNav.UserControl1
        ' Disposing the host form is expected to dispose every control it contains, this one
        ' included.
        ShowHosted(control).Dispose()
        Assert.True(control.IsDisposed)
    End Sub

End Class
