Imports System.IO

Public Class ConvertTests
    Inherits Harness

    Private ReadOnly Input As String = Path.Combine(Path.GetTempPath(), "tone.wav")

    ' Makes the input, with a comment (lyrics, say) of commentLines lines, starts the program in its folder or
    ' another one, and picks the input as the Browse dialog does, then the format and the quality.
    Private Function Ready(format As String, quality As Integer, Optional commentLines As Integer = 0, Optional startedElsewhere As Boolean = False) As mainscn
        ' Stays Nothing unless startedElsewhere, and then Start uses the build folder.
        Dim elsewhere As String = Nothing
        If startedElsewhere Then
            ' Removes data\ from the build folder, so a program started elsewhere can't fall back
            ' on a library left there and must use the data\ that Start lays out in the other
            ' folder.
            If Directory.Exists(Path.Combine(Application.StartupPath, "data")) Then Directory.Delete(Path.Combine(Application.StartupPath, "data"), True)
            elsewhere = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "elsewhere")).FullName
        End If
        Dim main = Start(Offline, folder:=elsewhere)
        Dim comment As String = String.Join(vbLf, Enumerable.Range(1, commentLines).Select(Function(n) "line " & n & " of the lyrics"))
        ' ffmpeg writes a one-second sine tone with that comment to Input, and -y overwrites a
        ' tone left by an earlier test. The call waits, so the file exists before it is picked.
        Process.Start("ffmpeg", "-y -loglevel error -f lavfi -i sine=duration=1 -metadata comment=""" & comment & """ " & Input).WaitForExit()
        main.OpenFileDialog1.FileName = Input
        main.TextBox1.Text = Input
        main.ComboBox1.SelectedItem = format
        ' Quality indexes 0 to 3 give 40k to 192k, as EachAudioQualitySetsItsBitrate checks, so 3
        ' picks 192k; -1 leaves no quality chosen.
        main.ComboBox2.SelectedIndex = quality
        Return main
    End Function

    ''' <summary>
    ''' CurDir() is the folder Start changed to, so the output path follows a program started
    ''' elsewhere.
    ''' </summary>
    Private Shared Function Output(extension As String) As String
        Return Path.Combine(CurDir(), "Converted Files", "tone." & extension)
    End Function

    ' The converter reports 800 comment lines beyond what its pipe holds; a shortcut may start the program elsewhere.
    <Theory>
    <InlineData("MPEG Layer 3 (.mp3)", "mp3", 0, False)>
    <InlineData("Free Lossless Audio Codec (.flac)", "flac", 800, False)>
    <InlineData("MPEG Layer 3 (.mp3)", "mp3", 0, True)>
    Sub ConvertWritesTheFileThroughTheAudioLibraryAndRestoresTheForm(format As String, extension As String, commentLines As Integer, startedElsewhere As Boolean)
        Dim main = Ready(format, 3, commentLines, startedElsewhere)
        ' A file left from an earlier run would make the program refuse with "File already
        ' exists."
        File.Delete(Output(extension))
        Dim threads As New List(Of Integer)
        ' Records the thread of each enable or disable of Label1. The last assertion needs them
        ' all on the test's own thread, the one the form was created on, although the conversion
        ' runs in bgconvert.
        AddHandler main.Label1.EnabledChanged, Sub() threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        main.startbtn.PerformClick()
        ' Waits up to 60 seconds for a message box and for bgconvert to finish, so the form's
        ' final state is in place before the checks.
        Assert.True(Pump(Function() Messages.Count > 0 And Not main.bgconvert.IsBusy, 60))
        Assert.Equal({"'tone' was successfully converted "}, Messages)
        Assert.True(New FileInfo(Output(extension)).Length > 0)
        ' Every control disabled for the conversion must be enabled again.
        Assert.Equal({True, True, True, True}, {main.startbtn.Enabled, main.ComboBox1.Enabled, main.TextBox1.Enabled, main.ToolStrip1.Enabled})
        Assert.Equal("Idle", main.statustxt.Text)
        Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, threads.Distinct())
    End Sub

    <Fact>
    Sub ConvertReportsTheConvertersFailure()
        Dim main = Ready("MPEG Layer 3 (.mp3)", 3)
        File.Delete(Output("mp3"))
        ' Overwrites the tone with plain text, so the converter fails when it reads the input.
        File.WriteAllText(Input, "not audio")
        main.startbtn.PerformClick()
        Assert.True(Pump(Function() Messages.Count > 0 And Not main.bgconvert.IsBusy, 60))
        ' The message carries the converter's own error line for the input path.
        Assert.Equal({"Error: " & Input & ": Invalid data found when processing input"}, Messages)
        Assert.True(main.startbtn.Enabled)
    End Sub

    <Theory>
    <InlineData("MPEG Layer 3 (.mp3)", 3, True, True, "File already exists.")>
    <InlineData(Nothing, 3, True, False, "Please complete all required fields.")>
    <InlineData("MPEG Layer 3 (.mp3)", -1, True, False, "Please complete all required fields.")>
    <InlineData("MPEG Layer 3 (.mp3)", 3, False, False, "Please complete all required fields.")>
    Sub ConvertRefusesAnExistingOutputOrAnEmptyChoice(format As String, quality As Integer, inputPicked As Boolean, outputExists As Boolean, message As String)
        Dim main = Ready(format, quality)
        If Not inputPicked Then
            ' Clears both places that hold the input, as if nothing had been browsed.
            main.OpenFileDialog1.FileName = ""
            main.TextBox1.Text = ""
        End If
        File.Delete(Output("mp3"))
        If outputExists Then
            Directory.CreateDirectory(Path.GetDirectoryName(Output("mp3")))
            File.WriteAllText(Output("mp3"), "earlier")
        End If
        main.startbtn.PerformClick()
        ' The result isn't checked here; a missing message fails the next assertion instead.
        Pump(Function() Messages.Count > 0)
        Assert.Equal({message}, Messages)
        ' A refused conversion never starts bgconvert.
        Assert.False(main.bgconvert.IsBusy)
        Assert.True(main.startbtn.Enabled)
        ' An existing output keeps its earlier text, and a refused conversion creates no output.
        Assert.Equal(If(outputExists, "earlier", Nothing), If(File.Exists(Output("mp3")), File.ReadAllText(Output("mp3")), Nothing))
    End Sub
End Class
