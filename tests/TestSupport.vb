<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh working folder for one test: its drive folders (a folder "e:" is drive E:'s root under
''' MONO_IOMAP=all), and recorders named cmd, Explorer.exe and procexp.exe first on PATH, which log
''' the command lines that the program hands them.
''' </summary>
Public Class WorkFolder
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "auvr-" & Guid.NewGuid().ToString("N"))
    ReadOnly oldDirectory As String = Environment.CurrentDirectory
    ReadOnly oldPath As String = Environment.GetEnvironmentVariable("PATH")

    Public Sub New(ByVal ParamArray drives As String())
        Dim bin As String = Path.Combine(Root, "bin")
        Directory.CreateDirectory(bin)
        For Each name As String In {"cmd", "Explorer.exe", "procexp.exe"}
            File.WriteAllText(Path.Combine(bin, name), "#!/bin/sh" & vbLf & "echo ""$(basename $0) $*"" >> """ & Path.Combine(Root, "handed.log") & """" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(bin, name) & """").WaitForExit()
        Next
        Environment.SetEnvironmentVariable("PATH", bin & Path.PathSeparator & oldPath)
        Environment.CurrentDirectory = Root
        For Each drive As String In drives
            Directory.CreateDirectory(Path.Combine(Root, drive))
        Next
    End Sub

    ''' <summary>Waits up to five seconds for a recorder to log a line holding text.</summary>
    Public Function Handed(ByVal text As String) As Boolean
        Dim log As String = Path.Combine(Root, "handed.log")
        For tries As Integer = 1 To 50
            If File.Exists(log) AndAlso File.ReadAllText(log).Contains(text) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Reflection.PropertyInfo In App.GetType().GetProperties()
            form.SetValue(App, Nothing)
        Next
        Environment.CurrentDirectory = oldDirectory
        Environment.SetEnvironmentVariable("PATH", oldPath)
        Directory.Delete(Root, True)
    End Sub
End Class

Friend Module TestSupport
    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Public ReadOnly Property App() As AutorunShortcutUSB_Virus_Remover.My.MyProject.MyForms
        Get
            Return AutorunShortcutUSB_Virus_Remover.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs action, answering OK to every modal box it opens; returns how many it answered. Given
    ''' texts, it adds each message box's text (Mono keeps it in the box's msgbox_text field).
    ''' </summary>
    Public Function AnswerModals(ByVal action As Action, Optional ByVal texts As List(Of String) = Nothing) As Integer
        Dim answered As Integer = 0
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal Then
                                           If texts IsNot Nothing Then texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                           f.DialogResult = DialogResult.OK
                                           answered += 1
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return answered
    End Function
End Module
