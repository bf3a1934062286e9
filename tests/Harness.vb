Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts the program's forms as My.Application does, from the build folder the runner is started in or another
' folder (the program reads data\ under CurDir()), and closes the message boxes they open.
Public MustInherit Class Harness
    Implements IDisposable

    Public Const Offline As String = "offline.invalid"
    Public Const LibrarySize As Long = 17653248
    Protected ReadOnly Messages As New List(Of String)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents MessageCloser As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}

    Protected Shared Function DataFile(name As String) As String
        Return Path.Combine(CurDir(), "data", name)
    End Function

    ' Lays out data\ (the audio library's stand-in, padded to libraryLength, and the saved language),
    ' points the ping at pingHost and opens the main window, in folder or else the build folder.
    Protected Function Start(pingHost As String, Optional language As String = "English", Optional libraryLength As Long = LibrarySize, Optional folder As String = Nothing) As mainscn
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' Mono caches the config file at its first read and its RefreshSection does nothing: the ping host is set in that cache.
        System.Configuration.ConfigurationManager.AppSettings.Get("PingHost")
        Dim configSystem = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim settings = CType(configSystem.GetType().GetField("cfg", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(configSystem), System.Configuration.Configuration).AppSettings.Settings
        settings.Remove("PingHost")
        settings.Add("PingHost", pingHost)
        ChDir(If(folder, Application.StartupPath))
        If Directory.Exists("data") Then Directory.Delete("data", True)
        Directory.CreateDirectory("data")
        If language IsNot Nothing Then File.WriteAllText(DataFile("lang.settings.landarel"), language)
        If libraryLength > 0 Then
            File.Copy(Path.Combine(Application.StartupPath, "AudioLib.exe"), DataFile("audiolib.landarel"))
            Using library As New FileStream(DataFile("audiolib.landarel"), FileMode.Open)
                library.SetLength(libraryLength)
            End Using
        End If
        My.Forms.mainscn.Show()
        Pump()
        Return My.Forms.mainscn
    End Function

    ' Lets the forms handle their messages until done() holds; false after the given seconds.
    Protected Shared Function Pump(Optional done As Func(Of Boolean) = Nothing, Optional seconds As Integer = 1) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Return True
            Thread.Sleep(10)
        Loop While Now < until
        Return done Is Nothing
    End Function

    Private Sub MessageCloser_Tick(sender As Object, e As EventArgs) Handles MessageCloser.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" AndAlso Answered.Add(box) Then
                Messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.BeginInvoke(New MethodInvoker(AddressOf box.Close))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MessageCloser.Dispose()
        My.Forms.newversion = Nothing
        My.Forms.aboutfvb = Nothing
        My.Forms.mainscn = Nothing
    End Sub
End Class
