Imports System.Threading
Imports Unicodetoacadnusx

''' <summary>
''' xUnit builds a new instance for each test, so every test starts from a freshly shown Form1 that
''' Dispose releases afterwards.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly f As New Form1

    Public Sub New()
        f.Show()
        ' Pumping once lets the messages from showing the window be handled before any test
        ' touches the panes.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        ' Polls for up to ten seconds, pumping messages so work posted back to this thread can
        ' run; the final assert checks done once more.
        Dim limit As Date = Now.AddSeconds(10)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Assert.True(done(), "timed out")
    End Sub

    Private Sub Focus(ByVal pane As RichTextBox, ByVal text As String)
        ' The focus change is pumped before the text is set, so the Enter and Leave handling of
        ' both panes has run and the given text is what remains.
        pane.Focus()
        Application.DoEvents()
        Assert.True(pane.Focused)
        pane.Text = text
    End Sub

    ' Enter as the pane's KeyDown event hands it to Form1.
    Private Shared Sub PressEnter(ByVal pane As RichTextBox)
        ' OnKeyDown is protected on Control, so reflection calls it; that raises KeyDown without
        ' real keyboard input or window focus.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pane, New Object() {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' Closes the next modal dialog from a timer tick, with its OK or its Cancel button.
    Private Shared Sub AnswerDialog(ByVal ok As Boolean)
        ' A Forms timer ticks on this thread inside the dialog's modal loop; it must be started
        ' before PerformClick, which blocks until the dialog closes.
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Modal)
                               ' Stopping before the click keeps a later tick from looking for a
                               ' dialog that is already gone.
                               t.Stop()
                               If ok Then d.AcceptButton.PerformClick() Else d.CancelButton.PerformClick()
                           End Sub
        t.Start()
    End Sub

    ' As under Application.Run, the workers report back through the form thread's context.
    Private Shared Sub Convert(ByVal start As Action, ByVal target As RichTextBox, ByVal expected As String)
        ' Without Application.Run the test thread has no WindowsFormsSynchronizationContext, so
        ' none would receive work posted back from other threads.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' Clearing the target first means a match proves it was written again, not left over from
        ' an earlier step expecting the same text.
        target.Text = ""
        start()
        PumpUntil(Function() target.Text = expected)
    End Sub

    <Fact>
    Public Sub Start()
        Assert.Equal(Global.Unicodetoacadnusx.My.MyProject.Application.Info.Title, f.Text)
        Assert.Equal("Acad Nusx", f.RichTextBox2.Text)
        Assert.Equal("AcadNusx", f.RichTextBox2.Font.Name)
        Assert.Equal(11.0F, f.RichTextBox2.Font.SizeInPoints)
    End Sub

    <Fact>
    Public Sub GeorgianToAcadNusxByEnterAndButton()
        Focus(f.RichTextBox1, "გამარჯობა")
        Convert(Sub() PressEnter(f.RichTextBox1), f.RichTextBox2, "gamarjoba")
        Assert.Equal("გამარჯობა", f.RichTextBox1.Text)
        ' A second Enter while the worker is still busy is let pass.
        Convert(Sub()
                    ' Two Enters in a row must still yield one copy of the result, not a doubled
                    ' one.
                    PressEnter(f.RichTextBox1)
                    PressEnter(f.RichTextBox1)
                End Sub, f.RichTextBox2, "gamarjoba")
        f.RichTextBox1.Text = "თეთრი ტბა"
        ' With the top pane focused, the toolbar button converts top to bottom just as Enter does.
        Convert(AddressOf f.ToolStripButton1.PerformClick, f.RichTextBox2, "TeTri tba")
    End Sub

    <Fact>
    Public Sub AcadNusxToGeorgianByEnterAndButton()
        ' The Latin "A" is expected to pass through unchanged.
        Focus(f.RichTextBox2, "gamarjoba A")
        Convert(Sub() PressEnter(f.RichTextBox2), f.RichTextBox1, "გამარჯობა A")
        Convert(Sub()
                    PressEnter(f.RichTextBox2)
                    f.ToolStripButton1.PerformClick()
                End Sub, f.RichTextBox1, "გამარჯობა A")
        f.RichTextBox2.Text = "TeTri tba"
        ' Here the bottom pane is focused, so the same button converts the other way and fills the
        ' top pane.
        Convert(AddressOf f.ToolStripButton1.PerformClick, f.RichTextBox1, "თეთრი ტბა")
    End Sub

    <Fact>
    Public Sub CopyTakesTheFocusedPane()
        Focus(f.RichTextBox2, "gamarjoba")
        f.ToolStripButton5.PerformClick()
        Assert.Equal("gamarjoba", Clipboard.GetText())
        ' Copy also sets a status text.
        Assert.Equal("დაკოპირდა", f.ToolStripStatusLabel2.Text)
        f.RichTextBox2.Text = "saqarTvelo"
        f.დაკოპირებაToolStripMenuItem.PerformClick()
        Assert.Equal("saqarTvelo", Clipboard.GetText())
        Focus(f.RichTextBox1, "ენა")
        f.ToolStripMenuItem1.PerformClick()
        Assert.Equal("ენა", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub EmptyPaneCopiesNothing()
        ' Seeding the clipboard makes a copy that does nothing observable.
        Clipboard.SetText("before")
        Focus(f.RichTextBox1, "")
        f.ToolStripButton5.PerformClick()
        Assert.Equal("before", Clipboard.GetText())
        Assert.Equal("", f.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Public Sub PasteReplacesTheFocusedPane()
        Clipboard.SetText("ქართული")
        Focus(f.RichTextBox1, "old")
        f.ToolStripButton4.PerformClick()
        ' Paste replaces the whole pane text instead of inserting at the caret.
        Assert.Equal("ქართული", f.RichTextBox1.Text)
        Assert.Equal("ჩაჯდა", f.ToolStripStatusLabel2.Text)
        f.RichTextBox1.Text = "old"
        f.ჩასმაToolStripMenuItem1.PerformClick()
        Assert.Equal("ქართული", f.RichTextBox1.Text)
        Focus(f.RichTextBox2, "old")
        f.ჩასმაToolStripMenuItem.PerformClick()
        Assert.Equal("ქართული", f.RichTextBox2.Text)
    End Sub

    <Fact>
    Public Sub ContextMenusClearAndSelectAll()
        Focus(f.RichTextBox1, "ერთი")
        f.ToolStripMenuItem4.PerformClick()
        ' "ერთი" is four characters, so select all gives a selection length of 4.
        Assert.Equal(4, f.RichTextBox1.SelectionLength)
        f.ToolStripMenuItem3.PerformClick()
        Assert.Equal("", f.RichTextBox1.Text)
        Focus(f.RichTextBox2, "erTi")
        f.ყველაფრისმონიშნვაToolStripMenuItem.PerformClick()
        Assert.Equal(4, f.RichTextBox2.SelectionLength)
        f.გასუფთავებაToolStripMenuItem.PerformClick()
        Assert.Equal("", f.RichTextBox2.Text)
    End Sub

    <Fact>
    Public Sub FontDialogSetsTheBottomPaneFontOnOkOnly()
        f.FontDialog1.Font = New Font("DejaVu Serif", 8)
        AnswerDialog(True)
        ' OK applies the dialog's font to the bottom pane; the Cancel run below leaves the earlier
        ' DejaVu Serif in place.
        f.ფონტისშეცვლაToolStripMenuItem.PerformClick()
        Assert.Equal("DejaVu Serif", f.RichTextBox2.Font.Name)
        f.FontDialog1.Font = New Font("DejaVu Sans", 9)
        AnswerDialog(False)
        f.ფონტისშეცვლაToolStripMenuItem.PerformClick()
        Assert.Equal("DejaVu Serif", f.RichTextBox2.Font.Name)
    End Sub

    <Fact>
    Public Sub AboutOpensForm2()
        f.ToolStripButton2.PerformClick()
        ' The About form is shown without blocking PerformClick, so one pump is enough for it to
        ' be listed in OpenForms.
        Application.DoEvents()
        Dim about As Form = Application.OpenForms.OfType(Of Form2)().Single()
        ' Form2's first control must hold the title, which is also Form1's caption.
        Assert.Contains(f.Text, about.Controls(0).Text)
        about.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        f.ToolStripButton3.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PlaceholdersComeBackOnLeavingAnEmptyPane()
        Focus(f.RichTextBox2, "")
        ' Leaving the empty top pane gives back the "Sylfaen" placeholder.
        Assert.Equal("Sylfaen", f.RichTextBox1.Text)
        Focus(f.RichTextBox1, "")
        Assert.Equal("Acad Nusx", f.RichTextBox2.Text)
        Focus(f.RichTextBox2, "kept")
        Assert.Equal("Sylfaen", f.RichTextBox1.Text)
        Focus(f.RichTextBox1, "")
        ' A pane that still has text keeps it when focus leaves.
        Assert.Equal("kept", f.RichTextBox2.Text)
    End Sub

    <Fact>
    Public Sub LeavingTheTopPaneRestoresTheStartLayout()
        Focus(f.RichTextBox1, "")
        Focus(f.RichTextBox2, "")
        Assert.Equal(f.deflang, InputLanguage.CurrentInputLanguage)
    End Sub

    <Fact>
    Public Sub TopPaneTakesHalfTheHeightLessTheStrips()
        ' With a height of 401 and strips of 25 and 22, the top pane must come out at 154.
        f.Height = 401
        Assert.Equal(25, f.ToolStrip1.Height)
        Assert.Equal(22, f.StatusStrip1.Height)
        Assert.Equal(154, f.RichTextBox1.Height)
    End Sub

    <Fact>
    Public Sub ToolbarShowsAboutAndExit()
        For Each button As ToolStripButton In {f.ToolStripButton2, f.ToolStripButton3}
            Dim r As Rectangle = button.Bounds
            ' Hit-testing each button's centre checks that it is laid out on the visible strip.
            Assert.Same(button, f.ToolStrip1.GetItemAt(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        Next
    End Sub
End Class
