<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuBar = New System.Windows.Forms.MenuStrip
        Me.SelectFolderItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MinimiseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhotoPreview = New System.Windows.Forms.PictureBox
        Me.PreviewGroup = New System.Windows.Forms.GroupBox
        Me.UrlList = New System.Windows.Forms.ListBox
        Me.AlbumList = New System.Windows.Forms.ListBox
        Me.PhotoGrid = New System.Windows.Forms.DataGridView
        Me.PathColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PhotoContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.AlbumGroup = New System.Windows.Forms.GroupBox
        Me.RemainingLabel = New System.Windows.Forms.Label
        Me.AlbumSizeLabel = New System.Windows.Forms.Label
        Me.CreateAlbumButton = New System.Windows.Forms.Button
        Me.ViewAlbumButton = New System.Windows.Forms.Button
        Me.SizeList = New System.Windows.Forms.ListBox
        Me.FacebookClient = New Facebook.Winforms.Components.FacebookService(Me.components)
        Me.AlbumIdList = New System.Windows.Forms.ListBox
        Me.UserNameLabel = New System.Windows.Forms.Label
        Me.ProfilePicture = New System.Windows.Forms.PictureBox
        Me.MenuBar.SuspendLayout()
        CType(Me.PhotoPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PreviewGroup.SuspendLayout()
        CType(Me.PhotoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PhotoContextMenu.SuspendLayout()
        Me.AlbumGroup.SuspendLayout()
        CType(Me.ProfilePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuBar
        '
        Me.MenuBar.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectFolderItem, Me.ExitMenuItem, Me.UploadMenuItem, Me.AboutMenuItem, Me.MinimiseMenuItem, Me.LoginMenuItem, Me.LanguageMenuItem})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuStrip1"
        Me.MenuBar.Padding = New System.Windows.Forms.Padding(7, 3, 0, 3)
        Me.MenuBar.Size = New System.Drawing.Size(794, 27)
        Me.MenuBar.TabIndex = 1
        Me.MenuBar.Text = "MenuStrip1"
        '
        'SelectFolderItem
        '
        Me.SelectFolderItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectFolderItem.Name = "AboutToolStripMenuItem"
        Me.SelectFolderItem.Size = New System.Drawing.Size(115, 21)
        Me.SelectFolderItem.Text = "About"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExitMenuItem.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ExitMenuItem.Name = "ToolStripMenuItem1"
        Me.ExitMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.ExitMenuItem.Text = "Photos:"
        '
        'UploadMenuItem
        '
        Me.UploadMenuItem.Image = CType(resources.GetObject("SelectFolderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UploadMenuItem.Name = "SelectFolderToolStripMenuItem"
        Me.UploadMenuItem.Size = New System.Drawing.Size(127, 21)
        Me.UploadMenuItem.Text = "Select Folder..."
        Me.UploadMenuItem.Visible = False
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.AboutMenuItem.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutMenuItem.Image = CType(resources.GetObject("LoginToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutMenuItem.Name = "LoginToolStripMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(71, 21)
        Me.AboutMenuItem.Text = "Login..."
        '
        'MinimiseMenuItem
        '
        Me.MinimiseMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MinimiseMenuItem.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimiseMenuItem.Image = CType(resources.GetObject("SelectLanguageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MinimiseMenuItem.Name = "SelectLanguageToolStripMenuItem"
        Me.MinimiseMenuItem.Size = New System.Drawing.Size(88, 21)
        Me.MinimiseMenuItem.Text = "Language"
        '
        'LoginMenuItem
        '
        Me.LoginMenuItem.Image = CType(resources.GetObject("MinimiseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LoginMenuItem.Name = "MinimiseToolStripMenuItem"
        Me.LoginMenuItem.Size = New System.Drawing.Size(71, 21)
        Me.LoginMenuItem.Text = "Minimise"
        '
        'LanguageMenuItem
        '
        Me.LanguageMenuItem.Name = "UploadPhotosToolStripMenuItem"
        Me.LanguageMenuItem.Size = New System.Drawing.Size(120, 21)
        Me.LanguageMenuItem.Text = "Upload Photos"
        '
        'PhotoPreview
        '
        Me.PhotoPreview.Location = New System.Drawing.Point(15, 26)
        Me.PhotoPreview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PhotoPreview.Name = "PictureBox1"
        Me.PhotoPreview.Size = New System.Drawing.Size(150, 120)
        Me.PhotoPreview.TabIndex = 2
        Me.PhotoPreview.TabStop = False
        '
        'PreviewGroup
        '
        Me.PreviewGroup.Controls.Add(Me.PhotoPreview)
        Me.PreviewGroup.Location = New System.Drawing.Point(553, 376)
        Me.PreviewGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PreviewGroup.Name = "GroupBox1"
        Me.PreviewGroup.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PreviewGroup.Size = New System.Drawing.Size(229, 162)
        Me.PreviewGroup.TabIndex = 3
        Me.PreviewGroup.TabStop = False
        Me.PreviewGroup.Text = "Image Preview"
        '
        'UrlList
        '
        Me.UrlList.FormattingEnabled = True
        Me.UrlList.HorizontalScrollbar = True
        Me.UrlList.ItemHeight = 17
        Me.UrlList.Location = New System.Drawing.Point(819, 67)
        Me.UrlList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UrlList.Name = "ListBox1"
        Me.UrlList.Size = New System.Drawing.Size(126, 89)
        Me.UrlList.TabIndex = 2
        '
        'AlbumList
        '
        Me.AlbumList.FormattingEnabled = True
        Me.AlbumList.HorizontalScrollbar = True
        Me.AlbumList.ItemHeight = 17
        Me.AlbumList.Location = New System.Drawing.Point(15, 27)
        Me.AlbumList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AlbumList.Name = "ListBox2"
        Me.AlbumList.Size = New System.Drawing.Size(199, 157)
        Me.AlbumList.TabIndex = 1
        '
        'PhotoGrid
        '
        Me.PhotoGrid.AllowUserToAddRows = False
        Me.PhotoGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PhotoGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PhotoGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PathColumn, Me.NameColumn, Me.StatusColumn})
        Me.PhotoGrid.ContextMenuStrip = Me.PhotoContextMenu
        Me.PhotoGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.PhotoGrid.Location = New System.Drawing.Point(14, 97)
        Me.PhotoGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PhotoGrid.Name = "DataGridView1"
        Me.PhotoGrid.RowTemplate.Height = 30
        Me.PhotoGrid.Size = New System.Drawing.Size(522, 441)
        Me.PhotoGrid.TabIndex = 4
        '
        'PathColumn
        '
        Me.PathColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.PathColumn.HeaderText = "File Name"
        Me.PathColumn.Name = "Column1"
        Me.PathColumn.ReadOnly = True
        Me.PathColumn.Visible = False
        '
        'NameColumn
        '
        Me.NameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NameColumn.FillWeight = 200.0!
        Me.NameColumn.HeaderText = "Photo Name"
        Me.NameColumn.MinimumWidth = 150
        Me.NameColumn.Name = "Column2"
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Width = 150
        '
        'StatusColumn
        '
        Me.StatusColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.StatusColumn.FillWeight = 200.0!
        Me.StatusColumn.HeaderText = "Description"
        Me.StatusColumn.MinimumWidth = 150
        Me.StatusColumn.Name = "Column3"
        Me.StatusColumn.Width = 150
        '
        'PhotoContextMenu
        '
        Me.PhotoContextMenu.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhotoContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteMenuItem, Me.RemoveAllMenuItem})
        Me.PhotoContextMenu.Name = "ContextMenuStrip1"
        Me.PhotoContextMenu.Size = New System.Drawing.Size(246, 48)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteMenuItem.Name = "DeletePhotoToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.DeleteMenuItem.Text = "Delete Selected Photos"
        '
        'RemoveAllMenuItem
        '
        Me.RemoveAllMenuItem.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveAllMenuItem.Name = "RemoveALLPhotosToolStripMenuItem"
        Me.RemoveAllMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.RemoveAllMenuItem.Text = "Remove ALL Photos"
        '
        'AlbumGroup
        '
        Me.AlbumGroup.Controls.Add(Me.RemainingLabel)
        Me.AlbumGroup.Controls.Add(Me.AlbumSizeLabel)
        Me.AlbumGroup.Controls.Add(Me.CreateAlbumButton)
        Me.AlbumGroup.Controls.Add(Me.ViewAlbumButton)
        Me.AlbumGroup.Controls.Add(Me.AlbumList)
        Me.AlbumGroup.Location = New System.Drawing.Point(553, 43)
        Me.AlbumGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AlbumGroup.Name = "GroupBox2"
        Me.AlbumGroup.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AlbumGroup.Size = New System.Drawing.Size(229, 318)
        Me.AlbumGroup.TabIndex = 4
        Me.AlbumGroup.TabStop = False
        Me.AlbumGroup.Text = "*** Selected Album Storage  ***"
        '
        'RemainingLabel
        '
        Me.RemainingLabel.AutoSize = True
        Me.RemainingLabel.Location = New System.Drawing.Point(15, 216)
        Me.RemainingLabel.Name = "Label2"
        Me.RemainingLabel.Size = New System.Drawing.Size(11, 17)
        Me.RemainingLabel.TabIndex = 5
        Me.RemainingLabel.Text = "-"
        '
        'AlbumSizeLabel
        '
        Me.AlbumSizeLabel.AutoSize = True
        Me.AlbumSizeLabel.Location = New System.Drawing.Point(15, 195)
        Me.AlbumSizeLabel.Name = "Label1"
        Me.AlbumSizeLabel.Size = New System.Drawing.Size(11, 17)
        Me.AlbumSizeLabel.TabIndex = 4
        Me.AlbumSizeLabel.Text = "-"
        '
        'CreateAlbumButton
        '
        Me.CreateAlbumButton.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.CreateAlbumButton.Location = New System.Drawing.Point(15, 241)
        Me.CreateAlbumButton.Name = "Button1"
        Me.CreateAlbumButton.Size = New System.Drawing.Size(199, 32)
        Me.CreateAlbumButton.TabIndex = 3
        Me.CreateAlbumButton.Text = "Photos Link"
        Me.CreateAlbumButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CreateAlbumButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CreateAlbumButton.UseVisualStyleBackColor = True
        '
        'ViewAlbumButton
        '
        Me.ViewAlbumButton.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.ViewAlbumButton.Location = New System.Drawing.Point(15, 279)
        Me.ViewAlbumButton.Name = "Button2"
        Me.ViewAlbumButton.Size = New System.Drawing.Size(199, 32)
        Me.ViewAlbumButton.TabIndex = 4
        Me.ViewAlbumButton.Text = "Set Album Name"
        Me.ViewAlbumButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ViewAlbumButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ViewAlbumButton.UseVisualStyleBackColor = True
        '
        'SizeList
        '
        Me.SizeList.FormattingEnabled = True
        Me.SizeList.HorizontalScrollbar = True
        Me.SizeList.ItemHeight = 17
        Me.SizeList.Location = New System.Drawing.Point(819, 164)
        Me.SizeList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SizeList.Name = "ListBox3"
        Me.SizeList.Size = New System.Drawing.Size(126, 89)
        Me.SizeList.TabIndex = 4
        '
        'FacebookClient
        '
        Me.FacebookClient.ApplicationKey = Nothing
        Me.FacebookClient.SessionKey = Nothing
        Me.FacebookClient.uid = CType(0, Long)
        '
        'AlbumIdList
        '
        Me.AlbumIdList.FormattingEnabled = True
        Me.AlbumIdList.HorizontalScrollbar = True
        Me.AlbumIdList.ItemHeight = 17
        Me.AlbumIdList.Location = New System.Drawing.Point(819, 261)
        Me.AlbumIdList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AlbumIdList.Name = "ListBox4"
        Me.AlbumIdList.Size = New System.Drawing.Size(126, 89)
        Me.AlbumIdList.TabIndex = 5
        '
        'UserNameLabel
        '
        Me.UserNameLabel.AutoSize = True
        Me.UserNameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UserNameLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNameLabel.Location = New System.Drawing.Point(70, 50)
        Me.UserNameLabel.Name = "Label3"
        Me.UserNameLabel.Size = New System.Drawing.Size(12, 17)
        Me.UserNameLabel.TabIndex = 6
        Me.UserNameLabel.Text = "-"
        '
        'ProfilePicture
        '
        Me.ProfilePicture.Location = New System.Drawing.Point(15, 38)
        Me.ProfilePicture.Name = "PictureBox2"
        Me.ProfilePicture.Size = New System.Drawing.Size(10, 10)
        Me.ProfilePicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ProfilePicture.TabIndex = 7
        Me.ProfilePicture.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(794, 551)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProfilePicture)
        Me.Controls.Add(Me.UserNameLabel)
        Me.Controls.Add(Me.AlbumIdList)
        Me.Controls.Add(Me.SizeList)
        Me.Controls.Add(Me.AlbumGroup)
        Me.Controls.Add(Me.PhotoGrid)
        Me.Controls.Add(Me.UrlList)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.PreviewGroup)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuBar
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Facebook Uploader by TALLAVAN!!"
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        CType(Me.PhotoPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PreviewGroup.ResumeLayout(False)
        CType(Me.PhotoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PhotoContextMenu.ResumeLayout(False)
        Me.AlbumGroup.ResumeLayout(False)
        Me.AlbumGroup.PerformLayout()
        CType(Me.ProfilePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuBar As System.Windows.Forms.MenuStrip
    Friend WithEvents PhotoPreview As System.Windows.Forms.PictureBox
    Friend WithEvents PreviewGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AlbumList As System.Windows.Forms.ListBox
    Friend WithEvents UrlList As System.Windows.Forms.ListBox
    Friend WithEvents PhotoGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectFolderItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents AlbumGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PathColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhotoContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateAlbumButton As System.Windows.Forms.Button
    Friend WithEvents ViewAlbumButton As System.Windows.Forms.Button
    Friend WithEvents SizeList As System.Windows.Forms.ListBox
    Friend WithEvents AlbumSizeLabel As System.Windows.Forms.Label
    Friend WithEvents RemainingLabel As System.Windows.Forms.Label
    Friend WithEvents MinimiseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacebookClient As Facebook.Winforms.Components.FacebookService
    Friend WithEvents AlbumIdList As System.Windows.Forms.ListBox
    Friend WithEvents LoginMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserNameLabel As System.Windows.Forms.Label
    Friend WithEvents ProfilePicture As System.Windows.Forms.PictureBox

End Class
