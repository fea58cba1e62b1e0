' Lets the user pick a folder, list its top-level files either as full paths in a list box or as
' names with per-extension icons in a list view, and delete a file chosen from the list box. Both
' listings read FolderBrowserDialog1.SelectedPath, so the icon view and the refresh after a
' deletion use whatever folder was last picked. A deletion clears the file's attributes, removes
' it, then lists the same folder again.
Imports System.Resources
Imports System.IO

Public Class File_deleter

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_no_icon.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ListFiles(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private ImgList As New ImageList

    ''' <summary>
    ''' Stores full paths rather than names, so the delete handler can use the selected item
    ''' directly as a file path.
    ''' </summary>
    Private Sub ListFiles(ByVal folderPath As String)
        Fileslistbox.Items.Clear()
        For Each fileName As String In My.Computer.FileSystem.GetFiles(folderPath, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            Fileslistbox.Items.Add(fileName)
        Next
        Fileslistbox.HorizontalScrollbar = True
    End Sub

    Dim imageList1 As ImageList

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_with_icon.Click
        ListView1.Items.Clear()
        ExtractAssociatedIconEx()
    End Sub

    ''' <summary>
    ''' Builds a new image list on each call, so icons keyed by extension from an earlier folder are
    ''' not reused.
    ''' </summary>
    Public Sub ExtractAssociatedIconEx()
        imageList1 = New ImageList
        ListView1.SmallImageList = imageList1
        ListView1.View = System.Windows.Forms.View.List
        Controls.Add(ListView1)
        Try
            Dim theFolder As String = FolderBrowserDialog1.SelectedPath
            Dim di As System.IO.DirectoryInfo = New IO.DirectoryInfo(theFolder)
            Dim ico As Icon

            ListView1.BeginUpdate()
            For Each fi As System.IO.FileInfo In di.GetFiles()
                ico = SystemIcons.WinLogo
                Dim lvi As New ListViewItem(fi.Name, 1)
                ' Extracts an icon only for the first file with each extension; for example, three
                ' .txt files cause one extraction and share the key ".txt".
                If Not imageList1.Images.ContainsKey(fi.Extension) Then
                    ico = Icon.ExtractAssociatedIcon(fi.FullName)
                    imageList1.Images.Add(fi.Extension, ico)
                End If
                lvi.ImageKey = fi.Extension
                ListView1.Items.Add(lvi)
            Next
            ListView1.Scrollable = True
            ListView1.EndUpdate()
        Catch ex As Exception
            ' Balances BeginUpdate so the list view repaints; any exception, including an unset
            ' folder path, shows the same prompt.
            ListView1.EndUpdate()
            MsgBox("Please select a folder", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleter.Click
        If Fileslistbox.SelectedItem Is Nothing Then
            MsgBox("Please select a file to delete", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim selectedFile As String
        selectedFile = Fileslistbox.SelectedItem.ToString()

        If My.Computer.FileSystem.FileExists(selectedFile) = False Then
            MsgBox("Please use open folder button:", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Exit Sub
        End If

        ' This box only informs and offers no cancel, so deletion follows once it closes.
        MsgBox("You are going to delete:" & vbCrLf & selectedFile)

        Try
            ' Resetting to normal attributes clears read-only so Kill can remove the file.
            SetAttr(selectedFile, vbNormal)
            Kill(selectedFile)
            ListFiles(FolderBrowserDialog1.SelectedPath)
        Catch ex As Exception
            MsgBox("Could not delete:" & vbCrLf & selectedFile & vbCrLf & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub File_deleter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub deleter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleter.Click

        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
