' Stand-in for Windows Installer (msiexec.exe), a host program that is not rebuilt here. It
' installs nothing: it appends the arguments it was given and the MSI file it found (name and
' size) to msiexec.log beside it. stubs/setup.sh puts a script named msiexec.exe beside it that
' runs it; that folder goes on PATH, where Process.Start finds it.
Imports System.IO
Imports System.Linq

Module Msiexec
    Sub Main(args As String())
        Dim msi = args.SkipWhile(Function(a) a <> "/i").Skip(1).FirstOrDefault()
        Dim found = If(msi IsNot Nothing AndAlso File.Exists(msi), msi & " " & New FileInfo(msi).Length & " bytes", "no MSI found")
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "msiexec.log"), String.Join(" ", args) & vbTab & found & vbLf)
    End Sub
End Module
