''' <summary>
''' Tests the File_deleter window, which is opened from the main window: choosing a folder, listing
''' its files as paths or as icons, and deleting the selected file. AnswerModals answers every modal
''' box, and its count shows which path the code took. A confirmed delete or a bad selection gives
''' one box. A confirmed delete that fails gives two.
''' </summary>
Public Class FileDeleterTests

    ''' <summary>Opens File_deleter from the main window's File Deleter button.</summary>
    Private Function OpenFileDeleter() As AutorunShortcutUSB_Virus_Remover.File_deleter
        App.main_page.Show()
        App.main_page.Button3.PerformClick()
        ' The button opens the default instance, so App.File_deleter returns the same form that is
        ' now open.
        Return App.File_deleter
    End Function

    ''' <summary>Makes folder with the files, opens File_deleter and chooses folder with Open Folder.</summary>
    Private Function OpenFolder(ByVal folder As String, ByVal ParamArray files As String()) As AutorunShortcutUSB_Virus_Remover.File_deleter
        Directory.CreateDirectory(folder)
        For Each name As String In files
            File.WriteAllText(Path.Combine(folder, name), "")
        Next
        Dim deleter = OpenFileDeleter()
        ' With SelectedPath preset, the folder dialog returns this folder once AnswerModals
        ' answers it with OK.
        deleter.FolderBrowserDialog1.SelectedPath = folder
        ' Exactly one modal opens here: the folder dialog itself.
        Assert.Equal(1, AnswerModals(Sub() deleter.Button_no_icon.PerformClick()))
        Return deleter
    End Function

    <Fact>
    Public Sub OpenFolderListsFullPathsAndBrowseWithIconListsTheFiles()
        Using work As New WorkFolder()
            Dim folder As String = Path.Combine(work.Root, "chosen")
            Dim deleter = OpenFolder(folder, "a.txt", "b.log")
            ' Open Folder lists full paths, a.txt before b.log.
            Assert.Equal({Path.Combine(folder, "a.txt"), Path.Combine(folder, "b.log")}, deleter.Fileslistbox.Items.Cast(Of String)())

            deleter.Button_with_icon.PerformClick()
            ' The icon view shows bare file names, in the same order.
            Assert.Equal({"a.txt", "b.log"}, deleter.ListView1.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteSelectedFileConfirmsDeletesItAndRelistsOrSaysItCouldNot()
        Using work As New WorkFolder()
            Dim folder As String = Path.Combine(work.Root, "chosen")
            Dim deleter = OpenFolder(folder, "a.txt", "b.log", ".hidden")
            deleter.Fileslistbox.SelectedItem = Path.Combine(folder, "a.txt")

            ' The one box is the confirmation; the list is then rebuilt from the folder without
            ' a.txt.
            Assert.Equal(1, AnswerModals(Sub() deleter.deleter.PerformClick()))
            Assert.False(File.Exists(Path.Combine(folder, "a.txt")))
            Assert.Equal({Path.Combine(folder, ".hidden"), Path.Combine(folder, "b.log")}, deleter.Fileslistbox.Items.Cast(Of String)())

            ' Mono counts a dot file as hidden and Kill skips hidden files, so this delete fails.
            deleter.Fileslistbox.SelectedItem = Path.Combine(folder, ".hidden")
            ' The two boxes are the confirmation and then the could-not-delete message.
            Assert.Equal(2, AnswerModals(Sub() deleter.deleter.PerformClick()))
            Assert.True(File.Exists(Path.Combine(folder, ".hidden")))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteWithNothingOrAnInstructionLineSelectedSaysSo()
        Using work As New WorkFolder()
            Dim deleter = OpenFileDeleter()
            ' With nothing selected, one box opens and no confirmation follows.
            Assert.Equal(1, AnswerModals(Sub() deleter.deleter.PerformClick()))
            deleter.Fileslistbox.SelectedIndex = 0
            ' Index 0 holds an instruction line rather than a path; it also gets one box, and the
            ' four lines stay as they were.
            Assert.Equal(1, AnswerModals(Sub() deleter.deleter.PerformClick()))
            Assert.Equal(4, deleter.Fileslistbox.Items.Count)
        End Using
    End Sub
End Class
