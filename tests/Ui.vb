Imports System.IO
Imports System.Reflection

' One test at a time: they share the working copy in HOME and the one serial port.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a person would: shows it, clicks its controls by name and reads what its
''' message boxes say. The working copy is Form1's own, in the HOME that tests/run points at a
''' folder of its own.
''' </summary>
Module Ui
    Public ReadOnly WorkingCopy As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".ke-cfg.ini")
    Public ReadOnly BackupCopy As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".ke-cfg_backup.ini")

    ''' <summary>
    ''' Shows a new Form1 over the given working copy, or over none where it is Nothing.
    ''' </summary>
    Public Function Open(Optional workingCopyText As String = Nothing) As Form1
        File.Delete(WorkingCopy)
        File.Delete(BackupCopy)
        If workingCopyText IsNot Nothing Then
            File.WriteAllText(WorkingCopy, workingCopyText)
        End If
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Public Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Clicks the button and returns the text of each message box it shows, closing each one.
    ''' </summary>
    Public Function Click(form As Form, buttonName As String) As List(Of String)
        Dim said As New List(Of String)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        said.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.Close()
                    Next
                End Sub
            closer.Start()
            Find(Of Button)(form, buttonName).PerformClick()
        End Using
        Return said
    End Function

    ''' <summary>
    ''' A working copy as ReceiveSerialData writes it: a blank line first, lines ending in \r\r\n.
    ''' It opens with section_1 and the mirror flags, which every unit's config holds. Later lines
    ''' may set them again.
    ''' </summary>
    Public Function Ini(ParamArray lines As String()) As String
        Dim all = {"", "[section_1]", "mirror_front_camera = 0", "mirror_rear_camera = 0"}.Concat(lines)
        Return String.Join(vbCr + vbCrLf, all) + vbCr + vbCrLf
    End Function

    Public Function SavedLines() As String()
        Return File.ReadAllLines(WorkingCopy)
    End Function
End Module
