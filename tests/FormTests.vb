<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmHHTaskMgr as the program shows it, through its menu items, list events and keys.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly sleeper As Process = Process.Start("sleep", "60")
    Private ReadOnly stubLog As String = IO.Path.GetTempFileName
    Private ReadOnly form As New hhtaskmgr.frmHHTaskMgr

    Public Sub New()
        Environment.SetEnvironmentVariable("HHTASKMGR_STUB_LOG", stubLog)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not sleeper.HasExited Then sleeper.Kill()
        form.Dispose()
        IO.File.Delete(stubLog)
    End Sub

    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        target.GetType.GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Private Function RowOf(ByVal pid As Integer) As ListViewItem
        For Each row As ListViewItem In form.lsvProcesses.Items
            If row.Tag = pid Then Return row
        Next
        Return Nothing
    End Function

    Private Sub SelectOnly(ByVal pid As Integer)
        form.lsvProcesses.SelectedItems.Clear()
        RowOf(pid).Selected = True
    End Sub

    Private Sub AssertStubGot(ByVal line As String)
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until IO.File.ReadAllText(stubLog).Contains(line) OrElse Now > deadline
            Threading.Thread.Sleep(50)
        Loop
        Assert.Contains(line, IO.File.ReadAllText(stubLog))
    End Sub

    <Fact>
    Public Sub StartListsProcessesWithIconAndMemory()
        Dim row As ListViewItem = RowOf(sleeper.Id)
        Assert.Equal("sleep", row.Text)
        Assert.Equal(sleeper.Id.ToString, row.SubItems(1).Text)
        sleeper.Refresh()
        Assert.Equal(hhtaskmgr.FormatToKb(CInt(sleeper.WorkingSet64)), row.SubItems(4).Text)
        Assert.True(form.imglistProcesses.Images.ContainsKey(row.ImageKey))
        Assert.Equal("Processes: " & form.lsvProcesses.Items.Count, form.toolstplblProcessCount.Text)
        Assert.True(form.lsvProcesses.Items(0).Selected)
    End Sub

End Class
