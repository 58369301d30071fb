<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test works on its own copy of the stand-in's sample repository.
Public MustInherit Class OnSample
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName already creates the file, which is why the copy must overwrite.
    ''' </summary>
    Protected ReadOnly repository As String = IO.Path.GetTempFileName()

    Public Sub New()
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "adapters.txt"), repository, True)
        ' The variable is process-wide, so tests run one at a time.
        Environment.SetEnvironmentVariable("WMI_REPOSITORY", repository)
    End Sub

    Protected Function Line(ByVal index As Integer) As String
        Return IO.File.ReadAllLines(repository)(index - 1)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(repository)
    End Sub
End Class
