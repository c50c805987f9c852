<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives Form1 as the program joins it, under Xvfb: the real pointer and clicks, and the real
' file dialog answered as a person would. Files go to a new temporary current folder.
Public Class FormTests
    Implements IDisposable

    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private form As Global.LinkCreator.Form1

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        ' Current directory and PATH are process-wide settings, which is why the assembly turns
        ' off parallel test runs. Relative names such as links.txt and createdlinks.html resolve
        ' inside this fresh folder.
        Environment.CurrentDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
    End Sub

    Private Sub ShowForm()
        form = New Global.LinkCreator.Form1()
        form.Show()
        ' Runs the pending show and paint messages, so the controls exist on screen before a test
        ' drives them.
        Application.DoEvents()
    End Sub

    ' Moves the real pointer onto a control, clicks there if asked, and lets the form handle it.
    Private Sub PointAt(target As Control, Optional click As Boolean = False)
        ' The point (5, 5) is inside the control's client area, converted to screen coordinates.
        ' Any xdotool click then lands on the control.
        Cursor.Position = target.PointToScreen(New Drawing.Point(5, 5))
        If click Then Process.Start("xdotool", "click 1").WaitForExit()
        ' Pumps messages for about 200 ms, so the mouse-enter and click events reach the form
        ' before the test asserts.
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ' Clicks Get Links File . . . and answers its dialog: a name typed into the file name box,
    ' which has the focus, then the button named, clicked after the tick so that later ticks can
    ' close whatever is still open then: a wrong answer fails the test instead of waiting.
    Private Sub GetLinksFile(name As String, button As String)
        Dim answered = False
        Dim timer As New Timer With {.Interval = 100}
        ' Tick runs on the UI thread inside the dialog's modal loop while PerformClick below is
        ' blocked. The last open form is the dialog once it has appeared. Until then it is the
        ' main form, and the handler waits for the next tick.
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().Last()
                                   If dialog Is form Then Return
                                   ' Any form still open after the first answer, such as a message
                                   ' the answer caused, is closed, so PerformClick can return.
                                   If answered Then dialog.Close() : Return
                                   answered = True
                                   dialog.ActiveControl.Text = name
                                   Dim answer = dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button)
                                   dialog.BeginInvoke(New MethodInvoker(AddressOf answer.PerformClick))
                               End Sub
        timer.Start()
        ' The button is on the Mass Links tab, which is selected first.
        form.TabControl1.SelectedTab = form.TabPage2
        form.btngetlinksfile.PerformClick()
        ' This is reached only once every dialog has closed.
        timer.Dispose()
    End Sub

    <Fact>
    Public Sub StartShowsTheWindowWithItsTabsAndHelpTexts()
        Dim shown As Global.LinkCreator.Form1 = Nothing
        Dim tabs As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        ' Main blocks in the message loop until the window closes. This timer finds the window,
        ' reads the tab names while it is open, and disposes itself so it never fires after the
        ' close.
        AddHandler timer.Tick, Sub()
                                   shown = Application.OpenForms.OfType(Of Global.LinkCreator.Form1)().FirstOrDefault()
                                   If shown Is Nothing Then Return
                                   timer.Dispose()
                                   tabs = String.Join(",", shown.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text))
                                   shown.Close()
                               End Sub
        timer.Start()
        Global.LinkCreator.My.MyApplication.Main(New String() {})
        Assert.Equal("Link Creator", shown.Text)
        Assert.Equal("Simple Links,Mass Links,About", tabs)
        Assert.StartsWith("Welcome To Link Creator", shown.Label3.Text)
        Assert.StartsWith("About Us", shown.Label4.Text)
        Assert.Equal("Or", shown.Label5.Text)
        Assert.StartsWith("Welcome To The Mass Links Tab", shown.Label6.Text)
    End Sub

    <Fact>
    Public Sub CreateLinkMakesTheAnchorAsTyped()
        ShowForm()
        form.txturl.Text = "http://a.example/?q=1&r=2"
        form.txttext.Text = "A & <B>"
        form.btncreatelink.PerformClick()
        ' The expected text shows nothing is escaped: the &, < and > in both the address and the
        ' text appear exactly as typed.
        Assert.Equal("<a href=""http://a.example/?q=1&r=2"">A & <B></a>", form.txtlink.Text)
    End Sub

    <Fact>
    Public Sub MouseEnteringALinkBoxSelectsAllOfIt()
        ShowForm()
        For Each box In {form.txtlink, form.txtlinks}
            ' Each box is shown by selecting the tab that holds it.
            form.TabControl1.SelectedTab = CType(box.Parent, TabPage)
            box.Text = "<a href=""x"">y</a>"
            ' Clicked into before, the caret at the start, and left.
            box.Focus()
            box.Select(0, 0)
            ' Focus leaves the box with nothing selected, so only entering it with the mouse can
            ' give both focus and the full selection. For this 17-character text, SelectionLength
            ' must be 17.
            form.TabControl1.Focus()
            PointAt(box)
            Assert.Equal(box.Text.Length, box.SelectionLength)
            Assert.True(box.Focused)
        Next
    End Sub

    <Fact>
    Public Sub LinksFileWritesThePageAndShowsTheLinks()
        ' Rows end in a bare LF. The box shows each link on its own line ending in
        ' Environment.NewLine. The page has one link per line, followed by <br/>.
        IO.File.WriteAllText("links.txt", "http://a.example,A" & vbLf & "http://b.example,B" & vbLf)
        ShowForm()
        GetLinksFile("links.txt", "Open")
        Assert.Equal(IO.Path.Combine(folder, "links.txt"), form.txtlinksfilename.Text)
        Assert.Equal("<a href=""http://a.example"">A</a>" & Environment.NewLine & "<a href=""http://b.example"">B</a>" & Environment.NewLine, form.txtlinks.Text)
        Assert.Equal({"<a href=""http://a.example"">A</a><br/>", "<a href=""http://b.example"">B</a><br/>"}, IO.File.ReadAllLines("createdlinks.html"))
    End Sub

    <Fact>
    Public Sub LinksFileRowsSplitAtTheFirstCommaAndKeepTheirOwnText()
        ' The first row splits only at its first comma, so its text keeps ", world". The second
        ' row has no comma, so it gets an empty link text.
        IO.File.WriteAllText("links.txt", "a.example,Hello, world" & vbLf & "b.example" & vbLf)
        ShowForm()
        GetLinksFile("links.txt", "Open")
        Assert.Equal({"<a href=""a.example"">Hello, world</a><br/>", "<a href=""b.example""></a><br/>"}, IO.File.ReadAllLines("createdlinks.html"))
    End Sub

    <Fact>
    Public Sub CancelledDialogEmptiesTheBoxesAndLeavesThePage()
        ' A page from an earlier run must survive a cancelled dialog, even though both boxes are
        ' cleared.
        IO.File.WriteAllText("createdlinks.html", "old")
        ShowForm()
        form.txtlinks.Text = "old"
        form.txtlinksfilename.Text = "old"
        GetLinksFile("", "Cancel")
        Assert.Equal("", form.txtlinks.Text)
        Assert.Equal("", form.txtlinksfilename.Text)
        Assert.Equal("old", IO.File.ReadAllText("createdlinks.html"))
    End Sub

    <Fact>
    Public Sub AboutLinksHandTheirAddressesToTheOpener()
        ' A fake xdg-open placed first on PATH appends each argument to "opened" instead of
        ' launching anything.
        IO.File.WriteAllText("xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" >> opened" & vbLf)
        Process.Start("chmod", "+x xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ShowForm()
        form.TabControl1.SelectedTab = form.TabPage3
        PointAt(form.LinkLabel1, click:=True)
        PointAt(form.LinkLabel2, click:=True)
        Dim opened As String() = {}
        ' The opener runs as a separate process, so the test polls for up to 5 seconds (100 × 50
        ' ms) until both addresses are recorded, in click order.
        For i = 1 To 100
            If IO.File.Exists("opened") Then opened = IO.File.ReadAllLines("opened")
            If opened.Length = 2 Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Assert.Equal({"http://www.samplestudio.example", "mailto:support@samplestudio.example"}, opened)
    End Sub
End Class
