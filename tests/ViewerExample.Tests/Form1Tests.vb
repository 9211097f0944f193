Imports System.IO
Imports System.Reflection
Imports Viewer_Example
Imports Xunit

''' <summary>
''' xUnit builds a new instance for each test, so every test gets its own freshly shown form and its
''' own timers, and Dispose tears both down afterwards.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1
    ''' <summary>
    ''' Every timer made by WhenOpen is kept here, so Dispose also releases timers whose form never
    ''' appeared.
    ''' </summary>
    Private ReadOnly timers As New List(Of Timer)
    ''' <summary>
    ''' Set by the questionnaire handler in Questionnaire, so a test can tell the dialog appeared
    ''' even when no message followed it.
    ''' </summary>
    Private questionsShown As Boolean

    Public Sub New()
        form.Show()
        ' Pumps pending messages after Show so the form finishes loading before any test looks up
        ' its controls.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timers.ForEach(Sub(t) t.Dispose())
        form.Dispose()
    End Sub

    Private ReadOnly Property Browser As AxgalbeTix.AxrmpBrowser
        Get
            ' The viewer must be the form's first control; if the control order changes, this cast
            ' throws InvalidCastException.
            Return DirectCast(form.Controls(0), AxgalbeTix.AxrmpBrowser)
        End Get
    End Property

    ''' <summary>
    ''' Searches depth first in Controls order, testing each child before its descendants, and
    ''' returns Nothing when nothing matches; a Nothing text matches any text.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(parent As Control, Optional text As String = Nothing) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso (text Is Nothing OrElse child.Text = text) Then Return DirectCast(child, T)
            Dim found As T = Find(Of T)(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' A left click on what the viewer shows, as the mouse gives it.
    Private Shared Sub Click(shown As Control)
        ' OnMouseUp is protected, so it is reached through reflection; the event is a single left
        ' click at (1, 1) with no wheel delta.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(shown, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ' Runs act, from a timer, on the first shown form whose type is named typeName, so that it also
    ' runs while a modal dialog waits.
    Private Sub WhenOpen(typeName As String, act As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread's message loop, so a modal dialog's own
        ' loop keeps it firing every 50 ms.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim open As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = typeName)
                                   If open IsNot Nothing Then
                                       ' Stopping before act keeps act from running a second time
                                       ' if act itself pumps messages or opens another modal form.
                                       timer.Stop()
                                       act(open)
                                   End If
                               End Sub
        timers.Add(timer)
        timer.Start()
    End Sub

    ' Answers the questionnaire and clicks CLOSE; answers the message shown after it, if any.
    Private Function Questionnaire(name As String, choice As String, start As Action) As String
        ' Stays Nothing when no message box opens, which is how a test checks that no answer was
        ' shown.
        Dim message As String = Nothing
        WhenOpen("Form2", Sub(questions)
                              questionsShown = True
                              Find(Of TextBox)(questions).Text = name
                              Dim combo As ComboBox = Find(Of ComboBox)(questions)
                              ' FindStringExact gives -1 for an unknown choice, which clears the
                              ' selection instead of throwing.
                              combo.SelectedIndex = combo.FindStringExact(choice)
                              Click(Find(Of Button)(questions, "CLOSE"))
                          End Sub)
        WhenOpen("MessageBoxForm", Sub(box)
                                       ' The message text is read from the private field
                                       ' msgbox_text by reflection.
                                       message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                       box.Close()
                                   End Sub)
        ' If start shows the questionnaire modally, this call returns only after the timer
        ' handlers have answered and closed the dialogs.
        start()
        Application.DoEvents()
        Return message
    End Function

    <Fact>
    Public Sub StartShowsTheGeneratedPage()
        Assert.NotNull(Find(Of LinkLabel)(Browser, "forms"))
        Assert.Contains("sans-serif", Browser.CSSText)
        Assert.Equal(FontFamily.GenericSansSerif.Name, Find(Of FlowLayoutPanel)(Browser).Font.FontFamily.Name)
        Assert.Equal(Application.StartupPath & "/", Browser.BaseHREF)
    End Sub

    <Fact>
    Public Sub FormLinkShowsTheAnswer()
        Dim link As LinkLabel = Find(Of LinkLabel)(Browser, "forms")
        ' The name line is still present when the name is empty, as the second call shows.
        Assert.Equal("You Answered : " & vbCrLf & "Your name : Alice" & vbCrLf & "The Question : No",
                     Questionnaire("Alice", "No", Sub() Click(link)))
        Assert.Equal("You Answered : " & vbCrLf & "Your name : " & vbCrLf & "The Question : Yes",
                     Questionnaire("", "Yes", Sub() Click(link)))
        ' The main form is enabled again once both dialogs have closed.
        Assert.True(form.Enabled)
    End Sub

    <Fact>
    Public Sub ClickElsewhereDoesNothing()
        Dim opened As Boolean = False
        ' Closing the questionnaire if it ever appears keeps the test from hanging on a modal
        ' dialog.
        WhenOpen("Form2", Sub(questions)
                              opened = True
                              questions.Close()
                          End Sub)
        Click(Find(Of Label)(Browser, "Features"))
        Click(Find(Of FlowLayoutPanel)(Browser))
        Application.DoEvents()
        Assert.False(opened)
    End Sub

    <Fact>
    Public Sub DynamicControlExampleDoesNotShowTheAnswer()
        ' The second item of the first menu shows the questionnaire but no answer, so
        ' Questionnaire returns Nothing.
        Assert.Null(Questionnaire("Bob", "No", Sub() form.Menu.MenuItems(0).MenuItems(1).PerformClick()))
        Assert.True(questionsShown)
    End Sub

    <Fact>
    Public Sub PrintShowsThePrintDialogThenPrints()
        ' The print is expected to add exactly one file to the PDF folder under the user profile,
        ' so existing files are counted first.
        Dim printed As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(printed)
        Dim before As Integer = Directory.GetFiles(printed).Length
        Dim title As String = Nothing
        WhenOpen("DialogForm", Sub(dialog)
                                   title = dialog.Text
                                   Find(Of Button)(dialog, "OK").PerformClick()
                               End Sub)
        form.Menu.MenuItems(0).MenuItems(0).PerformClick()
        Assert.Equal("Print", title)
        ' Polls for at most 150 × 200 ms, that is 30 seconds, for the file to appear.
        For i As Integer = 1 To 150
            If Directory.GetFiles(printed).Length > before Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.Equal(before + 1, Directory.GetFiles(printed).Length)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        ' The fourth item of the first menu closes the program, which disposes the form.
        form.Menu.MenuItems(0).MenuItems(3).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub StyleSheetMenuChangesTheSheet()
        Dim page As FlowLayoutPanel = Find(Of FlowLayoutPanel)(Browser)
        ' The default sheet scrolls; the second Style item switches to the serif sheet and turns
        ' scrolling off, and the first restores the sans-serif one.
        Assert.True(page.AutoScroll)
        form.Menu.MenuItems(1).MenuItems(1).PerformClick()
        Assert.Contains("Times New Roman,serif", Browser.CSSText)
        Assert.Equal(FontFamily.GenericSerif.Name, page.Font.FontFamily.Name)
        Assert.False(page.AutoScroll)
        form.Menu.MenuItems(1).MenuItems(0).PerformClick()
        Assert.Contains("overflow:hidden", Browser.CSSText)
        Assert.Equal(FontFamily.GenericSansSerif.Name, page.Font.FontFamily.Name)
    End Sub

    <Fact>
    Public Sub AllowSelectionFlipsTheViewerAndTheTick()
        Dim allowSelection As MenuItem = form.Menu.MenuItems(2).MenuItems(0)
        ' And does not short-circuit here, so both the viewer flag and the tick must be True;
        ' below, Or being False means both are False.
        Assert.True(Browser.AllowMouseSelect And allowSelection.Checked)
        allowSelection.PerformClick()
        Assert.False(Browser.AllowMouseSelect Or allowSelection.Checked)
        allowSelection.PerformClick()
        Assert.True(Browser.AllowMouseSelect And allowSelection.Checked)
    End Sub
End Class
