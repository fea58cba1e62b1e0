''' <summary>
''' Walks a folder tree from a button click. ProcessTree lists a folder's files and subfolders,
''' clears the Hidden attribute on each file that is read-only, then recurses into each subfolder.
''' Failures are written to the console, and the walk goes on.
''' </summary>
Friend Class trial

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ProcessTree("g:\")

    End Sub
End Class


Module Module1

    Public Sub ProcessTree(ByVal Dir As String)
        Dim di As New IO.DirectoryInfo(Dir)
        ' Listing runs outside any Try, so an unreadable folder throws to the caller; for
        ' subfolders, the parent's Catch reports it.
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.*")
        Dim fi As IO.FileInfo
        Dim aryDi As IO.DirectoryInfo() = di.GetDirectories("*.*")
        Dim oDir As IO.DirectoryInfo

        For Each fi In aryFi
            Try
                ' Check to see if it is read-only and if so change it.
                If (fi.Attributes And _
                IO.FileAttributes.ReadOnly) <> 0 Then
                    fi.Attributes = fi.Attributes And _
                    Not IO.FileAttributes.Hidden
                End If
            Catch ex As Exception
                Console.WriteLine("Error changing attribute for {0}", fi.FullName)
                Console.WriteLine("Error: {0}", ex.Message)
            End Try
        Next fi

        For Each oDir In aryDi
            Try
                ProcessTree(oDir.FullName)
            Catch ex As Exception
                Console.WriteLine("Error accessing {0}", oDir.FullName)
                Console.WriteLine("Error: {0}", ex.Message)
            End Try
        Next oDir
    End Sub

End Module
