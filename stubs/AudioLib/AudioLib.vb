' Stand-in for the audio library, data\audiolib.landarel (a Windows ffmpeg build under another name).
' Runs Debian's ffmpeg with the arguments it was given, backslashes turned into slashes (the program builds
' Windows paths), passes its output through and exits with ffmpeg's exit code.
Module AudioLib
    Function Main(args As String()) As Integer
        Dim ffmpeg As New Process
        ffmpeg.StartInfo.FileName = "ffmpeg"
        ffmpeg.StartInfo.Arguments = String.Join(" ", args.Select(Function(a) Chr(34) & a.Replace("\", "/") & Chr(34)))
        ffmpeg.StartInfo.UseShellExecute = False
        ffmpeg.Start()
        ffmpeg.WaitForExit()
        Return ffmpeg.ExitCode
    End Function
End Module
