<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmHHTaskMgr as the program shows it, through its menu items, list events and keys.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' This is started before the form is built, so the first listing always has a known row to
    ''' find.
    ''' </summary>
    Private ReadOnly sleeper As Process = Process.Start("sleep", "60")
    Private ReadOnly stubLog As String = IO.Path.GetTempFileName
    Private ReadOnly form As New hhtaskmgr.frmHHTaskMgr

    Public Sub New()
        ' AssertStubGot waits for lines in this file, so the variable must name it before any menu
        ' item or key is used.
        Environment.SetEnvironmentVariable("HHTASKMGR_STUB_LOG", stubLog)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill throws on an exited process, and several tests end sleeper themselves.
        If Not sleeper.HasExited Then sleeper.Kill()
        form.Dispose()
        IO.File.Delete(stubLog)
    End Sub

    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        ' Calls the protected OnXxx method by reflection, so the same handlers run as for a real
        ' user event.
        target.GetType.GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Private Function RowOf(ByVal pid As Integer) As ListViewItem
        For Each row As ListViewItem In form.lsvProcesses.Items
            ' Rows hold their pid in Tag; Nothing is returned when there is no row, and tests use
            ' that to check that a process has left the list.
            If row.Tag = pid Then Return row
        Next
        Return Nothing
    End Function

    Private Sub SelectOnly(ByVal pid As Integer)
        ' The selection is cleared first so that only one row is selected, and selecting that row
        ' makes the form fill its details.
        form.lsvProcesses.SelectedItems.Clear()
        RowOf(pid).Selected = True
    End Sub

    Private Sub AssertStubGot(ByVal line As String)
        ' Polls every 50 ms for up to 10 s because the line may be written after the click
        ' returns; the final Assert reports the log if time runs out.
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
        ' Refresh drops the cached process values so that WorkingSet64 is read afresh.
        sleeper.Refresh()
        Assert.Equal(hhtaskmgr.FormatToKb(sleeper.WorkingSet64), row.SubItems(4).Text)
        Assert.True(form.imglistProcesses.Images.ContainsKey(row.ImageKey))
        Assert.Equal("Processes: " & form.lsvProcesses.Items.Count, form.toolstplblProcessCount.Text)
        Assert.True(form.lsvProcesses.Items(0).Selected)
    End Sub

    <Fact>
    Public Sub RefreshReselectsSamePosition()
        form.lsvProcesses.SelectedItems.Clear()
        form.lsvProcesses.Items(3).Selected = True
        Dim later As Process = Process.Start("sleep", "60")
        Try
            ' F5 rebuilds the list; row index 3 must still be selected even though the new process
            ' adds a row.
            Raise(form, "OnKeyDown", New KeyEventArgs(Keys.F5))
            Assert.NotNull(RowOf(later.Id))
            Assert.True(form.lsvProcesses.Items(3).Selected)
        Finally
            ' Killed in Finally so the extra process does not outlive a failed assert.
            later.Kill()
        End Try

        ' With the last row selected and two processes gone, the rebuilt list is shorter.
        form.lsvProcesses.SelectedItems.Clear()
        form.lsvProcesses.Items(form.lsvProcesses.Items.Count - 1).Selected = True
        sleeper.Kill()
        ' Both waits make sure the processes are gone before the list is rebuilt.
        sleeper.WaitForExit()
        later.WaitForExit()
        Raise(form, "OnKeyDown", New KeyEventArgs(Keys.F5))
        ' When the old index is past the end of the rebuilt list, the first row is selected
        ' instead.
        Assert.True(form.lsvProcesses.Items(0).Selected)
    End Sub

    <Fact>
    Public Sub TerminateKillsSelectedProcess()
        SelectOnly(sleeper.Id)
        form.mnuProcessTerminate.PerformClick()
        ' WaitForExit(5000) returns False if the process is still running after 5 s.
        Assert.True(sleeper.WaitForExit(5000))
        Assert.Null(RowOf(sleeper.Id))

        ' A process that exited on its own is no longer there to end.
        Dim gone As Process = Process.Start("sleep", "60")
        ' Refreshes so that the new process gets a row, which is then killed while it is still
        ' selected.
        Raise(form, "OnKeyDown", New KeyEventArgs(Keys.F5))
        SelectOnly(gone.Id)
        gone.Kill()
        gone.WaitForExit()
        ' Passes only if the click returns without an exception for a pid that has no process.
        form.mnuProcessTerminate.PerformClick()
    End Sub

    <Fact>
    Public Sub SelectingRowFillsDetailsModulesAndLookups()
        SelectOnly(sleeper.Id)
        Assert.Equal(sleeper.MainModule.FileName, form.txtFileName.Text)
        Assert.Matches("^[\d,]+ KB$", form.txtFileSize.Text)
        Assert.NotEmpty(form.lsvProcessModules.Items)
        ' Each lookup address uses the process name without its extension.
        Assert.Equal("www.liutilities.com/products/wintaskspro/processlibrary/sleep", form.lnklblLIUtilities.Links(0).LinkData)
        Assert.Equal("www.windowsstartup.com/wso/search.php?filename=sleep", form.mnuProcessLookupWindowsstartup.Tag)
        Assert.Equal("www.google.com/search?q=sleep", form.lnklblGoogle.Links(0).LinkData)

        ' The test host runs in Mono, whose executable is over a megabyte.
        SelectOnly(Process.GetCurrentProcess.Id)
        Assert.Matches("^[\d,]+\.\d\d MB$", form.txtFileSize.Text)
        Assert.Equal("testhost.net48.exe", RowOf(Process.GetCurrentProcess.Id).Text)
        ' The row shows the name with ".exe", but the lookup address drops it.
        Assert.Equal("www.liutilities.com/products/wintaskspro/processlibrary/testhost.net48", form.mnuProcessLookupLiutilities.Tag)
    End Sub

    <Fact>
    Public Sub ColumnClickSortsByNumberThenReversesThenByName()
        Raise(form.lsvProcesses, "OnColumnClick", New ColumnClickEventArgs(1))
        Dim pids = form.lsvProcesses.Items.Cast(Of ListViewItem).Select(Function(r) CInt(r.SubItems(1).Text)).ToList
        Assert.Equal(pids.OrderBy(Function(n) n), pids)
        ' PIDs of 10 or more make numeric order differ from text order: as text, "10" would sort
        ' before "9".
        Assert.True(pids.Last >= 10)

        ' A second click on the same column reverses the order.
        Raise(form.lsvProcesses, "OnColumnClick", New ColumnClickEventArgs(1))
        pids = form.lsvProcesses.Items.Cast(Of ListViewItem).Select(Function(r) CInt(r.SubItems(1).Text)).ToList
        Assert.Equal(pids.OrderByDescending(Function(n) n), pids)

        ' Switching to the name column sorts ascending again, compared in current-culture order.
        Raise(form.lsvProcesses, "OnColumnClick", New ColumnClickEventArgs(0))
        Dim names = form.lsvProcesses.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).ToList
        Assert.Equal(names.OrderBy(Function(n) n, StringComparer.CurrentCulture), names)
    End Sub

    <Fact>
    Public Sub OpenContainingFolderAndPropertiesReachTheShell()
        SelectOnly(sleeper.Id)
        ' Read while the process is alive, since MainModule is not reachable after it exits.
        Dim file As String = sleeper.MainModule.FileName
        form.mnuProcessOpenContainer.PerformClick()
        AssertStubGot("explorer.exe /select," & file)

        form.mnuProcessProperty.PerformClick()
        AssertStubGot("shell32 ShellExecuteEx properties " & file)
        ' Clears the log so that the next check sees only the call made by Alt+Enter.
        IO.File.WriteAllText(stubLog, "")
        Raise(form, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.Enter))
        AssertStubGot("shell32 ShellExecuteEx properties " & file)

        ' Once the process has exited, there is no file to hand on.
        sleeper.Kill()
        sleeper.WaitForExit()
        ' These calls pass only if none of them throws once the process has gone.
        form.mnuProcessOpenContainer.PerformClick()
        form.mnuProcessProperty.PerformClick()
        Raise(form, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.Enter))
    End Sub

    <Fact>
    Public Sub ToolsMenuStartsConsoles()
        ' The log accumulates, so all three consoles can be started before checking.
        form.mnuToolsTaskMgr.PerformClick()
        form.mnuToolsServices.PerformClick()
        form.mnuToolsManageMyComputer.PerformClick()
        AssertStubGot("taskmgr.exe")
        AssertStubGot("services.msc")
        AssertStubGot("compmgmt.msc")
    End Sub

    <Fact>
    Public Sub AboutShowsProgramAndClosesOnEscape()
        Dim seen As hhtaskmgr.frmAbout = Nothing
        ' About opens modally and blocks PerformClick, so the timer fires inside the dialog's
        ' loop, runs once, finds the dialog and sends Escape so that the dialog returns.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   seen = Application.OpenForms.OfType(Of hhtaskmgr.frmAbout).First
                                   Raise(seen, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                               End Sub
        timer.Start()
        form.mnuHelpAbout.PerformClick()
        Dim app = GetType(hhtaskmgr.frmAbout).Assembly.GetName
        Assert.Equal(app.Name, seen.lblAppTitle.Text)
        Assert.Equal(app.Version.ToString, seen.lblVersion.Text)
        Assert.EndsWith("\hhtaskmgr.exe", seen.lblExefile.Text)
        Assert.False(seen.Visible)
    End Sub

    <Fact>
    Public Sub FileExitAndEscapeCloseTheWindow()
        form.mnuFileExit.PerformClick()
        ' Exit disposes the form, and the later Dispose call on it does nothing more.
        Assert.True(form.IsDisposed)

        Dim other As New hhtaskmgr.frmHHTaskMgr
        other.Show()
        Raise(other, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.True(other.IsDisposed)
        ' Takes the quit message that Exit posts, so that a later dialog's loop does not end on it.
        For i As Integer = 1 To 10
            Threading.Thread.Sleep(20)
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub OnlineDescriptionIsTakenFromThePage()
        ' The pattern skips "</b></td>" after "Description:", captures up to the next "</td>",
        ' strips the tags and decodes "&amp;" to "&".
        Assert.Equal("Runs the shell & more.", hhtaskmgr.ExtractProcessDescFromWeb(
            "<html><body><table><tr><td><b>Description:</b></td><td>Runs the <i>shell</i> &amp; more.</td></tr></table></body></html>"))
        Assert.Contains("No description", hhtaskmgr.ExtractProcessDescFromWeb("<html><body>Page not found</body></html>"))
    End Sub

    <Fact>
    Public Sub SizesFormatInKilobytesBelowOneMegabyte()
        ' 11904 × 1024 bytes divided by 1024 gives 11904, formatted as "11,904 KB".
        Assert.Equal("11,904 KB", hhtaskmgr.FormatToKb(11904 * 1024))
        ' 1048575 is one byte below 1048576, so KB is used: 1048575 / 1024 = 1023.999, which
        ' rounds to "1,024".
        Assert.Equal("1,024 KB", hhtaskmgr.FormatToKbMb(1048575))
        ' 4844421 / 1048576 ≈ 4.61999, which rounds to "4.62 MB".
        Assert.Equal("4.62 MB", hhtaskmgr.FormatToKbMb(4844421))
    End Sub

End Class
