''' <summary>
''' Runs a timed progress window that copies the mod file chosen on Form1 into Form1's path1 folder,
''' reading every input from Form1's controls. Loading starts the timer; ticks advance the bar, copy
''' once midway, and at the maximum close the window and report success, optionally launching the
''' chosen game and ending the application.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Installing MOD: " & Form1.modName.Text
        Timer1.Enabled = True
        Timer1.Start()
        modName.Text = Form1.modName.Text
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.Increment(20)
        ' With the default range 0 to 100, the third tick reaches 60, so the copy runs once;
        ' a mod installed again replaces its earlier copy.
        If ProgressBar1.Value = 60 Then
            My.Computer.FileSystem.CopyFile(Form1.modPath.Text, Form1.path1.Text & "\" & Form1.modName.Text, True)
        End If
        If ProgressBar1.Value = ProgressBar1.Maximum Then
            Me.Close()
            Timer1.Stop()
            ' The placeholder text means no game was picked, so there is nothing to offer to run.
            If Form1.game.Text = "(Click to Select Game)" Then
                MsgBox("The MOD : " & Form1.modName.Text & " Has Successfully Installed on GTA San Andreas", MsgBoxStyle.Information)
            Else
                Dim answer = MsgBox("The MOD : " & Form1.modName.Text & " Has Successfully Installed on GTA San Andreas. Would You like to run the game?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information)
                If answer = MsgBoxResult.Yes Then
                    ' Quotes wrap the whole path so spaces in folder names don't split the
                    ' command.
                    Shell("""" & Form1.path2.Text & "\" & Form1.game.Text & """", AppWinStyle.NormalFocus)
                    End
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cancelling before the third tick leaves the mod uncopied.
        Timer1.Stop()
        Me.Close()
    End Sub
End Class
