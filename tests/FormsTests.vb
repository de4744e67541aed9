Imports App = WindowsApplication1.My

''' <summary>
''' Drives the options form and the main window's menus in-process, on the default instances the
''' program itself uses. FrmMain is never shown here, so its Load does not run.
''' </summary>
Public Class FormsTests

    <Fact>
    Public Sub FileOpeningNeedsFullPathsAndNoCsv()
        Dim options = App.Forms.FrmOptions, main = App.Forms.FrmMain
        options.ChkBxShowPath.Checked = False
        options.ChkBxComma.Checked = True
        ' Ticking file opening must turn the full-path box on and the comma box off, and the main
        ' window's labels show the three boxes as 1 or 0.
        options.ChkBxAllowFileOpening.Checked = True
        Assert.True(options.ChkBxShowPath.Checked)
        Assert.False(options.ChkBxComma.Checked)
        Assert.Equal("1 1 0", main.LblAllowFileOpening.Text & " " & main.LblShowPath.Text & " " & main.LblAddComma.Text)
        ' The rule also works the other way: with file opening ticked, clearing the path box or
        ' ticking the comma box turns file opening off.
        options.ChkBxShowPath.Checked = False
        Assert.False(options.ChkBxAllowFileOpening.Checked)
        Assert.Equal("0", main.LblAllowFileOpening.Text)
        options.ChkBxAllowFileOpening.Checked = True
        options.ChkBxComma.Checked = True
        Assert.False(options.ChkBxAllowFileOpening.Checked)
    End Sub

    <Fact>
    Public Sub OkHandsOnlyTickedFilters()
        Dim options = App.Forms.FrmOptions, main = App.Forms.FrmMain
        options.Show()
        options.ChkBxExt.Checked = True
        options.TxtBxExt.Text = "txt"
        options.ChBxFilename.Checked = False
        options.TxtBxFilename.Text = "a"
        ' Closing through this button hides the form and copies a filter's text to the main window
        ' only when its box is ticked; an unticked filter gets state 0 and empty text, hence "0 ".
        options.BtnOptionsClose.PerformClick()
        Assert.Equal("1 txt", main.LblExtState.Text & " " & main.LblExt.Text)
        Assert.Equal("0 ", main.LblFilenameState.Text & " " & main.LblFilename.Text)
        Assert.False(options.Visible)
    End Sub

    <Fact>
    Public Sub ClearOptionsResetsAndShowsDefaults()
        Dim options = App.Forms.FrmOptions, main = App.Forms.FrmMain
        options.ChkBxSubDirectory.Checked = True
        options.ChkBxComma.Checked = True
        options.ChkBxExt.Checked = True
        main.LblExt.Text = "txt"
        options.txtbxExclude.Text = "skip"
        options.txtbxListFolder.Text = "/data"
        ' Clearing must untick the boxes, empty the extension and exclusion labels, and show the
        ' options form with the default name and folders.
        main.ClearOptionsToolStripMenuItem.PerformClick()
        ' The expected text ends in a space only when LblExt and lblExclude are both empty: three
        ' states "0 0 0", then the space before the two empty labels.
        Assert.Equal("0 0 0 ", main.LblSubDirectory.Text & " " & main.LblAddComma.Text & " " & main.LblExtState.Text & " " & main.LblExt.Text & main.lblExclude.Text)
        Assert.False(options.ChkBxSubDirectory.Checked Or options.ChkBxComma.Checked Or options.ChkBxExt.Checked)
        Assert.True(options.Visible)
        Assert.Equal("filelist C:\Users C:\Users", options.txtbxDefaultFileName.Text & " " & options.txtbxListFolder.Text & " " & options.txtbxSaveFolder.Text)
        options.Hide()
    End Sub

    <Fact>
    Public Sub ExitStoresTheCurrentSettings()
        Dim main = App.Forms.FrmMain
        Dim labels = {main.lblDefaultFileName, main.LblSubDirectory, main.LblFldrPath, main.lblFilePath, main.LblShowPath, main.LblAddComma, main.LblFilenameState, main.LblFilename, main.LblExtState, main.LblExt, main.LblAllowFileOpening, main.lblExclude}
        Dim keys = {"Name", "SubDir", "Dir", "Dir2", "Path", "Comma", "FilenameState", "Filename", "ExtState", "Ext", "AllowSelectedFileOpen", "Exclude"}
        ' With no pairs given, this empties the stored settings, so any value read back below can
        ' only have been written by Exit.
        StoreSettings()
        For i = 0 To labels.Length - 1
            ' Each label gets its own value, value0 to value11, so a key saved from the wrong
            ' label fails its check.
            labels(i).Text = "value" & i
        Next
        ' Reading Handle creates the window, because FrmMain is never shown in these tests.
        Assert.NotEqual(IntPtr.Zero, main.Handle)
        main.ExitToolStripMenuItem.PerformClick()
        ' Keys match labels by position in the two arrays.
        For i = 0 To keys.Length - 1
            Assert.Equal("value" & i, GetSetting("FileName Listing", "Defaults", keys(i)))
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionUntilOk()
        ' The dialog opened from the menu must stay visible, showing the assembly version, until
        ' OK is clicked.
        App.Forms.FrmMain.AboutToolStripMenuItem.PerformClick()
        Dim about = App.Forms.AboutBox
        Assert.True(about.Visible)
        Assert.Contains(GetType(FrmMain).Assembly.GetName().Version.ToString(), about.LblVersion.Text)
        about.BtnOk.PerformClick()
        Assert.False(about.Visible)
    End Sub
End Class
