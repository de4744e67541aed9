<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptions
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
        Me.ChkBxComma = New System.Windows.Forms.CheckBox()
        Me.ChkBxShowPath = New System.Windows.Forms.CheckBox()
        Me.BtnOptionsClose = New System.Windows.Forms.Button()
        Me.ChkBxExt = New System.Windows.Forms.CheckBox()
        Me.TxtBxExt = New System.Windows.Forms.TextBox()
        Me.ChBxFilename = New System.Windows.Forms.CheckBox()
        Me.TxtBxFilename = New System.Windows.Forms.TextBox()
        Me.ChkBxSubDirectory = New System.Windows.Forms.CheckBox()
        Me.ChkBxAllowFileOpening = New System.Windows.Forms.CheckBox()
        Me.txtbxListFolder = New System.Windows.Forms.TextBox()
        Me.txtbxSaveFolder = New System.Windows.Forms.TextBox()
        Me.lblListFolder = New System.Windows.Forms.Label()
        Me.lblSaveFolder = New System.Windows.Forms.Label()
        Me.txtbxDefaultFileName = New System.Windows.Forms.TextBox()
        Me.lblDefaultFileName = New System.Windows.Forms.Label()
        Me.lblExclude = New System.Windows.Forms.Label()
        Me.txtbxExclude = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ChkBxComma
        '
        Me.ChkBxComma.AutoSize = True
        Me.ChkBxComma.Location = New System.Drawing.Point(15, 61)
        Me.ChkBxComma.Name = "ChkBxComma"
        Me.ChkBxComma.Size = New System.Drawing.Size(93, 17)
        Me.ChkBxComma.TabIndex = 11
        Me.ChkBxComma.Text = "Make CSV file"
        Me.ChkBxComma.UseVisualStyleBackColor = True
        '
        'ChkBxShowPath
        '
        Me.ChkBxShowPath.AutoSize = True
        Me.ChkBxShowPath.Location = New System.Drawing.Point(15, 38)
        Me.ChkBxShowPath.Name = "ChkBxShowPath"
        Me.ChkBxShowPath.Size = New System.Drawing.Size(116, 17)
        Me.ChkBxShowPath.TabIndex = 10
        Me.ChkBxShowPath.Text = "Show Full File Path"
        Me.ChkBxShowPath.UseVisualStyleBackColor = True
        '
        'BtnOptionsClose
        '
        Me.BtnOptionsClose.Location = New System.Drawing.Point(108, 270)
        Me.BtnOptionsClose.Name = "BtnOptionsClose"
        Me.BtnOptionsClose.Size = New System.Drawing.Size(75, 23)
        Me.BtnOptionsClose.TabIndex = 12
        Me.BtnOptionsClose.Text = "Ok"
        Me.BtnOptionsClose.UseVisualStyleBackColor = True
        '
        'ChkBxExt
        '
        Me.ChkBxExt.AutoSize = True
        Me.ChkBxExt.Location = New System.Drawing.Point(15, 107)
        Me.ChkBxExt.Name = "ChkBxExt"
        Me.ChkBxExt.Size = New System.Drawing.Size(126, 17)
        Me.ChkBxExt.TabIndex = 13
        Me.ChkBxExt.Text = "Filter list by Extension"
        Me.ChkBxExt.UseVisualStyleBackColor = True
        '
        'TxtBxExt
        '
        Me.TxtBxExt.Enabled = False
        Me.TxtBxExt.Location = New System.Drawing.Point(175, 107)
        Me.TxtBxExt.Name = "TxtBxExt"
        Me.TxtBxExt.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxExt.TabIndex = 14
        '
        'ChBxFilename
        '
        Me.ChBxFilename.AutoSize = True
        Me.ChBxFilename.Location = New System.Drawing.Point(15, 84)
        Me.ChBxFilename.Name = "ChBxFilename"
        Me.ChBxFilename.Size = New System.Drawing.Size(122, 17)
        Me.ChBxFilename.TabIndex = 15
        Me.ChBxFilename.Text = "Filter list by Filename"
        Me.ChBxFilename.UseVisualStyleBackColor = True
        '
        'TxtBxFilename
        '
        Me.TxtBxFilename.Enabled = False
        Me.TxtBxFilename.Location = New System.Drawing.Point(175, 84)
        Me.TxtBxFilename.Name = "TxtBxFilename"
        Me.TxtBxFilename.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxFilename.TabIndex = 16
        '
        'ChkBxSubDirectory
        '
        Me.ChkBxSubDirectory.AutoSize = True
        Me.ChkBxSubDirectory.Location = New System.Drawing.Point(15, 15)
        Me.ChkBxSubDirectory.Name = "ChkBxSubDirectory"
        Me.ChkBxSubDirectory.Size = New System.Drawing.Size(120, 17)
        Me.ChkBxSubDirectory.TabIndex = 17
        Me.ChkBxSubDirectory.Text = "Include Sub Folders"
        Me.ChkBxSubDirectory.UseVisualStyleBackColor = True
        '
        'ChkBxAllowFileOpening
        '
        Me.ChkBxAllowFileOpening.AutoSize = True
        Me.ChkBxAllowFileOpening.Location = New System.Drawing.Point(15, 130)
        Me.ChkBxAllowFileOpening.Name = "ChkBxAllowFileOpening"
        Me.ChkBxAllowFileOpening.Size = New System.Drawing.Size(158, 17)
        Me.ChkBxAllowFileOpening.TabIndex = 18
        Me.ChkBxAllowFileOpening.Text = "Allow Selected File Opening"
        Me.ChkBxAllowFileOpening.UseVisualStyleBackColor = True
        '
        'txtbxListFolder
        '
        Me.txtbxListFolder.Location = New System.Drawing.Point(80, 213)
        Me.txtbxListFolder.Name = "txtbxListFolder"
        Me.txtbxListFolder.Size = New System.Drawing.Size(191, 20)
        Me.txtbxListFolder.TabIndex = 19
        Me.txtbxListFolder.WordWrap = False
        '
        'txtbxSaveFolder
        '
        Me.txtbxSaveFolder.Location = New System.Drawing.Point(80, 239)
        Me.txtbxSaveFolder.Name = "txtbxSaveFolder"
        Me.txtbxSaveFolder.Size = New System.Drawing.Size(191, 20)
        Me.txtbxSaveFolder.TabIndex = 20
        Me.txtbxSaveFolder.WordWrap = False
        '
        'lblListFolder
        '
        Me.lblListFolder.AutoSize = True
        Me.lblListFolder.Location = New System.Drawing.Point(11, 216)
        Me.lblListFolder.Name = "lblListFolder"
        Me.lblListFolder.Size = New System.Drawing.Size(55, 13)
        Me.lblListFolder.TabIndex = 21
        Me.lblListFolder.Text = "List Folder"
        '
        'lblSaveFolder
        '
        Me.lblSaveFolder.AutoSize = True
        Me.lblSaveFolder.Location = New System.Drawing.Point(10, 244)
        Me.lblSaveFolder.Name = "lblSaveFolder"
        Me.lblSaveFolder.Size = New System.Drawing.Size(64, 13)
        Me.lblSaveFolder.TabIndex = 22
        Me.lblSaveFolder.Text = "Save Folder"
        '
        'txtbxDefaultFileName
        '
        Me.txtbxDefaultFileName.Location = New System.Drawing.Point(80, 186)
        Me.txtbxDefaultFileName.Name = "txtbxDefaultFileName"
        Me.txtbxDefaultFileName.Size = New System.Drawing.Size(191, 20)
        Me.txtbxDefaultFileName.TabIndex = 23
        Me.txtbxDefaultFileName.WordWrap = False
        '
        'lblDefaultFileName
        '
        Me.lblDefaultFileName.AutoSize = True
        Me.lblDefaultFileName.Location = New System.Drawing.Point(11, 189)
        Me.lblDefaultFileName.Name = "lblDefaultFileName"
        Me.lblDefaultFileName.Size = New System.Drawing.Size(49, 13)
        Me.lblDefaultFileName.TabIndex = 24
        Me.lblDefaultFileName.Text = "Filename"
        '
        'lblExclude
        '
        Me.lblExclude.AutoSize = True
        Me.lblExclude.Location = New System.Drawing.Point(11, 163)
        Me.lblExclude.Name = "lblExclude"
        Me.lblExclude.Size = New System.Drawing.Size(45, 13)
        Me.lblExclude.TabIndex = 25
        Me.lblExclude.Text = "Exclude"
        '
        'txtbxExclude
        '
        Me.txtbxExclude.Location = New System.Drawing.Point(80, 160)
        Me.txtbxExclude.Name = "txtbxExclude"
        Me.txtbxExclude.Size = New System.Drawing.Size(191, 20)
        Me.txtbxExclude.TabIndex = 26
        '
        'FrmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 305)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtbxExclude)
        Me.Controls.Add(Me.lblExclude)
        Me.Controls.Add(Me.lblDefaultFileName)
        Me.Controls.Add(Me.txtbxDefaultFileName)
        Me.Controls.Add(Me.lblSaveFolder)
        Me.Controls.Add(Me.lblListFolder)
        Me.Controls.Add(Me.txtbxSaveFolder)
        Me.Controls.Add(Me.txtbxListFolder)
        Me.Controls.Add(Me.ChkBxAllowFileOpening)
        Me.Controls.Add(Me.ChkBxSubDirectory)
        Me.Controls.Add(Me.TxtBxFilename)
        Me.Controls.Add(Me.ChBxFilename)
        Me.Controls.Add(Me.TxtBxExt)
        Me.Controls.Add(Me.ChkBxExt)
        Me.Controls.Add(Me.BtnOptionsClose)
        Me.Controls.Add(Me.ChkBxComma)
        Me.Controls.Add(Me.ChkBxShowPath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Option Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChkBxComma As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBxShowPath As System.Windows.Forms.CheckBox
    Friend WithEvents BtnOptionsClose As System.Windows.Forms.Button
    Friend WithEvents ChkBxExt As System.Windows.Forms.CheckBox
    Friend WithEvents TxtBxExt As System.Windows.Forms.TextBox
    Friend WithEvents ChBxFilename As System.Windows.Forms.CheckBox
    Friend WithEvents TxtBxFilename As System.Windows.Forms.TextBox
    Friend WithEvents ChkBxSubDirectory As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBxAllowFileOpening As System.Windows.Forms.CheckBox
    Friend WithEvents txtbxListFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSaveFolder As System.Windows.Forms.TextBox
    Friend WithEvents lblListFolder As System.Windows.Forms.Label
    Friend WithEvents lblSaveFolder As System.Windows.Forms.Label
    Friend WithEvents txtbxDefaultFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblDefaultFileName As System.Windows.Forms.Label
    Friend WithEvents lblExclude As System.Windows.Forms.Label
    Friend WithEvents txtbxExclude As System.Windows.Forms.TextBox
End Class
