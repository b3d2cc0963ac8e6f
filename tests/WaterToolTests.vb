Imports System.Reflection
Imports App = Gta_IV_waterlevel_tool

' Drives the program's own forms as a user does. Every test shares the forms and the
' settings.ini beside the program, so xunit.runner.json runs them one at a time.
Public Class WaterToolTests
    Implements IDisposable

    ''' <summary>
    ''' settings.ini lies beside the program's assembly, so every test writes the same file that
    ''' Form1 reads. Tests that delete it drive a first start.
    ''' </summary>
    Private Shared ReadOnly Ini As String = Path.Combine(Path.GetDirectoryName(GetType(App.Form1).Assembly.Location), "settings.ini")
    ''' <summary>
    ''' Each test instance gets its own random game folder. That folder holds an empty GTAIV.exe, so
    ''' the tests expect Form1 to accept it.
    ''' </summary>
    Private ReadOnly Game As String = NewGame(True)

    ''' <summary>
    ''' common\data is created so water.dat can be written. A folder made with withExe False has no
    ''' executable, and Form1 reports it as not found.
    ''' </summary>
    Private Shared Function NewGame(withExe As Boolean) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "common", "data"))
        If withExe Then File.WriteAllText(Path.Combine(folder, "GTAIV.exe"), "")
        Return folder
    End Function

    Private ReadOnly Property WaterDat As String
        Get
            Return Path.Combine(Game, "common", "data", "water.dat")
        End Get
    End Property

    ' A later start: settings.ini holds the game folder and the height.
    Private Function Start(height As String) As App.Form1
        ' Line one holds the folder and line two the height, either a number such as "-5" or
        ' "default". Writing the file before Show makes Form1 skip the welcome message and the
        ' folder dialog.
        File.WriteAllText(Ini, Game & vbNewLine & height)
        ' This is the My.Forms default instance. After a close, the next access creates a fresh
        ' Form1, which is how the tests restart the window.
        Dim form = App.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ' Runs act, answering each message box or dialog that opens meanwhile with the next answer;
    ' returns what each said: a message box's text, else its title. The folder dialog's window is
    ' reused and keeps its last answer, so each call answers a window once.
    Private Shared Function Answering(act As Action, ParamArray answers As DialogResult()) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New List(Of Form)
        ' A Windows Forms timer ticks on this thread's message loop. A modal box keeps that loop
        ' running while act blocks, so the handler can answer the box.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    ' The answered list keeps a closing box from being answered again on a later
                    ' tick. Once every answer is used, any further boxes are left open.
                    If box.Modal AndAlso Not answered.Contains(box) AndAlso seen.Count < answers.Length Then
                        ' If the modal form has a private msgbox_text field, its value is
                        ' recorded. Otherwise GetField returns Nothing and the window title is
                        ' recorded instead.
                        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen.Add(If(text Is Nothing, box.Text, CStr(text.GetValue(box))))
                        answered.Add(box)
                        ' Setting DialogResult on a modal form closes it. Answers follow the order
                        ' in which boxes were seen, so the second box gets answers(1).
                        box.DialogResult = answers(seen.Count - 1)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        act()
        ' Disposing the timer stops it, so boxes opened by later code in the test are not
        ' answered.
        timer.Dispose()
        Return seen
    End Function

    ' Newest first: a main window that the About box has disabled ignores Close.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing newest first closes the About box, which re-enables Form1, before Form1 is
        ' closed. ToList takes a copy because closing forms changes OpenForms during the loop.
        For Each form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            form.Close()
        Next
    End Sub

    <Fact>
    Public Sub StartShowsTheSplashThenTheMainWindowUntilItCloses()
        File.WriteAllText(Ini, Game & vbNewLine & "default")
        Dim seen As New List(Of String)
        ' The value -1 means the main window is not closed yet. After the close, ticks are counted
        ' to catch an application that keeps running.
        Dim ticksAfterClose = -1
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' This joins the names of the visible forms into one string. An empty string
                ' appears when no form is visible, for example between the splash screen and the
                ' main window.
                Dim shown = String.Join(" ", Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).Select(Function(f) f.Name))
                If seen.Count = 0 OrElse seen.Last() <> shown Then seen.Add(shown)
                If shown = "Form1" Then Application.OpenForms("Form1").Close() : ticksAfterClose = 0
                If ticksAfterClose >= 0 Then ticksAfterClose += 1
                ' Thirty ticks at 100 ms is about three seconds. If Run has not returned by then,
                ' "still running" is recorded and the loop is ended, so the assertion fails
                ' instead of hanging.
                If ticksAfterClose = 30 Then seen.Add("still running") : Application.ExitThread()
            End Sub
        timer.Start()
        ' This starts the application framework the way a real launch does: splash screen first,
        ' then Form1. Run returns when the message loop ends.
        Call New App.My.MyApplication().Run(New String() {})
        timer.Dispose()
        ' Empty entries are dropped before comparing. Any "still running" marker makes the arrays
        ' differ.
        Assert.Equal(New String() {"SplashScreen1", "Form1"}, seen.Where(Function(s) s <> "").ToArray())
    End Sub

    <Fact>
    Public Sub LaterStartShowsTheSavedHeight()
        Dim form = Start("-5")
        ' A numeric height shows as "Water Height: -5 M" and fills the text box. A saved "default"
        ' leaves the box empty.
        Assert.Equal("Water Height: -5 M", form.ToolStripStatusLabel1.Text)
        Assert.Equal("-5", form.TextBox1.Text)
        form.Close()
        form = Start("default")
        Assert.Equal("Water Height: Default", form.ToolStripStatusLabel1.Text)
        Assert.Equal("", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub FirstStartSavesOnlyAFolderHoldingTheGame()
        File.Delete(Ini)
        Dim form = App.My.MyProject.Forms.Form1
        form.FolderBrowserDialog1.SelectedPath = Game
        ' The two answers cover the welcome message and then the folder dialog, whose title is
        ' recorded.
        Dim seen = Answering(AddressOf form.Show, DialogResult.OK, DialogResult.OK)
        Assert.StartsWith("Welcome to Grand Theft Auto IV Water Level Editor!", seen(0))
        ' Exactly two windows means nothing more appeared when the chosen folder holds the game.
        Assert.Equal(2, seen.Count)
        Assert.Equal(New String() {Game, "default"}, File.ReadAllLines(Ini))

        form.Close()
        File.Delete(Ini)
        form = App.My.MyProject.Forms.Form1
        form.FolderBrowserDialog1.SelectedPath = NewGame(False)
        ' The third answer is for the not-found message that follows the welcome message and the
        ' dialog.
        seen = Answering(AddressOf form.Show, DialogResult.OK, DialogResult.OK, DialogResult.OK)
        Assert.Equal("Grand Theft Auto IV not found!", seen.Last())
        Assert.False(File.Exists(Ini))

        ' Until a folder is saved, Set and Default say so, and the folder menu saves the default height.
        form.TextBox1.Text = "-5"
        Assert.Equal(New String() {"Grand Theft Auto IV not found!"}, Answering(AddressOf form.Button1.PerformClick, DialogResult.OK))
        Assert.Equal(New String() {"Grand Theft Auto IV not found!"}, Answering(AddressOf form.Button2.PerformClick, DialogResult.OK))
        Assert.Equal("Water Height: unknown", form.ToolStripStatusLabel1.Text)
        form.FolderBrowserDialog1.SelectedPath = Game
        ' Choosing the game folder from the menu saves it together with "default", since no height
        ' was saved before.
        Answering(AddressOf form.GTAIVDirectoryToolStripMenuItem.PerformClick, DialogResult.OK)
        Assert.Equal(New String() {Game, "default"}, File.ReadAllLines(Ini))
    End Sub

    <Fact>
    Public Sub SetWritesTheTemplateWithTheTypedHeight()
        Dim form = Start("default")
        form.TextBox1.Text = "-5"
        form.Button1.PerformClick()
        ' The expected file is the template resource with every "water" replaced by the typed
        ' height, here "-5".
        Assert.Equal(App.My.Resources.water_nieuw.Replace("water", "-5"), File.ReadAllText(WaterDat))
        Assert.Equal("-5", File.ReadAllLines(Ini)(1))
        Assert.Equal("Water Height: -5 M", form.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub SetRejectsAnEmptyBoxAndLetters()
        Dim form = Start("default")
        form.TextBox1.Text = ""
        Assert.Equal(New String() {"Textbox is empty!"}, Answering(AddressOf form.Button1.PerformClick, DialogResult.OK))
        form.TextBox1.Text = "-5m"
        ' Input with letters, such as "-5m", gets a single message. Neither rejected case writes
        ' water.dat or changes the saved height.
        Assert.StartsWith("Water height contains letters", Answering(AddressOf form.Button1.PerformClick, DialogResult.OK).Single())
        Assert.False(File.Exists(WaterDat))
        Assert.Equal(New String() {Game, "default"}, File.ReadAllLines(Ini))
    End Sub

    <Fact>
    Public Sub DefaultWritesTheOriginalBack()
        Dim form = Start("default")
        form.TextBox1.Text = "-5"
        form.Button1.PerformClick()
        form.Button2.PerformClick()
        ' The file is compared byte for byte with the original resource, replacing the file that
        ' Set wrote.
        Assert.Equal(App.My.Resources.water, File.ReadAllBytes(WaterDat))
        Assert.Equal("default", File.ReadAllLines(Ini)(1))
        Assert.Equal("Water Height: Default", form.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub DirectoryMenuSavesOnlyAFolderHoldingTheGameAndKeepsTheHeight()
        Dim form = Start("-5")
        Dim second = NewGame(True)
        form.FolderBrowserDialog1.SelectedPath = second
        Answering(AddressOf form.GTAIVDirectoryToolStripMenuItem.PerformClick, DialogResult.OK)
        Assert.Equal(New String() {second, "-5"}, File.ReadAllLines(Ini))

        ' Default resets the saved height, so the following folder change keeps "default".
        form.Button2.PerformClick()
        form.FolderBrowserDialog1.SelectedPath = Game
        Answering(AddressOf form.GTAIVDirectoryToolStripMenuItem.PerformClick, DialogResult.OK)
        Assert.Equal(New String() {Game, "default"}, File.ReadAllLines(Ini))

        ' A folder without the executable shows the not-found message after the dialog and leaves
        ' the settings file unchanged.
        form.FolderBrowserDialog1.SelectedPath = NewGame(False)
        Dim seen = Answering(AddressOf form.GTAIVDirectoryToolStripMenuItem.PerformClick, DialogResult.OK, DialogResult.OK)
        Assert.Equal("Grand Theft Auto IV not found!", seen.Last())
        Assert.Equal(New String() {Game, "default"}, File.ReadAllLines(Ini))
    End Sub

    <Fact>
    Public Sub CloseMenuAndCloseButtonCloseTheMainWindow()
        Dim form = Start("default")
        form.CloseToolStripMenuItem.PerformClick()
        ' IsDisposed shows that the window was closed, not just hidden.
        Assert.True(form.IsDisposed)
        form = Start("default")
        form.Button3.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutDisablesTheMainWindowUntilItsBoxCloses()
        Dim form = Start("default")
        form.AboutToolStripMenuItem.PerformClick()
        Dim box = Application.OpenForms.OfType(Of App.AboutBox1)().Single()
        Assert.True(box.Visible)
        Assert.Equal("©2009 WELLAZA", box.LabelCopyright.Text)
        ' Form1 stays disabled while the box is open. OK closes and disposes the box, and the
        ' box's FormClosed handler enables Form1 again.
        Assert.False(form.Enabled)
        box.OKButton.PerformClick()
        Assert.True(box.IsDisposed)
        Assert.True(form.Enabled)
        ' Opening About again after a close must show a new visible box.
        form.AboutToolStripMenuItem.PerformClick()
        Assert.True(Application.OpenForms.OfType(Of App.AboutBox1)().Single().Visible)
    End Sub

End Class
