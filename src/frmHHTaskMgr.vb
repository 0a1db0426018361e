Public Partial Class frmHHTaskMgr

#Region " Routines "

    Private Sub RefreshList(Optional ByVal CurrentItemIndex As Integer = 0)
        Dim p As Process, FVI As FileVersionInfo, FI As System.IO.FileInfo
        Dim lvItem As ListViewItem, fIcon As Icon
        Dim hhfGetIcon As HHFile

        lsvProcesses.Items.Clear()
        imglistProcesses.Images.Clear()

        For Each p In Process.GetProcesses

            Try
                ' Any exception while reading a process, such as access denied on MainModule,
                ' skips that process entirely. The list and the process count then hold only
                ' processes whose main module could be read.
                lvItem = lsvProcesses.Items.Add(p.MainModule.ModuleName)

                ' Four placeholder subitems make indexes 1 to 4 exist (PID, company, description,
                ' memory) before they are assigned below. Without them SubItems(n) throws.
                lvItem.SubItems.Add(" ")
                lvItem.SubItems.Add(" ")
                lvItem.SubItems.Add(" ")
                lvItem.SubItems.Add(" ")

                lvItem.Text = p.MainModule.ModuleName
                lvItem.SubItems(1).Text = p.Id.ToString

                If p.Id = 4 Or p.Id = 0 Then
                    ' Tag always holds the PID. The context menu handlers, Alt+Enter and the
                    ' selection handler pass it to GetProcessById.
                    lvItem.Tag = p.Id
                    lvItem.ToolTipText = p.MainModule.ModuleName

                Else
                    lvItem.Tag = p.Id
                    ' ToolTipText doubles as the executable path. Version info, the icon and the
                    ' detail panel all read the file from it.
                    lvItem.ToolTipText = p.MainModule.FileName

                End If

                ' A path carrying the native "\??\" prefix has it removed so FileVersionInfo can
                ' open the file.
                If InStr(lvItem.ToolTipText, "\??\") Then

                    lvItem.ToolTipText = lvItem.ToolTipText.Replace("\??\", "")

                    FVI = FileVersionInfo.GetVersionInfo(lvItem.ToolTipText)
                    lvItem.SubItems(2).Text = FVI.CompanyName
                    lvItem.SubItems(3).Text = FVI.FileDescription

                End If

                If InStr(lvItem.Tag, "~") Then
                    FI = New System.IO.FileInfo(lvItem.ToolTipText)
                    lvItem.Tag = FI.FullName
                End If

                ' A separate Try means missing version info leaves the blank placeholders instead
                ' of dropping the whole row.
                Try
                    lvItem.SubItems(2).Text = p.MainModule.FileVersionInfo.CompanyName
                    lvItem.SubItems(3).Text = p.MainModule.FileVersionInfo.FileDescription
                Catch ex As Exception

                End Try

                lvItem.SubItems(4).Text = FormatToKb(p.WorkingSet64)

                ' If icon extraction fails, the row stays in the list without an icon.
                Try
                    hhfGetIcon = New HHFile
                    fIcon = hhfGetIcon.ExtractIcon(lvItem.ToolTipText, IconSize.Large)
                    imglistProcesses.Images.Add(p.Id, fIcon)
                    fIcon.Dispose()
                    ' The row finds its icon by PID key in imglistProcesses.
                    lvItem.ImageKey = p.Id
                Catch ex As Exception

                End Try

            Catch ex As Exception

            End Try

        Next
        toolstplblProcessCount.Text = "Processes: " & lsvProcesses.Items.Count.ToString

        ' Selection is restored by position, not by PID. The list is rebuilt in enumeration order,
        ' so the row at that index may now be a different process. A position past the end of a
        ' shorter list falls back to the first row.
        If CurrentItemIndex > 0 And CurrentItemIndex < lsvProcesses.Items.Count Then
            lsvProcesses.Items(CurrentItemIndex).Selected = True
            lsvProcesses.Items(CurrentItemIndex).EnsureVisible()
        Else
            'select first item
            lsvProcesses.Items(0).Selected = True
        End If


        lsvProcesses.Focus()
    End Sub

    ''' <summary>
    ''' GetProcessById throws if the process has exited. The Try in the selection handler catches
    ''' it.
    ''' </summary>
    Private Sub PopulateModulesListview(ByVal ProcessID As Long)
        lsvProcessModules.Items.Clear()
        Dim Process As Process
        Process = Process.GetProcessById(ProcessID)

        Dim lvProcessModulesItem As ListViewItem
        Dim pModule As ProcessModule
        Dim processModules As ProcessModuleCollection

        processModules = Process.Modules
        For y As Integer = 0 To processModules.Count - 1
            pModule = processModules(y)

            lvProcessModulesItem = lsvProcessModules.Items.Add(pModule.FileName)
            Try
                ' Only the description is guarded. If it fails, the row shows the file name alone.
                lvProcessModulesItem.SubItems.Add(pModule.FileVersionInfo.FileDescription)
            Catch ex As Exception

            End Try
        Next
    End Sub

#End Region

#Region " Context Menu's"

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        'system menu exit clicked
        Application.Exit()
    End Sub

    Private Sub mnuProcessOpenContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProcessOpenContainer.Click
        'right mouse context -> open containers folder

        Dim lv As ListViewItem
        Dim process As Process
        Dim hhOpenContainer As HHFile

        ' With no row selected, or a process that has exited, there is no file to open.
        Try
            lv = Me.lsvProcesses.SelectedItems.Item(0)
            hhOpenContainer = New HHFile
            process = process.GetProcessById(lv.Tag)
            hhOpenContainer.OpenContainingFolder(process.MainModule.FileName)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuProcessProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProcessProperty.Click
        'right mouse context

        Dim lv As ListViewItem
        Dim process As Process
        Dim hhOpenProperty As HHFile

        Try
            lv = Me.lsvProcesses.SelectedItems.Item(0)
            hhOpenProperty = New HHFile
            process = process.GetProcessById(lv.Tag)
            hhOpenProperty.ShowPropertyPage(process.MainModule.FileName, Me.Handle)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuToolsTaskMgr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTaskMgr.Click
        'tools -> task manager
        Dim hhOpenTaskManager As New HHFile
        hhOpenTaskManager.OpenTaskManager()
    End Sub

    Private Sub mnuToolsServices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsServices.Click
        'tools -> services console
        Dim hhOpenServicesConsole As New HHFile
        hhOpenServicesConsole.OpenServicesConsole()
    End Sub

    Private Sub mnuToolsManageMyComputer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsManageMyComputer.Click
        'tools -> management console
        Dim hhOpenManagementConsole As New HHFile
        hhOpenManagementConsole.OpenComputerManagement()
    End Sub

    Private Sub mnuViewRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewRefresh.Click
        ' menu-view-refresh clicked
        ' The index of the first selected row is passed on so the refresh can reselect that
        ' position.
        If lsvProcesses.SelectedItems.Count > 0 Then
            RefreshList(lsvProcesses.SelectedItems.Item(0).Index)
        Else
            RefreshList()
        End If
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        'menu-help-about
        Dim fAbout As New frmAbout
        fAbout.Show()
    End Sub

    Private Sub mnuProcessTerminate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProcessTerminate.Click
        'right-mouse context 
        Dim lvItem As ListViewItem
        Dim P As Process

        For Each lvItem In lsvProcesses.SelectedItems
            ' The modules list is cleared because it showed the process being killed.
            lsvProcessModules.Items.Clear()
            ' A process that can't be ended, or has already exited, keeps its row.
            Try
                P = System.Diagnostics.Process.GetProcessById(lvItem.Tag)
                P.Kill()
                P.Dispose()
                lsvProcesses.Items.Remove(lvItem)
            Catch ex As Exception

            End Try
        Next

        ' Selecting the first row raises the selection event, which refills the detail panels.
        lsvProcesses.Items(0).Selected = True

    End Sub

    ''' <summary>
    ''' One handler serves all three lookup items. Their Tag URLs are set on each selection change
    ''' in lsvProcesses_ItemSelectionChanged.
    ''' </summary>
    Private Sub mnuProcessLookupAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProcessLookupWindowsstartup.Click, mnuProcessLookupLiutilities.Click, mnuProcessLookupGoogle.Click
        Dim strWebURL As String
        strWebURL = sender.Tag

        If strWebURL <> Nothing And strWebURL.StartsWith("www") Then
            ' Only strings starting with "www" go to Process.Start, which hands them to the shell
            ' to open.
            Process.Start(strWebURL)
        Else
            MessageBox.Show("Item clicked: " & strWebURL)
        End If
    End Sub

#End Region

#Region " Form Processes "

    ''' <summary>
    ''' KeyPreview is True on the form, so these keys arrive here before the focused control gets
    ''' them.
    ''' </summary>
    Private Sub frmHHTaskMgr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Escape
                'esc
                Application.Exit()
            Case Keys.F5
                'Refresh button
                If lsvProcesses.SelectedItems.Count > 0 Then
                    RefreshList(lsvProcesses.SelectedItems.Item(0).Index)
                Else
                    RefreshList()
                End If

            Case Keys.Enter

                If e.Alt = True Then
                    'alt+enter

                    Dim lv As ListViewItem
                    Dim process As Process
                    Dim hhOpenProperty As HHFile

                    Try
                        lv = Me.lsvProcesses.SelectedItems.Item(0)
                        hhOpenProperty = New HHFile
                        process = process.GetProcessById(lv.Tag)
                        hhOpenProperty.ShowPropertyPage(process.MainModule.FileName, Me.Handle)
                    Catch ex As Exception

                    End Try
                    ' This stops the Enter key from also reaching the focused control.
                    e.SuppressKeyPress = True
                End If
        End Select

    End Sub

    Private Sub frmHHTaskMgr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'load
        RefreshList()
    End Sub

    ''' <summary>
    ''' The static locals keep the last column and order between clicks. Clicking the same column
    ''' toggles the order, and a new column starts ascending.
    ''' </summary>
    Private Sub lsvProcesses_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvProcesses.ColumnClick
        ' sort column when clicked

        ' The last sorted column and its sort order.
        Static sorting_column As Integer = -1
        Static sorting_order As SortOrder = SortOrder.Ascending

        ' Figure out the new sorting order.
        Dim sort_order As SortOrder


        If sorting_column = e.Column Then

            If sorting_order = SortOrder.Ascending Then
                sort_order = SortOrder.Descending
            Else
                sort_order = SortOrder.Ascending
            End If

        Else
            ' New column. Sort ascending.
            sort_order = SortOrder.Ascending

        End If


        ' The column's Tag picks the comparer. A column with any other Tag keeps the current
        ' sorter.
        Select Case Me.lsvProcesses.Columns.Item(e.Column).Tag
            Case "Numeric"
                Me.lsvProcesses.ListViewItemSorter = New ListViewNumericSort(e.Column, sort_order)
            Case "String"
                Me.lsvProcesses.ListViewItemSorter = New ListViewStringSort(e.Column, sort_order)
            Case "Date"
                Me.lsvProcesses.ListViewItemSorter = New ListViewDateSort(e.Column, sort_order)
            Case Else
        End Select

        ' Remember the new sort column and order.
        sorting_column = e.Column
        sorting_order = sort_order

        ' Let the ListView do the sort.
        Me.lsvProcesses.ListViewItemSorter = Nothing
    End Sub


#End Region

#Region " Events "


    ''' <summary>
    ''' The event fires for both selection and deselection, and e.Item is the row that changed.
    ''' </summary>
    Private Sub lsvProcesses_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lsvProcesses.ItemSelectionChanged
        'list view selection changing

        Try

            Dim hhFile As New HHFile
            Dim fInfo As System.IO.FileInfo

            Dim strWebURL As String
            strWebURL = "www.liutilities.com/products/wintaskspro/processlibrary/" & hhFile.StripExtension(e.Item.Text)

            Me.lnklblLIUtilities.Links.Clear()
            ' The link spans the whole label text. Its LinkData carries the URL that is read back
            ' in AllLinkLabels_LinkClicked.
            Me.lnklblLIUtilities.Links.Add(0, Me.lnklblLIUtilities.Text.Length, strWebURL)
            Me.mnuProcessLookupLiutilities.Tag = strWebURL

            Dim strWebWindowsStartupURL As String
            strWebWindowsStartupURL = "www.windowsstartup.com/wso/search.php?filename=" & e.Item.Text

            Me.lnklblWindowsStartup.Links.Clear()
            Me.lnklblWindowsStartup.Links.Add(0, Me.lnklblWindowsStartup.Text.Length, strWebWindowsStartupURL)
            Me.mnuProcessLookupWindowsstartup.Tag = strWebWindowsStartupURL

            Dim strGoogleURL As String
            strGoogleURL = "www.google.com/search?q=" & e.Item.Text

            Me.lnklblGoogle.Links.Clear()
            Me.lnklblGoogle.Links.Add(0, Me.lnklblGoogle.Text.Length, strGoogleURL)
            Me.mnuProcessLookupGoogle.Tag = strGoogleURL

            Me.txtProcessDescription.Text = "Please wait while retriving data from the web..."
            ' Navigate returns at once. The wait text stays until DocumentCompleted
            ' replaces it, and the browser control is hidden and only fetches the page.
            Me.WebBrowser.Navigate(strWebURL)

            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(e.Item.ToolTipText)

            fInfo = New System.IO.FileInfo(e.Item.ToolTipText)
            Me.txtFileName.Text = fInfo.FullName

            Me.txtCompanyName.Text = FVI.CompanyName
            Me.txtProductName.Text = FVI.ProductName
            Me.txtFileDescription.Text = FVI.FileDescription
            Me.txtFileVersion.Text = FVI.FileVersion
            Me.txtFileSize.Text = FormatToKbMb(fInfo.Length)

            PopulateModulesListview(e.Item.Tag)

        Catch ex As Exception
            'file throws error
            Me.txtFileName.Text = ""
            Me.txtCompanyName.Text = ""
            Me.txtProductName.Text = ""
            Me.txtFileVersion.Text = ""
            Me.txtFileSize.Text = ""
            Me.txtFileDescription.Text = ""
            Me.txtProcessDescription.Text = ""

        End Try


    End Sub

    Private Sub WebBrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser.DocumentCompleted
        ' webbrowser finishes
        Me.txtProcessDescription.Text = ExtractProcessDescFromWeb(Me.WebBrowser.DocumentText)

    End Sub


    Private Sub AllLinkLabels_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblLIUtilities.LinkClicked, lnklblWindowsStartup.LinkClicked, lnklblGoogle.LinkClicked
        ' make link visited color

        sender.Links(sender.Links.IndexOf(e.Link)).Visited = True

        Dim strWebURL As String
        strWebURL = e.Link.LinkData

        If strWebURL <> Nothing And strWebURL.StartsWith("www") Then
            Process.Start(strWebURL)
        Else
            MessageBox.Show("Item clicked: " & strWebURL)
        End If

    End Sub


#End Region


End Class
