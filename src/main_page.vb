' Main window of a USB cleaning tool. One button sweeps the root of every drive listed in Drive1
' for fixed file names and patterns. It then runs cmd batches that end named processes, clear
' hidden, system and read-only attributes, and delete files at fixed system and profile locations.
' Each sweep loop writes a pattern into the shared path field and then calls remover, which reads
' it, so path must be set immediately before each call. Other handlers open helper forms and batch
' files, change the window colour, and relabel this and other forms from embedded string resources
' for the chosen language.
Imports System.Globalization
Imports System.Resources
Public Class main_page
    ''' <summary>
    ''' Built from lang by language() on every language change and passed to each resource lookup.
    ''' </summary>
    Dim culture As CultureInfo
    Dim lang As String
    ''' <summary>
    ''' Shared hand-off between the sweep loops and remover: each sweep overwrites it with a
    ''' drive-root pattern just before calling remover.
    ''' </summary>
    Dim path As String
    ''' <summary>
    ''' One counter shared by every sweep loop; this is workable only because Button2 runs the
    ''' sweeps one after another and none calls another.
    ''' </summary>
    Dim i As Short 'loop'
    Sub DeleteNilFiles()
        ' Runs once per entry in Drive1, so an empty list makes the sweep do nothing.
        For i = 0 To Drive1.Items.Count - 1
            ' CChar keeps only the first character of the item, so an entry such as "e:\" gives
            ' the pattern "e:\*.nil".
            path = New String(CChar(Drive1.Items(i)), 1) + ":\*.nil" 'process'
            ' Resume Next stays in force for the rest of the procedure, so an error from SetAttr
            ' on a wildcard or from remover finding nothing moves on to the next pattern.
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            ' Matches names that begin with an underscore and end in .init in the drive root.
            path = New String(CChar(Drive1.Items(i)), 1) + ":\_*.init"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
        Next i
    End Sub
    ''' <summary>
    ''' Clears every .lnk file in each drive root, not only shortcuts with a particular target.
    ''' </summary>
    Private Sub shortcut()
        For i = 0 To Drive1.Items.Count - 1
            path = New String(CChar(Drive1.Items(i)), 1) + ":\*.lnk"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
        Next i
    End Sub
    ''' <summary>
    ''' Clears desktop.ini, Desktop__.ini and thumbs.db from each listed drive root.
    ''' </summary>
    Private Sub desktop_ini()
        For i = 0 To Drive1.Items.Count - 1
            path = New String(CChar(Drive1.Items(i)), 1) + ":\desktop.ini"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            path = New String(CChar(Drive1.Items(i)), 1) + ":\Desktop__.ini"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            path = New String(CChar(Drive1.Items(i)), 1) + ":\thumbs.db"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            ' Acts on the drive in Drive1.Drive rather than the entry at index i, so it repeats
            ' the same file on every pass; errors here are also stepped past.
            SetAttr(Strings.Left(Drive1.Drive, 1) + ":\thumbs.db", vbNormal)
            Kill(Strings.Left(Drive1.Drive, 1) + ":\thumbs.db")
        Next i
    End Sub

    ''' <summary>
    ''' Removes regsvr.exe and movies.exe from each drive root by exact name, so no other files are
    ''' touched.
    ''' </summary>
    Private Sub regsvr_exe()
        For i = 0 To Drive1.Items.Count - 1
            path = New String(CChar(Drive1.Items(i)), 1) + ":\regsvr.exe"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            path = New String(CChar(Drive1.Items(i)), 1) + ":\movies.exe"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
        Next i
    End Sub
    Private Sub vb_script()
        For i = 0 To Drive1.Items.Count - 1
            ' Clears every .vbs file in the drive root, including the exact name handled two steps
            ' further down.
            path = New String(CChar(Drive1.Items(i)), 1) + ":\*.vbs"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            ' With the pattern "*", remover clears every file directly inside RECYCLER; subfolders
            ' are not entered.
            path = New String(CChar(Drive1.Items(i)), 1) + ":\RECYCLER\*"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            path = New String(CChar(Drive1.Items(i)), 1) + ":\ltrlrtnrut.vbs"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
        Next i
    End Sub
    Private Sub com()
        For i = 0 To Drive1.Items.Count - 1
            ' Matches .com files whose names start with an underscore, so ordinary .com files in
            ' the root are left alone.
            path = New String(CChar(Drive1.Items(i)), 1) + ":\_*.com"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
        Next i
    End Sub
    Private Sub autorun_inf()
        For i = 0 To Drive1.Items.Count - 1
            ' autorun.inf and autorun.exe are removed by exact name, one remover call each.
            path = New String(CChar(Drive1.Items(i)), 1) + ":\autorun.inf"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
            path = New String(CChar(Drive1.Items(i)), 1) + ":\autorun.exe"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
        Next i
    End Sub
    Private Sub new_folder()
        For i = 0 To Drive1.Items.Count - 1
            ' The name contains a space, but it is passed to SetAttr and Kill as a .NET string, so
            ' no quoting is needed.
            path = New String(CChar(Drive1.Items(i)), 1) + ":\New Folder.exe"
            On Error Resume Next
            SetAttr(path, vbNormal)
            On Error Resume Next
            Call remover()
        Next i
    End Sub
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The timer drives ProgressBar1 on its own; nothing in the cleanup steps advances the bar.
        Timer1.Start()
        ProgressBar1.Value = 10
        ' These sweeps run synchronously before any taskkill starts, so a root file still held
        ' open by a running process fails to delete and is skipped.
        Call autorun_inf()
        Call new_folder()
        Call vb_script()
        Call desktop_ini()
        Call shortcut()
        Call regsvr_exe()
        Call DeleteNilFiles()
        Call com()
        ' STEP 1. Attempt to suspend or kill standard Windows or virus runaway processes
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "taskkill /F /T /IM Photo.exe", "taskkill  /F /T /IM wuauclt.exe", "taskkill  /F /T /IM REGSVR.EXE", "taskkill  /F /T /IM suchost..exe", "taskkill  /F /T /IM ""svchost..exe"""))
        ' Each Process.Start returns without waiting, so these cmd batches run side by side and
        ' finish in no fixed order; only the attrib batches are waited for, because del does not
        ' match hidden or system files. Inside one batch "&" runs every command even when an earlier
        ' one fails, and doubled quotes reach cmd as quotes, so names with spaces stay whole.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "taskkill /F /T /IM scvshosts.exe", "taskkill  /F /T /IM SCVHSOT.exe", "taskkill  /F /T /IM SCVVHSOT.exe", "taskkill  /F /T /IM mswin32.exe", "taskkill  /F /T /IM ""New Folder.exe"""))
        ' Ending wscript.exe here stops running .vbs scripts, though it runs alongside the file
        ' sweeps rather than before them.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} ", "taskkill /F /T /IM wscript.exe", "taskkill  /F /T /IM hinhem.scr", "taskkill  /F /T /IM blastclnnn.exe", "taskkill  /F /T /IM MDM.EXE"))
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} ", "taskkill /F /T /IM ApplicationLayerService.exe", "taskkill  /F /T /IM ApplicationService.exe", "taskkill  /F /T /IM ""New Folder .exe""", "taskkill  /F /T /IM scvshosts.exe"))
        '16.03.2013'
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "taskkill /F /T /IM wmiprvse.exe", "taskkill  /F /T /IM TrustedInstaller.exe", "taskkill  /F /T /IM cryptonote.exe", "taskkill  /F /T /IM images.exe", "taskkill  /F /T /IM monero.scr"))
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} ", "taskkill  /F /T /IM ""service google.exe""", "taskkill /F /T /IM system32.exe", "taskkill /F /T /IM WinSeven.exe", "taskkill /F /T /IM lssass.exe"))
        ' STEP 2. Unhide or unlock free or share permissions to registrate inf. file or related system files
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "attrib -h -r -s %systemroot%\system32\blastclnnn.exe", "attrib -h -r -s %systemroot%\autorun.ini", "attrib -h -r -s %systemroot%\SCVHSOT.exe", "attrib -h -r -s %systemroot%\regsvr.exe", "attrib -h -r -s %systemroot%\system32\mshta.exe")).WaitForExit()
        ' /s /d on the recycler line also recurses into subfolders and applies the change to the
        ' folders themselves.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "attrib -h -r -s ""%homepath%\Start Menu\Programs\Startup\*.*""", "attrib -h -s -r -a /s /d c:\recycler\*.*", "attrib -h -r -s ""C:\Documents and Settings\All Users\Start Menu\Programs\Startup""\*.* ", "attrib -h -r -s %homepath%\Documents\*.* ", "attrib -h -s -r ""C:\Program  Files\Windows Common Files\*.*""")).WaitForExit()
        '16.03.2013'
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "attrib -h -s -r ""C:\Program  Files\Windows Alerter\*.exe""", "attrib -h -r -s C:\TMP\*.*", "attrib -h -r -s %systemroot%\SCVVHSOT.exe", "attrib -h -r -s d:\autorun.*", "attrib -h -r -s e:\autorun.*")).WaitForExit()
        Process.Start("cmd", String.Format("/c {0} & {1} & {2}  ", "attrib -h -r -s c:\winshell\*.*", "attrib -h -r -s %systemroot%\system32\regsvr.exe", "attrib -h -r -s ""%temp%\service google.exe""")).WaitForExit()
        ' The attrib commands come before the del commands in the same batch, so cmd clears the
        ' attributes before deleting even though this batch is not waited for.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} & {5} & {6} ", "attrib -h -s -r ""%homepath%\Application Data\CryptoNote\*.*""", "attrib -h -s -r ""%homepath%\Application Data\Images\*.*""", "attrib -h -s -r ""%homepath%\Application Data\monero\*.*""", "del /F /q ""%homepath%\Application Data\CryptoNote\*.*""", "del /F /s /q ""%homepath%\Application Data\Images\*.*""", "del /F /s /q ""%homepath%\Application Data\monero\*.*""", "del /F ""%homepath%\Application Data\CryptoNote\*.*"""))
        ' Unhides the ProgramData and AppData files that the first batch after STEP 3 deletes.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "attrib -h -s C:\ProgramData\system32.exe", "attrib -h -s C:\ProgramData\Application\*.*", "attrib -h -s %homepath%\AppData\Roaming\regsvr.exe", "attrib -h -r -s ""%homepath%\AppData\Roaming\Microsoft\Windows\Start Menu\Programs\photo.exe""", "attrib -h -r -s %homepath%\AppData\Roaming\lssass.exe")).WaitForExit()
        ' hinhem.scr is unhidden and deleted within this batch, because no earlier attrib batch
        ' covers it.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} & {5} ", "del /F %systemroot%\SCVVHSOT.exe", "del /F %systemroot%\SCVHSOT.exe", "del /F c:\autorun.exe", "attrib -h -r -s %systemroot%\hinhem.scr", "del /F %systemroot%\hinhem.scr", "del /F /q %homepath%\AppData\Roaming\lssass.exe"))
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3}  ", "del /F %systemroot%\system32\mshta.exe", "del /F %systemroot%\system32\regsvr.exe", "del /F %systemroot%\system32\blastclnnn.exe", "del /F %systemroot%\system32\autorun.ini"))
        ' Besides the named patterns, *.exe removes every executable in the user's Startup folder.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "del /F ""%homepath%\Start Menu\Programs\Startup\*.vbs""", "del /F ""%homepath%\Start Menu\Programs\Startup\*.exe""", "del /F ""%homepath%\Start Menu\Programs\Startup\7a6ae*.exe""", "del /F ""%homepath%\Start Menu\Programs\Startup\svch*.exe""", "del /F ""%homepath%\Start Menu\Programs\Startup\SCVH*.exe"""))
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "del /F %systemroot%\regsvr.exe", "del /F /Q C:\recycler\*.*", "del /F ""%homepath%\My Documents\SCV*.exe""", "del /F ""C:\Program  Files\Windows Common Files\Commgr.exe""", "del /F ""C:\Program  Files\Windows Alerter\WinAlert.exe"""))
        '16.03.2013'
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4} ", "del /f c:\tmp\TrustedInstaller.exe", "rmdir /S /Q %Temp%\par*", "rmdir /S /Q C:\recycler", "rmdir ""C:\Program  Files""", "rmdir c:\winshell"))
        ' STEP 3. Delete virus files original of dropped by their replicas'
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3}", "attrib -h -s %TEMP%\*.vbs", "del %TEMP%\*.vbs /f /s /q", "del /f /s /q ""%temp%\service google.exe""", "del /f /q ""%homepath%\Start Menu\Programs\Startup\*.vbs"""))
        ' /s on the ProgramData\Application line also deletes matching files in its subfolders.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4}", "del /f /q C:\Photo\photo.exe", "del /f /q C:\ProgramData\system32.exe", "del C:\ProgramData\Application\*.* /f /s /q", "del /f /s /q %homepath%\AppData\Roaming\regsvr.exe", "del /f /q ""%homepath%\\AppData\Roaming\Microsoft\Windows\Start Menu\Programs\photo.exe"""))
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} & {3} & {4}", "del /f /q D:""! My Picutre.SCR""", "del /f /q E:""! My Picutre.SCR""", "del /f /q F:""! My Picutre.SCR""", "del /f /q G:""! My Picutre.SCR""", "del /f /q H:""! My Picutre.SCR"""))
        ' C:\winshell\*.* is emptied here after its attributes were cleared by an earlier waited
        ' batch.
        Process.Start("cmd", String.Format("/c {0} & {1} ", "del /f /q %homepath%\AppData\Roaming\lssass.exe", "del /f /q C:\winshell\*.*"))
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Increment never takes the bar past its Maximum, so repeated ticks leave it full.
        ProgressBar1.Increment(10)
        ' After the first tick, later ticks arrive every 10 ms.
        Timer1.Interval = 10
    End Sub
    ''' <summary>
    ''' Reads the path field, so callers must set it first. SetAttr takes no wildcards and Kill skips
    ''' hidden and system files, so every match is set to normal first. Kill takes * and ? wildcards,
    ''' so one call clears every match in a drive root; when nothing matches it raises an error that
    ''' the caller's On Error Resume Next steps past.
    ''' </summary>
    Private Sub remover()
        ' For "c:\RECYCLER\*", this lists the files in "c:\RECYCLER\" that match "*". If the
        ' folder does not exist, GetFiles raises an error back to the caller, and Kill is then
        ' skipped for that pattern.
        For Each match As String In IO.Directory.GetFiles(IO.Path.GetDirectoryName(path), IO.Path.GetFileName(path))
            SetAttr(match, vbNormal)
        Next
        Kill(path)
        Print(path)
    End Sub

    ''' <summary>
    ''' Changing the drive selection does nothing.
    ''' </summary>
    Private Sub Drive1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drive1.SelectedIndexChanged

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Process.Start("Explorer.exe")
    End Sub

    ''' <summary>
    ''' The End statement stops the whole program at once, without closing the forms in the usual
    ''' way.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        End
    End Sub

    ''' <summary>
    ''' Passing a web address to Process.Start opens it with the default browser.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim updatePage As String
        updatePage = "http://www.softpedia.com/get/Antivirus/Removal-Tools/Autorun-lnk-shortcut-etc-usb-virus-remover.shtml"
        System.Diagnostics.Process.Start(updatePage)

    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Dim blog As String
        blog = "http://dalneza.example/blog/"
        System.Diagnostics.Process.Start(blog)
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        About.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        help.Show()
    End Sub


    ''' <summary>
    ''' This handler and the next both handle CheckBox1.CheckedChanged, so both run on every change;
    ''' only this one closes Explorer1 when the box is cleared.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            Explorer1.Show()
        Else
            Explorer1.Close()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            Explorer1.Show()
        End If
    End Sub

    ''' <summary>
    ''' The batch name has no folder, so it is looked up relative to the process's current working
    ''' directory; the same applies to Button1 and Button6.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        System.Diagnostics.Process.Start("remover_usb.bat")
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("exe_deleter.bat")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Opens the process-list form whose labels language() fills in.
        Taskmgr.Show()
    End Sub

    Private Sub language_box_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles language_box.SelectedIndexChanged
        ' Indexes 1 to 3 select a culture code. Index 0, and -1 when nothing is selected, fall
        ' through to the last branch.
        If language_box.SelectedIndex = 1 Then
            lang = "ro"
        ElseIf language_box.SelectedIndex = 2 Then
            lang = "es"
        ElseIf language_box.SelectedIndex = 3 Then
            lang = "tr"
        Else
            lang = ""
        End If
        ' The labels are reloaded on each selection change, even when the same language is picked
        ' again.
        Call language()
    End Sub
    Public Sub language()
        ' CreateSpecificCulture turns a neutral code into a full culture, for example "es" into
        ' es-ES. ResourceManager then falls back from es-ES to es and then to the neutral
        ' resources when a key is missing.
        culture = CultureInfo.CreateSpecificCulture(lang)
        ' Reads the .lang string resources embedded in this form's assembly; a key found in none
        ' of the fallback resources returns Nothing.
        Dim RM As New ResourceManager("AutorunShortcutUSB_Virus_Remover.lang", GetType(main_page).Assembly)
        Label1.Text = RM.GetString("Language", culture)
        TextBox1.Text = RM.GetString("Info", culture)
        Button2.Text = RM.GetString("SysVirus", culture)
        ToolStripMenuItem6.Text = RM.GetString("Update", culture)
        Button2.Text = RM.GetString("SysVirus", culture)
        ToolStripMenuItem9.Text = RM.GetString("Help_menu", culture)
        Button2.Text = RM.GetString("SysVirus", culture)
        ToolStripMenuItem8.Text = RM.GetString("About", culture)
        Label3.Text = RM.GetString("Color", culture)
        CheckBox1.Text = RM.GetString("Explorer", culture)
        ToolStripMenuItem3.Text = RM.GetString("Computer", culture)
        ToolStripMenuItem4.Text = RM.GetString("Exit_Menu", culture)
        ' Writes to controls on other forms through their default instances, so the text is
        ' already set before those forms are shown.
        Taskmgr.Label1.Text = RM.GetString("Prcs_with_icon", culture)
        Taskmgr.Label2.Text = RM.GetString("Prcs_all", culture)
        Taskmgr.Button1.Text = RM.GetString("list_process", culture)
        Taskmgr.Button2.Text = RM.GetString("terminate_process", culture)
        ' Button3 on Taskmgr shows the same text as Button2.
        Taskmgr.Button3.Text = Taskmgr.Button2.Text
        help.RichTextBox1.Text = RM.GetString("Help_main", culture)
        help.RichTextBox4.Text = RM.GetString("evtenia", culture)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        File_deleter.Show()
    End Sub

    ''' <summary>
    ''' Indexes 0 to 9 each pick a colour; any other index, such as -1 when the selection is
    ''' cleared, leaves the background unchanged.
    ''' </summary>
    Private Sub colorbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colorbox.SelectedIndexChanged
        If colorbox.SelectedIndex = 0 Then
            Me.BackColor = Color.Silver
        ElseIf colorbox.SelectedIndex = 1 Then
            Me.BackColor = Color.Black
        ElseIf colorbox.SelectedIndex = 2 Then
            Me.BackColor = Color.DarkBlue
        ElseIf colorbox.SelectedIndex = 3 Then
            Me.BackColor = Color.DarkGreen
        ElseIf colorbox.SelectedIndex = 4 Then
            Me.BackColor = Color.DarkSeaGreen
        ElseIf colorbox.SelectedIndex = 5 Then
            Me.BackColor = Color.DeepPink
        ElseIf colorbox.SelectedIndex = 6 Then
            Me.BackColor = Color.ForestGreen
        ElseIf colorbox.SelectedIndex = 7 Then
            Me.BackColor = Color.Gray
        ElseIf colorbox.SelectedIndex = 8 Then
            Me.BackColor = Color.DarkViolet
        ElseIf colorbox.SelectedIndex = 9 Then
            Me.BackColor = Color.DarkSlateGray
        Else

        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        System.Diagnostics.Process.Start("prn_del.bat")
    End Sub

    Private Sub main_page_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Runs as the form loads, before any button is pressed; it ends these three process names
        ' without waiting for the batch to finish.
        Process.Start("cmd", String.Format("/c {0} & {1} & {2} ", "taskkill /F /T /IM WinSysApp.exe", "taskkill  /F /T /IM WinAlert.exe", "taskkill  /F /T /IM commgr.exe"))
    End Sub
End Class
