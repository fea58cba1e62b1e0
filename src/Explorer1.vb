Public Class Explorer1

    Private Sub Explorer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Folders and files at the root of the drive chosen in the main window, hidden ones included.
        For Each entry As IO.FileSystemInfo In New IO.DirectoryInfo(main_page.Drive1.Drive & "\").GetFileSystemInfos()
            ListBox1.Items.Add(entry.Name)
        Next
    End Sub
End Class
