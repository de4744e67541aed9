''' <summary>
''' Mirrors each option control on this form into a label on FrmMain. Flags are stored as the text
''' "1" or "0", and folders, names and patterns as raw text. The check box handlers keep three
''' options consistent: allowing file opening forces full paths on and comma output off, while
''' turning full paths off or comma output on clears file opening. Closing copies the extension and
''' filename text across and hides the form instead of disposing it.
''' </summary>
Public Class FrmOptions

    '---------- Check if user wishes to show full file path.
    Private Sub ChkBxShowPath_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBxShowPath.CheckedChanged
        If ChkBxShowPath.Checked = True Then
            ' The integer 1 becomes the text "1" through implicit conversion; the other flags are
            ' written the same way.
            FrmMain.LblShowPath.Text = 1
        Else
            FrmMain.LblShowPath.Text = 0
            ' Turning full paths off also turns file opening off, since opening needs full paths.
            ChkBxAllowFileOpening.Checked = False
        End If
    End Sub

    Private Sub ChkBxComma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBxComma.CheckedChanged
        If ChkBxComma.Checked = True Then
            FrmMain.LblAddComma.Text = 1
            ' Turning CSV on also turns file opening off, since opening needs CSV output off.
            ChkBxAllowFileOpening.Checked = False
        Else
            FrmMain.LblAddComma.Text = 0
        End If
    End Sub

    Private Sub BtnOptionsClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOptionsClose.Click

        If ChkBxExt.Checked = True Then
            FrmMain.LblExtState.Text = 1
            ' Text is copied only here, on close, while the state label is also updated live as
            ' the box is ticked.
            FrmMain.LblExt.Text = TxtBxExt.Text
        Else
            FrmMain.LblExtState.Text = 0
            FrmMain.LblExt.Text = ""
        End If

        If ChBxFilename.Checked = True Then
            FrmMain.LblFilenameState.Text = 1
            FrmMain.LblFilename.Text = TxtBxFilename.Text
        Else
            FrmMain.LblFilenameState.Text = 0
            FrmMain.LblFilename.Text = ""
        End If

        ' Hiding keeps this instance and its control values, so they are still there when the form
        ' is shown again.
        Me.Visible = False
    End Sub

    Private Sub ChkBxExt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBxExt.CheckedChanged
        If ChkBxExt.Checked = True Then
            TxtBxExt.Enabled = True
            FrmMain.LblExtState.Text = 1
        Else
            FrmMain.LblExtState.Text = 0
            TxtBxExt.Enabled = False
            ' Clearing the box when unticked means an old pattern cannot reach LblExt on close.
            TxtBxExt.Text = ""
        End If

    End Sub

    Private Sub ChBxFilename_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChBxFilename.CheckedChanged
        If ChBxFilename.Checked = True Then
            TxtBxFilename.Enabled = True
            FrmMain.LblFilenameState.Text = 1
        Else
            FrmMain.LblFilenameState.Text = 0
            TxtBxFilename.Enabled = False
            TxtBxFilename.Text = ""
        End If
    End Sub

    Private Sub ChkBxSubDirectory_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBxSubDirectory.CheckedChanged
        If ChkBxSubDirectory.Checked = True Then
            FrmMain.LblSubDirectory.Text = 1

        Else
            FrmMain.LblSubDirectory.Text = 0

        End If
    End Sub

    Private Sub ChkBxAllowFileOpening_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBxAllowFileOpening.CheckedChanged
        If ChkBxAllowFileOpening.Checked = True Then
            FrmMain.LblAllowFileOpening.Text = 1
            ' These assignments raise the other handlers, but neither can untick this box. Setting
            ' show-path true and comma false both avoid their clearing branches, so no loop
            ' occurs.
            ChkBxShowPath.Checked = True
            ChkBxComma.Checked = False
        Else
            FrmMain.LblAllowFileOpening.Text = 0
        End If
    End Sub

    Private Sub txtbxListFolder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxListFolder.TextChanged
        ' Every keystroke is copied through unchecked, so empty text gives an empty label.
        FrmMain.LblFldrPath.Text = txtbxListFolder.Text
    End Sub

    Private Sub txtbxSaveFolder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSaveFolder.TextChanged
        FrmMain.lblFilePath.Text = txtbxSaveFolder.Text
    End Sub

    Private Sub txtbxDefaultFileName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDefaultFileName.TextChanged
        FrmMain.lblDefaultFileName.Text = txtbxDefaultFileName.Text
    End Sub

    Private Sub txtbxExclude_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxExclude.TextChanged
        FrmMain.lblExclude.Text = txtbxExclude.Text
    End Sub
End Class
