' The program keeps its files in the working folder, so every test runs in a new empty one,
' one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class InTempFolder
    Implements IDisposable

    Private ReadOnly OldFolder As String = Environment.CurrentDirectory
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Protected Sub New()
        IO.Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = OldFolder
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
