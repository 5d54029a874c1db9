''' <summary>
''' Converts text between Georgian Unicode letters in RichTextBox1 and Latin letters in
''' RichTextBox2, using two parallel 33-entry lists built on load, where index i pairs a Georgian
''' letter with a Latin one. Pressing Enter in either box, or ToolStripButton1, copies that box's
''' text into sourceText on the UI thread and starts one of two BackgroundWorkers. The worker runs
''' every replacement and, when it completes, writes the result into the other box. The copy, paste
''' and convert commands act on whichever box has focus. Focusing RichTextBox1 switches the keyboard
''' to a Georgian input language, and leaving it switches back. Empty boxes show placeholder text,
''' which is cleared when the box gets focus.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Captured when the form is constructed, so RichTextBox1_LostFocus restores the language that
    ''' was active at startup, not the one active just before focus.
    ''' </summary>
    Public deflang As InputLanguage = InputLanguage.CurrentInputLanguage
    ''' <summary>
    ''' Compared with the start of each installed language's culture display name after upper-casing
    ''' it.
    ''' </summary>
    Private Const _GEORGIAN As String = "GEO"
    ''' <summary>
    ''' gst and est are parallel: entry i of one is swapped for entry i of the other. Both lists
    ''' must keep at least 33 entries, because both workers index 0 through 32.
    ''' </summary>
    Public gst As New System.Collections.Generic.List(Of String)
    Public est As New System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' Written only on the UI thread before a worker starts, and read by that worker's DoWork.
    ''' </summary>
    Public sourceText As String
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.Title
        RichTextBox2.Font = CustomFont.GetInstance(11, FontStyle.Regular)
        ' Under Mono the first layout leaves ToolStrip1's last two buttons at overflow bounds, where
        ' no click reaches them; a second layout puts them in the strip.
        ToolStrip1.PerformLayout()
        ' Pairs line up by position with est below; for example, index 7 holds "თ" and "T". The
        ' Latin side tells letters apart by case (t/T, s/S, c/C), which works because
        ' String.Replace compares ordinally and is case-sensitive.
        gst.Add("ა")
        gst.Add("ბ")
        gst.Add("გ")
        gst.Add("დ")
        gst.Add("ე")
        gst.Add("ვ")
        gst.Add("ზ")
        gst.Add("თ")
        gst.Add("ი")
        gst.Add("კ")
        gst.Add("ლ")
        gst.Add("მ")
        gst.Add("ნ")
        gst.Add("ო")
        gst.Add("პ")
        gst.Add("ჟ")
        gst.Add("რ")
        gst.Add("ს")
        gst.Add("ტ")
        gst.Add("უ")
        gst.Add("ფ")
        gst.Add("ქ")
        gst.Add("ღ")
        gst.Add("ყ")
        gst.Add("შ")
        gst.Add("ჩ")
        gst.Add("ც")
        gst.Add("ძ")
        gst.Add("წ")
        gst.Add("ჭ")
        gst.Add("ხ")
        gst.Add("ჯ")
        gst.Add("ჰ")

        est.Add("a")
        est.Add("b")
        est.Add("g")
        est.Add("d")
        est.Add("e")
        est.Add("v")
        est.Add("z")
        est.Add("T")
        est.Add("i")
        est.Add("k")
        est.Add("l")
        est.Add("m")
        est.Add("n")
        est.Add("o")
        est.Add("p")
        est.Add("J")
        est.Add("r")
        est.Add("s")
        est.Add("t")
        est.Add("u")
        est.Add("f")
        est.Add("q")
        est.Add("R")
        est.Add("y")
        est.Add("S")
        est.Add("C")
        est.Add("c")
        est.Add("Z")
        est.Add("w")
        est.Add("W")
        est.Add("x")
        est.Add("j")
        est.Add("h")

    End Sub

    Private Sub RichTextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.GotFocus
        ' Only the exact placeholder text is cleared, so any other content stays.
        If RichTextBox1.Text = "Sylfaen" Then RichTextBox1.Text = ""
        ' The loop does not stop at the first match, so if several installed languages qualify,
        ' the last one listed becomes current. If none qualify, the language stays unchanged.
        For Each lang As InputLanguage In InputLanguage.InstalledInputLanguages
            If lang.Culture.DisplayName.ToUpper.StartsWith(_GEORGIAN) Then
                InputLanguage.CurrentInputLanguage = lang
            End If
        Next
    End Sub

    Private Sub RichTextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.LostFocus
        ' Restores the placeholder only when the box is left completely empty.
        If RichTextBox1.Text = "" Then RichTextBox1.Text = "Sylfaen"
        InputLanguage.CurrentInputLanguage = deflang

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Form2.Show()
    End Sub

    Public Sub ConvertToAcadNusx()
        ' The text is read here on the UI thread because DoWork runs on a worker thread and must
        ' not touch controls. sourceText is shared by both workers.
        sourceText = RichTextBox1.Text
        ' While the worker is still running the request is dropped, not queued, so the user must
        ' trigger the conversion again.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Public Sub ConvertToUnicode()
        sourceText = RichTextBox2.Text
        If BackgroundWorker2.IsBusy Then Exit Sub
        BackgroundWorker2.RunWorkerAsync()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click


        ' Direction follows focus: RichTextBox1 focused converts Georgian to Latin; anything else
        ' converts Latin back to Georgian.
        If RichTextBox1.Focused Then

            ConvertToAcadNusx()
        Else
            ConvertToUnicode()
        End If



    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Clipboard access can raise if another process holds the clipboard; On Error Resume Next
        ' lets the handler continue past such errors.
        On Error Resume Next
        If RichTextBox2.Focused Then

            ' Clipboard.SetText rejects an empty string, so empty boxes are skipped.
            If RichTextBox2.Text <> "" Then
                Clipboard.SetText(RichTextBox2.Text)
                ToolStripStatusLabel2.Text = "დაკოპირდა"
            End If
        ElseIf RichTextBox1.Focused Then
            If RichTextBox1.Text <> "" Then
                Clipboard.SetText(RichTextBox1.Text, TextDataFormat.UnicodeText)
                ToolStripStatusLabel2.Text = "დაკოპირდა"
            End If
        End If
    End Sub

    Private Delegate Sub rich2text(ByVal text As String)
    Private Sub rich2(ByVal text As String)
        RichTextBox2.Text = text
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Each of the 33 passes rebuilds the whole string. A Latin output never matches a later
        ' Georgian key, so the order of the pairs does not change the result. Characters with no
        ' entry in gst pass through unchanged; for example, "თბილისი" becomes "Tbilisi".
        e.Result = sourceText
        For i As Integer = 0 To 32 Step 1
            e.Result = e.Result.ToString.Replace(gst.Item(i), est.Item(i))
        Next

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' The value must lie within the bar's Minimum..Maximum range, or the assignment throws.
        ToolStripProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' RunWorkerCompleted runs on the UI thread, so the control is written here rather than in
        ' DoWork. Reading e.Result throws if DoWork raised an error.
        RichTextBox2.Text = CStr(e.Result)
    End Sub

    Private Sub RichTextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key keeps Enter from inserting a line break, so Enter means
            ' "convert" in this box.
            e.SuppressKeyPress = True
            ConvertToAcadNusx()
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork

        ' This is the mirror of BackgroundWorker1_DoWork, so "Tbilisi" becomes "თბილისი". Latin
        ' characters with no entry in est, such as uppercase A, stay as they are.
        e.Result = sourceText
        For i As Integer = 0 To 32 Step 1
            e.Result = e.Result.ToString.Replace(est.Item(i), gst.Item(i))
        Next

    End Sub

    Private Sub BackgroundWorker2_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
        ToolStripProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' The converted text replaces everything in RichTextBox1.
        RichTextBox1.Text = CStr(e.Result)
    End Sub

    Private Sub RichTextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox2.GotFocus
        ' Clears only the exact placeholder text, in the same way as RichTextBox1_GotFocus.
        If RichTextBox2.Text = "Acad Nusx" Then RichTextBox2.Text = ""
    End Sub

    Private Sub RichTextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ConvertToUnicode()
        End If
    End Sub

    Private Sub RichTextBox2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox2.LostFocus
        ' Puts back the placeholder that RichTextBox2_GotFocus removes, but only when the box is
        ' empty.
        If RichTextBox2.Text = "" Then RichTextBox2.Text = "Acad Nusx"
    End Sub



    ''' <summary>
    ''' This is the same focus-based copy as ToolStripButton5_Click; changes to one need to be
    ''' repeated in the others.
    ''' </summary>
    Private Sub დაკოპირებაToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles დაკოპირებაToolStripMenuItem.Click
        On Error Resume Next
        If RichTextBox2.Focused Then

            If RichTextBox2.Text <> "" Then
                Clipboard.SetText(RichTextBox2.Text)
                ToolStripStatusLabel2.Text = "დაკოპირდა"
            End If
        ElseIf RichTextBox1.Focused Then
            If RichTextBox1.Text <> "" Then
                Clipboard.SetText(RichTextBox1.Text, TextDataFormat.UnicodeText)
                ToolStripStatusLabel2.Text = "დაკოპირდა"
            End If
        End If

    End Sub

    Private Sub ფონტისშეცვლაToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ფონტისშეცვლაToolStripMenuItem.Click
        On Error Resume Next
        ' Only RichTextBox2 takes the chosen font, replacing the one set on load.
        If FontDialog1.ShowDialog() = DialogResult.OK Then RichTextBox2.Font = FontDialog1.Font

    End Sub

    Private Sub გასუფთავებაToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles გასუფთავებაToolStripMenuItem.Click
        ' The placeholder comes back only when RichTextBox2 later loses focus while empty.
        RichTextBox2.Text = ""
    End Sub

    Private Sub ყველაფრისმონიშნვაToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ყველაფრისმონიშნვაToolStripMenuItem.Click
        RichTextBox2.SelectAll()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        RichTextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' This is a third copy of the same focus-based copy logic.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        On Error Resume Next
        If RichTextBox2.Focused Then

            If RichTextBox2.Text <> "" Then
                Clipboard.SetText(RichTextBox2.Text)
                ToolStripStatusLabel2.Text = "დაკოპირდა"
            End If
        ElseIf RichTextBox1.Focused Then
            If RichTextBox1.Text <> "" Then
                Clipboard.SetText(RichTextBox1.Text, TextDataFormat.UnicodeText)
                ToolStripStatusLabel2.Text = "დაკოპირდა"
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        RichTextBox1.SelectAll()
    End Sub

    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' The upper box takes half the form height minus both strips; for example, a Height of 600
        ' with strips of 25 and 22 gives 300 - 25 - 22 = 253, and the splitter moves to y = 300.
        ' CInt rounds halves to even, so a Height of 601 puts the splitter at 300.
        RichTextBox1.Height = CInt(Me.Height / 2 - ToolStrip1.Height - StatusStrip1.Height)
        Splitter1.Location = New Point(Splitter1.Location.X, CInt(Me.Height / 2))
    End Sub

    Private Sub ჩასმაToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ჩასმაToolStripMenuItem.Click
        On Error Resume Next
        If RichTextBox2.Focused Then
            ' This replaces the whole box rather than inserting at the caret. Clipboard.GetText
            ' returns an empty string when there is no text, which leaves the box empty.
            RichTextBox2.Text = Clipboard.GetText
            ToolStripStatusLabel2.Text = "ჩაჯდა"

        ElseIf RichTextBox1.Focused Then
            RichTextBox1.Text = Clipboard.GetText
            ToolStripStatusLabel2.Text = "ჩაჯდა"
        End If
    End Sub

    ''' <summary>
    ''' This is the same focus-based paste as ჩასმაToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ჩასმაToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ჩასმაToolStripMenuItem1.Click
        On Error Resume Next
        If RichTextBox2.Focused Then
            RichTextBox2.Text = Clipboard.GetText
            ToolStripStatusLabel2.Text = "ჩაჯდა"

        ElseIf RichTextBox1.Focused Then
            RichTextBox1.Text = Clipboard.GetText
            ToolStripStatusLabel2.Text = "ჩაჯდა"
        End If
    End Sub

    ''' <summary>
    ''' This is the toolbar form of the same focus-based paste used by both paste menu items.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        On Error Resume Next
        If RichTextBox2.Focused Then
            RichTextBox2.Text = Clipboard.GetText
            ToolStripStatusLabel2.Text = "ჩაჯდა"

        ElseIf RichTextBox1.Focused Then
            RichTextBox1.Text = Clipboard.GetText
            ToolStripStatusLabel2.Text = "ჩაჯდა"
        End If
    End Sub
End Class
