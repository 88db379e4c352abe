' Hosts controls on a shown Form, as a program does, with a temporary folder as the current directory.
Public MustInherit Class HostedTest
    Implements IDisposable
    Private ReadOnly Window As New Form()
    Private ReadOnly StartDirectory As String = Environment.CurrentDirectory
    ''' <summary>
    ''' A fresh random folder per test keeps files the controls write, such as .NM and .MS, from
    ''' carrying over between tests.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Window.Show()
    End Sub

    Protected Function Host(Of T As Control)(control As T) As T
        Window.Controls.Add(control)
        Return control
    End Function

    Protected Shared Function Child(Of T As Control)(parent As Control, name As String) As T
        ' Find also searches nested children, and index 0 throws if no control has that name.
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    Protected Shared Sub Click(parent As Control, name As String)
        Child(Of Button)(parent, name).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
        ' The current directory is restored before the folder and all it holds are deleted.
        Environment.CurrentDirectory = StartDirectory
        Directory.Delete(Folder, True)
    End Sub
End Class
