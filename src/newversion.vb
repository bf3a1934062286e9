Imports System.Net

Public Class newversion
    ''' <summary>
    ''' Declared WithEvents so the WC_ handlers below receive its progress and completion events;
    ''' the same client starts the download in Button1_Click and is cancelled on close.
    ''' </summary>
    Private WithEvents WC As New WebClient
    Private Sub newversion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' TextBox3 serves as a flag: "dl" while a download runs (set in Button1_Click), "nodl"
        ' once it has finished successfully.
        If TextBox3.Text = "dl" Then
            If MessageBox.Show(dlinprogress.Text, mainscn.warning.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                e.Cancel = False
                ' Closing is allowed only after the user confirms, and the running download is
                ' then cancelled.
                WC.CancelAsync()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub newversion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language comes from the checkbox on mainscn. clickheretodl must be filled here
        ' because the version read below is appended to its text.
        If mainscn.Englishckc.Checked = True Then
            PictureBox1.Image = My.Resources.newversion
            Label1.Text = "Update downloaded. Now close LANDAREL Audio Converter and install the new version."
            Button3.Text = "<< Back"
            clickheretodl.Text = "Click here to download LANDAREL Audio Converter version "
            dlinprogress.Text = "Download has not finished yet. Are you sure you want to quit?"
        Else
            PictureBox1.Image = My.Resources.versnouagasita
            clickheretodl.Text = "Clic aici pentru a descărca LANDAREL Audio Converter versunea "
            Button3.Text = "<< Înapoi"
            dlinprogress.Text = "Descărcarea nu s-a finalizat încă. Sigur doriți sa ieșiți?"
            Label1.Text = "Fișier descărcat. Acum închideți LANDAREL Audio Converter și instalați versiunea nouă."
        End If
        If mainscn.IsConnected Then
            ' Both text files are read synchronously while the form loads. Any failure in either
            ' request shows the serverdown message and closes the form.
            Try
            '🔃 Citirea fisierului ce contine noutatile.
            Dim wr As HttpWebRequest = DirectCast(HttpWebRequest.Create("http://updates.example/audio-con/whatsnew.txt"), HttpWebRequest)
            Dim s As HttpWebResponse = DirectCast(wr.GetResponse(), HttpWebResponse)
            Dim sr As New System.IO.StreamReader(s.GetResponseStream())
            TextBox2.Text = sr.ReadToEnd()
            s.Close()
            '🔃 Citirea versiunii noi.
            Dim wr1 As HttpWebRequest = DirectCast(HttpWebRequest.Create("http://updates.example/audio-con/version.txt"), HttpWebRequest)
            Dim s1 As HttpWebResponse = DirectCast(wr1.GetResponse(), HttpWebResponse)
            Dim sr1 As New System.IO.StreamReader(s1.GetResponseStream())
            ' The button caption is the prefix plus the server's version text, e.g. "...version "
            ' & "2.1" gives "...version 2.1".
            Button1.Text = clickheretodl.Text & sr1.ReadToEnd()
            s1.Close()
            Catch ex As Exception
                MsgBox(mainscn.serverdown.Text, MsgBoxStyle.Critical)
                Me.Close()
            End Try
        Else
            MsgBox(mainscn.serverdown.Text, MsgBoxStyle.Critical)
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' FileOk fires before ShowDialog returns OK, so TextBox1 already holds the chosen path
        ' when the download starts.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Disabling both buttons keeps a second download from starting, and keeps the user from
        ' going back, while WC is busy.
        Button1.Enabled = False
        Button3.Enabled = False
        TextBox3.Text = "dl"
        WC.DownloadFileAsync(New Uri("http://updates.example/audio-con/fvbaudiocon.exe"), TextBox1.Text)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        TextBox1.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub WC_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WC.DownloadProgressChanged
        ' ProgressPercentage runs from 0 to 100.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub WC_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WC.DownloadFileCompleted
        ' When the download fails or is cancelled, nothing here runs, so the form stays as it is.
        If e.Error Is Nothing Then
            TextBox3.Text = "nodl"
            ' Runs the downloaded file from the saved path. End then terminates the whole
            ' application, not just this form.
            Process.Start(SaveFileDialog1.FileName)
            End
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The form closes first, and the main screen is then shown again.
        Me.Close()
        mainscn.Show()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
