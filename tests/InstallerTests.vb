' One test for each job of the installer, then the rules the jobs rest on, through the program's default
' forms, its handlers and My.Settings, on folders made for each test.
Public Class InstallerTests
    Implements IDisposable

    ' On the desktop, where Mono's folder dialog starts and its file dialog goes back to.
    Private ReadOnly Folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), Path.GetRandomFileName())
    ''' <summary>
    ''' The CLEO folder the mod is copied into. Its name is in capitals, unlike the "Cleo" folder
    ''' made in CleoFolderRuleTakesCleoAndRefusesOthers.
    ''' </summary>
    Private ReadOnly Cleo As String = Path.Combine(Folder, "CLEO")
    Private ReadOnly Game As String = Path.Combine(Folder, "Game")
    Private ReadOnly Modfile As String = Path.Combine(Folder, "Car.cs")
    Private ReadOnly Copy As String = Path.Combine(Cleo, "Car.cs")
    ''' <summary>
    ''' A relative path under Folder, built from the parts of the page address, where the fake
    ''' browser script is written.
    ''' </summary>
    Private ReadOnly Browser As String = Path.Combine(Folder, "http:", "www.facebook.com", "admin.example")

    Public Sub New()
        Directory.CreateDirectory(Cleo)
        Directory.CreateDirectory(Game)
        File.WriteAllText(Modfile, "mod")
        ' A browser that leaves a mark beside itself when Mono starts it for the page address.
        Directory.CreateDirectory(Path.GetDirectoryName(Browser))
        ' The script touches its own path plus ".opened". ClosingTheMainWindowOpensTheAuthorsPage
        ' waits for exactly that mark.
        File.WriteAllText(Browser, "#!/bin/sh" & vbLf & "touch ""$0.opened""" & vbLf)
        ' WaitForExit makes sure the execute bit is set before anything can start the script.
        Process.Start("chmod", "+x """ & Browser & """").WaitForExit()
        ' Folder goes first on PATH for this process and the processes it starts, so the script is
        ' found ahead of any real program.
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Tests read the saved values back with Reload.
        ' InstallIsRefusedWhileAPathOrTheModIsAtItsPlaceholder expects the placeholder defaults,
        ' so nothing saved by an earlier test may remain.
        My.Settings.Reset()
        ' Setting a default form to Nothing disposes it, and the next read creates a fresh one.
        ' Each test therefore starts from unchanged forms.
        My.MyProject.Forms.Form1 = Nothing
        My.MyProject.Forms.Form2 = Nothing
        ' Clears the dialog steps and message left by an earlier test, and restarts the ticker on
        ' this thread.
        Dialogs.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes the installed copy, the script and its mark.
        Directory.Delete(Folder, True)
    End Sub

    ' The program's default forms, which its handlers reach by the names Form1 and Form2.
    Private ReadOnly Property MainForm() As Form1
        Get
            Return My.MyProject.Forms.Form1
        End Get
    End Property

    Private ReadOnly Property InstallingForm() As Form2
        Get
            Return My.MyProject.Forms.Form2
        End Get
    End Property

    ''' <summary>
    ''' Calls a protected On... method by name through reflection, passing EventArgs.Empty, as the
    ''' control would when its event happens. Times repeats the call, which is how the tests step a
    ''' timer tick by tick.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal times As Integer = 1)
        For i = 1 To times
            target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
        Next
    End Sub

    ' The choices as the dialogs leave them.
    Private Sub Choose()
        ' Folders end in "\", as the dialog handlers leave them. Setting the texts directly skips
        ' the dialogs.
        MainForm.path1.Text = Cleo & "\"
        MainForm.path2.Text = Game & "\"
        MainForm.modPath.Text = Modfile
        MainForm.modName.Text = "Car.cs"
        MainForm.game.Text = "gta_sa.exe"
    End Sub

    <Fact>
    Public Sub StartShowsTheLastSavedChoices()
        ' Saved before Main runs, so the new main form can show these values when it starts.
        My.Settings.path = Cleo & "\"
        My.Settings.path2 = Game & "\"
        My.Settings.game = "gta_sa.exe"
        My.Settings.Save()
        Dim shown As String = Nothing
        ' The timer fires inside Main's message loop. It reads the three labels, searching nested
        ' controls, then closes the form so that Main returns. A label that is not found adds an
        ' empty part to the joined text.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    Dim main = Application.OpenForms.Cast(Of Form)().Last()
                                    shown = String.Join("|", From label In {"path1", "path2", "game"} Select main.Controls.Find(label, True).FirstOrDefault()?.Text)
                                    main.Close()
                                End Sub
        closer.Start()
        My.MyApplication.Main({})
        Assert.Equal(Cleo & "\|" & Game & "\|gta_sa.exe", shown)
    End Sub

    <Fact>
    Public Sub CleoFolderIsShownWithATrailingBackslash()
        Dialogs.Answer("OK", Cleo)
        Raise(MainForm.path1, "OnClick")
        Assert.Equal(Cleo & "\", MainForm.path1.Text)
    End Sub

    <Fact>
    Public Sub CleoFolderRuleTakesCleoAndRefusesOthers()
        ' On a case-sensitive file system this is a different folder from CLEO, and the rule still
        ' accepts it.
        Dim other = Directory.CreateDirectory(Path.Combine(Folder, "Cleo")).FullName
        Dialogs.Answer("OK", other)
        Raise(MainForm.path1, "OnClick")
        Assert.Equal(other & "\", MainForm.path1.Text)
        ' Two steps in order: the folder dialog picks Game, then OK closes the refusal message.
        Dialogs.Answer("OK", Game)
        Dialogs.Answer("OK")
        Raise(MainForm.path1, "OnClick")
        Assert.Contains("not a correct CLEO folder", Dialogs.Message)
        Assert.Equal(other & "\", MainForm.path1.Text)
    End Sub

    <Fact>
    Public Sub GameFolderIsShownWithATrailingBackslash()
        Dialogs.Answer("OK", Game)
        Raise(MainForm.path2, "OnClick")
        Assert.Equal(Game & "\", MainForm.path2.Text)
    End Sub

    <Fact>
    Public Sub ModFileShowsItsNameAndKeepsItsPath()
        ' The file name is typed into the dialog's editable combo box, then Open is pressed.
        Dialogs.Answer("Open", Modfile)
        Raise(MainForm.modName, "OnClick")
        Assert.Equal("Car.cs", MainForm.modName.Text)
        Assert.Equal(Modfile, MainForm.modPath.Text)
    End Sub

    <Fact>
    Public Sub GameExecutableIsPickedInTheGameFolder()
        File.WriteAllText(Path.Combine(Game, "gta_sa.exe"), "")
        MainForm.path2.Text = Game & "\"
        ' The step has no choice, so the ticker types no name and only presses Open.
        Dialogs.Answer("Open")
        Raise(MainForm.game, "OnClick")
        Assert.Equal("gta_sa.exe", MainForm.game.Text)
    End Sub

    <Fact>
    Public Sub ClickableLabelsTurnRedOnHover()
        For Each label In {MainForm.path1, MainForm.path2, MainForm.modName, MainForm.game}
            Raise(label, "OnMouseEnter")
            Assert.Equal(Color.Red, label.ForeColor)
            Raise(label, "OnMouseLeave")
            Assert.Equal(Color.White, label.ForeColor)
        Next
    End Sub

    <Fact>
    Public Sub InstallSavesTheChoicesAndOpensTheInstallingWindow()
        Choose()
        Raise(MainForm.Ambiance_Button_11, "OnClick")
        ' Reload reads the values back from storage, which shows they were saved and not only set
        ' in memory.
        My.Settings.Reload()
        Assert.Equal({Cleo & "\", Game & "\", "gta_sa.exe"}, {My.Settings.path, My.Settings.path2, My.Settings.game})
        Assert.True(InstallingForm.Visible)
    End Sub

    <Fact>
    Public Sub InstallIsRefusedWhileAPathOrTheModIsAtItsPlaceholder()
        ' The game label is not in this list. InstallingWithNoGameChosenAsksNothing shows that an
        ' install may go ahead with no game chosen.
        For Each label In {MainForm.path1, MainForm.path2, MainForm.modName}
            Choose()
            label.Text = If(label Is MainForm.modName, "(Click to Select MOD)", "(Click to Select Path)")
            ' Answers the warning box that the refused install shows.
            Dialogs.Answer("OK")
            Raise(MainForm.Ambiance_Button_11, "OnClick")
            Assert.Contains("Please make sure all requirements", Dialogs.Message)
            My.Settings.Reload()
            Assert.Equal({"(Click to Select Path)", "(Click to Select Path)", "(Click to Select Game)"}, {My.Settings.path, My.Settings.path2, My.Settings.game})
            Assert.False(InstallingForm.Visible)
        Next
    End Sub

    <Fact>
    Public Sub InstallingCopiesTheModAt60AndOffersToRunTheGame()
        Choose()
        Raise(MainForm.Ambiance_Button_11, "OnClick")
        Dim installing = InstallingForm
        Assert.Equal("Installing MOD: Car.cs", installing.Text)
        Assert.Equal("Car.cs", installing.modName.Text)
        ' Two ticks leave no copy and the third makes it, so the copy happens on the third tick.
        Raise(installing.Timer1, "OnTick", 2)
        Assert.False(File.Exists(Copy))
        Raise(installing.Timer1, "OnTick")
        Assert.Equal("mod", File.ReadAllText(Copy))
        ' Queued before the ticks that end the install, so the closing question gets "No".
        Dialogs.Answer("No")
        Raise(installing.Timer1, "OnTick", 2)
        Assert.False(installing.Visible)
        Assert.Equal("The MOD : Car.cs Has Successfully Installed on GTA San Andreas. Would You like to run the game?", Dialogs.Message)
        ' Installed again, the mod replaces its earlier copy.
        File.WriteAllText(Modfile, "mod 2")
        Raise(MainForm.Ambiance_Button_11, "OnClick")
        Dialogs.Answer("No")
        ' The first window was closed, so this reads InstallingForm again rather than using
        ' installing.
        Raise(InstallingForm.Timer1, "OnTick", 5)
        Assert.Equal("mod 2", File.ReadAllText(Copy))
    End Sub

    <Fact>
    Public Sub InstallingWithNoGameChosenAsksNothing()
        Choose()
        ' With the game at its placeholder, the final message is a plain notice with no question,
        ' answered by OK.
        MainForm.game.Text = "(Click to Select Game)"
        Raise(MainForm.Ambiance_Button_11, "OnClick")
        Dialogs.Answer("OK")
        Raise(InstallingForm.Timer1, "OnTick", 5)
        Assert.Equal("The MOD : Car.cs Has Successfully Installed on GTA San Andreas", Dialogs.Message)
    End Sub

    <Fact>
    Public Sub CancelClosesTheInstallingWindowBeforeTheCopy()
        Choose()
        Raise(MainForm.Ambiance_Button_11, "OnClick")
        Dim installing = InstallingForm
        ' Button1 is pressed after two ticks, one tick before the copy would happen.
        Raise(installing.Timer1, "OnTick", 2)
        Raise(installing.Button1, "OnClick")
        Assert.False(installing.Visible)
        Assert.False(File.Exists(Copy))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowOpensTheAuthorsPage()
        MainForm.Show()
        MainForm.Close()
        ' The script runs as a separate process, so the test waits up to five seconds for its
        ' mark.
        Assert.True(Threading.SpinWait.SpinUntil(Function() File.Exists(Browser & ".opened"), 5000))
    End Sub
End Class
