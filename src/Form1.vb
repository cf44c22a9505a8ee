''' <summary>
''' Collects the locations an install step needs through clickable labels: a CLEO script folder, the
''' game folder, a .cs mod file and the game executable name. Each one is picked in a standard
''' folder or file dialog and written back into its label's text. Every label turns red on hover and
''' white on leave. The start button checks that no label still shows its placeholder text, saves
''' both folders and the executable name to application settings, and only then shows Form2. The
''' mod's own path is kept only in the form's labels and is not saved.
''' </summary>
Public Class Form1
    Private Sub path1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles path1.Click
        Dim folderDialog As New FolderBrowserDialog
        With folderDialog
            .Description = "Select GTA San Andreas Cleo Folder"
        End With
        If folderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The folder is accepted only if its path contains "Cleo" or "CLEO" with exactly that
            ' casing, so a folder named "cleo" is rejected with a warning and the label keeps its
            ' previous text.
            If folderDialog.SelectedPath.Contains("Cleo") Or folderDialog.SelectedPath.Contains("CLEO") Then
                ' The stored path always ends in a separator, so C:\Games\GTA\CLEO becomes
                ' C:\Games\GTA\CLEO\.
                path1.Text = folderDialog.SelectedPath.TrimEnd("") & "\"
            Else : MsgBox("The Folder you've selected is not a correct CLEO folder. please choose correctly and try again", vbExclamation)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The same red-on-enter and white-on-leave pair is repeated for each clickable label to show
    ''' that it can be clicked.
    ''' </summary>
    Private Sub path1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles path1.MouseEnter
        path1.ForeColor = Color.Red
    End Sub

    Private Sub path1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles path1.MouseLeave
        path1.ForeColor = Color.White
    End Sub

    Private Sub path2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles path2.Click
        Dim folderDialog As New FolderBrowserDialog
        With folderDialog
            .Description = "Select GTA San Andreas Folder"
        End With
        If folderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Unlike the CLEO folder, any folder is accepted here, and it gets the same trailing
            ' backslash.
            path2.Text = folderDialog.SelectedPath.TrimEnd("") & "\"

        End If
    End Sub

    Private Sub path2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles path2.MouseEnter
        path2.ForeColor = Color.Red
    End Sub

    Private Sub path2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles path2.MouseLeave
        path2.ForeColor = Color.White
    End Sub

    Private Sub modName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles modName.Click
        Dim modDialog As New OpenFileDialog
        With modDialog
            .Filter = "GTA San Andreas Single Mod File (*.cs)|*.cs"
            .Title = "Select GTA San Andreas Mod (.cs) file"

        End With
        If modDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' modPath keeps the full path while modName shows only the file name, and the install
            ' check looks at modName.
            modPath.Text = modDialog.FileName
            modName.Text = modDialog.SafeFileName
        End If

    End Sub

    Private Sub modName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles modName.MouseEnter
        modName.ForeColor = Color.Red
    End Sub

    Private Sub modName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles modName.MouseLeave
        modName.ForeColor = Color.White
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub game_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles game.Click
        Dim setgame As New OpenFileDialog
        With setgame
            ' Opens in the game folder chosen through path2 and preselects gta_sa.exe as the file
            ' name.
            .InitialDirectory = path2.Text
            .Filter = "Executable file (*.exe)|*.exe"
            .FileName = "gta_sa.exe"

        End With
        If setgame.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the file name is kept, without its folder, so the saved game value is a bare
            ' name such as gta_sa.exe.
            game.Text = setgame.SafeFileName
        End If
    End Sub

    Private Sub Ambiance_Button_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ambiance_Button_11.Click
        ' Each test compares a label with its starting placeholder text, so any label the user has
        ' not yet set blocks the save.
        If path1.Text = "(Click to Select Path)" Or
            path2.Text = "(Click to Select Path)" Or
            modName.Text = "(Click to Select MOD)" Or
            game.Text = "(Click to Target" Then
            MsgBox("Please make sure all requirements has been fill with correct information.", vbExclamation)
            Exit Sub
        End If
        ' The values are saved before Form2 opens, so they persist to the next run even if Form2
        ' is closed without doing anything.
        My.Settings.path = path1.Text
        My.Settings.path2 = path2.Text
        My.Settings.game = game.Text
        My.Settings.Save()
        ' Show does not block, so Form1 stays open and usable while Form2 is displayed.
        Form2.Show()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Computer.FileSystem.MoveFile("C:\Programs\CLUB.cs", "C:\Programs\PLAC\Club.cs")

    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Opens a web page in the default browser every time this form closes.
        System.Diagnostics.Process.Start("http://www.facebook.com/admin.example")
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub game_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles game.MouseEnter
        game.ForeColor = Color.Red
    End Sub

    Private Sub game_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles game.MouseLeave
        game.ForeColor = Color.White
    End Sub
End Class
