' Builds the game's settings file from the form's controls and then starts the game. Launch_Click
' checks the resolution text and writes a staging config in the working directory one entry at a
' time. It then moves that file over the config under the user's application data folder, starts
' Cubicle.exe and closes the launcher. The checkbox handlers show the rays, wind and
' wind-resolution controls only while their parent box is ticked, and Launcher_Load hides them all
' at start.
Imports System.IO
Imports System.Text

Public Class Launcher
    Private Sub Launch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Launch.Click
        ' Final destination the game reads; it is replaced wholesale on each launch.
        Dim configPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "/Cubicle(dev)/config.cfg"
        ' Staging file, written fully before being moved to configPath.
        Dim secDir As String = My.Computer.FileSystem.CurrentDirectory & "/config.cfg"
        Dim outputRes As String()

        ' Splits on "x" or "X": "1366x768" gives {"1366", "768"}. Text that doesn't give two parts
        ' is refused before anything is deleted or written, and the tip shows the format.
        outputRes = ResBox.Text.Split("x"c, "X"c)
        ' Only the number of parts is checked: "1366" or "1x2x3" is refused, while "abcxdef"
        ' passes and its parts are written as given.
        If outputRes.Length <> 2 Then
            ResTip.Show(ResTip.GetToolTip(ResBox), ResBox)
            Exit Sub
        End If

        If File.Exists(configPath) Then
            My.Computer.FileSystem.DeleteFile(configPath)
        End If

        ' False means no byte-order mark, so the file's first bytes are the "--" of the header
        ' line.
        Dim encoding As New UTF8Encoding(False)

        ' Append is False only here, so any staging file left from an earlier run is truncated;
        ' every later call appends.
        My.Computer.FileSystem.WriteAllText(secDir, "--Cubicle Configuration File", False, encoding)
        My.Computer.FileSystem.WriteAllText(secDir, Environment.NewLine, True, encoding)
        My.Computer.FileSystem.WriteAllText(secDir, "resWidth=" & outputRes(0), True, encoding)
        My.Computer.FileSystem.WriteAllText(secDir, Environment.NewLine, True, encoding)
        My.Computer.FileSystem.WriteAllText(secDir, "resHeight=" & outputRes(1), True, encoding)
        My.Computer.FileSystem.WriteAllText(secDir, Environment.NewLine, True, encoding)
        ' Entries are joined by newlines with no newline after the last one.
        If FullCheck.Checked Then
            My.Computer.FileSystem.WriteAllText(secDir, "fullscreen=true", True, encoding)
        Else
            My.Computer.FileSystem.WriteAllText(secDir, "fullscreen=false", True, encoding)
        End If
        My.Computer.FileSystem.WriteAllText(secDir, Environment.NewLine, True, encoding)
        If EffectsCheck.Checked Then
            My.Computer.FileSystem.WriteAllText(secDir, "effectsEnabled=true", True, encoding)
        Else
            My.Computer.FileSystem.WriteAllText(secDir, "effectsEnabled=false", True, encoding)
        End If
        My.Computer.FileSystem.WriteAllText(secDir, Environment.NewLine, True, encoding)
        If RaysCheck.Checked Then
            My.Computer.FileSystem.WriteAllText(secDir, "raysEnabled=true", True, encoding)
        Else
            My.Computer.FileSystem.WriteAllText(secDir, "raysEnabled=false", True, encoding)
        End If
        My.Computer.FileSystem.WriteAllText(secDir, Environment.NewLine, True, encoding)
        ' The windRes entry appears only when wind is enabled; the combo text is written
        ' unchecked.
        If WindCheck.Checked Then
            My.Computer.FileSystem.WriteAllText(secDir, "windEnabled=true", True, encoding)
            My.Computer.FileSystem.WriteAllText(secDir, Environment.NewLine, True, encoding)
            My.Computer.FileSystem.WriteAllText(secDir, "windRes=" & WindRes.Text, True, encoding)
        Else : My.Computer.FileSystem.WriteAllText(secDir, "windEnabled=false", True, encoding)
        End If

        ' MoveFile does not overwrite by default, so the earlier delete of configPath is what lets a
        ' second launch succeed.
        My.Computer.FileSystem.MoveFile(secDir, configPath)

        ' The game is started before Application.Exit, so the launcher closes only after the
        ' process start has returned.
        System.Diagnostics.Process.Start(My.Computer.FileSystem.CurrentDirectory & "/Cubicle.exe")
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Unticking Effects also clears RaysCheck and WindCheck, so the file then reports rays and
    ''' wind as false. Clearing WindCheck raises its own handler, which hides WindRes.
    ''' </summary>
    Private Sub EffectsCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EffectsCheck.CheckedChanged
        If EffectsCheck.Checked Then
            Rays.Visible = True
            Wind.Visible = True
            RaysCheck.Visible = True
            WindCheck.Visible = True
        Else
            Rays.Visible = False
            Wind.Visible = False
            RaysCheck.Visible = False
            WindCheck.Visible = False
            RaysCheck.Checked = False
            WindCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The dependent controls are hidden whatever EffectsCheck's starting state is, until one of
    ''' the checkbox handlers runs.
    ''' </summary>
    Private Sub Launcher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Rays.Visible = False
        Wind.Visible = False
        RaysCheck.Visible = False
        WindCheck.Visible = False
        WindRes.Visible = False

    End Sub

    Private Sub WindRes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindRes.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' WindRes only needs to be visible while wind is on, since Launch_Click reads it only in that
    ''' case.
    ''' </summary>
    Private Sub WindCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindCheck.CheckedChanged
        If WindCheck.Checked Then
            WindRes.Visible = True
        Else : WindRes.Visible = False
        End If
    End Sub

    Private Sub ResTip_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ResTip.Popup

    End Sub
End Class
