''' <summary>
''' Tests the Taskmgr window: listing processes, ending one from the list box or the list view, and
''' starting procexp. Each process test starts two copies of sleep under one random name, so ending
''' by name must stop both and touch nothing else.
''' </summary>
Public Class TaskmgrTests

    ''' <summary>Starts a copy of sleep under a name of the test's own, so only it is ever ended.</summary>
    Private Function StartOwnChild(ByVal work As WorkFolder) As Process
        ' The suffix runs from 100000 to 999998, since the upper bound of Random.Next is
        ' exclusive; this gives names such as auvr123456.
        Dim name As String = "auvr" & New Random().Next(100000, 999999)
        ' A process's name comes from its file, so the copy gives sleep a name of its own.
        File.Copy("/bin/sleep", Path.Combine(work.Root, name))
        Return Process.Start(Path.Combine(work.Root, name), "60")
    End Function

    <Fact>
    Public Sub GetProcessListShowsOwnChildAndTheListBoxEndsIt()
        Using work As New WorkFolder()
            Dim child As Process = StartOwnChild(work)
            ' twin shares child's name, so both must exit to show that every process of that name
            ' is ended.
            Dim twin As Process = Process.Start(child.StartInfo.FileName, "60")
            App.main_page.Show()
            App.main_page.Button4.PerformClick()
            Dim taskmgr = App.Taskmgr
            Assert.True(taskmgr.Visible)

            ' Button1 fills both the list box and the list view with process names.
            taskmgr.Button1.PerformClick()
            Assert.Contains(child.ProcessName, taskmgr.ListBox1.Items.Cast(Of String)())
            Assert.Contains(child.ProcessName, taskmgr.ListView1.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text))

            taskmgr.ListBox1.SelectedItem = child.ProcessName
            ' Ending the process through the list box shows exactly one message box.
            Assert.Equal(1, AnswerModals(Sub() taskmgr.Button2.PerformClick()))
            Assert.True(child.WaitForExit(5000))
            Assert.True(twin.WaitForExit(5000))
        End Using
    End Sub

    <Fact>
    Public Sub TheListViewEndsTheSelectedProcessAndSaysWhetherItDid()
        Using work As New WorkFolder()
            Dim child As Process = StartOwnChild(work)
            Dim twin As Process = Process.Start(child.StartInfo.FileName, "60")
            Dim taskmgr = App.Taskmgr
            taskmgr.Show()
            taskmgr.Button1.PerformClick()
            taskmgr.ListView1.Items.Cast(Of ListViewItem)().First(Function(item) item.Text = child.ProcessName).Selected = True

            Dim texts As New List(Of String)
            ' The first click, with an item selected, must report success.
            AnswerModals(Sub() taskmgr.Button3.PerformClick(), texts)
            Assert.True(child.WaitForExit(5000))
            Assert.True(twin.WaitForExit(5000))

            taskmgr.ListView1.SelectedItems.Clear()
            ' With nothing selected, the second click must report failure; both texts are matched
            ' exactly as the program shows them.
            AnswerModals(Sub() taskmgr.Button3.PerformClick(), texts)
            Assert.Equal({"Succesfully Terminated The Selected Process", "The operation could not be completed"}, texts)
        End Using
    End Sub

    <Fact>
    Public Sub TheProcessExplorerBoxStartsProcexp()
        Using work As New WorkFolder()
            App.Taskmgr.Show()
            App.Taskmgr.CheckBox1.Checked = True
            ' Checking the box starts procexp.exe, which the recorder on PATH logs.
            Assert.True(work.Handed("procexp.exe"))
        End Using
    End Sub
End Class
