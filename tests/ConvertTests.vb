Imports System.IO

Public Class ConvertTests
    Inherits Harness

    Private ReadOnly Input As String = Path.Combine(Path.GetTempPath(), "tone.wav")

    ' Picks the input as the Browse dialog does, then the format and the quality.
    Private Function Ready(format As String, quality As Integer) As mainscn
        Dim main = Start(Offline)
        If Not File.Exists(Input) Then Process.Start("ffmpeg", "-loglevel error -f lavfi -i sine=duration=1 " & Input).WaitForExit()
        main.OpenFileDialog1.FileName = Input
        main.TextBox1.Text = Input
        main.ComboBox1.SelectedItem = format
        main.ComboBox2.SelectedIndex = quality
        Return main
    End Function

    Private Shared Function Output(extension As String) As String
        Return Path.Combine(Application.StartupPath, "Converted Files", "tone." & extension)
    End Function

    <Theory>
    <InlineData("MPEG Layer 3 (.mp3)", "mp3")>
    <InlineData("Free Lossless Audio Codec (.flac)", "flac")>
    Sub ConvertWritesTheFileThroughTheAudioLibraryAndRestoresTheForm(format As String, extension As String)
        Dim main = Ready(format, 3)
        File.Delete(Output(extension))
        main.startbtn.PerformClick()
        Assert.True(Pump(Function() Messages.Count > 0 And Not main.bgconvert.IsBusy, 60))
        Assert.Equal({"'tone' was successfully converted "}, Messages)
        Assert.True(New FileInfo(Output(extension)).Length > 0)
        Assert.Equal({True, True, True, True}, {main.startbtn.Enabled, main.ComboBox1.Enabled, main.TextBox1.Enabled, main.ToolStrip1.Enabled})
        Assert.Equal("Idle", main.statustxt.Text)
    End Sub

    <Theory>
    <InlineData("MPEG Layer 3 (.mp3)", 3, True, "File already exists.")>
    <InlineData(Nothing, 3, False, "Please complete all required fields.")>
    <InlineData("MPEG Layer 3 (.mp3)", -1, False, "Please complete all required fields.")>
    Sub ConvertRefusesAnExistingOutputOrAnEmptyChoice(format As String, quality As Integer, outputExists As Boolean, message As String)
        Dim main = Ready(format, quality)
        File.Delete(Output("mp3"))
        If outputExists Then
            Directory.CreateDirectory(Path.GetDirectoryName(Output("mp3")))
            File.WriteAllText(Output("mp3"), "earlier")
        End If
        main.startbtn.PerformClick()
        Pump(Function() Messages.Count > 0)
        Assert.Equal({message}, Messages)
        Assert.False(main.bgconvert.IsBusy)
        Assert.True(main.startbtn.Enabled)
        Assert.Equal(If(outputExists, "earlier", Nothing), If(File.Exists(Output("mp3")), File.ReadAllText(Output("mp3")), Nothing))
    End Sub
End Class
