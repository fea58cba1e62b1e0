''' <summary>
''' Tests the main window's batch buttons, the trial window's walk over drive G: and what
''' Module1.ProcessTree does when its start folder is missing. Each test runs inside a fresh
''' WorkFolder. Disposing the WorkFolder clears the program's default forms, so the next test builds
''' them anew.
''' </summary>
Public Class BatchAndTrialTests

    <Fact>
    Public Sub EachBatchButtonFindsItsFileInTheProgramsFolder()
        ' Dispose puts back the current folder that was saved when the WorkFolder was built, which
        ' undoes the change made on the next line.
        Using work As New WorkFolder()
            ' The start command runs from the build folder; under Mono a batch file with its run bit
            ' "starts" (and runs nothing), while a missing one raises Win32Exception.
            Environment.CurrentDirectory = Path.GetDirectoryName(New Uri(GetType(AutorunShortcutUSB_Virus_Remover.main_page).Assembly.CodeBase).LocalPath)
            ' Showing the window runs its Load handler before any button is clicked.
            App.main_page.Show()
            ' These clicks make no assertion; the test passes only if none of them throws.
            App.main_page.Button5.PerformClick()
            App.main_page.Button1.PerformClick()
            App.main_page.Button6.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub TrialButtonWalksDriveGKeepingReadOnlyFilesReadOnly()
        Using work As New WorkFolder("g:")
            Dim deep As String = Path.Combine(work.Root, "g:", "sub", "deeper")
            Directory.CreateDirectory(deep)
            ' One read-only file sits one folder down and the other two folders down, so the walk
            ' has to reach nested folders.
            Dim readOnlyFiles As String() = {Path.Combine(work.Root, "g:", "sub", ".hidden.txt"), Path.Combine(deep, "ro.txt")}
            For Each name As String In readOnlyFiles
                File.WriteAllText(name, "")
                File.SetAttributes(name, FileAttributes.ReadOnly)
            Next
            File.WriteAllText(Path.Combine(deep, "plain.txt"), "")

            App.trial.Show()
            App.trial.Button1.PerformClick()
            For Each name As String In readOnlyFiles
                Assert.True(File.GetAttributes(name).HasFlag(FileAttributes.ReadOnly), name)
            Next
            ' The plain file starts out writable and must not come out read-only.
            Assert.False(File.GetAttributes(Path.Combine(deep, "plain.txt")).HasFlag(FileAttributes.ReadOnly))
        End Using
    End Sub

    <Fact>
    Public Sub ProcessTreeLetsAMissingStartFolderReachTheCaller()
        Using work As New WorkFolder()
            ' ProcessTree must let DirectoryNotFoundException reach the caller rather than swallow
            ' it.
            Assert.Throws(Of DirectoryNotFoundException)(Sub() AutorunShortcutUSB_Virus_Remover.Module1.ProcessTree(Path.Combine(work.Root, "missing")))
        End Using
    End Sub
End Class
