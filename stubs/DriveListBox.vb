' Stand-in for DriveListBox of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility),
' which can't be had here. A drop-down list with one entry "x:" for each drive letter whose root
' exists; the first one is selected. Under Mono with MONO_IOMAP=all, a folder named "e:" in the
' working folder stands for drive E:.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class DriveListBox
        Inherits System.Windows.Forms.ComboBox

        Public Sub New()
            DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            For Each letter As Char In "abcdefghijklmnopqrstuvwxyz"
                If System.IO.Directory.Exists(letter & ":") Then Items.Add(letter & ":")
            Next
            If Items.Count > 0 Then SelectedIndex = 0
        End Sub

        Public ReadOnly Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
        End Property
    End Class
End Namespace
