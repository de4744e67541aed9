<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.LblFileCount = New System.Windows.Forms.Label()
        Me.LblAppPath = New System.Windows.Forms.Label()
        Me.LblShowPath = New System.Windows.Forms.Label()
        Me.LblAddComma = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectFileSaveFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFilenameListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetOptionsStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblExt = New System.Windows.Forms.Label()
        Me.LblExtState = New System.Windows.Forms.Label()
        Me.LblFilenameState = New System.Windows.Forms.Label()
        Me.LblFilename = New System.Windows.Forms.Label()
        Me.LblSubDirectory = New System.Windows.Forms.Label()
        Me.LblAllowFileOpening = New System.Windows.Forms.Label()
        Me.BtnListFiles = New System.Windows.Forms.Button()
        Me.LblFldrPath = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblFilePath = New System.Windows.Forms.Label()
        Me.lblDefaultFileName = New System.Windows.Forms.Label()
        Me.lblExclude = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(166, 409)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 23)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "Exit"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 25)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(385, 342)
        Me.ListBox1.TabIndex = 5
        '
        'LblFileCount
        '
        Me.LblFileCount.AutoSize = True
        Me.LblFileCount.Location = New System.Drawing.Point(18, 409)
        Me.LblFileCount.Name = "LblFileCount"
        Me.LblFileCount.Size = New System.Drawing.Size(0, 13)
        Me.LblFileCount.TabIndex = 6
        '
        'LblAppPath
        '
        Me.LblAppPath.AutoSize = True
        Me.LblAppPath.Location = New System.Drawing.Point(278, 414)
        Me.LblAppPath.Name = "LblAppPath"
        Me.LblAppPath.Size = New System.Drawing.Size(0, 13)
        Me.LblAppPath.TabIndex = 8
        Me.LblAppPath.Visible = False
        '
        'LblShowPath
        '
        Me.LblShowPath.AutoSize = True
        Me.LblShowPath.Location = New System.Drawing.Point(278, 9)
        Me.LblShowPath.Name = "LblShowPath"
        Me.LblShowPath.Size = New System.Drawing.Size(0, 13)
        Me.LblShowPath.TabIndex = 10
        Me.LblShowPath.Visible = False
        '
        'LblAddComma
        '
        Me.LblAddComma.AutoSize = True
        Me.LblAddComma.Location = New System.Drawing.Point(318, 9)
        Me.LblAddComma.Name = "LblAddComma"
        Me.LblAddComma.Size = New System.Drawing.Size(0, 13)
        Me.LblAddComma.TabIndex = 11
        Me.LblAddComma.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(410, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectFolderToolStripMenuItem, Me.SelectFileSaveFolderToolStripMenuItem, Me.OpenFilenameListToolStripMenuItem, Me.ManageFilesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SelectFolderToolStripMenuItem
        '
        Me.SelectFolderToolStripMenuItem.Name = "SelectFolderToolStripMenuItem"
        Me.SelectFolderToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SelectFolderToolStripMenuItem.Text = "Select Folder"
        '
        'SelectFileSaveFolderToolStripMenuItem
        '
        Me.SelectFileSaveFolderToolStripMenuItem.Name = "SelectFileSaveFolderToolStripMenuItem"
        Me.SelectFileSaveFolderToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SelectFileSaveFolderToolStripMenuItem.Text = "Select File Save Folder"
        '
        'OpenFilenameListToolStripMenuItem
        '
        Me.OpenFilenameListToolStripMenuItem.Name = "OpenFilenameListToolStripMenuItem"
        Me.OpenFilenameListToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.OpenFilenameListToolStripMenuItem.Text = "Open Filename List"
        '
        'ManageFilesToolStripMenuItem
        '
        Me.ManageFilesToolStripMenuItem.Name = "ManageFilesToolStripMenuItem"
        Me.ManageFilesToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ManageFilesToolStripMenuItem.Text = "Manage Files"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetOptionsStripMenuItem, Me.ClearOptionsToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'SetOptionsStripMenuItem
        '
        Me.SetOptionsStripMenuItem.Name = "SetOptionsStripMenuItem"
        Me.SetOptionsStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SetOptionsStripMenuItem.Text = "Set Options"
        '
        'ClearOptionsToolStripMenuItem
        '
        Me.ClearOptionsToolStripMenuItem.Name = "ClearOptionsToolStripMenuItem"
        Me.ClearOptionsToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ClearOptionsToolStripMenuItem.Text = "Clear Options"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem2, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.HelpToolStripMenuItem2.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'LblExt
        '
        Me.LblExt.AutoSize = True
        Me.LblExt.Location = New System.Drawing.Point(353, 9)
        Me.LblExt.Name = "LblExt"
        Me.LblExt.Size = New System.Drawing.Size(0, 13)
        Me.LblExt.TabIndex = 13
        Me.LblExt.Visible = False
        '
        'LblExtState
        '
        Me.LblExtState.AutoSize = True
        Me.LblExtState.Location = New System.Drawing.Point(233, 9)
        Me.LblExtState.Name = "LblExtState"
        Me.LblExtState.Size = New System.Drawing.Size(0, 13)
        Me.LblExtState.TabIndex = 14
        Me.LblExtState.Visible = False
        '
        'LblFilenameState
        '
        Me.LblFilenameState.AutoSize = True
        Me.LblFilenameState.Location = New System.Drawing.Point(213, 9)
        Me.LblFilenameState.Name = "LblFilenameState"
        Me.LblFilenameState.Size = New System.Drawing.Size(0, 13)
        Me.LblFilenameState.TabIndex = 15
        Me.LblFilenameState.Visible = False
        '
        'LblFilename
        '
        Me.LblFilename.AutoSize = True
        Me.LblFilename.Location = New System.Drawing.Point(202, 11)
        Me.LblFilename.Name = "LblFilename"
        Me.LblFilename.Size = New System.Drawing.Size(0, 13)
        Me.LblFilename.TabIndex = 16
        Me.LblFilename.Visible = False
        '
        'LblSubDirectory
        '
        Me.LblSubDirectory.AutoSize = True
        Me.LblSubDirectory.Location = New System.Drawing.Point(40, 414)
        Me.LblSubDirectory.Name = "LblSubDirectory"
        Me.LblSubDirectory.Size = New System.Drawing.Size(0, 13)
        Me.LblSubDirectory.TabIndex = 17
        Me.LblSubDirectory.Visible = False
        '
        'LblAllowFileOpening
        '
        Me.LblAllowFileOpening.AutoSize = True
        Me.LblAllowFileOpening.Location = New System.Drawing.Point(359, 9)
        Me.LblAllowFileOpening.Name = "LblAllowFileOpening"
        Me.LblAllowFileOpening.Size = New System.Drawing.Size(0, 13)
        Me.LblAllowFileOpening.TabIndex = 18
        Me.LblAllowFileOpening.Visible = False
        '
        'BtnListFiles
        '
        Me.BtnListFiles.Location = New System.Drawing.Point(166, 380)
        Me.BtnListFiles.Name = "BtnListFiles"
        Me.BtnListFiles.Size = New System.Drawing.Size(75, 23)
        Me.BtnListFiles.TabIndex = 19
        Me.BtnListFiles.Text = "List Files"
        Me.BtnListFiles.UseVisualStyleBackColor = True
        '
        'LblFldrPath
        '
        Me.LblFldrPath.AutoSize = True
        Me.LblFldrPath.Location = New System.Drawing.Point(18, 390)
        Me.LblFldrPath.Name = "LblFldrPath"
        Me.LblFldrPath.Size = New System.Drawing.Size(0, 13)
        Me.LblFldrPath.TabIndex = 20
        Me.LblFldrPath.Visible = False
        '
        'lblFilePath
        '
        Me.lblFilePath.AutoSize = True
        Me.lblFilePath.Location = New System.Drawing.Point(40, 422)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(0, 13)
        Me.lblFilePath.TabIndex = 21
        Me.lblFilePath.Visible = False
        '
        'lblDefaultFileName
        '
        Me.lblDefaultFileName.AutoSize = True
        Me.lblDefaultFileName.Location = New System.Drawing.Point(213, 6)
        Me.lblDefaultFileName.Name = "lblDefaultFileName"
        Me.lblDefaultFileName.Size = New System.Drawing.Size(0, 13)
        Me.lblDefaultFileName.TabIndex = 22
        Me.lblDefaultFileName.Visible = False
        '
        'lblExclude
        '
        Me.lblExclude.AutoSize = True
        Me.lblExclude.Location = New System.Drawing.Point(340, 414)
        Me.lblExclude.Name = "lblExclude"
        Me.lblExclude.Size = New System.Drawing.Size(0, 13)
        Me.lblExclude.TabIndex = 23
        Me.lblExclude.Visible = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 444)
        Me.Controls.Add(Me.lblExclude)
        Me.Controls.Add(Me.lblDefaultFileName)
        Me.Controls.Add(Me.lblFilePath)
        Me.Controls.Add(Me.LblFldrPath)
        Me.Controls.Add(Me.BtnListFiles)
        Me.Controls.Add(Me.LblAllowFileOpening)
        Me.Controls.Add(Me.LblSubDirectory)
        Me.Controls.Add(Me.LblFilename)
        Me.Controls.Add(Me.LblFilenameState)
        Me.Controls.Add(Me.LblExtState)
        Me.Controls.Add(Me.LblExt)
        Me.Controls.Add(Me.LblAddComma)
        Me.Controls.Add(Me.LblShowPath)
        Me.Controls.Add(Me.LblAppPath)
        Me.Controls.Add(Me.LblFileCount)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FileName Listing"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents LblFileCount As System.Windows.Forms.Label
    Friend WithEvents LblAppPath As System.Windows.Forms.Label
    Friend WithEvents LblShowPath As System.Windows.Forms.Label
    Friend WithEvents LblAddComma As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblExt As System.Windows.Forms.Label
    Friend WithEvents LblExtState As System.Windows.Forms.Label
    Friend WithEvents LblFilenameState As System.Windows.Forms.Label
    Friend WithEvents LblFilename As System.Windows.Forms.Label
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetOptionsStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFilenameListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblSubDirectory As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblAllowFileOpening As System.Windows.Forms.Label
    Friend WithEvents ClearOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnListFiles As System.Windows.Forms.Button
    Friend WithEvents LblFldrPath As System.Windows.Forms.Label
    Friend WithEvents ManageFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SelectFileSaveFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents lblDefaultFileName As System.Windows.Forms.Label
    Friend WithEvents lblExclude As System.Windows.Forms.Label

End Class
