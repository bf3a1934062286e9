Imports System.IO

Public Class MainWindowTests
    Inherits Harness

    <Theory>
    <InlineData("English", "Input:", "Convert")>
    <InlineData("Romana", "Fișier:", "Convertește")>
    Sub StartLoadsTheSavedLanguage(language As String, inputLabel As String, convertButton As String)
        ' Start saves the language in data\ before the window opens, so the window reads it when
        ' it loads.
        Dim main = Start(Offline, language)
        Assert.Equal(inputLabel, main.Label1.Text)
        Assert.Equal(convertButton, main.startbtn.Text)
        ' The English menu item is checked only when English is loaded.
        Assert.Equal(language = "English", main.Englishckc.Checked)
    End Sub

    <Fact>
    Sub StartSavesEnglishWhenNoLanguageIsSaved()
        ' With language Nothing, Start writes no settings file, so the file read below is the
        ' program's own.
        Dim main = Start(Offline, language:=Nothing)
        Assert.Equal("English", File.ReadAllText(DataFile("lang.settings.landarel")))
        Assert.Equal("Input:", main.Label1.Text)
    End Sub

    <Fact>
    Sub LanguageMenuRelabelsEveryWindowAndSavesTheChoice()
        Dim main = Start(Offline)
        ' Choosing Romanian relabels the main window and the About and new version windows, and
        ' saves Romana.
        main.rockc.PerformClick()
        Assert.Equal("Convertește", main.startbtn.Text)
        Assert.Equal("Despre aplicație", My.Forms.aboutfvb.TabPage1.Text)
        Assert.Equal("<< Înapoi", My.Forms.newversion.Button3.Text)
        Assert.Equal("Romana", File.ReadAllText(DataFile("lang.settings.landarel")))
        main.Englishckc.PerformClick()
        Assert.Equal("Convert", main.startbtn.Text)
        Assert.Equal("About", My.Forms.aboutfvb.TabPage1.Text)
        Assert.Equal("<< Back", My.Forms.newversion.Button3.Text)
        Assert.Equal("English", File.ReadAllText(DataFile("lang.settings.landarel")))
    End Sub

    <Fact>
    Sub FlvInputLeavesOutOggWmaAndRa()
        Dim main = Start(Offline)
        Dim left = {"Ogg Vorbis (.ogg)", "Windows Media Audio (.wma)", "Real Audio (.ra)"}
        main.TextBox1.Text = "/music/clip.flv"
        ' Typing an .flv path removes these three formats from the list, and a .wav path brings
        ' them back.
        Assert.All(left, Sub(format) Assert.DoesNotContain(format, main.ComboBox1.Items.Cast(Of String)))
        main.TextBox1.Text = "/music/song.wav"
        Assert.All(left, Sub(format) Assert.Contains(format, main.ComboBox1.Items.Cast(Of String)))
    End Sub

    <Fact>
    Sub EachAudioQualitySetsItsBitrate()
        Dim main = Start(Offline)
        Dim bitrates = {"-ab 40k", "-ab 64k", "-ab 128k", "-ab 192k"}
        ' Each quality index maps to its ffmpeg bitrate argument in qualitytxt.
        For choice = 0 To 3
            main.ComboBox2.SelectedIndex = choice
            Assert.Equal(bitrates(choice), main.qualitytxt.Text)
        Next
    End Sub

    <Fact>
    Sub AboutOpensFromTheToolbarInTheCurrentLanguage()
        Dim main = Start(Offline, "Romana")
        main.ToolStripButton2.PerformClick()
        ' Pumping lets the About window show before its Visible is read.
        Pump()
        Assert.True(My.Forms.aboutfvb.Visible)
        Assert.Equal("LANDAREL Audio Converter - Despre", My.Forms.aboutfvb.Text)
        Assert.StartsWith("LANDAREL Audio Converter este", My.Forms.aboutfvb.abtext.Text)
        Assert.Equal("Mulțumiri", My.Forms.aboutfvb.TabPage2.Text)
    End Sub

    <Fact>
    Sub DonateWithoutConnectionSaysSo()
        Dim main = Start(Offline)
        ' The offline host makes the ping fail, so Donate reports that there is no connection.
        main.donate.PerformClick()
        Pump(Function() Messages.Count > 0)
        Assert.Equal({"You are not connected to the internet!"}, Messages)
    End Sub
End Class
