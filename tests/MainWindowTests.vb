''' <summary>
''' Tests the main window at start and its Remove System Virus button, with drive folders c: and e:
''' in the WorkFolder. Commands the program hands to cmd are read back from handed.log through
''' WorkFolder.Handed. Handed polls because each recorder runs as a separate process.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub MainWindowOpensListsDrivesAndLoadHandsCmdTheTaskkills()
        Using work As New WorkFolder("c:", "e:")
            App.main_page.Show()
            Assert.True(App.main_page.Visible)
            ' Only the drive folders that were created appear, in letter order, and the first one
            ' is selected.
            Assert.Equal({"c:", "e:"}, App.main_page.Drive1.Items.Cast(Of String)())
            Assert.Equal("c:", App.main_page.Drive1.Drive)
            ' Loading the window hands cmd one line that joins three taskkill calls with &.
            Assert.True(work.Handed("cmd /c taskkill /F /T /IM WinSysApp.exe & taskkill /F /T /IM WinAlert.exe & taskkill /F /T /IM commgr.exe"))
        End Using
    End Sub

    <Fact>
    Public Sub RemoveSystemVirusCleansEveryDriveRootAndHandsCmdItsLines()
        ' Each name must be gone from every drive root afterwards. RECYCLER\x.exe tests a file
        ' inside a subfolder; its backslash becomes a slash on disk.
        Dim viruses As String() = {"autorun.inf", "autorun.exe", "New Folder.exe", "x.vbs", "ltrlrtnrut.vbs", "desktop.ini", "Desktop__.ini", "thumbs.db", "x.lnk", "regsvr.exe", "movies.exe", "x.nil", "_x.init", "_x.com", "RECYCLER\x.exe"}
        Using work As New WorkFolder("c:", "e:")
            For Each drive As String In {"c:", "e:"}
                Directory.CreateDirectory(Path.Combine(work.Root, drive, "RECYCLER"))
                ' keep.txt sits beside the other files and must survive the clean.
                For Each name As String In viruses.Concat({"keep.txt"})
                    File.WriteAllText(Path.Combine(work.Root, drive, name.Replace("\", "/")), "")
                Next
            Next
            ' A cmd that takes a moment over each batch that starts with attrib: the del batches must
            ' still come after every attrib batch.
            Dim recorder As String = Path.Combine(work.Root, "bin", "cmd")
            ' The recorder sees /c as $1, so $2 is the batch's first word; only attrib lines take
            ' the 0.3 second pause.
            File.WriteAllText(recorder, File.ReadAllText(recorder).Replace("#!/bin/sh" & vbLf, "#!/bin/sh" & vbLf & "[ ""$2"" = attrib ] && sleep 0.3" & vbLf))
            App.main_page.Show()
            App.main_page.Button2.PerformClick()

            For Each drive As String In {"c:", "e:"}
                For Each name As String In viruses
                    Assert.False(File.Exists(Path.Combine(work.Root, drive, name.Replace("\", "/"))), drive & name)
                Next
                Assert.True(File.Exists(Path.Combine(work.Root, drive, "keep.txt")))
                ' The RECYCLER folder itself stays, even though x.exe inside it is removed.
                Assert.True(Directory.Exists(Path.Combine(work.Root, drive, "RECYCLER")))
            Next
            Assert.True(work.Handed("taskkill /F /T /IM Photo.exe"))
            ' The double space between Program and Files is part of the expected line.
            Assert.True(work.Handed("rmdir C:\Program  Files"))
            Assert.True(work.Handed("del /f /q %homepath%\Start Menu\Programs\Startup\*.vbs"))
            Dim handed As String() = File.ReadAllLines(Path.Combine(work.Root, "handed.log"))
            ' Counts the attrib lines logged before the first del line, leaving out lines that
            ' also contain a del; exactly five must come first.
            Assert.Equal(5, handed.TakeWhile(Function(line) Not line.StartsWith("cmd /c del")).Count(Function(line) line.StartsWith("cmd /c attrib") AndAlso Not line.Contains(" del ")))
            ' Right after the click the bar stands at 10; it climbs to 100 later, so the loop
            ' below pumps messages for up to five seconds.
            Assert.Equal(10, App.main_page.ProgressBar1.Value)
            Dim waited As Date = Now.AddSeconds(5)
            While App.main_page.ProgressBar1.Value < 100 AndAlso Now < waited
                Application.DoEvents()
            End While
            Assert.Equal(100, App.main_page.ProgressBar1.Value)
        End Using
    End Sub
End Class
