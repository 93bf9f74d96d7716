Imports System.IO
Imports EnterpriseDT.Net.Ftp
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'Category: FTP/FTPS
        '
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "MultiTransferCountBeforeSleep", _
            "Multi Transfer Count Before Sleep", _
            "Number of transfers before ""sleeping"" during multiple FTP/FTPS data transfers.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "MultiTransferSleepEnabled", _
            "Multi Transfer Sleep Enabled", _
            "Determines whether or not ""sleeping"" is enabled during multiple FTP/FTPS data transfers.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "MultiTransferSleepTime", _
            "Multi Transfer Sleep Time", _
            "Number of seconds spent ""sleeping"" during multiple FTP/FTPS data transfers.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "ParsingCulture", _
            "Parsing Culture", _
            "The culture for parsing file listings.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "PublicIPAddress", _
            "Public IP Address", _
            "IP address of the client as the server sees it.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "ShowHiddenFiles", _
            "Show Hidden Files", _
            "Include hidden files in operations that involve directory listings.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "StrictReturnCodes", _
            "Strict Return Codes", _
            "Controls whether or not checking of return codes is strict.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "SynchronizePassiveConnections", _
            "Synchronize Passive Connections", _
            "Used to synchronize the creation of passive data sockets.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "TimeDifference", _
            "Time Difference", _
            "Time difference between server and client (relative to client).", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", _
            "TransferCompleteMessages", _
            "Transfer Complete Messages", _
            "Holds fragments of server messages that indicate a transfer completed.", _
            True, -1)

        '
        'Category: FTP/FTPS/HTTP
        '
        Me.FtpConnectionEditor1.Properties.AddCategory( _
            "FTP/FTPS/HTTP", _
            "FTP/FTPS/HTTP", _
            True)

        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS/HTTP", _
            "DataEncoding", _
            "Data Encoding", _
            "The character-encoding to use for data transfers in ASCII mode only.", _
            True, -1)

        '
        'Category: Licensing
        '
        Me.FtpConnectionEditor1.Properties.AddCategory( _
            "Licensing", _
            "Licensing", _
            True)

        Me.FtpConnectionEditor1.Properties.AddProperty("Licensing", _
            "LicenseKey", _
            "License Key", _
            "License key.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Licensing", _
            "LicenseOwner", _
            "License Owner", _
            "License owner.", _
            True, -1)

        '
        'Category: Transfer
        '
        Me.FtpConnectionEditor1.Properties.AddCategory( _
            "Transfer", _
            "Transfer", _
            True)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "CloseStreamsAfterTransfer", _
            "Close Streams After Transfer", _
            "Determines if stream-based transfer-methods should close the stream once the transfer is completed.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "DefaultSyncRules", _
            "Default Sync Rules", _
            "Rules that are used during synchronization operations when no other rules are specified.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "DeleteOnFailure", _
            "Delete On Failure", _
            "Controls whether or not a file is deleted when a failure occurs while it is transferred.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "DetectTransferMode", _
            "Detect Transfer Mode", _
            "Determines whether the transfer mode in operations involving multiple files is automatically changed between ASCII and binary as appropriate.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "Timeout", _
            "Timeout", _
            "TCP timeout (in milliseconds) on the underlying sockets (0 means none).", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "TransferBufferSize", _
            "Transfer Buffer Size", _
            "The size of the buffers used in writing to and reading from the data sockets.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "TransferNotifyInterval", _
            "Transfer Notify Interval", _
            "The number of bytes transferred between each notification of the BytesTransferred event.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Transfer", _
            "TransferType", _
            "Transfer Type", _
            "The type of file transfer to use, i.e. BINARY or ASCII.", _
            True, -1)

        '
        'Category: Version
        '
        Me.FtpConnectionEditor1.Properties.AddCategory( _
            "Version", _
            "Version", _
            True)

        Me.FtpConnectionEditor1.Properties.AddProperty("Version", _
            "BuildTimestamp", _
            "Build Timestamp", _
            "The build timestamp of the assembly.", _
            True, -1)

        Me.FtpConnectionEditor1.Properties.AddProperty("Version", _
            "Version", _
            "Version", _
            "The assembly's version string.", _
            True, -1)


        '
        'ExFTPConnection1
        '
        CType(Me.ExFTPConnection1, EnterpriseDT.Net.Ftp.FTPConnection).EventsEnabled = True
        Me.ExFTPConnection1.LicenseKey = "YOUR-LICENSE-KEY"
        Me.ExFTPConnection1.LicenseOwner = "ExampleOwner"
        CType(Me.ExFTPConnection1, EnterpriseDT.Net.Ftp.FTPConnection).LocalDirectory = "C:\"
        CType(Me.ExFTPConnection1, EnterpriseDT.Net.Ftp.FTPConnection).ParentControl = Me.FtpRemoteFileList1
        CType(Me.ExFTPConnection1, EnterpriseDT.Net.Ftp.FTPConnection).UseGuiThreadIfAvailable = True
        '
        'FtpLocalFileList1
        '
        Me.FtpLocalFileList1.AllowDrop = True
        Me.FtpLocalFileList1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FtpLocalFileList1.ColumnDate.Text = "Date"
        Me.FtpLocalFileList1.ColumnDate.Width = 120
        Me.FtpLocalFileList1.ColumnName.Text = "Name"
        Me.FtpLocalFileList1.ColumnName.Width = 161
        Me.FtpLocalFileList1.ColumnSize.Text = "Size"
        Me.FtpLocalFileList1.ColumnSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FtpLocalFileList1.Connection = Me.ExFTPConnection1
        Me.FtpLocalFileList1.DirectoryButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.FtpLocalFileList1.DirectoryButton.Location = New System.Drawing.Point(265, 0)
        Me.FtpLocalFileList1.DirectoryButton.Name = "DirectoryButton"
        Me.FtpLocalFileList1.DirectoryButton.Size = New System.Drawing.Size(56, 20)
        Me.FtpLocalFileList1.DirectoryButton.TabIndex = 1
        Me.FtpLocalFileList1.DirectoryButton.Text = "Browse"
        Me.FtpLocalFileList1.DirectoryLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.FtpLocalFileList1.DirectoryLabel.Location = New System.Drawing.Point(0, 0)
        Me.FtpLocalFileList1.DirectoryLabel.Name = "DirectoryLabel"
        Me.FtpLocalFileList1.DirectoryLabel.Size = New System.Drawing.Size(85, 20)
        Me.FtpLocalFileList1.DirectoryLabel.TabIndex = 0
        Me.FtpLocalFileList1.DirectoryLabel.Text = "Local Directory:"
        Me.FtpLocalFileList1.DirectoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FtpLocalFileList1.DirectoryPanel.BackColor = System.Drawing.SystemColors.Control
        Me.FtpLocalFileList1.DirectoryPanel.Controls.Add(Me.FtpLocalFileList1.DirectoryTextBox)
        Me.FtpLocalFileList1.DirectoryPanel.Controls.Add(Me.FtpLocalFileList1.DirectoryButton)
        Me.FtpLocalFileList1.DirectoryPanel.Controls.Add(Me.FtpLocalFileList1.DirectoryLabel)
        Me.FtpLocalFileList1.DirectoryPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FtpLocalFileList1.DirectoryPanel.Location = New System.Drawing.Point(0, 0)
        Me.FtpLocalFileList1.DirectoryPanel.Name = "DirectoryPanel"
        Me.FtpLocalFileList1.DirectoryPanel.Size = New System.Drawing.Size(321, 20)
        Me.FtpLocalFileList1.DirectoryPanel.TabIndex = 7
        Me.FtpLocalFileList1.DirectoryPanel.Visible = False
        Me.FtpLocalFileList1.DirectoryPanelVisible = False
        Me.FtpLocalFileList1.DirectoryTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FtpLocalFileList1.DirectoryTextBox.Location = New System.Drawing.Point(85, 0)
        Me.FtpLocalFileList1.DirectoryTextBox.Name = "DirectoryTextBox"
        Me.FtpLocalFileList1.DirectoryTextBox.Size = New System.Drawing.Size(180, 20)
        Me.FtpLocalFileList1.DirectoryTextBox.TabIndex = 2
        Me.FtpLocalFileList1.ListBackColor = System.Drawing.SystemColors.Window
        Me.FtpLocalFileList1.Location = New System.Drawing.Point(3, 3)
        Me.FtpLocalFileList1.MenuItemCreateDirectory.Index = 3
        Me.FtpLocalFileList1.MenuItemCreateDirectory.Text = "New Folder"
        Me.FtpLocalFileList1.MenuItemDelete.Index = 2
        Me.FtpLocalFileList1.MenuItemDelete.Text = "Delete"
        Me.FtpLocalFileList1.MenuItemDownload.Index = -1
        Me.FtpLocalFileList1.MenuItemDownload.Text = "Download"
        Me.FtpLocalFileList1.MenuItemRename.Index = 1
        Me.FtpLocalFileList1.MenuItemRename.Text = "Rename"
        Me.FtpLocalFileList1.MenuItemUpload.Index = 0
        Me.FtpLocalFileList1.MenuItemUpload.Text = "Upload"
        Me.FtpLocalFileList1.Name = "FtpLocalFileList1"
        Me.FtpLocalFileList1.PromptOnDelete = True
        Me.FtpLocalFileList1.Size = New System.Drawing.Size(362, 177)
        Me.FtpLocalFileList1.Sorting = System.Windows.Forms.SortOrder.None
        Me.FtpLocalFileList1.TabIndex = 1
        '
        'cmdFtpSave
        '
        Me.cmdFtpSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFtpSave.Location = New System.Drawing.Point(300, 3)
        Me.cmdFtpSave.Name = "cmdFtpSave"
        Me.cmdFtpSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpSave.TabIndex = 4
        Me.cmdFtpSave.Text = "Save"
        Me.cmdFtpSave.UseVisualStyleBackColor = True
        '
        'cmdFtpClose
        '
        Me.cmdFtpClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFtpClose.Location = New System.Drawing.Point(300, 32)
        Me.cmdFtpClose.Name = "cmdFtpClose"
        Me.cmdFtpClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpClose.TabIndex = 7
        Me.cmdFtpClose.Text = "Close"
        Me.cmdFtpClose.UseVisualStyleBackColor = True
        '
        'scFtpFiles
        '
        Me.scFtpFiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scFtpFiles.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.scFtpFiles.Location = New System.Drawing.Point(3, 3)
        Me.scFtpFiles.Name = "scFtpFiles"
        Me.scFtpFiles.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scFtpFiles.Panel1
        '
        Me.scFtpFiles.Panel1.Controls.Add(Me.FtpLocalFileList1)
        Me.scFtpFiles.Panel1MinSize = 100
        '
        'scFtpFiles.Panel2
        '
        Me.scFtpFiles.Panel2.Controls.Add(Me.FtpRemoteFileList1)
        Me.scFtpFiles.Panel2MinSize = 100
        Me.scFtpFiles.Size = New System.Drawing.Size(372, 375)
        Me.scFtpFiles.SplitterDistance = 187
        Me.scFtpFiles.TabIndex = 5
        '
        'FtpRemoteFileList1
        '
        Me.FtpRemoteFileList1.AllowDrop = True
        Me.FtpRemoteFileList1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FtpRemoteFileList1.ColumnDate.Text = "Date"
        Me.FtpRemoteFileList1.ColumnDate.Width = 120
        Me.FtpRemoteFileList1.ColumnName.Text = "Name"
        Me.FtpRemoteFileList1.ColumnName.Width = 161
        Me.FtpRemoteFileList1.ColumnSize.Text = "Size"
        Me.FtpRemoteFileList1.ColumnSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FtpRemoteFileList1.Connection = Me.ExFTPConnection1
        Me.FtpRemoteFileList1.DirectoryLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.FtpRemoteFileList1.DirectoryLabel.Location = New System.Drawing.Point(0, 0)
        Me.FtpRemoteFileList1.DirectoryLabel.Name = "DirectoryLabel"
        Me.FtpRemoteFileList1.DirectoryLabel.Size = New System.Drawing.Size(97, 20)
        Me.FtpRemoteFileList1.DirectoryLabel.TabIndex = 0
        Me.FtpRemoteFileList1.DirectoryLabel.Text = "Remote Directory:"
        Me.FtpRemoteFileList1.DirectoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FtpRemoteFileList1.DirectoryPanel.Controls.Add(Me.FtpRemoteFileList1.DirectoryTextBox)
        Me.FtpRemoteFileList1.DirectoryPanel.Controls.Add(Me.FtpRemoteFileList1.DirectoryLabel)
        Me.FtpRemoteFileList1.DirectoryPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FtpRemoteFileList1.DirectoryPanel.Location = New System.Drawing.Point(0, 0)
        Me.FtpRemoteFileList1.DirectoryPanel.Name = "DirectoryPanel"
        Me.FtpRemoteFileList1.DirectoryPanel.Size = New System.Drawing.Size(321, 20)
        Me.FtpRemoteFileList1.DirectoryPanel.TabIndex = 7
        Me.FtpRemoteFileList1.DirectoryPanel.Visible = False
        Me.FtpRemoteFileList1.DirectoryPanelVisible = False
        Me.FtpRemoteFileList1.DirectoryTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FtpRemoteFileList1.DirectoryTextBox.Location = New System.Drawing.Point(97, 0)
        Me.FtpRemoteFileList1.DirectoryTextBox.Name = "DirectoryTextBox"
        Me.FtpRemoteFileList1.DirectoryTextBox.Size = New System.Drawing.Size(224, 20)
        Me.FtpRemoteFileList1.DirectoryTextBox.TabIndex = 2
        Me.FtpRemoteFileList1.ListBackColor = System.Drawing.SystemColors.Window
        Me.FtpRemoteFileList1.Location = New System.Drawing.Point(3, 3)
        Me.FtpRemoteFileList1.MenuItemCreateDirectory.Index = 3
        Me.FtpRemoteFileList1.MenuItemCreateDirectory.Text = "New Folder"
        Me.FtpRemoteFileList1.MenuItemDelete.Index = 2
        Me.FtpRemoteFileList1.MenuItemDelete.Text = "Delete"
        Me.FtpRemoteFileList1.MenuItemDownload.Index = 0
        Me.FtpRemoteFileList1.MenuItemDownload.Text = "Download"
        Me.FtpRemoteFileList1.MenuItemRename.Index = 1
        Me.FtpRemoteFileList1.MenuItemRename.Text = "Rename"
        Me.FtpRemoteFileList1.MenuItemUpload.Index = -1
        Me.FtpRemoteFileList1.MenuItemUpload.Text = "Upload"
        Me.FtpRemoteFileList1.Name = "FtpRemoteFileList1"
        Me.FtpRemoteFileList1.PromptOnDelete = True
        Me.FtpRemoteFileList1.Size = New System.Drawing.Size(362, 174)
        Me.FtpRemoteFileList1.Sorting = System.Windows.Forms.SortOrder.None
        Me.FtpRemoteFileList1.TabIndex = 2
        '
        'FtpStatusBar1
        '
        Me.FtpStatusBar1.Connection = Me.ExFTPConnection1
        Me.FtpStatusBar1.FileSizeLabel.BackColor = System.Drawing.SystemColors.Control
        Me.FtpStatusBar1.FileSizeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FtpStatusBar1.FileSizeLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.FtpStatusBar1.FileSizeLabel.Location = New System.Drawing.Point(0, 0)
        Me.FtpStatusBar1.FileSizeLabel.Name = "sizeLabel"
        Me.FtpStatusBar1.FileSizeLabel.Size = New System.Drawing.Size(56, 16)
        Me.FtpStatusBar1.FileSizeLabel.TabIndex = 18
        Me.FtpStatusBar1.FileSizeLabel.Text = "12 KB"
        Me.FtpStatusBar1.FileSizeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.FtpStatusBar1.Location = New System.Drawing.Point(3, 564)
        Me.FtpStatusBar1.Name = "FtpStatusBar1"
        Me.FtpStatusBar1.PercentageLabel.BackColor = System.Drawing.SystemColors.Control
        Me.FtpStatusBar1.PercentageLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FtpStatusBar1.PercentageLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.FtpStatusBar1.PercentageLabel.Location = New System.Drawing.Point(122, 0)
        Me.FtpStatusBar1.PercentageLabel.Name = "percentageLabel"
        Me.FtpStatusBar1.PercentageLabel.Size = New System.Drawing.Size(35, 16)
        Me.FtpStatusBar1.PercentageLabel.TabIndex = 21
        Me.FtpStatusBar1.PercentageLabel.Text = "28%"
        Me.FtpStatusBar1.PercentageLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.FtpStatusBar1.ProgressBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FtpStatusBar1.ProgressBar.Location = New System.Drawing.Point(233, 0)
        Me.FtpStatusBar1.ProgressBar.Name = "progressBar"
        Me.FtpStatusBar1.ProgressBar.Size = New System.Drawing.Size(99, 16)
        Me.FtpStatusBar1.ProgressBar.TabIndex = 24
        Me.FtpStatusBar1.ProgressBar.Value = 28
        Me.FtpStatusBar1.Size = New System.Drawing.Size(388, 16)
        Me.FtpStatusBar1.SpeedLabel.BackColor = System.Drawing.SystemColors.Control
        Me.FtpStatusBar1.SpeedLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FtpStatusBar1.SpeedLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.FtpStatusBar1.SpeedLabel.Location = New System.Drawing.Point(56, 0)
        Me.FtpStatusBar1.SpeedLabel.Name = "speedLabel"
        Me.FtpStatusBar1.SpeedLabel.Size = New System.Drawing.Size(66, 16)
        Me.FtpStatusBar1.SpeedLabel.TabIndex = 20
        Me.FtpStatusBar1.SpeedLabel.Text = "3,456 B/s"
        Me.FtpStatusBar1.SpeedLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.FtpStatusBar1.StatusLabel.BackColor = System.Drawing.SystemColors.Control
        Me.FtpStatusBar1.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FtpStatusBar1.StatusLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FtpStatusBar1.StatusLabel.Location = New System.Drawing.Point(0, 0)
        Me.FtpStatusBar1.StatusLabel.Name = "statusLabel"
        Me.FtpStatusBar1.StatusLabel.Size = New System.Drawing.Size(56, 16)
        Me.FtpStatusBar1.StatusLabel.TabIndex = 19
        Me.FtpStatusBar1.StatusLabel.Text = "Downloading filename"
        Me.FtpStatusBar1.StopButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.FtpStatusBar1.StopButton.Location = New System.Drawing.Point(216, 0)
        Me.FtpStatusBar1.StopButton.Name = "stopButton"
        Me.FtpStatusBar1.StopButton.Size = New System.Drawing.Size(17, 16)
        Me.FtpStatusBar1.StopButton.TabIndex = 23
        Me.FtpStatusBar1.TabIndex = 3
        Me.FtpStatusBar1.TabStop = True
        Me.FtpStatusBar1.TimeLeftLabel.BackColor = System.Drawing.SystemColors.Control
        Me.FtpStatusBar1.TimeLeftLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FtpStatusBar1.TimeLeftLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.FtpStatusBar1.TimeLeftLabel.Location = New System.Drawing.Point(157, 0)
        Me.FtpStatusBar1.TimeLeftLabel.Name = "timeLeftLabel"
        Me.FtpStatusBar1.TimeLeftLabel.Size = New System.Drawing.Size(59, 16)
        Me.FtpStatusBar1.TimeLeftLabel.TabIndex = 22
        Me.FtpStatusBar1.TimeLeftLabel.Text = "00:03:45"
        Me.FtpStatusBar1.TimeLeftLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FtpStatusBar1.TransferPanel
        '
        Me.FtpStatusBar1.TransferPanel.Controls.Add(Me.FtpStatusBar1.ProgressBar)
        Me.FtpStatusBar1.TransferPanel.Controls.Add(Me.FtpStatusBar1.StopButton)
        Me.FtpStatusBar1.TransferPanel.Controls.Add(Me.FtpStatusBar1.TimeLeftLabel)
        Me.FtpStatusBar1.TransferPanel.Controls.Add(Me.FtpStatusBar1.PercentageLabel)
        Me.FtpStatusBar1.TransferPanel.Controls.Add(Me.FtpStatusBar1.SpeedLabel)
        Me.FtpStatusBar1.TransferPanel.Controls.Add(Me.FtpStatusBar1.FileSizeLabel)
        Me.FtpStatusBar1.TransferPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.FtpStatusBar1.TransferPanel.Location = New System.Drawing.Point(56, 0)
        Me.FtpStatusBar1.TransferPanel.Name = "transferPanel"
        Me.FtpStatusBar1.TransferPanel.Size = New System.Drawing.Size(332, 16)
        Me.FtpStatusBar1.TransferPanel.TabIndex = 17
        '
        'gbFileViewer
        '
        Me.gbFileViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFileViewer.Controls.Add(Me.picBoxFtpViewFile)
        Me.gbFileViewer.Controls.Add(Me.cmdFtpFileViewerSave)
        Me.gbFileViewer.Controls.Add(Me.tvFtpFileViewer)
        Me.gbFileViewer.Controls.Add(Me.txtFtpFilePath)
        Me.gbFileViewer.Controls.Add(Me.txtFtpViewTextFile)
        Me.gbFileViewer.Controls.Add(Me.cmdFtpFileViewerRefresh)
        Me.gbFileViewer.Location = New System.Drawing.Point(3, 3)
        Me.gbFileViewer.Name = "gbFileViewer"
        Me.gbFileViewer.Size = New System.Drawing.Size(344, 583)
        Me.gbFileViewer.TabIndex = 1
        Me.gbFileViewer.TabStop = False
        Me.gbFileViewer.Text = "File Viewer / Editor"
        '
        'picBoxFtpViewFile
        '
        Me.picBoxFtpViewFile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBoxFtpViewFile.ErrorImage = My.Resources.maxsplash
        Me.picBoxFtpViewFile.Image = My.Resources.maxsplash
        Me.picBoxFtpViewFile.InitialImage = My.Resources.maxsplash
        Me.picBoxFtpViewFile.Location = New System.Drawing.Point(6, 196)
        Me.picBoxFtpViewFile.Name = "picBoxFtpViewFile"
        Me.picBoxFtpViewFile.Size = New System.Drawing.Size(332, 381)
        Me.picBoxFtpViewFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBoxFtpViewFile.TabIndex = 4
        Me.picBoxFtpViewFile.TabStop = False
        '
        'cmdFtpFileViewerSave
        '
        Me.cmdFtpFileViewerSave.Enabled = False
        Me.cmdFtpFileViewerSave.Location = New System.Drawing.Point(6, 48)
        Me.cmdFtpFileViewerSave.Name = "cmdFtpFileViewerSave"
        Me.cmdFtpFileViewerSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpFileViewerSave.TabIndex = 6
        Me.cmdFtpFileViewerSave.Text = "Save"
        Me.cmdFtpFileViewerSave.UseVisualStyleBackColor = True
        '
        'tvFtpFileViewer
        '
        Me.tvFtpFileViewer.Location = New System.Drawing.Point(87, 19)
        Me.tvFtpFileViewer.Name = "tvFtpFileViewer"
        Me.tvFtpFileViewer.Size = New System.Drawing.Size(163, 153)
        Me.tvFtpFileViewer.TabIndex = 1
        '
        'txtFtpFilePath
        '
        Me.txtFtpFilePath.AllowDrop = True
        Me.txtFtpFilePath.BackColor = System.Drawing.Color.Red
        Me.txtFtpFilePath.Location = New System.Drawing.Point(6, 77)
        Me.txtFtpFilePath.Name = "txtFtpFilePath"
        Me.txtFtpFilePath.Size = New System.Drawing.Size(210, 20)
        Me.txtFtpFilePath.TabIndex = 5
        Me.txtFtpFilePath.Visible = False
        '
        'txtFtpViewTextFile
        '
        Me.txtFtpViewTextFile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFtpViewTextFile.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFtpViewTextFile.Location = New System.Drawing.Point(6, 178)
        Me.txtFtpViewTextFile.Multiline = True
        Me.txtFtpViewTextFile.Name = "txtFtpViewTextFile"
        Me.txtFtpViewTextFile.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFtpViewTextFile.Size = New System.Drawing.Size(332, 399)
        Me.txtFtpViewTextFile.TabIndex = 3
        Me.txtFtpViewTextFile.Visible = False
        Me.txtFtpViewTextFile.WordWrap = False
        '
        'cmdFtpFileViewerRefresh
        '
        Me.cmdFtpFileViewerRefresh.Location = New System.Drawing.Point(6, 19)
        Me.cmdFtpFileViewerRefresh.Name = "cmdFtpFileViewerRefresh"
        Me.cmdFtpFileViewerRefresh.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpFileViewerRefresh.TabIndex = 2
        Me.cmdFtpFileViewerRefresh.Text = "Refresh"
        Me.cmdFtpFileViewerRefresh.UseVisualStyleBackColor = True
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.gbSettings)
        Me.tpSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(760, 595)
        Me.tpSettings.TabIndex = 2
        Me.tpSettings.Text = "Settings"
        Me.tpSettings.UseVisualStyleBackColor = True
        '
        'gbSettings
        '
        Me.gbSettings.Controls.Add(Me.gbSettingsUpdates)
        Me.gbSettings.Controls.Add(Me.gbAdminName)
        Me.gbSettings.Controls.Add(Me.gbSettingsStatusInfo)
        Me.gbSettings.Controls.Add(Me.gbSettingsSystemId)
        Me.gbSettings.Controls.Add(Me.gbSettingsColours)
        Me.gbSettings.Location = New System.Drawing.Point(0, 3)
        Me.gbSettings.Name = "gbSettings"
        Me.gbSettings.Size = New System.Drawing.Size(760, 592)
        Me.gbSettings.TabIndex = 2
        Me.gbSettings.TabStop = False
        Me.gbSettings.Text = "Settings"
        '
        'gbSettingsUpdates
        '
        Me.gbSettingsUpdates.Controls.Add(Me.cmdSettingsUpdatesGet)
        Me.gbSettingsUpdates.Controls.Add(Me.cmdSettingsUpdatesCheck)
        Me.gbSettingsUpdates.Controls.Add(Me.txtSettingsUpdates)
        Me.gbSettingsUpdates.Location = New System.Drawing.Point(237, 182)
        Me.gbSettingsUpdates.Name = "gbSettingsUpdates"
        Me.gbSettingsUpdates.Size = New System.Drawing.Size(400, 98)
        Me.gbSettingsUpdates.TabIndex = 14
        Me.gbSettingsUpdates.TabStop = False
        Me.gbSettingsUpdates.Text = "Version Check"
        '
        'cmdSettingsUpdatesGet
        '
        Me.cmdSettingsUpdatesGet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSettingsUpdatesGet.Image = My.Resources.down
        Me.cmdSettingsUpdatesGet.Location = New System.Drawing.Point(354, 19)
        Me.cmdSettingsUpdatesGet.Name = "cmdSettingsUpdatesGet"
        Me.cmdSettingsUpdatesGet.Size = New System.Drawing.Size(40, 40)
        Me.cmdSettingsUpdatesGet.TabIndex = 2
        Me.cmdSettingsUpdatesGet.UseVisualStyleBackColor = True
        '
        'cmdSettingsUpdatesCheck
        '
        Me.cmdSettingsUpdatesCheck.Image = My.Resources.restart
        Me.cmdSettingsUpdatesCheck.Location = New System.Drawing.Point(308, 19)
        Me.cmdSettingsUpdatesCheck.Name = "cmdSettingsUpdatesCheck"
        Me.cmdSettingsUpdatesCheck.Size = New System.Drawing.Size(40, 40)
        Me.cmdSettingsUpdatesCheck.TabIndex = 1
        Me.cmdSettingsUpdatesCheck.UseVisualStyleBackColor = True
        '
        'txtSettingsUpdates
        '
        Me.txtSettingsUpdates.Location = New System.Drawing.Point(6, 19)
        Me.txtSettingsUpdates.Multiline = True
        Me.txtSettingsUpdates.Name = "txtSettingsUpdates"
        Me.txtSettingsUpdates.ReadOnly = True
        Me.txtSettingsUpdates.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSettingsUpdates.Size = New System.Drawing.Size(296, 73)
        Me.txtSettingsUpdates.TabIndex = 0
        '
        'gbAdminName
        '
        Me.gbAdminName.Controls.Add(Me.chkSettingsUseAdminNameAsPrefix)
        Me.gbAdminName.Controls.Add(Me.Label74)
        Me.gbAdminName.Controls.Add(Me.txtSettingsAdminName)
        Me.gbAdminName.Location = New System.Drawing.Point(354, 19)
        Me.gbAdminName.Name = "gbAdminName"
        Me.gbAdminName.Size = New System.Drawing.Size(223, 80)
        Me.gbAdminName.TabIndex = 13
        Me.gbAdminName.TabStop = False
        Me.gbAdminName.Text = "Admin Name"
        '
        'chkSettingsUseAdminNameAsPrefix
        '
        Me.chkSettingsUseAdminNameAsPrefix.AutoSize = True
        Me.chkSettingsUseAdminNameAsPrefix.Location = New System.Drawing.Point(9, 45)
        Me.chkSettingsUseAdminNameAsPrefix.Name = "chkSettingsUseAdminNameAsPrefix"
        Me.chkSettingsUseAdminNameAsPrefix.Size = New System.Drawing.Size(135, 17)
        Me.chkSettingsUseAdminNameAsPrefix.TabIndex = 2
        Me.chkSettingsUseAdminNameAsPrefix.Text = "Use As Message Prefix"
        Me.chkSettingsUseAdminNameAsPrefix.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(70, 13)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Admin Name:"
        '
        'txtSettingsAdminName
        '
        Me.txtSettingsAdminName.Location = New System.Drawing.Point(82, 19)
        Me.txtSettingsAdminName.Name = "txtSettingsAdminName"
        Me.txtSettingsAdminName.Size = New System.Drawing.Size(132, 20)
        Me.txtSettingsAdminName.TabIndex = 0
        '
        'gbSettingsStatusInfo
        '
        Me.gbSettingsStatusInfo.Controls.Add(Me.lbSettingsStatusInfo)
        Me.gbSettingsStatusInfo.Location = New System.Drawing.Point(6, 105)
        Me.gbSettingsStatusInfo.Name = "gbSettingsStatusInfo"
        Me.gbSettingsStatusInfo.Size = New System.Drawing.Size(225, 175)
        Me.gbSettingsStatusInfo.TabIndex = 3
        Me.gbSettingsStatusInfo.TabStop = False
        Me.gbSettingsStatusInfo.Text = "Status Info"
        '
        'lbSettingsStatusInfo
        '
        Me.lbSettingsStatusInfo.FormattingEnabled = True
        Me.lbSettingsStatusInfo.Location = New System.Drawing.Point(6, 19)
        Me.lbSettingsStatusInfo.Name = "lbSettingsStatusInfo"
        Me.lbSettingsStatusInfo.Size = New System.Drawing.Size(213, 147)
        Me.lbSettingsStatusInfo.TabIndex = 2
        '
        'gbSettingsSystemId
        '
        Me.gbSettingsSystemId.Controls.Add(Me.cmdSettingsRegister)
        Me.gbSettingsSystemId.Controls.Add(Me.txtSettingSystemId)
        Me.gbSettingsSystemId.Location = New System.Drawing.Point(237, 105)
        Me.gbSettingsSystemId.Name = "gbSettingsSystemId"
        Me.gbSettingsSystemId.Size = New System.Drawing.Size(400, 71)
        Me.gbSettingsSystemId.TabIndex = 1
        Me.gbSettingsSystemId.TabStop = False
        Me.gbSettingsSystemId.Text = "System ID"
        '
        'cmdSettingsRegister
        '
        Me.cmdSettingsRegister.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSettingsRegister.Image = My.Resources.register
        Me.cmdSettingsRegister.Location = New System.Drawing.Point(352, 19)
        Me.cmdSettingsRegister.Name = "cmdSettingsRegister"
        Me.cmdSettingsRegister.Size = New System.Drawing.Size(40, 40)
        Me.cmdSettingsRegister.TabIndex = 2
        Me.cmdSettingsRegister.UseVisualStyleBackColor = True
        '
        'txtSettingSystemId
        '
        Me.txtSettingSystemId.Location = New System.Drawing.Point(6, 30)
        Me.txtSettingSystemId.Name = "txtSettingSystemId"
        Me.txtSettingSystemId.ReadOnly = True
        Me.txtSettingSystemId.Size = New System.Drawing.Size(340, 20)
        Me.txtSettingSystemId.TabIndex = 0
        Me.txtSettingSystemId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbSettingsColours
        '
        Me.gbSettingsColours.Controls.Add(Me.txtSettingsDirtyDataEg)
        Me.gbSettingsColours.Controls.Add(Me.txtSettingsCleanDataEg)
        Me.gbSettingsColours.Controls.Add(Me.cmdSettingsColourDataCleanText)
        Me.gbSettingsColours.Controls.Add(Me.cmdSettingsColourDataDirtyText)
        Me.gbSettingsColours.Controls.Add(Me.cmdSettingsColourDataCleanBG)
        Me.gbSettingsColours.Controls.Add(Me.cmdSettingsColourDataDirtyBG)
        Me.gbSettingsColours.Location = New System.Drawing.Point(6, 19)
        Me.gbSettingsColours.Name = "gbSettingsColours"
        Me.gbSettingsColours.Size = New System.Drawing.Size(342, 80)
        Me.gbSettingsColours.TabIndex = 0
        Me.gbSettingsColours.TabStop = False
        Me.gbSettingsColours.Text = "Colours"
        '
        'txtSettingsDirtyDataEg
        '
        Me.txtSettingsDirtyDataEg.Location = New System.Drawing.Point(115, 50)
        Me.txtSettingsDirtyDataEg.Name = "txtSettingsDirtyDataEg"
        Me.txtSettingsDirtyDataEg.Size = New System.Drawing.Size(110, 20)
        Me.txtSettingsDirtyDataEg.TabIndex = 4
        Me.txtSettingsDirtyDataEg.Text = "Dirty Data"
        Me.txtSettingsDirtyDataEg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSettingsCleanDataEg
        '
        Me.txtSettingsCleanDataEg.Location = New System.Drawing.Point(115, 21)
        Me.txtSettingsCleanDataEg.Name = "txtSettingsCleanDataEg"
        Me.txtSettingsCleanDataEg.Size = New System.Drawing.Size(110, 20)
        Me.txtSettingsCleanDataEg.TabIndex = 3
        Me.txtSettingsCleanDataEg.Text = "Clean Data"
        Me.txtSettingsCleanDataEg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdSettingsColourDataCleanText
        '
        Me.cmdSettingsColourDataCleanText.Location = New System.Drawing.Point(231, 19)
        Me.cmdSettingsColourDataCleanText.Name = "cmdSettingsColourDataCleanText"
        Me.cmdSettingsColourDataCleanText.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsColourDataCleanText.TabIndex = 3
        Me.cmdSettingsColourDataCleanText.Text = "Clean Data"
        Me.cmdSettingsColourDataCleanText.UseVisualStyleBackColor = True
        '
        'cmdSettingsColourDataDirtyText
        '
        Me.cmdSettingsColourDataDirtyText.Location = New System.Drawing.Point(231, 48)
        Me.cmdSettingsColourDataDirtyText.Name = "cmdSettingsColourDataDirtyText"
        Me.cmdSettingsColourDataDirtyText.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsColourDataDirtyText.TabIndex = 2
        Me.cmdSettingsColourDataDirtyText.Text = "Dirty Data"
        Me.cmdSettingsColourDataDirtyText.UseVisualStyleBackColor = True
        '
        'cmdSettingsColourDataCleanBG
        '
        Me.cmdSettingsColourDataCleanBG.Location = New System.Drawing.Point(6, 19)
        Me.cmdSettingsColourDataCleanBG.Name = "cmdSettingsColourDataCleanBG"
        Me.cmdSettingsColourDataCleanBG.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsColourDataCleanBG.TabIndex = 1
        Me.cmdSettingsColourDataCleanBG.Text = "Clean Data"
        Me.cmdSettingsColourDataCleanBG.UseVisualStyleBackColor = True
        '
        'cmdSettingsColourDataDirtyBG
        '
        Me.cmdSettingsColourDataDirtyBG.Location = New System.Drawing.Point(6, 48)
        Me.cmdSettingsColourDataDirtyBG.Name = "cmdSettingsColourDataDirtyBG"
        Me.cmdSettingsColourDataDirtyBG.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsColourDataDirtyBG.TabIndex = 0
        Me.cmdSettingsColourDataDirtyBG.Text = "Dirty Data"
        Me.cmdSettingsColourDataDirtyBG.UseVisualStyleBackColor = True
        '
        'tpSystem
        '
        Me.tpSystem.Controls.Add(Me.gbSystem)
        Me.tpSystem.Location = New System.Drawing.Point(4, 22)
        Me.tpSystem.Name = "tpSystem"
        Me.tpSystem.Size = New System.Drawing.Size(760, 595)
        Me.tpSystem.TabIndex = 4
        Me.tpSystem.Text = "System"
        Me.tpSystem.UseVisualStyleBackColor = True
        '
        'gbSystem
        '
        Me.gbSystem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSystem.Controls.Add(Me.Label2)
        Me.gbSystem.Controls.Add(Me.txtSystemAdminPassword)
        Me.gbSystem.Controls.Add(Me.txtAdminMessagesSelectedMessages)
        Me.gbSystem.Controls.Add(Me.cmdSystemAdminMessageClear)
        Me.gbSystem.Controls.Add(Me.lbAdminMessages)
        Me.gbSystem.Controls.Add(Me.chkSystemShowMessages)
        Me.gbSystem.Location = New System.Drawing.Point(0, 3)
        Me.gbSystem.Name = "gbSystem"
        Me.gbSystem.Size = New System.Drawing.Size(760, 592)
        Me.gbSystem.TabIndex = 3
        Me.gbSystem.TabStop = False
        Me.gbSystem.Text = "System"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Password:"
        '
        'txtSystemAdminPassword
        '
        Me.txtSystemAdminPassword.Location = New System.Drawing.Point(68, 19)
        Me.txtSystemAdminPassword.MaxLength = 10
        Me.txtSystemAdminPassword.Name = "txtSystemAdminPassword"
    End Sub

End Class
