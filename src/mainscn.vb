Imports System.IO
Imports System.Net

Public Class mainscn
    ''' <summary>
    ''' Holds the file information for the audio library read during load. Its Length is compared
    ''' against the expected size constant; it stays Nothing if GetFileInfo throws.
    ''' </summary>
    Dim infoReader As FileInfo
    ''' <summary>
    ''' Gives the bare file name, so "C:\music\song.flac" becomes "song". startbtn_Click and
    ''' bgconvert_DoWork both use it to build the output path, which keeps the existence check and
    ''' the converter pointed at the same file.
    ''' </summary>
    Function FileNameWithoutExtension(ByVal FullPath As String) As String

        Return System.IO.Path.GetFileNameWithoutExtension(FullPath)

    End Function
    ''' <summary>
    ''' Pings the host named by the PingHost app setting. Any exception, including a missing
    ''' setting, is reported as not connected instead of reaching the caller. Each call is a fresh
    ''' blocking ping, and startup, the library download, the update button and the donate button
    ''' all call it again.
    ''' </summary>
    Function IsConnected() As Boolean
        Try
            Return My.Computer.Network.Ping(System.Configuration.ConfigurationManager.AppSettings("PingHost"))
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Downloads the audio library file. Its progress events drive the download panel, and its
    ''' completion handler is attached in Timer1_Tick.
    ''' </summary>
    WithEvents WC As New WebClient
    Private WithEvents WC2 As New WebClient
    Private WithEvents WC3 As New WebClient
    ''' <summary>
    ''' Both fields are written only by Timer3_Tick. length is the partially downloaded file size in
    ''' KB and speed is the average rate in KB per second.
    ''' </summary>
    Dim speed As Integer, length As Long
    ''' <summary>
    ''' Times the library download. It is started in Timer1_Tick and stopped in FileCompleted, so
    ''' Timer3_Tick divides by the total elapsed seconds and shows an average rate, not an
    ''' instantaneous one.
    ''' </summary>
    Dim sw As New Stopwatch

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the chosen path into TextBox1. That raises TextBox1_TextChanged_1, which adjusts the
    ''' list of target formats.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        TextBox1.Text = OpenFileDialog1.FileName
    End Sub


    ''' <summary>
    ''' Updates the download panel from WebClient progress. The form height doubles as state: 482
    ''' means the library download panel is open and 339 is the normal view. The completion block
    ''' runs once, because it sets the height to 339 and later 100% events fail the height test.
    ''' </summary>
    Private Sub WC_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WC.DownloadProgressChanged
        Control.CheckForIllegalCrossThreadCalls = False
        If e.ProgressPercentage = 100 And Me.Height = 482 Then
            ' The bar is reset here but set again to the final percentage two statements below,
            ' because the update code after the If block runs in every case.
            ProgressBar1.Value = 0
            Me.Height = 339
            Label1.Enabled = True
            Label2.Enabled = True
            Label5.Enabled = True
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            ComboBox1.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = True
            aq.Enabled = True
            ComboBox2.Enabled = True
            startbtn.Enabled = True
            ToolStrip1.Enabled = True
            statustxt.Text = idlestat.Text
            MsgBox(audiolibupdated.Text, vbInformation)
        End If
        ProgressBar1.Value = e.ProgressPercentage
        Label11.Text = CStr(ProgressBar1.Value) & "%"
        ' Byte counts are divided by 1000 and shown with two decimals. For example, 2,500,000
        ' received bytes display as 2,500.00, using the current culture's separators.
        Label8.Text = FormatNumber(e.TotalBytesToReceive / 1000, 2) & " Bytes"
        Label9.Text = FormatNumber(e.BytesReceived / 1000, 2) & " Bytes"
    End Sub


    ''' <summary>
    ''' Lets the user choose the output folder. The dialog starts at the C drive root, and
    ''' cancelling leaves TextBox2 as it was.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim folderBrowser As New FolderBrowserDialog

        ' Set the help text description for the FolderBrowserDialog.
        With folderBrowser
            .RootFolder = Environment.SpecialFolder.Desktop
            .SelectedPath = "c:\"
            .Description = "Select the output directory"
            If .ShowDialog() = DialogResult.OK Then
                TextBox2.Text = .SelectedPath
            End If
        End With
    End Sub

  
    ''' <summary>
    ''' A height of 482 means the library download is in progress, so closing then asks for
    ''' confirmation and cancels the close if the user answers No. At any other height the form
    ''' closes without a prompt.
    ''' </summary>
    Private Sub mainscn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Height = 482 Then
            If MessageBox.Show(audioupdating.Text, warning.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                e.Cancel = False

            Else
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the startup checks in order. It validates the library file by its exact size, deleting
    ''' it and scheduling a download through Timer1 when online or ending the app when offline. It
    ''' then sets the default output folder, checks the version text online and applies the saved
    ''' language. Timer1 only fires after Load returns, so the download always starts after this
    ''' setup.
    ''' </summary>
    Private Sub mainscn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This reflects the designer state of the language checks; the saved setting read further
        ' down overrides it.
        If Englishckc.Checked Then
            langbox.Text = english.Text
        Else
            langbox.Text = romana.Text
        End If
        ' Failures from GetFileInfo are swallowed, leaving infoReader as Nothing and Label12
        ' unchanged. The File.Exists test below guards the later read of Length.
        Try
            infoReader = My.Computer.FileSystem.GetFileInfo(CurDir() & "\data\audiolib.landarel")
            Label12.Text = (infoReader.Length)
        Catch ex As Exception

        End Try
        If IO.File.Exists(CurDir() & "\data\audiolib.landarel") = True Then
            ' Only an exact byte length counts as a valid library. Any other size, smaller or
            ' larger, leads to deletion and a fresh download when online, or to the app ending
            ' when offline.
            If infoReader.Length = 17653248 Then
                Me.Height = 339
            Else
                If IsConnected() Then
                    Try
                        ' The old file must be gone before Timer1 downloads into the same path. If
                        ' it cannot be deleted, the application stops with End.
                        Kill(CurDir() & "\data\audiolib.landarel")
                    Catch ex As Exception
                        MsgBox("Cannot delete " & CurDir() & "\data\audiolib.landarel.")
                        End
                    End Try

                    ' Expands the form to show the download panel and disables every input so no
                    ' conversion can start before the library arrives. Timer1 starts the actual
                    ' download on its first tick.
                    Me.Height = 482
                    Timer1.Enabled = True
                    Label1.Enabled = False
                    Label2.Enabled = False
                    Label5.Enabled = False
                    TextBox1.Enabled = False
                    TextBox2.Enabled = False
                    ComboBox1.Enabled = False
                    Button1.Enabled = False
                    Button2.Enabled = False
                    aq.Enabled = False
                    ComboBox2.Enabled = False
                    startbtn.Enabled = False
                    ToolStrip1.Enabled = False
                Else
                    MsgBox(alnotfound.Text, MsgBoxStyle.Critical)
                    End
                    
                End If
            End If
        End If
        ' Sets the default output folder. startbtn_Click creates it on demand, but only while this
        ' exact path is still selected.
        TextBox2.Text = CurDir() & "\Converted Files"
        If IsConnected() Then
            ' Ensures the data folder exists so the download and the settings file can be written
            ' into it.
            If Directory.Exists(CurDir() & "\data") = False Then
                Directory.CreateDirectory(CurDir() & "\data")
            End If
            ' Also catches the file deleted just above, so the same download setup can run twice
            ' in one load. Enabling an already enabled Timer1 changes nothing.
            If IO.File.Exists(CurDir() & "\data\audiolib.landarel") = False Then
                Me.Height = 482
                Timer1.Enabled = True
                Label1.Enabled = False
                Label2.Enabled = False
                Label5.Enabled = False
                TextBox1.Enabled = False
                TextBox2.Enabled = False
                ComboBox1.Enabled = False
                Button1.Enabled = False
                Button2.Enabled = False
                startbtn.Enabled = False
                aq.Enabled = False
                ComboBox2.Enabled = False
                ToolStrip1.Enabled = False
            Else
                Me.Height = 339
            End If
            ' Fetches the published version text and shows the update button when it does not
            ' contain pversion's text. Because Contains is a substring test, a running version
            ' "1.2" also matches a file containing "1.2.1". Any network or read error is
            ' swallowed, leaving the button's designer visibility.
            If IsConnected() Then
                Try
                Dim requestUp As HttpWebRequest = DirectCast(WebRequest.Create("http://updates.example/audio-con/version.txt"), HttpWebRequest)

                Dim responseUp As HttpWebResponse = DirectCast(requestUp.GetResponse(), HttpWebResponse)

                Dim receiveStreamUp As StreamReader = New StreamReader(responseUp.GetResponseStream)

                If Not receiveStreamUp.ReadToEnd.Contains(pversion.Text) Then
                    updatebtn.Visible = True
                    separator.Visible = True
                    
                Else
                    updatebtn.Visible = False
                    separator.Visible = False
                  
                End If
                responseUp.Close()
                Catch ex As Exception

                End Try
            End If
        Else
            ' Offline and without the library, nothing can be converted or downloaded, so the app
            ' ends.
            If Not IO.File.Exists(CurDir() & "\data\audiolib.landarel") = True Then
                MsgBox(alnotfound.Text, MsgBoxStyle.Critical)
                End
            End If
            ' The data folder must exist here, because the library file inside it was just found.
            If IO.File.Exists(CurDir() & "\data\lang.settings.landarel") = False Then
                IO.File.WriteAllText(CurDir() & "\data\lang.settings.landarel", "English")
            End If

        End If

        ' Covers the online path, where the data folder was ensured above.
        If IO.File.Exists(CurDir() & "\data\lang.settings.landarel") = False Then
            IO.File.WriteAllText(CurDir() & "\data\lang.settings.landarel", "English")
        End If

        ' The setting is compared as exact text. An empty file is reset to "English" but this run
        ' keeps the designer texts; "English" selects English; any other non-empty value, such as
        ' "Romana", selects Romanian.
        Dim langread = My.Computer.FileSystem.ReadAllText(CurDir() & "\data\lang.settings.landarel")
        If langread = "" Then
            IO.File.WriteAllText(CurDir() & "\data\lang.settings.landarel", "English")

        ElseIf langread = "English" Then

            ' Applies the same English texts as Englishckc_Click. A text changed in one place must
            ' also change in the other, or startup and menu switching will disagree. Hidden labels
            ' such as idlestat, errortext and confinish act as string stores that other handlers
            ' read when showing messages.
            Englishckc.Checked = True
            rockc.Checked = False
            If Englishckc.Checked = True Then
                newversion.PictureBox1.Image = My.Resources.newversion
                aboutfvb.PictureBox1.Image = My.Resources.about
                LanguageToolStripMenuItem.Text = "Language"
                updatingal.Text = "Updating audio library..."
                aboutfvb.abtext.Text = "LANDAREL Audio Converter is a free software designed to help you" & vbNewLine & "easily convert your audio files."
                statustext.Text = "Converting..."
                idlestat.Text = "Idle"
                errortext.Text = "Error: "
                aboutfvb.TabPage1.Text = "About"
                aboutfvb.TabPage2.Text = "Thanks"
                aboutfvb.TabPage3.Text = "Authors"
                statustextts.Text = "Status:"
                statustxt.Text = "Idle"
                aulibnotfounddl.Text = "Audio library was not found. Click OK to download or Cancel to exit."
                donate.Text = "Donate"
                alnotfound.Text = "Audio library was not found!"
                serverdown.Text = "Error connecting to the update server. Your internet connection might be offline or the update server is down."
                updatebtn.Text = "New version available!"
                notconnected.Text = "You are not connected to the internet!"
                langbox.Text = "English"
                warning.Text = "Warning!"
                audioupdating.Text = "Audio library is updating. Are you sure you want to quit?"
                Label1.Text = "Input:"
                Label5.Text = "Convert to:"
                Label2.Text = "Output folder:"
                Button1.Text = "Browse"
                Button2.Text = "Browse"
                startbtn.Text = "Convert"
                ' Button width and label positions follow the wording length. English uses width
                ' 84 at x 548 and Romanian uses 102 at x 531, so the right edge stays at about x
                ' 632 either way.
                startbtn.Width = 84
                aq.Text = "Audio quality:"
                startbtn.Location = New Point(548, 247)
                Label8.Location = New Point(33, 58)
                Label9.Location = New Point(73, 80)
                Label10.Location = New Point(515, 80)
                Label11.Location = New Point(476, 58)
                aboutfvb.PictureBox1.Location = New Point(94, 12)
                optionsts.Text = "Options"
                ToolStripButton2.Text = "About"
                Label7.Text = "Updating audio library..."
                Label4.Text = "Size:"
                Label15.Text = "Downloaded:"
                progresslabel.Text = "Progress:"
                Label16.Text = "Download speed:"
                newversion.dlinprogress.Text = "Download has not finished yet. Are you sure you want to quit?"
                confinish.Text = " was successfully converted "
                wasnotfound.Text = "was not found!"
                allfields.Text = "Please complete all required fields."
                audiolibupdated.Text = "Audio library updated successfully!"
                aboutfvb.Text = "LANDAREL Audio Converter - About"
                newversion.Text = "LANDAREL AC - New version available !"
                alreadyexists.Text = "File already exists."
                newversion.Button3.Text = "<< Back"
                newversion.clickheretodl.Text = "Click here to download LANDAREL Audio Converter version "
                aboutfvb.aboutthanks.Text = "The LANDAREL team would like to thank the following contributors:"
            End If

            ' Rewrites the setting from langbox, so the file always holds the name of the language
            ' just applied.
            IO.File.WriteAllText(CurDir() & "\data\lang.settings.landarel", langbox.Text)

        Else

            ' Mirrors rockc_Click, so the Romanian texts must be kept in step in both places.
            Englishckc.Checked = False
            rockc.Checked = True
            If rockc.Checked = True Then
                newversion.PictureBox1.Image = My.Resources.versnouagasita
                aboutfvb.PictureBox1.Image = My.Resources.despre
                LanguageToolStripMenuItem.Text = "Limbă"
                alreadyexists.Text = "Fișierul există deja."
                statustext.Text = "Convertesc fișierul audio..."
                aboutfvb.TabPage1.Text = "Despre aplicație"
                aboutfvb.TabPage2.Text = "Mulțumiri"
                aboutfvb.TabPage3.Text = "Autori"
                aboutfvb.aboutthanks.Text = "Echipa LANDAREL ar dori sa mulțumească următorilor contribuitori:"
                aboutfvb.abtext.Text = "LANDAREL Audio Converter este o aplicație gratuită care vă ajută" & vbNewLine _
                & "să convertiți fișiere audio rapid și ușor."
                updatingal.Text = "Se actualizează librăria audio..."
                idlestat.Text = "Inactiv"
                statustextts.Text = "Status:"
                statustxt.Text = "Inactiv"
                langbox.Text = "Romana"
                errortext.Text = "Eroare: "
                alnotfound.Text = "Fișierul 'audiolib.landarel' nu a fost găsit!"
                aulibnotfounddl.Text = "Fișierul 'audiolib.landarel' nu a fost găsit. Apasați OK pentru a-l descărca sau Cancel pentru a ieși."
                newversion.dlinprogress.Text = "Descărcarea nu s-a finalizat încă. Sigur doriți sa ieșiți?"
                updatebtn.Text = "Versiune nouă disponibilă!"
                warning.Text = "Atenție!"
                notconnected.Text = "Nu sunteți conectat la internet!"
                audioupdating.Text = "Librăria audio se actualizează. Sigur doriți să inchideți programul?"
                aq.Text = "Calitate audio:"
                Label1.Text = "Fișier:"
                Label5.Text = "Convertește în:"
                Label2.Text = "Salvează în:"
                Button1.Text = "Caută"
                Button2.Text = "Caută"
                startbtn.Text = "Convertește"
                startbtn.Width = 102
                startbtn.Location = New Point(531, 247)
                Label8.Location = New Point(48, 58)
                Label9.Location = New Point(62, 80)
                Label10.Location = New Point(520, 80)
                Label11.Location = New Point(471, 58)
                optionsts.Text = "Opțiuni"
                ToolStripButton2.Text = "Despre"
                Label7.Text = "Se actualizează libraria audio..."
                Label4.Text = "Mărime:"
                Label15.Text = "Descărcat:"
                progresslabel.Text = "Progres:"
                Label16.Text = "Viteză descărcare:"
                serverdown.Text = "Eroare la conectarea server-ului de actualizare."
                confinish.Text = " a fost convertit cu succes "
                wasnotfound.Text = "nu a fost gasit!"
                allfields.Text = "Vă rog să completați toate câmpurile obligatorii."
                audiolibupdated.Text = "Librăria audio a fost actualizată cu succes!"
                aboutfvb.Text = "LANDAREL Audio Converter - Despre"
                newversion.Text = "LANDAREL AC - Versiune nouă disponibilă !"
                newversion.Button3.Text = "<< Înapoi"
                donate.Text = "Donează"
                newversion.clickheretodl.Text = "Clic aici pentru a descărca LANDAREL Audio Converter versunea "
            End If
            ' Writes "Romana", so any unrecognised saved value is normalised to that text for the
            ' next start.
            IO.File.WriteAllText(CurDir() & "\data\lang.settings.landarel", langbox.Text)
        End If
        ' The title shows pversion, the same text used by the version check above.
        Me.Text = "LANDAREL Audio Converter" & " " & "(v" & pversion.Text & ")"
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        newversion.Show()
        Me.Hide()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        aboutfvb.Show()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Attached to WC.DownloadFileCompleted in Timer1_Tick. On success it only stops the stopwatch
    ''' and the speed timer, leaving UI restoration to the 100% progress event. On error it removes
    ''' the partial file, collapses the panel, re-enables the inputs and shows the error message.
    ''' </summary>
    Private Sub FileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            sw.Stop()
            Timer3.Stop()
        Else
            sw.Stop()
            Timer3.Stop()
            ' Removes the partial file from the library path. The next start then finds it missing
            ' and downloads it again if online.
            IO.File.Delete(CurDir() & "\data\audiolib.landarel")
            Me.Height = 339
            Label1.Enabled = True
            Label2.Enabled = True
            Label5.Enabled = True
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            ComboBox1.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = True
            aq.Enabled = True
            ComboBox2.Enabled = True
            startbtn.Enabled = True
            ToolStrip1.Enabled = True
            statustxt.Text = idlestat.Text
            MsgBox(errortext.Text & e.Error.Message)
        End If
    End Sub

    ''' <summary>
    ''' Computes the average rate as the current file size in KB over the seconds since sw started.
    ''' For example, 3,000 KB after 6 seconds shows 500 KB/Sec. The results are stored in Long and
    ''' Integer fields, so both divisions are rounded. Errors, such as the file not existing yet,
    ''' are swallowed until the next tick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try
            Dim fileStats As FileInfo = New FileInfo(CurDir() & "\data\audiolib.landarel")
            length = (fileStats.Length / 1000)
            speed = length / sw.Elapsed.TotalSeconds
            Label10.Text = CStr(speed) & " KB/Sec"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only shows the dialog; its FileOk handler fills TextBox1.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        aboutfvb.Show()
    End Sub

    ''' <summary>
    ''' Maps the displayed format name to a file extension in convertto. Each name must match the
    ''' item text exactly; an unmatched name keeps the previous convertto value. After that it
    ''' checks for an existing output file, prepares the default folder, validates the fields and
    ''' hands the work to bgconvert.
    ''' </summary>
    Private Sub startbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startbtn.Click

        If ComboBox1.Text = "Matroska Audio File (.mka)" Then convertto.Text = ("mka")
        If ComboBox1.Text = "Audio Codec 3 File (.ac3)" Then convertto.Text = ("ac3")
        If ComboBox1.Text = "Advanced Audio Coding (.aac)" Then convertto.Text = ("aac")
        If ComboBox1.Text = "MPEG 4 Audio(.m4a)" Then convertto.Text = ("m4a")
        If ComboBox1.Text = "MPEG Layer II Compressed Audio File (.mp2)" Then convertto.Text = ("mp2")
        If ComboBox1.Text = "Real Audio (.ra)" Then convertto.Text = ("ra")
        If ComboBox1.Text = "Audio File (.au)" Then convertto.Text = ("au")
        If ComboBox1.Text = "Free Lossless Audio Codec (.flac)" Then convertto.Text = ("flac")
        If ComboBox1.Text = "Waveform Audio File Format (.wav)" Then convertto.Text = ("wav")
        If ComboBox1.Text = "MPEG Layer 3 (.mp3)" Then convertto.Text = ("mp3")
        If ComboBox1.Text = "Windows Media Audio (.wma)" Then convertto.Text = ("wma")
        If ComboBox1.Text = "Ogg Vorbis (.ogg)" Then convertto.Text = ("ogg")
        If ComboBox1.Text = "Audio Interchange File Format (.aiff)" Then convertto.Text = ("aiff")
        ' Builds the output path exactly as bgconvert_DoWork does, from TextBox2, the dialog's
        ' base name and convertto. This test therefore checks the same file the converter will
        ' write.
        If IO.File.Exists(TextBox2.Text & "\" & FileNameWithoutExtension(OpenFileDialog1.FileName) & "." & convertto.Text) Then
            MsgBox(alreadyexists.Text, vbExclamation)
        Else
            Try
                ' Only the default folder is created automatically; a folder picked by the user
                ' has to exist already.
                If TextBox2.Text = CurDir() & "\Converted Files" Then

                    If Not Directory.Exists(CurDir() & "\Converted Files") Then
                        Directory.CreateDirectory(CurDir() & "\Converted Files")
                    End If
                End If
                ' Or evaluates all four tests. An empty ComboBox2 means no quality was chosen, so
                ' qualitytxt would not have been set by ComboBox2_SelectedIndexChanged.
                If TextBox1.Text = "" Or TextBox2.Text = "" Or ComboBox1.Text = "" Or ComboBox2.Text = "" Then
                    MsgBox(allfields.Text, vbExclamation)
                Else
                    ' Inputs and startbtn are disabled before the worker starts, which blocks a
                    ' second click while it runs. RunWorkerAsync throws if the worker is already
                    ' busy, and the surrounding Catch would swallow that.
                    Label1.Enabled = False
                    Label2.Enabled = False
                    Label5.Enabled = False
                    TextBox1.Enabled = False
                    TextBox2.Enabled = False
                    ComboBox1.Enabled = False
                    Button1.Enabled = False
                    Button2.Enabled = False
                    ToolStrip1.Enabled = False
                    startbtn.Enabled = False
                    loadingbox.Show()
                    aq.Enabled = False
                    ComboBox2.Enabled = False
                    bgconvert.RunWorkerAsync()
                End If
            Catch ex As Exception

            End Try

    End If
   
    End Sub

    ''' <summary>
    ''' Any input path containing "flv" anywhere, case-sensitively, removes the ogg, wma and ra
    ''' targets; removing an absent item does nothing. Otherwise missing entries are re-added at the
    ''' end of the list, so the item order can change after toggling.
    ''' </summary>
    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text.Contains("flv") Then
            ComboBox1.Items.Remove("Ogg Vorbis (.ogg)")
        Else
            If Not ComboBox1.Items.Contains("Ogg Vorbis (.ogg)") Then ComboBox1.Items.Add("Ogg Vorbis (.ogg)")
        End If
        If TextBox1.Text.Contains("flv") Then
            ComboBox1.Items.Remove("Windows Media Audio (.wma)")
        Else
            If Not ComboBox1.Items.Contains("Windows Media Audio (.wma)") Then ComboBox1.Items.Add("Windows Media Audio (.wma)")
        End If
        If TextBox1.Text.Contains("flv") Then
            ComboBox1.Items.Remove("Real Audio (.ra)")
        Else
            If Not ComboBox1.Items.Contains("Real Audio (.ra)") Then ComboBox1.Items.Add("Real Audio (.ra)")
        End If

    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If startbtn.Enabled = False Then
            MsgBox("Please wait until conversion finishes!", vbExclamation)
        Else
            End
        End If
    End Sub


    

    ''' <summary>
    ''' Switches the interface to Romanian and saves "Romana" through langbox. It must stay in step
    ''' with the Romanian branch of mainscn_Load.
    ''' </summary>
    Private Sub rockc_Click(sender As System.Object, e As System.EventArgs) Handles rockc.Click
        Englishckc.Checked = False
        rockc.Checked = True
        If rockc.Checked = True Then
            newversion.PictureBox1.Image = My.Resources.versnouagasita
            aboutfvb.PictureBox1.Image = My.Resources.despre
            LanguageToolStripMenuItem.Text = "Limbă"
            aboutfvb.aboutthanks.Text = "Echipa LANDAREL ar dori sa mulțumească următorilor contribuitori:"
            aboutfvb.TabPage1.Text = "Despre aplicație"
            aboutfvb.TabPage2.Text = "Mulțumiri"
            aboutfvb.TabPage3.Text = "Autori"
            statustext.Text = "Convertesc fișierul audio..."
            idlestat.Text = "Inactiv"
            errortext.Text = "Eroare: "
            updatingal.Text = "Se actualizează librăria audio..."
            statustextts.Text = "Status:"
            statustxt.Text = "Inactiv"
            aboutfvb.abtext.Text =
            "LANDAREL Audio Converter este o aplicație gratuită care vă ajută" & vbNewLine _
            & "să convertiți fișiere audio rapid și ușor."
            updatebtn.Text = "Versiune nouă disponibilă!"
            aulibnotfounddl.Text = "Fișierul 'audiolib.landarel' nu a fost găsit. Apasați OK pentru a-l descărca sau Cancel pentru a ieși."
            notconnected.Text = "Nu sunteți conectat la internet!"

            alreadyexists.Text = "Fișierul există deja."
            langbox.Text = "Romana"
            warning.Text = "Atenție!"
            serverdown.Text = "Eroare la conectarea server-ului de actualizare."
            audioupdating.Text = "Librăria audio se actualizează. Sigur doriți să inchideți programul?"
            Label1.Text = "Fișier:"
            alnotfound.Text = "Fișierul 'audiolib.landarel' nu a fost găsit!"
            donate.Text = "Donează"
            Label5.Text = "Convertește în:"
            Label2.Text = "Salvează în:"
            Button1.Text = "Caută"
            Button2.Text = "Caută"
            startbtn.Text = "Convertește"
            startbtn.Width = 102
            startbtn.Location = New Point(531, 247)
            Label8.Location = New Point(48, 58)
            Label9.Location = New Point(62, 80)
            Label10.Location = New Point(520, 80)
            Label11.Location = New Point(471, 58)
            optionsts.Text = "Opțiuni"
            ToolStripButton2.Text = "Despre"
            Label7.Text = "Se actualizează librăria audio..."
            Label4.Text = "Mărime:"
            Label15.Text = "Descărcat:"
            progresslabel.Text = "Progres:"
            aq.Text = "Calitate audio:"
            Label16.Text = "Viteză descărcare:"
            newversion.dlinprogress.Text = "Descărcarea nu s-a finalizat încă. Sigur doriți sa ieșiți?"
            confinish.Text = " a fost convertit cu succes "
            wasnotfound.Text = "nu a fost gasit!"
            allfields.Text = "Vă rog să completați toate câmpurile obligatorii."
            audiolibupdated.Text = "Librăria audio a fost actualizată cu succes!"
            aboutfvb.Text = "LANDAREL Audio Converter - Despre"
            newversion.Text = "LANDAREL AC - Versiune nouă disponibilă !"
            newversion.Button3.Text = "<< Înapoi"
            newversion.clickheretodl.Text = "Clic aici pentru a descărca LANDAREL Audio Converter versunea "

        End If

        ' Saves the choice so that mainscn_Load applies the same language on the next start.
        IO.File.WriteAllText(CurDir() & "\data\lang.settings.landarel", langbox.Text)
    End Sub

    ''' <summary>
    ''' Switches the interface to English and saves "English". It must stay in step with the English
    ''' branch of mainscn_Load, including the about picture position set only in the English paths.
    ''' </summary>
    Private Sub Englishckc_Click(sender As System.Object, e As System.EventArgs) Handles Englishckc.Click

        Englishckc.Checked = True
        rockc.Checked = False
        If Englishckc.Checked = True Then
            aq.Text = "Audio quality:"
            alreadyexists.Text = "File already exists."
            aboutfvb.aboutthanks.Text = "The LANDAREL team would like to thank the following contributors:"
            aboutfvb.TabPage1.Text = "About"
            aboutfvb.TabPage2.Text = "Thanks"
            aboutfvb.TabPage3.Text = "Authors"
            aboutfvb.abtext.Text = "LANDAREL Audio Converter is a free software designed to help you" & vbNewLine & "easily convert your audio files."
            updatingal.Text = "Updating audio library..."
            statustext.Text = "Converting..."
            idlestat.Text = "Idle"
            statustextts.Text = "Status:"
            statustxt.Text = "Idle"
            errortext.Text = "Error: "
            alnotfound.Text = "Audio library was not found!"
            aulibnotfounddl.Text = "Audio library was not found. Click OK to download or Cancel to exit."
            newversion.dlinprogress.Text = "Download has not finished yet. Are you sure you want to quit?"
            newversion.PictureBox1.Image = My.Resources.newversion
            aboutfvb.PictureBox1.Image = My.Resources.about
            aboutfvb.PictureBox1.Location = New Point(94, 12)
            LanguageToolStripMenuItem.Text = "Language"
            updatebtn.Text = "New version available!"
            serverdown.Text = "Error connecting to the update server. Your internet connection might be offline or the update server is down."
            donate.Text = "Donate"
            notconnected.Text = "You are not connected to the internet!"
            warning.Text = "Warning!"
            audioupdating.Text = "Audio library is updating. Are you sure you want to quit?"
            langbox.Text = "English"
            Label1.Text = "Input:"
            Label5.Text = "Convert to:"
            Label2.Text = "Output folder:"
            Button1.Text = "Browse"
            Button2.Text = "Browse"
            startbtn.Text = "Convert"
            startbtn.Width = 84
            startbtn.Location = New Point(548, 247)
            Label8.Location = New Point(33, 58)
            Label9.Location = New Point(73, 80)
            Label10.Location = New Point(515, 80)
            Label11.Location = New Point(476, 58)
            optionsts.Text = "Options"
            ToolStripButton2.Text = "About"
            Label7.Text = "Updating audio library..."
            Label4.Text = "Size:"
            Label15.Text = "Downloaded:"
            progresslabel.Text = "Progress:"
            Label16.Text = "Download speed:"
            confinish.Text = " was successfully converted "
            wasnotfound.Text = "was not found!"
            allfields.Text = "Please complete all required fields."
            audiolibupdated.Text = "Audio library updated successfully!"
            aboutfvb.Text = "LANDAREL Audio Converter - About"
            newversion.Text = "LANDAREL AC - New version available !"
            newversion.Button3.Text = "<< Back"
            newversion.clickheretodl.Text = "Click here to download LANDAREL Audio Converter version "
        End If
        ' Saves the choice so that mainscn_Load applies the same language on the next start.
        IO.File.WriteAllText(CurDir() & "\data\lang.settings.landarel", langbox.Text)
    End Sub


    ''' <summary>
    ''' Opens the new version form only when the ping succeeds. The serverdown message is shown both
    ''' when offline and when showing the form throws.
    ''' </summary>
    Private Sub updatebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatebtn.Click
        If IsConnected() = True Then
            Try
                newversion.Show()
            Catch ex As Exception

                MsgBox(serverdown.Text, vbCritical)
            End Try
        Else
            MsgBox(serverdown.Text, vbCritical)

        End If
    End Sub

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        newversion.Show()
    End Sub

    ''' <summary>
    ''' Opens the donation page through the shell's default handler when online. Failures to launch
    ''' are ignored; when offline the notconnected message is shown.
    ''' </summary>
    Private Sub donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles donate.Click
        If IsConnected() = True Then
            Try

                Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=YOUR_PAYPAL_BUTTON_ID&lc=RO&item_name=LANDAREL%20Audio%20Converter&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted")
            Catch ex As Exception

            End Try
        Else
            MsgBox(notconnected.Text, vbExclamation)
        End If
    End Sub

    Private Sub donate_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles donate.MouseHover
        ' Hover and leave handlers swap between two images to give a highlight effect; the similar
        ' pairs below work the same way.
        donate.Image = My.Resources.dolarspin
    End Sub

    Private Sub donate_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles donate.MouseLeave
        donate.Image = My.Resources.dolar
    End Sub
    
    ''' <summary>
    ''' Acts as a one-shot timer. Load enables it so the download begins after the form is up, and
    ''' it disables itself at the end. Because it fires once per enable, the completion handler is
    ''' attached once. If the connection is lost before the tick, the app ends.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If IsConnected() = True Then
            sw.Start()
            AddHandler WC.DownloadFileCompleted, AddressOf FileCompleted
            ' Downloads into the same path that Load checked or deleted. Progress goes to
            ' WC_DownloadProgressChanged and completion goes to FileCompleted.
            WC.DownloadFileAsync(New Uri("http://updates.example/audio-con/audiolib.landarel"), CurDir() & "\data\audiolib.landarel")
            ' Timer3 polls the growing file to show the download speed.
            Timer3.Enabled = True
            statustxt.Text = updatingal.Text
        Else
            MsgBox(alnotfound.Text, MsgBoxStyle.Critical)
            End
        End If
        Timer1.Enabled = False
    End Sub

    Private Sub serverdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles serverdown.Click

    End Sub

    Private Sub startbtn_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startbtn.MouseHover
        startbtn.Image = My.Resources.conv
    End Sub

    Private Sub startbtn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startbtn.MouseLeave
        startbtn.Image = My.Resources.conv1
    End Sub

    Private Sub optionsts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optionsts.Click

    End Sub

    Private Sub optionsts_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optionsts.MouseHover
        optionsts.Image = My.Resources.options
    End Sub

    Private Sub optionsts_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optionsts.MouseLeave
        optionsts.Image = My.Resources.options1
    End Sub

    Private Sub ToolStripButton2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.MouseHover
        ToolStripButton2.Image = My.Resources.about1
    End Sub


    Private Sub ToolStripButton2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.MouseLeave
        ToolStripButton2.Image = My.Resources.about2
    End Sub

    Private Sub updatebtn_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatebtn.MouseHover

    End Sub

    Private Sub updatebtn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatebtn.MouseLeave

    End Sub

    Private Sub LanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageToolStripMenuItem.Click

    End Sub

    Private Sub LanguageToolStripMenuItem_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageToolStripMenuItem.MouseHover
        LanguageToolStripMenuItem.Image = My.Resources.glob_limba
    End Sub

    Private Sub LanguageToolStripMenuItem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageToolStripMenuItem.MouseLeave
        LanguageToolStripMenuItem.Image = My.Resources.glob_limba1
    End Sub

    Private Sub bgconvert_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgconvert.ProgressChanged

    End Sub


    ''' <summary>
    ''' Runs on the background worker thread. If the library is missing, it either restarts the app
    ''' or ends it. Otherwise it runs the library file as an executable with input, quality and
    ''' output arguments, waits for it to exit, and reports the result. UI updates go through
    ''' Invoke.
    ''' </summary>
    Private Sub bgconvert_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgconvert.DoWork
        If Not IO.File.Exists(CurDir() & "\data\audiolib.landarel") = True Then
            Invoke(New MethodInvoker(AddressOf loadingbox.Hide))
            If IsConnected() Then
                If MessageBox.Show(aulibnotfounddl.Text, warning.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
                    ' Restarting reruns mainscn_Load, whose online branch finds the file missing
                    ' and starts the download.
                    Application.Restart()
                Else
                    End
                End If
            Else
                MsgBox(alnotfound.Text, MsgBoxStyle.Critical)
                End
            End If

        Else
            Control.CheckForIllegalCrossThreadCalls = False
            Dim converting As New Process

            converting.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            converting.StartInfo.FileName = CurDir() & "\data\audiolib.landarel"
            ' Create new ffmpeg process
            converting.EnableRaisingEvents = False
            converting.StartInfo.UseShellExecute = False                ' Shell should not be used
            converting.StartInfo.CreateNoWindow = True                  ' No window should be created
            converting.StartInfo.RedirectStandardError = True           ' Errors will be redirected
            converting.StartInfo.RedirectStandardOutput = True          ' Output will be as well
            Dim strInput As String
            strInput = TextBox1.Text
            Dim strOutput As String
            ' For example, TextBox2 "D:\out", a chosen file "C:\a\song.wav" and convertto "mp3"
            ' give "D:\out\song.mp3". The input path comes from TextBox1, while the base name
            ' comes from the dialog.
            strOutput = TextBox2.Text & "\" & FileNameWithoutExtension(OpenFileDialog1.FileName) & "." & convertto.Text
            ' Both paths are quoted so they may contain spaces. qualitytxt stays unquoted because
            ' it holds a switch and its value, giving for example ` -i "C:\a\song.wav" -ab 128k
            ' "D:\out\song.mp3"`.
            converting.StartInfo.Arguments = " -i " & Chr(34) & strInput _
            & Chr(34) & " " & qualitytxt.Text & " " & Chr(34) & strOutput & Chr(34)

            ' run the program:
            converting.Start()
            ' Drains standard output in the background with no handler attached. This stops the
            ' process stalling on a full output pipe while standard error is read to its end
            ' below.
            converting.BeginOutputReadLine()
            Invoke(New MethodInvoker(Sub()
            Label1.Enabled = False
            Label2.Enabled = False
            Label5.Enabled = False
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            ComboBox1.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
            startbtn.Enabled = False
            aq.Enabled = False
            ComboBox2.Enabled = False
            statustxt.Text = statustext.Text
            
            loadingbox.Show()
            End Sub))
            ' ReadToEnd returns once the process closes standard error. The loop below then waits
            ' for HasExited, which must be true before ExitCode can be read.
            Dim errors As String = converting.StandardError.ReadToEnd()
            Do While Not converting.HasExited
              
            Loop
            Invoke(New MethodInvoker(Sub()
            Label1.Enabled = True
            Label2.Enabled = True
            Label5.Enabled = True
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            ComboBox1.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = True
            startbtn.Enabled = True
            ToolStrip1.Enabled = True
            aq.Enabled = True
            ComboBox2.Enabled = True
            statustxt.Text = idlestat.Text
            loadingbox.Hide()
            ' Exit code 0 reports success with the base name. Any other code shows the last line
            ' of the error output: Trim drops the trailing line break, so "...\r\nin.wav: No such
            ' file" yields "in.wav: No such file".
            If converting.ExitCode = 0 Then
                MsgBox("'" & FileNameWithoutExtension(OpenFileDialog1.FileName) & "'" & confinish.Text, vbInformation)
            Else
                MsgBox(errortext.Text & errors.Trim().Split(Chr(13), Chr(10)).Last(), vbCritical)
            End If
            ' Invoke runs this delegate synchronously, so the process is closed only after its
            ' exit code and messages have been used.
            converting.Close()
            End Sub))
        End If
        

    End Sub

    Private Sub Timer2_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Maps the quality choice to a bitrate switch stored in qualitytxt, which bgconvert_DoWork
    ''' inserts into the argument line. Text that matches none of the four choices leaves the
    ''' previous switch in place.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Text = "Low (40 Kbps)" Then
            qualitytxt.Text = ("-ab 40k")
        End If
        If ComboBox2.Text = "Medium (64 Kbps)" Then
            qualitytxt.Text = ("-ab 64k")
        End If
        If ComboBox2.Text = "High (128 Kbps)" Then
            qualitytxt.Text = ("-ab 128k")
        End If
        If ComboBox2.Text = "Very High (192 Kbps)" Then
            qualitytxt.Text = ("-ab 192k")
        End If


    End Sub
End Class
