Option Strict Off

Public Class Taskmgr
    ''' <summary>
    ''' Shared by every refresh. An item's image index points at the icon added just before it.
    ''' </summary>
    Dim ImgList As New ImageList

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Items.Clear()
        ImgList.Images.Clear()
        ' The list view shows only processes whose icon can be read; the list box shows every
        ' name.
        Call listviewprocess()
        ListBox1.Items.Clear()
        For Each proc As Process In Process.GetProcesses
            ListBox1.Items.Add(proc.ProcessName)
            On Error Resume Next
        Next proc
    End Sub


    Sub Taskmgr_Load(ByVal sender As Object, _
 ByVal e As System.EventArgs) Handles MyBase.Load
        ListView1.Columns.Add("Programs", 200, HorizontalAlignment.Left)
        ListView1.SmallImageList = ImgList
        ListView1.FullRowSelect = True
        ListView1.View = View.Details
        ListView1.HeaderStyle = ColumnHeaderStyle.Nonclickable
    End Sub
    Sub listviewprocess()
        Dim p As System.Diagnostics.Process
        For Each p In System.Diagnostics.Process.GetProcesses
            ' If the module path or icon can't be read, this throws before anything is added. The
            ' process is left out and the indices stay in step.
            Try
                'Add the icon of the program the process belongs to to the imagelist
                ImgList.Images.Add(System.Drawing.Icon.ExtractAssociatedIcon(p.MainModule.FileName)) 'put the images of the programs running to the imagelist
                'Use imageindex to determine which icon to use
                Dim item As New ListViewItem(p.ProcessName, ImgList.Images.Count - 1) 'get the image index
                ListView1.Items.Add(item) 'add to the list view
            Catch ex As Exception
                'when it goes to process that has no icon(s)
            End Try
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try


            ' Read once, since each refresh below clears the selection; with nothing selected,
            ' ToString throws and the Catch reports it.
            Dim selectedName As String = ListBox1.SelectedItem.ToString()
            For Each oProcess As Process In Process.GetProcesses()
                ' Processes are matched by name, not id, since the list box holds names only.
                If oProcess.ProcessName = selectedName Then
                    oProcess.Kill()
                    Button1_Click(sender, New EventArgs)
                End If
            Next
            MsgBox("Succesfully Terminated The Selected Process", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("The operation could not be completed", MsgBoxStyle.Critical)
        End Try
    End Sub

    Sub Button3_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Button3.Click
        Try


            ' Read once, since each refresh below empties the list view. SelectedItems(0) throws
            ' when no row is selected, which goes to the Catch.
            Dim selectedName As String = ListView1.SelectedItems(0).Text
            For Each p As Process In Process.GetProcesses 'process for each
                'terminate the selected listview item
                If p.ProcessName = selectedName Then
                    p.Kill()
                    Button1_Click(sender, New EventArgs)
                End If
            Next p
            MsgBox("Succesfully Terminated The Selected Process", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("The operation could not be completed", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            ' Started by file name only, so procexp.exe must be found from the working directory
            ' or PATH.
            System.Diagnostics.Process.Start("procexp.exe")
        Else

        End If
    End Sub
End Class
