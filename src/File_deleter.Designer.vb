<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class File_deleter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(File_deleter))
        Me.Button_no_icon = New System.Windows.Forms.Button
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button_with_icon = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Fileslistbox = New System.Windows.Forms.ListBox
        Me.deleter = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'Button_no_icon
        '
        Me.Button_no_icon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_no_icon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_no_icon.ImageIndex = 5
        Me.Button_no_icon.ImageList = Me.ImageList2
        Me.Button_no_icon.Location = New System.Drawing.Point(478, 308)
        Me.Button_no_icon.Name = "Button_no_icon"
        Me.Button_no_icon.Size = New System.Drawing.Size(177, 54)
        Me.Button_no_icon.TabIndex = 0
        Me.Button_no_icon.Text = "Open Folder"
        Me.Button_no_icon.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "a.png")
        Me.ImageList2.Images.SetKeyName(1, "about.ico")
        Me.ImageList2.Images.SetKeyName(2, "Blog.ico")
        Me.ImageList2.Images.SetKeyName(3, "check.ico")
        Me.ImageList2.Images.SetKeyName(4, "cmd.ico")
        Me.ImageList2.Images.SetKeyName(5, "comp.ico")
        Me.ImageList2.Images.SetKeyName(6, "del.ico")
        Me.ImageList2.Images.SetKeyName(7, "delete.ico")
        Me.ImageList2.Images.SetKeyName(8, "dir.ico")
        Me.ImageList2.Images.SetKeyName(9, "done.ico")
        Me.ImageList2.Images.SetKeyName(10, "drive.ico")
        Me.ImageList2.Images.SetKeyName(11, "exclamation.ico")
        Me.ImageList2.Images.SetKeyName(12, "exclamation2.ico")
        Me.ImageList2.Images.SetKeyName(13, "help.ico")
        Me.ImageList2.Images.SetKeyName(14, "info.ico")
        Me.ImageList2.Images.SetKeyName(15, "small_auto.ico")
        Me.ImageList2.Images.SetKeyName(16, "SOFTPEDIA.ico")
        '
        'Button_with_icon
        '
        Me.Button_with_icon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_with_icon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_with_icon.ImageIndex = 5
        Me.Button_with_icon.ImageList = Me.ImageList2
        Me.Button_with_icon.Location = New System.Drawing.Point(65, 308)
        Me.Button_with_icon.Name = "Button_with_icon"
        Me.Button_with_icon.Size = New System.Drawing.Size(178, 54)
        Me.Button_with_icon.TabIndex = 2
        Me.Button_with_icon.Text = "Browse with Icon"
        Me.Button_with_icon.UseVisualStyleBackColor = True
        '
        'Fileslistbox
        '
        Me.Fileslistbox.FormattingEnabled = True
        Me.Fileslistbox.Items.AddRange(New Object() {"1.Use Open Folder to select directory & click ok ", "2.to list files here to be deleted", "3.Once You clicked delete file,", "4.it will be permanently deleted,so make sure you are deleting right file"})
        Me.Fileslistbox.Location = New System.Drawing.Point(422, 12)
        Me.Fileslistbox.Name = "Fileslistbox"
        Me.Fileslistbox.ScrollAlwaysVisible = True
        Me.Fileslistbox.Size = New System.Drawing.Size(328, 290)
        Me.Fileslistbox.Sorted = True
        Me.Fileslistbox.TabIndex = 4
        '
        'deleter
        '
        Me.deleter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deleter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.deleter.ImageKey = "del.ico"
        Me.deleter.ImageList = Me.ImageList2
        Me.deleter.Location = New System.Drawing.Point(264, 366)
        Me.deleter.Name = "deleter"
        Me.deleter.Size = New System.Drawing.Size(191, 54)
        Me.deleter.TabIndex = 5
        Me.deleter.Text = "Delete Selected File"
        Me.deleter.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(404, 289)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 6
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'File_deleter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(771, 432)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.deleter)
        Me.Controls.Add(Me.Fileslistbox)
        Me.Controls.Add(Me.Button_with_icon)
        Me.Controls.Add(Me.Button_no_icon)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "File_deleter"
        Me.Opacity = 0.95
        Me.Text = "AUVR File Deleter"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_no_icon As System.Windows.Forms.Button
    Friend WithEvents Button_with_icon As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Fileslistbox As System.Windows.Forms.ListBox
    Friend WithEvents deleter As System.Windows.Forms.Button
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ListView1 As System.Windows.Forms.ListView

End Class
