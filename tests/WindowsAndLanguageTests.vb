''' <summary>
''' Tests the language and colour lists, the drive explorer that CheckBox1 toggles, and the help and
''' About windows. Relabelled collects every text that language() sets, so one index change can be
''' checked across main_page, Taskmgr and help. It reads the default instances of these forms, so
''' they need not have been shown.
''' </summary>
Public Class WindowsAndLanguageTests

    ''' <summary>Every text that main_page.language() sets, on the main window, Taskmgr and help.</summary>
    Private Function Relabelled() As String()
        Dim main = App.main_page
        Return {main.Label1.Text, main.TextBox1.Text, main.Button2.Text, main.ToolStripMenuItem6.Text, main.ToolStripMenuItem9.Text,
                main.ToolStripMenuItem8.Text, main.Label3.Text, main.CheckBox1.Text, main.ToolStripMenuItem3.Text, main.ToolStripMenuItem4.Text,
                App.Taskmgr.Label1.Text, App.Taskmgr.Label2.Text, App.Taskmgr.Button1.Text, App.Taskmgr.Button2.Text, App.Taskmgr.Button3.Text,
                App.help.RichTextBox1.Text, App.help.RichTextBox4.Text}
    End Function

    <Fact>
    Public Sub EachLanguageRelabelsMainWindowTaskmgrAndHelp()
        Using work As New WorkFolder()
            App.main_page.Show()
            ' The English texts as first shown, kept so that index 0 can be checked to restore
            ' them exactly.
            Dim english As String() = Relabelled()
            ' Index 1 gets spot checks on one text on each of the three forms.
            App.main_page.language_box.SelectedIndex = 1
            Assert.Equal("Elimină virusul de sistem", App.main_page.Button2.Text)
            Assert.Equal("Oprește procesul selectat", App.Taskmgr.Button3.Text)
            Assert.StartsWith("Elimină virusul de sistem:", App.help.RichTextBox1.Text)
            For index As Integer = 2 To 3
                App.main_page.language_box.SelectedIndex = index
                Dim texts As String() = Relabelled()
                ' Indexes 2 and 3 are checked only for non-empty texts and a Button2 label that
                ' differs from the English one (element 2).
                Assert.All(texts, Sub(text) Assert.False(String.IsNullOrEmpty(text)))
                Assert.NotEqual(english(2), texts(2))
            Next
            App.main_page.language_box.SelectedIndex = 0
            Assert.Equal(english, Relabelled())
        End Using
    End Sub

    <Fact>
    Public Sub EachColourSetsTheBackground()
        Using work As New WorkFolder()
            Dim colorbox = App.main_page.colorbox
            ' There are ten colours; each item's text with its spaces removed must equal the name
            ' of the resulting BackColor.
            Assert.Equal(10, colorbox.Items.Count)
            For index As Integer = 0 To 9
                colorbox.SelectedIndex = index
                Assert.Equal(CStr(colorbox.Items(index)).Replace(" ", ""), App.main_page.BackColor.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExplorerShowsTheDriveRootAndClosesWhenUnchecked()
        Using work As New WorkFolder("e:")
            Directory.CreateDirectory(Path.Combine(work.Root, "e:", "sub"))
            File.WriteAllText(Path.Combine(work.Root, "e:", "autorun.inf"), "")
            File.WriteAllText(Path.Combine(work.Root, "e:", ".hidden"), "")
            App.main_page.Show()
            App.main_page.CheckBox1.Checked = True
            Dim explorer = App.Explorer1
            Assert.True(explorer.Visible)
            ' The explorer lists bare names at the root of e:, the only drive here, including the
            ' dot file.
            Assert.Equal({".hidden", "autorun.inf", "sub"}, explorer.ListBox1.Items.Cast(Of String)())

            App.main_page.CheckBox1.Checked = False
            ' Unchecking disposes the explorer, so checking again builds a new default instance
            ' through App.Explorer1.
            Assert.True(explorer.IsDisposed)
            App.main_page.CheckBox1.Checked = True
            Assert.True(App.Explorer1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAndAboutOpenWithTheirTexts()
        Using work As New WorkFolder()
            App.main_page.Show()
            App.main_page.ToolStripMenuItem9.PerformClick()
            Assert.True(App.help.Visible)
            Assert.StartsWith("Remove System Virus:", App.help.RichTextBox1.Text)
            App.main_page.ToolStripMenuItem8.PerformClick()
            Assert.True(App.About.Visible)
            ' Title and version appear on two lines, as About_Load builds them.
            Assert.Equal("Autorun Shortcut USB Virus Remover" & vbCrLf & "Version 1.0.0.0", App.About.Label1.Text)
        End Using
    End Sub
End Class
