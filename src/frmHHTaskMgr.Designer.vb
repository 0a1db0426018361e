<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHHTaskMgr
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHHTaskMgr))
        Me.imglistProcesses = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolsTaskMgr = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolsServices = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolsManageMyComputer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.imglistColumnSorter = New System.Windows.Forms.ImageList(Me.components)
        Me.tabDetails = New System.Windows.Forms.TabControl
        Me.tabpgFileDetails = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lnklblGoogle = New System.Windows.Forms.LinkLabel
        Me.lnklblWindowsStartup = New System.Windows.Forms.LinkLabel
        Me.lnklblLIUtilities = New System.Windows.Forms.LinkLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtProcessDescription = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtFileDescription = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFileSize = New System.Windows.Forms.TextBox
        Me.txtFileVersion = New System.Windows.Forms.TextBox
        Me.txtProductName = New System.Windows.Forms.TextBox
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.tabpgProcessModules = New System.Windows.Forms.TabPage
        Me.lsvProcessModules = New System.Windows.Forms.ListView
        Me.clmOpenModules = New System.Windows.Forms.ColumnHeader
        Me.clmDescription = New System.Windows.Forms.ColumnHeader
        Me.lsvProcesses = New System.Windows.Forms.ListView
        Me.clmProcessName = New System.Windows.Forms.ColumnHeader
        Me.clmPID = New System.Windows.Forms.ColumnHeader
        Me.clmCompanyName = New System.Windows.Forms.ColumnHeader
        Me.clmFileDescription = New System.Windows.Forms.ColumnHeader
        Me.clmMemoryUsage = New System.Windows.Forms.ColumnHeader
        Me.ContextMnuProcess = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuProcessOpenContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuProcessLookup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProcessLookupLiutilities = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProcessLookupWindowsstartup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProcessLookupGoogle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuProcessProperty = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuProcessTerminate = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.toolstplblProcessCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.WebBrowser = New System.Windows.Forms.WebBrowser
        Me.mnuMain.SuspendLayout()
        Me.tabDetails.SuspendLayout()
        Me.tabpgFileDetails.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabpgProcessModules.SuspendLayout()
        Me.ContextMnuProcess.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'imglistProcesses
        '
        Me.imglistProcesses.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglistProcesses.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglistProcesses.TransparentColor = System.Drawing.Color.Transparent
        '
        'mnuMain
        '
        Me.mnuMain.BackColor = System.Drawing.SystemColors.Control
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuTools, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(917, 24)
        Me.mnuMain.TabIndex = 0
        Me.mnuMain.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(103, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewRefresh})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "View"
        '
        'mnuViewRefresh
        '
        Me.mnuViewRefresh.Name = "mnuViewRefresh"
        Me.mnuViewRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuViewRefresh.Size = New System.Drawing.Size(142, 22)
        Me.mnuViewRefresh.Text = "Refresh"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsTaskMgr, Me.mnuToolsServices, Me.mnuToolsManageMyComputer})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(44, 20)
        Me.mnuTools.Text = "Tools"
        '
        'mnuToolsTaskMgr
        '
        Me.mnuToolsTaskMgr.Image = My.Resources.Resources.TaskManagerBig
        Me.mnuToolsTaskMgr.Name = "mnuToolsTaskMgr"
        Me.mnuToolsTaskMgr.Size = New System.Drawing.Size(243, 22)
        Me.mnuToolsTaskMgr.Text = "Windows Task Manager..."
        '
        'mnuToolsServices
        '
        Me.mnuToolsServices.Image = CType(resources.GetObject("mnuToolsServices.Image"), System.Drawing.Image)
        Me.mnuToolsServices.Name = "mnuToolsServices"
        Me.mnuToolsServices.Size = New System.Drawing.Size(243, 22)
        Me.mnuToolsServices.Text = "Services Console..."
        '
        'mnuToolsManageMyComputer
        '
        Me.mnuToolsManageMyComputer.Image = CType(resources.GetObject("mnuToolsManageMyComputer.Image"), System.Drawing.Image)
        Me.mnuToolsManageMyComputer.Name = "mnuToolsManageMyComputer"
        Me.mnuToolsManageMyComputer.Size = New System.Drawing.Size(243, 22)
        Me.mnuToolsManageMyComputer.Text = "Manage My Computer Console..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(157, 22)
        Me.mnuHelpAbout.Text = "About Program"
        '
        'imglistColumnSorter
        '
        Me.imglistColumnSorter.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglistColumnSorter.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglistColumnSorter.TransparentColor = System.Drawing.Color.Transparent
        '
        'tabDetails
        '
        Me.tabDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabDetails.Controls.Add(Me.tabpgFileDetails)
        Me.tabDetails.Controls.Add(Me.tabpgProcessModules)
        Me.tabDetails.Location = New System.Drawing.Point(4, 364)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.SelectedIndex = 0
        Me.tabDetails.Size = New System.Drawing.Size(908, 215)
        Me.tabDetails.TabIndex = 2
        '
        'tabpgFileDetails
        '
        Me.tabpgFileDetails.Controls.Add(Me.GroupBox3)
        Me.tabpgFileDetails.Controls.Add(Me.GroupBox2)
        Me.tabpgFileDetails.Controls.Add(Me.GroupBox1)
        Me.tabpgFileDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabpgFileDetails.Name = "tabpgFileDetails"
        Me.tabpgFileDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgFileDetails.Size = New System.Drawing.Size(900, 189)
        Me.tabpgFileDetails.TabIndex = 0
        Me.tabpgFileDetails.Text = "Process Details"
        Me.tabpgFileDetails.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lnklblGoogle)
        Me.GroupBox3.Controls.Add(Me.lnklblWindowsStartup)
        Me.GroupBox3.Controls.Add(Me.lnklblLIUtilities)
        Me.GroupBox3.Location = New System.Drawing.Point(694, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 103)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Lookup the process on the web"
        '
        'lnklblGoogle
        '
        Me.lnklblGoogle.AutoSize = True
        Me.lnklblGoogle.Location = New System.Drawing.Point(35, 67)
        Me.lnklblGoogle.Name = "lnklblGoogle"
        Me.lnklblGoogle.Size = New System.Drawing.Size(89, 13)
        Me.lnklblGoogle.TabIndex = 2
        Me.lnklblGoogle.TabStop = True
        Me.lnklblGoogle.Text = "www.google.com"
        '
        'lnklblWindowsStartup
        '
        Me.lnklblWindowsStartup.AutoSize = True
        Me.lnklblWindowsStartup.Location = New System.Drawing.Point(35, 44)
        Me.lnklblWindowsStartup.Name = "lnklblWindowsStartup"
        Me.lnklblWindowsStartup.Size = New System.Drawing.Size(130, 13)
        Me.lnklblWindowsStartup.TabIndex = 1
        Me.lnklblWindowsStartup.TabStop = True
        Me.lnklblWindowsStartup.Text = "www.windowsstartup.com"
        '
        'lnklblLIUtilities
        '
        Me.lnklblLIUtilities.AutoSize = True
        Me.lnklblLIUtilities.Location = New System.Drawing.Point(35, 21)
        Me.lnklblLIUtilities.Name = "lnklblLIUtilities"
        Me.lnklblLIUtilities.Size = New System.Drawing.Size(92, 13)
        Me.lnklblLIUtilities.TabIndex = 0
        Me.lnklblLIUtilities.TabStop = True
        Me.lnklblLIUtilities.Text = "www.liutilities.com"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtProcessDescription)
        Me.GroupBox2.Location = New System.Drawing.Point(402, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(286, 180)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Online Description - (source www.liutilities.com)"
        '
        'txtProcessDescription
        '
        Me.txtProcessDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProcessDescription.Location = New System.Drawing.Point(5, 18)
        Me.txtProcessDescription.Multiline = True
        Me.txtProcessDescription.Name = "txtProcessDescription"
        Me.txtProcessDescription.Size = New System.Drawing.Size(275, 156)
        Me.txtProcessDescription.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtFileDescription)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFileSize)
        Me.GroupBox1.Controls.Add(Me.txtFileVersion)
        Me.GroupBox1.Controls.Add(Me.txtProductName)
        Me.GroupBox1.Controls.Add(Me.txtCompanyName)
        Me.GroupBox1.Controls.Add(Me.txtFileName)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 183)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "File Details"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "File Description"
        '
        'txtFileDescription
        '
        Me.txtFileDescription.Location = New System.Drawing.Point(101, 102)
        Me.txtFileDescription.Name = "txtFileDescription"
        Me.txtFileDescription.Size = New System.Drawing.Size(285, 20)
        Me.txtFileDescription.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Size"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Version"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Product Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Company Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "File Name"
        '
        'txtFileSize
        '
        Me.txtFileSize.Location = New System.Drawing.Point(101, 154)
        Me.txtFileSize.Name = "txtFileSize"
        Me.txtFileSize.Size = New System.Drawing.Size(285, 20)
        Me.txtFileSize.TabIndex = 5
        '
        'txtFileVersion
        '
        Me.txtFileVersion.Location = New System.Drawing.Point(101, 128)
        Me.txtFileVersion.Name = "txtFileVersion"
        Me.txtFileVersion.Size = New System.Drawing.Size(285, 20)
        Me.txtFileVersion.TabIndex = 4
        '
        'txtProductName
        '
        Me.txtProductName.Location = New System.Drawing.Point(101, 76)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(285, 20)
        Me.txtProductName.TabIndex = 2
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(101, 50)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(285, 20)
        Me.txtCompanyName.TabIndex = 1
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(101, 24)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(285, 20)
        Me.txtFileName.TabIndex = 0
        '
        'tabpgProcessModules
        '
        Me.tabpgProcessModules.Controls.Add(Me.lsvProcessModules)
        Me.tabpgProcessModules.Location = New System.Drawing.Point(4, 22)
        Me.tabpgProcessModules.Name = "tabpgProcessModules"
        Me.tabpgProcessModules.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgProcessModules.Size = New System.Drawing.Size(900, 189)
        Me.tabpgProcessModules.TabIndex = 1
        Me.tabpgProcessModules.Text = "Opened DLL's"
        Me.tabpgProcessModules.UseVisualStyleBackColor = True
        '
        'lsvProcessModules
        '
        Me.lsvProcessModules.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvProcessModules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmOpenModules, Me.clmDescription})
        Me.lsvProcessModules.Location = New System.Drawing.Point(6, 6)
        Me.lsvProcessModules.Name = "lsvProcessModules"
        Me.lsvProcessModules.Size = New System.Drawing.Size(888, 177)
        Me.lsvProcessModules.TabIndex = 0
        Me.lsvProcessModules.UseCompatibleStateImageBehavior = False
        Me.lsvProcessModules.View = System.Windows.Forms.View.Details
        '
        'clmOpenModules
        '
        Me.clmOpenModules.Text = "Open Modules"
        Me.clmOpenModules.Width = 245
        '
        'clmDescription
        '
        Me.clmDescription.Text = "Description"
        Me.clmDescription.Width = 338
        '
        'lsvProcesses
        '
        Me.lsvProcesses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvProcesses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmProcessName, Me.clmPID, Me.clmCompanyName, Me.clmFileDescription, Me.clmMemoryUsage})
        Me.lsvProcesses.ContextMenuStrip = Me.ContextMnuProcess
        Me.lsvProcesses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvProcesses.FullRowSelect = True
        Me.lsvProcesses.HideSelection = False
        Me.lsvProcesses.LargeImageList = Me.imglistProcesses
        Me.lsvProcesses.Location = New System.Drawing.Point(4, 24)
        Me.lsvProcesses.Name = "lsvProcesses"
        Me.lsvProcesses.ShowItemToolTips = True
        Me.lsvProcesses.Size = New System.Drawing.Size(904, 334)
        Me.lsvProcesses.SmallImageList = Me.imglistProcesses
        Me.lsvProcesses.TabIndex = 1
        Me.lsvProcesses.UseCompatibleStateImageBehavior = False
        Me.lsvProcesses.View = System.Windows.Forms.View.Details
        '
        'clmProcessName
        '
        Me.clmProcessName.Tag = "String"
        Me.clmProcessName.Text = "Process Name"
        Me.clmProcessName.Width = 174
        '
        'clmPID
        '
        Me.clmPID.Tag = "Numeric"
        Me.clmPID.Text = "PID"
        Me.clmPID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.clmPID.Width = 70
        '
        'clmCompanyName
        '
        Me.clmCompanyName.Tag = "String"
        Me.clmCompanyName.Text = "Company Name"
        Me.clmCompanyName.Width = 183
        '
        'clmFileDescription
        '
        Me.clmFileDescription.Tag = "String"
        Me.clmFileDescription.Text = "File Description"
        Me.clmFileDescription.Width = 307
        '
        'clmMemoryUsage
        '
        Me.clmMemoryUsage.Tag = "String"
        Me.clmMemoryUsage.Text = "Memory Usage"
        Me.clmMemoryUsage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.clmMemoryUsage.Width = 104
        '
        'ContextMnuProcess
        '
        Me.ContextMnuProcess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProcessOpenContainer, Me.ToolStripMenuItem3, Me.mnuProcessLookup, Me.ToolStripMenuItem4, Me.mnuProcessProperty, Me.ToolStripMenuItem5, Me.mnuProcessTerminate})
        Me.ContextMnuProcess.Name = "ContextMenuStrip1"
        Me.ContextMnuProcess.Size = New System.Drawing.Size(211, 110)
        '
        'mnuProcessOpenContainer
        '
        Me.mnuProcessOpenContainer.Name = "mnuProcessOpenContainer"
        Me.mnuProcessOpenContainer.Size = New System.Drawing.Size(210, 22)
        Me.mnuProcessOpenContainer.Text = "Open Containing Folder..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(207, 6)
        '
        'mnuProcessLookup
        '
        Me.mnuProcessLookup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProcessLookupLiutilities, Me.mnuProcessLookupWindowsstartup, Me.mnuProcessLookupGoogle})
        Me.mnuProcessLookup.Name = "mnuProcessLookup"
        Me.mnuProcessLookup.Size = New System.Drawing.Size(210, 22)
        Me.mnuProcessLookup.Text = "Lookup on the web"
        '
        'mnuProcessLookupLiutilities
        '
        Me.mnuProcessLookupLiutilities.Name = "mnuProcessLookupLiutilities"
        Me.mnuProcessLookupLiutilities.Size = New System.Drawing.Size(212, 22)
        Me.mnuProcessLookupLiutilities.Text = "www.liutilities.com"
        '
        'mnuProcessLookupWindowsstartup
        '
        Me.mnuProcessLookupWindowsstartup.Name = "mnuProcessLookupWindowsstartup"
        Me.mnuProcessLookupWindowsstartup.Size = New System.Drawing.Size(212, 22)
        Me.mnuProcessLookupWindowsstartup.Text = "www.windowsstartup.com"
        '
        'mnuProcessLookupGoogle
        '
        Me.mnuProcessLookupGoogle.Name = "mnuProcessLookupGoogle"
        Me.mnuProcessLookupGoogle.Size = New System.Drawing.Size(212, 22)
        Me.mnuProcessLookupGoogle.Text = "www.google.com"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(207, 6)
        '
        'mnuProcessProperty
        '
        Me.mnuProcessProperty.Name = "mnuProcessProperty"
        Me.mnuProcessProperty.Size = New System.Drawing.Size(210, 22)
        Me.mnuProcessProperty.Text = "Properties..."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(207, 6)
        '
        'mnuProcessTerminate
        '
        Me.mnuProcessTerminate.Name = "mnuProcessTerminate"
        Me.mnuProcessTerminate.Size = New System.Drawing.Size(210, 22)
        Me.mnuProcessTerminate.Text = "Terminate Process"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolstplblProcessCount})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 582)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(917, 22)
        Me.StatusStrip.TabIndex = 6
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'toolstplblProcessCount
        '
        Me.toolstplblProcessCount.Name = "toolstplblProcessCount"
        Me.toolstplblProcessCount.Size = New System.Drawing.Size(59, 17)
        Me.toolstplblProcessCount.Text = "Processes:"
        '
        'WebBrowser
        '
        Me.WebBrowser.Location = New System.Drawing.Point(12, 82)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.ScriptErrorsSuppressed = True
        Me.WebBrowser.Size = New System.Drawing.Size(250, 250)
        Me.WebBrowser.TabIndex = 7
        Me.WebBrowser.Visible = False
        '
        'frmHHTaskMgr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(917, 604)
        Me.Controls.Add(Me.WebBrowser)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.tabDetails)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.lsvProcesses)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmHHTaskMgr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RennoBex Task Manager"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.tabDetails.ResumeLayout(False)
        Me.tabpgFileDetails.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabpgProcessModules.ResumeLayout(False)
        Me.ContextMnuProcess.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imglistProcesses As System.Windows.Forms.ImageList
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imglistColumnSorter As System.Windows.Forms.ImageList
    Friend WithEvents tabDetails As System.Windows.Forms.TabControl
    Friend WithEvents tabpgFileDetails As System.Windows.Forms.TabPage
    Friend WithEvents tabpgProcessModules As System.Windows.Forms.TabPage
    Friend WithEvents lsvProcesses As System.Windows.Forms.ListView
    Friend WithEvents clmProcessName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmPID As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmCompanyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmFileDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmMemoryUsage As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents toolstplblProcessCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lnklblGoogle As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblWindowsStartup As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblLIUtilities As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProcessDescription As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFileSize As System.Windows.Forms.TextBox
    Friend WithEvents txtFileVersion As System.Windows.Forms.TextBox
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsTaskMgr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsServices As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsManageMyComputer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMnuProcess As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuProcessOpenContainer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuProcessLookup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcessLookupLiutilities As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcessLookupWindowsstartup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcessLookupGoogle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuProcessProperty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuProcessTerminate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFileDescription As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents lsvProcessModules As System.Windows.Forms.ListView
    Friend WithEvents clmOpenModules As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDescription As System.Windows.Forms.ColumnHeader

End Class
