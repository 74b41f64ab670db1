Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Reflection
Imports System.Threading

Public Class AutoUpdater

    ''' <summary>
    ''' Root address shared by the version, package and message downloads; each request appends its
    ''' own path after it.
    ''' </summary>
    Private Shared BaseURL As String = "https://updates.example/TorneNixUpdate/"

    ' === VERSION CHECK ===
    Private Shared Function GetCurrentVersion() As Version
        Return Assembly.GetExecutingAssembly().GetName().Version
    End Function

    ''' <summary>
    ''' Runs the whole update sequence in a fixed order: compare versions, ask the user, show the
    ''' server message, clean old files, download, extract, install, then remove the zip. It stops
    ''' early if the download or the extraction fails.
    ''' </summary>
    Public Shared Sub CheckForUpdates()
        Dim currentVersion As Version = GetCurrentVersion()
        Dim latestVersion As Version = GetLatestVersionFromServer()

        ' System.Version compares component by component, so a server value of 1.2.10 counts as
        ' newer than a local 1.2.9. A Nothing result from a failed fetch skips the update
        ' entirely.
        If latestVersion IsNot Nothing AndAlso latestVersion > currentVersion Then
            ' Prompt the user before proceeding with the update
            Dim result As DialogResult = MessageBox.Show("An update is available. Do you want to continue?", "TorneNix", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                ' Show the message box with the text from the .txt file before proceeding
                MessageBox.Show(GetMessageFromTextFile(), "TorneNix - Update Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clears leftovers from an earlier run so the waits below don't find stale copies
                ' of the zip or msi and move on too early.
                CleanOldFiles()
                ' A False return means the helper has already shown the error and requested
                ' application exit.
                If Not DownloadLatestVersion() Then Return

                ' Wait for the zip file to be fully ready before extracting
                WaitForFileReady(".\TorneNix.zip")
                If Not ExtractUpdate() Then Return

                ' Wait for the MSI to be fully ready before installing
                WaitForFileReady(".\TorneNix.msi")
                ' The installer runs in its own process, so this call returns without waiting for
                ' installation to finish.
                InstallLatestVersion()

                DeleteZipFile(".\TorneNix.zip")
            Else
                ' Exit the application if the user refuses to update
                MessageBox.Show("Update cancelled. The application will now exit.", "TorneNix", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Declining an available update ends the application rather than letting the
                ' current version keep running.
                Application.Exit()
            End If
        End If
    End Sub

    Private Shared Function GetLatestVersionFromServer() As Version
        ' The tick-count query value changes on every call, so intermediate caches are not
        ' expected to return an old version file.
        Dim versionUrl As String = BaseURL & "/version.txt?ts=" & DateTime.UtcNow.Ticks
        Try
            Dim request = WebRequest.Create(versionUrl)
            Using response = request.GetResponse()
                Using reader As New StreamReader(response.GetResponseStream())
                    Dim latestVersionString As String = reader.ReadToEnd().Trim()
                    ' The text must parse as a version such as 2.1.0.0. Text that fails to parse
                    ' raises an exception and lands in the handler below.
                    Return New Version(latestVersionString)
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Unable to fetch the latest version from the server.", "TorneNix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Application.Exit asks the message loop to close but doesn't stop this method.
            ' Nothing is still returned, and the caller's check then skips the update.
            Application.Exit()
            Return Nothing
        End Try
    End Function

    Private Shared Function DownloadLatestVersion() As Boolean
        Dim updateUrl As String = BaseURL & "/TorneNix.zip"
        Try
            Using client As New WebClient()
                ' A relative file name puts the zip in the process's current directory, which is
                ' where the later steps look for it.
                client.DownloadFile(updateUrl, "TorneNix.zip")
            End Using
            Return True
        Catch ex As Exception
            MessageBox.Show("Download failed: " & ex.Message, "TorneNix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            Return False
        End Try
    End Function

    Private Shared Function ExtractUpdate() As Boolean
        Try
            Dim zipFilePath As String = ".\TorneNix.zip"
            Dim destinationDir As String = ".\"

            Using archive As ZipArchive = ZipFile.OpenRead(zipFilePath)
                ' Existing files with an entry's name are deleted first because ExtractToDirectory
                ' won't overwrite existing files.
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim destinationPath As String = Path.Combine(destinationDir, entry.FullName)
                    If File.Exists(destinationPath) Then File.Delete(destinationPath)
                Next
            End Using

            ' Extracts into the current directory, where the install step then waits for
            ' TorneNix.msi.
            ZipFile.ExtractToDirectory(zipFilePath, destinationDir)
            Return True
        Catch ex As Exception
            MessageBox.Show("Extraction failed: " & ex.Message)
            Application.Exit()
            Return False
        End Try
    End Function

    Private Shared Sub InstallLatestVersion()
        Try
            ' The login form is closed before the installer is launched.
            My.Forms.Login_Form.Close()

            ' Shell execute with the runas verb requests elevation for msiexec. The msi path is
            ' relative to the current directory.
            Dim msiProcess As New Process With {
            .StartInfo = New ProcessStartInfo With {
                .FileName = "msiexec.exe",
                .Arguments = "/i TorneNix.msi",
                .UseShellExecute = True,
                .Verb = "runas"
            }
        }

            msiProcess.Start()
        Catch ex As Exception
            MessageBox.Show("Update failed to start: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Polls every 300 ms, first until the file exists and then until it can be opened with no
    ''' sharing. Both loops have no limit, so the call returns only once the file is ready.
    ''' </summary>
    Private Shared Sub WaitForFileReady(path As String)
        While Not File.Exists(path)
            Thread.Sleep(300)
        End While

        Dim ready As Boolean = False
        While Not ready
            Try
                ' Opening with FileShare.None fails while any other handle is open, which triggers
                ' the retry.
                Using fs As FileStream = File.Open(path, FileMode.Open, FileAccess.Read, FileShare.None)
                    ready = True ' File is no longer locked, meaning it is fully written
                End Using
            Catch ex As Exception
                Thread.Sleep(300) ' Wait if file is locked or being written
            End Try
        End While
    End Sub

    ''' <summary>
    ''' A file that can't be deleted is silently skipped, so the update still proceeds.
    ''' </summary>
    Private Shared Sub CleanOldFiles()
        Dim filesToDelete As String() = {".\TorneNix.zip", ".\TorneNix.msi", ".\Read Me !!.txt", ".\version.txt"}

        For Each fileName As String In filesToDelete
            If File.Exists(fileName) Then
                Try
                    File.Delete(fileName)
                Catch ex As Exception
                    ' Continue without crashing if delete fails
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tries up to 10 times, 500 ms apart, for roughly five seconds in all. Only IOException is
    ''' retried; any other exception reaches the caller.
    ''' </summary>
    Private Shared Sub DeleteZipFile(zipPath As String)
        If File.Exists(zipPath) Then
            Dim fileDeleted As Boolean = False
            Dim attempts As Integer = 0

            While Not fileDeleted AndAlso attempts < 10
                Try
                    File.Delete(zipPath)
                    fileDeleted = True
                Catch ex As IOException
                    Thread.Sleep(500)
                    attempts += 1
                End Try
            End While

        End If
    End Sub

    ' Reads the update message text from the server
    Private Shared Function GetMessageFromTextFile() As String
        Dim textFileUrl As String = BaseURL & "/message.txt"
        Try
            Using client As New WebClient()
                ' The returned text is shown unchanged in the information box before the update
                ' begins.
                Return client.DownloadString(textFileUrl)
            End Using
        Catch ex As Exception
            MessageBox.Show("Unable to fetch update message.", "TorneNix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            ' Execution continues after the exit request, so the caller shows an empty information
            ' box and then carries on with the update steps.
            Return ""
        End Try
    End Function

End Class
