Imports System.IO

' These go through the update server's stand-in, which the program reaches through http_proxy.
Public Class UpdateServerTests
    Inherits Harness

    <Theory>
    <InlineData(0)>
    <InlineData(1000)>
    Sub StartWithoutTheWholeLibraryDownloadsItAndRestoresTheForm(lengthBefore As Long)
        Dim main = Start("127.0.0.1", libraryLength:=lengthBefore)
        ' Allows up to two minutes for the download to finish and the success message to appear.
        Assert.True(Pump(Function() Messages.Count > 0, 120))
        ' A further second lets the form finish restoring after the message.
        Pump()
        Assert.Equal({"Audio library updated successfully!"}, Messages)
        ' The downloaded file must come out at LibrarySize bytes, the size of the served file.
        Assert.Equal(LibrarySize, New FileInfo(DataFile("audiolib.landarel")).Length)
        Assert.Equal(339, main.Height)
        Assert.True(main.startbtn.Enabled And main.ComboBox1.Enabled And main.ToolStrip1.Enabled)
    End Sub

    ' The ping host answers, the update server can't be reached.
    <Theory>
    <InlineData(LibrarySize)>
    <InlineData(0)>
    Sub StartWithTheUpdateServerDownLeavesTheFormUsable(lengthBefore As Long)
        Dim proxy = Net.WebRequest.DefaultWebProxy
        ' Nothing listens on port 1, so web requests fail while the ping still answers. The old
        ' proxy is put back in Finally for the tests that follow.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        Try
            Dim main = Start("127.0.0.1", libraryLength:=lengthBefore)
            Pump(Function() Messages.Count > 0, 10)
            Pump()
            Assert.False(main.updatebtn.Visible)
            ' A full library needs no download and shows no error; a missing one gives exactly one
            ' error.
            Assert.Equal(If(lengthBefore > 0, 0, 1), Messages.Count)
            Assert.All(Messages, Sub(message) Assert.StartsWith("Error: ", message))
            ' A failed download creates no library file.
            Assert.Equal(lengthBefore > 0, File.Exists(DataFile("audiolib.landarel")))
            Assert.False(main.Timer3.Enabled)
            Assert.Equal(339, main.Height)
            Assert.True(main.startbtn.Enabled And main.ComboBox1.Enabled And main.ToolStrip1.Enabled)
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Sub NewVersionWindowShowsTheServersNewsAndVersion()
        Dim main = Start("127.0.0.1")
        ' The update button is already visible once Start returns.
        Assert.True(main.updatebtn.Visible)
        ' A user clicks a moment later: responses left open made this request hang.
        Pump(seconds:=2)
        main.updatebtn.PerformClick()
        Pump()
        Dim server As String = Path.Combine(Application.StartupPath, "..", "..", "..", "..", "stubs", "UpdateServer")
        Assert.True(My.Forms.newversion.Visible)
        Assert.Equal(File.ReadAllText(Path.Combine(server, "whatsnew.txt")), My.Forms.newversion.TextBox2.Text)
        Assert.Equal("Click here to download LANDAREL Audio Converter version " & File.ReadAllText(Path.Combine(server, "version.txt")), My.Forms.newversion.Button1.Text)
    End Sub
End Class
