Imports System.IO.Compression
Imports TorneNix

''' <summary>The update check as the launcher runs it when it opens, against an update folder of the stand-in site.</summary>
Public Class UpdaterTests
    Implements IDisposable

    ''' <summary>
    ''' The folder that the stub site serves under /TorneNixUpdate/.
    ''' </summary>
    Private ReadOnly updates As String = Path.Combine(Environment.GetEnvironmentVariable("TORNENIX_STUB"), "update")
    ''' <summary>
    ''' The msiexec program run by the update writes this log beside itself in bin.
    ''' </summary>
    Private ReadOnly msiexecLog As String = Path.Combine(Environment.GetEnvironmentVariable("TORNENIX_STUB"), "bin", "msiexec.log")
    ''' <summary>
    ''' A fresh temporary folder for each test instance, used as the program's working folder.
    ''' </summary>
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "tornenix-update-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly home As String = Environment.CurrentDirectory
    ''' <summary>
    ''' The served version.txt is read at construction so Dispose can restore it after tests
    ''' overwrite or delete it; the file must exist by then.
    ''' </summary>
    Private ReadOnly shipped As String = File.ReadAllText(Path.Combine(updates, "version.txt"))

    Public Sub New()
        ' The program's working folder, with the files an earlier update left.
        Directory.CreateDirectory(work)
        ' Three files left by an earlier update; a successful update must leave only the new MSI.
        For Each old In {"TorneNix.msi", "Read Me !!.txt", "version.txt"}
            File.WriteAllText(Path.Combine(work, old), "old")
        Next
        ' The update works in the current folder, so it reads and writes inside work.
        Environment.CurrentDirectory = work
        ' Putting bin first on PATH makes Process.Start find the logging msiexec before any other.
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(msiexecLog) & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' The old log is removed so the install test waits only for this run's entry.
        File.Delete(msiexecLog)
        File.WriteAllText(Path.Combine(updates, "message.txt"), "What is new")
        Dim package = Path.Combine(updates, "TorneNix.zip")
        File.Delete(package)
        ' The package holds one entry, TorneNix.msi, of 1234 zero bytes: New Byte(1233) gives
        ' indexes 0 to 1233.
        Using zip = ZipFile.Open(package, ZipArchiveMode.Create)
            Using entry = zip.CreateEntry("TorneNix.msi").Open()
                entry.Write(New Byte(1233) {}, 0, 1234)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Restores the working folder and the served files so the next test starts from the shipped
    ''' state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = home
        File.WriteAllText(Path.Combine(updates, "version.txt"), shipped)
        File.Delete(Path.Combine(updates, "message.txt"))
        File.Delete(Path.Combine(updates, "TorneNix.zip"))
        Directory.Delete(work, True)
    End Sub

    ''' <summary>Opens the launcher with version.txt holding the given version (none: no file) and answers the update question.</summary>
    Private Function OpenLauncher(version As String, answer As DialogResult) As List(Of String)
        Dim served = Path.Combine(updates, "version.txt")
        ' With Nothing, version.txt is deleted, so the site answers 404.
        If version Is Nothing Then File.Delete(served) Else File.WriteAllText(served, version)
        Dim texts As List(Of String) = Nothing
        RunUi(Sub()
                  ' The first dialog gets the given answer, and every later one gets OK.
                  texts = AnswerDialogs(answer)
                  Dim launcher = Global.TorneNix.My.MyProject.Forms.Login_Form
                  ' Under Mono, Shown comes even for a form that Load closed.
                  AddHandler launcher.Shown, Sub()
                                                 ' If Load closed the launcher, nothing is recorded;
                                                 ' otherwise the launcher records that it stayed open
                                                 ' and closes so Application.Run returns.
                                                 If launcher.IsDisposed Then Return
                                                 texts.Add("stayed open")
                                                 launcher.Close()
                                             End Sub
                  ' Starts the program through My.Application, so the launcher runs as the startup
                  ' form with its Load and update check.
                  Global.TorneNix.My.MyProject.Application.Run({})
              End Sub)
        Return texts
    End Function

    Private Function Newer() As String
        ' The version of the assembly that holds AutoUpdater, which is the version the update
        ' check compares against.
        Dim current = GetType(AutoUpdater).Assembly.GetName().Version
        Return New Version(current.Major, current.Minor, current.Build, current.Revision + 1).ToString()
    End Function

    <Fact>
    Public Sub SameVersionShowsNothingAndKeepsTheLauncherOpen()
        ' A matching version shows no dialog, leaves the launcher open and keeps the old
        ' version.txt.
        Assert.Equal({"stayed open"}, OpenLauncher(GetType(AutoUpdater).Assembly.GetName().Version.ToString(), DialogResult.OK))
        Assert.True(File.Exists(Path.Combine(work, "version.txt")))
    End Sub

    <Fact>
    Public Sub NewerVersionAcceptedInstallsItAndEndsTheProgram()
        ' Answering Yes shows the served message.txt as the second dialog.
        Assert.Equal({"An update is available. Do you want to continue?", "What is new"}, OpenLauncher(Newer(), DialogResult.Yes))
        ' The old readme and version.txt are gone, and the old MSI has been replaced by the
        ' extracted one.
        Assert.Equal({"TorneNix.msi"}, Directory.GetFiles(work).Select(AddressOf Path.GetFileName))
        Assert.Equal(1234, New FileInfo(Path.Combine(work, "TorneNix.msi")).Length)
        ' msiexec runs as a separate process, so the test waits until its log line ends with a
        ' line feed.
        PumpUntil(Function() File.Exists(msiexecLog) AndAlso File.ReadAllText(msiexecLog).EndsWith(vbLf))
        ' The log holds the arguments, a tab, then the MSI name and size that the logging program
        ' found.
        Assert.Equal("/i TorneNix.msi" & vbTab & "TorneNix.msi 1234 bytes", File.ReadAllText(msiexecLog).TrimEnd())
    End Sub

    <Fact>
    Public Sub NewerVersionRefusedEndsTheProgram()
        ' Answering No ends the program without touching the three old files.
        Assert.Equal({"An update is available. Do you want to continue?", "Update cancelled. The application will now exit."}, OpenLauncher(Newer(), DialogResult.No))
        Assert.Equal(3, Directory.GetFiles(work).Length)
    End Sub

    ''' <summary>
    ''' With Nothing the zip is deleted, so the download gets a 404; with plain text the zip cannot
    ''' be opened for extraction.
    ''' </summary>
    <Theory>
    <InlineData(Nothing, "Download failed: ")>
    <InlineData("not a zip", "Extraction failed: ")>
    Public Sub FailedDownloadOrExtractionEndsTheProgram(package As String, failure As String)
        Dim served = Path.Combine(updates, "TorneNix.zip")
        If package Is Nothing Then File.Delete(served) Else File.WriteAllText(served, package)
        Dim texts = OpenLauncher(Newer(), DialogResult.Yes)
        Assert.Equal({"An update is available. Do you want to continue?", "What is new"}, texts.Take(2))
        ' After the two update dialogs exactly one more appears, beginning with the failure
        ' prefix.
        Assert.StartsWith(failure, Assert.Single(texts.Skip(2)))
    End Sub

    <Fact>
    Public Sub MissingVersionEndsTheProgram()
        ' Without a served version only this dialog appears, and the launcher never reports that
        ' it stayed open.
        Assert.Equal({"Unable to fetch the latest version from the server."}, OpenLauncher(Nothing, DialogResult.OK))
    End Sub
End Class
