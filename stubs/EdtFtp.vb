' Plain stand-in for the edtFTPnet component set (EnterpriseDT.Net.Ftp), a commercial library that
' is not served here. It holds only the members the designer and the code use, and lays out the
' child parts the designer names; it transfers nothing. The FTP group is registered-only and stays
' disabled in this program.

Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Global.EnterpriseDT.Net.Ftp

    Public Class FTPConnection
        Inherits Component

        Public Property EventsEnabled As Boolean
        Public Property LocalDirectory As String = ""
        Public Property ParentControl As Control
        Public Property UseGuiThreadIfAvailable As Boolean
    End Class

    Public Class ExFTPConnection
        Inherits FTPConnection

        Public Property LicenseKey As String = ""
        Public Property LicenseOwner As String = ""

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace

Namespace Global.EnterpriseDT.Net.Ftp.Forms

    Public Class FTPConnectionProperties
        Public Sub New()
        End Sub

        Public Sub New(ByVal bAddDefaults As Boolean)
        End Sub

        Public Sub AddCategory(ByVal sName As String, ByVal sDisplayName As String, ByVal bVisible As Boolean)
        End Sub

        Public Sub AddProperty(ByVal sCategory As String, ByVal sName As String, ByVal sDisplayName As String, ByVal sDescription As String, ByVal bVisible As Boolean, ByVal iOrder As Integer)
        End Sub
    End Class

    Public Class FTPConnectionEditor
        Inherits PropertyGrid

        Public Property Connection As FTPConnection
        Public Property Properties As FTPConnectionProperties
    End Class

    Public MustInherit Class FTPFileList
        Inherits UserControl

        Public ReadOnly ColumnName As New ColumnHeader
        Public ReadOnly ColumnSize As New ColumnHeader
        Public ReadOnly ColumnDate As New ColumnHeader
        Public ReadOnly DirectoryPanel As New Panel
        Public ReadOnly DirectoryLabel As New Label
        Public ReadOnly DirectoryTextBox As New TextBox
        Public ReadOnly DirectoryButton As New Button
        Public ReadOnly MenuItemUpload As New MenuItem
        Public ReadOnly MenuItemDownload As New MenuItem
        Public ReadOnly MenuItemRename As New MenuItem
        Public ReadOnly MenuItemDelete As New MenuItem
        Public ReadOnly MenuItemCreateDirectory As New MenuItem
        Public Property Connection As FTPConnection
        Public Property PromptOnDelete As Boolean
        Private ReadOnly FileView As New ListView With {.Dock = DockStyle.Fill, .View = View.Details}

        Public Sub New()
            FileView.Columns.AddRange(New ColumnHeader() {ColumnName, ColumnSize, ColumnDate})
            Controls.Add(FileView)
            Controls.Add(DirectoryPanel)
        End Sub

        Public Property DirectoryPanelVisible As Boolean
            Get
                Return DirectoryPanel.Visible
            End Get
            Set(ByVal value As Boolean)
                DirectoryPanel.Visible = value
            End Set
        End Property

        Public Property ListBackColor As Color
            Get
                Return FileView.BackColor
            End Get
            Set(ByVal value As Color)
                FileView.BackColor = value
            End Set
        End Property

        Public Property Sorting As SortOrder
            Get
                Return FileView.Sorting
            End Get
            Set(ByVal value As SortOrder)
                FileView.Sorting = value
            End Set
        End Property
    End Class

    Public Class FTPLocalFileList
        Inherits FTPFileList
    End Class

    Public Class FTPRemoteFileList
        Inherits FTPFileList
    End Class

    Public Class FTPStatusBar
        Inherits UserControl

        Public ReadOnly StatusLabel As New Label
        Public ReadOnly TransferPanel As New Panel
        Public ReadOnly FileSizeLabel As New Label
        Public ReadOnly SpeedLabel As New Label
        Public ReadOnly PercentageLabel As New Label
        Public ReadOnly TimeLeftLabel As New Label
        Public ReadOnly StopButton As New Button
        Public ReadOnly ProgressBar As New ProgressBar
        Public Property Connection As FTPConnection

        Public Sub New()
            Controls.Add(StatusLabel)
            Controls.Add(TransferPanel)
        End Sub
    End Class

    Public Class FTPController
        Inherits Component

        Public Property Connection As FTPConnection
        Public Property ParentForm As Form
        Public Property ConnectEventSource As Control
        Public Property CloseEventSource As Control
        Public Property LoadEventSource As Control
        Public Property SaveEventSource As Control
        Public Property RefreshEventSource As Control
        Public Property StopEventSource As Control
        Public ReadOnly LoadDialog As New OpenFileDialog
        Public ReadOnly SaveDialog As New SaveFileDialog

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
