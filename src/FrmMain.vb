' Lists the files of a chosen folder, optionally with its subfolders, into ListBox1 and saves that
' list as a time-stamped .txt or .csv file. Each option lives as text ("0"/"1" flags, names or
' paths) in a label on this form, mirrored into a control on FrmOptions; the labels are read from
' the registry through GetSetting on load and written back through SaveSetting on close. Quoted
' command-line arguments can override six of these values. When any command line is present, the
' form lists and saves at once through BtnListFiles, then closes without storing settings.
' StrFilename and StrExt are rebuilt from the filter labels before each listing, with "*" standing
' in for an empty filter.
Imports VB = Microsoft.VisualBasic

Public Class FrmMain
    ''' <summary>
    ''' Working buffer for the command-line parser in FrmMain_Load: first the text after an opening
    ''' quote, then the trimmed token up to its closing quote.
    ''' </summary>
    Dim Dsply As String
    ''' <summary>
    ''' Unparsed rest of the command line; each parser pass cuts one quoted token off its front, and
    ''' it ends empty once no quote is left.
    ''' </summary>
    Dim args As String
    ''' <summary>
    ''' Parsed arguments by position; only indexes 1 to 6 are filled and read: 1 subfolder switch, 2
    ''' separator, 3 list file name, 4 folder to list, 5 save folder, 6 exclusion text. An unfilled
    ''' entry is Nothing, which VB string comparison treats as equal to "".
    ''' </summary>
    Dim arrArgs(10) As String
    Dim tmpLenCmdLine As Single
    Dim Exclude As String
    ''' <summary>
    ''' InStr position of the exclusion text in a found path; 0 means it is absent and the file is
    ''' kept.
    ''' </summary>
    Dim ExcludeDetect As Single
    Dim intQ As Single
    ''' <summary>
    ''' Full path of the list file built by the latest BtnListFiles run, set just before writing;
    ''' OpenFilenameListToolStripMenuItem opens it.
    ''' </summary>
    Dim SavePath2 As String
    ''' <summary>
    ''' Raw command line captured on load; a non-empty value marks an unattended run, which lists at
    ''' once, closes after listing and skips storing settings on close.
    ''' </summary>
    Dim strCommandLine As String
    ''' <summary>
    ''' StrFilename and StrExt are joined as StrFilename &amp; "." &amp; StrExt to form the GetFiles
    ''' search pattern.
    ''' </summary>
    Dim StrFilename As String
    Dim StrExt As String

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Closing by button or menu still runs FrmMain_FormClosed, so a normal run stores its
        ' settings either way.
        Me.Close()
    End Sub
    Private Sub FrmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error GoTo SkipErr
        ' Rebuilds the pattern parts whenever the form regains focus, so they follow the current
        ' text of LblFilename and LblExt; the error path only refreshes the file count.
        If LblFilename.Text <> "" Then
            StrFilename = LblFilename.Text
        Else : StrFilename = "*"
        End If
        If LblExt.Text <> "" Then
            StrExt = LblExt.Text
        Else : StrExt = "*"
        End If
        Dim count As Single
        count = ListBox1.Items.Count
        LblFileCount.Text = count & "  Files"
        Exit Sub
SkipErr:
        Dim count2 As Single
        count2 = ListBox1.Items.Count
        LblFileCount.Text = count2 & "  Files"
    End Sub
    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo SkipErr
        ' Command-line runs leave the registry untouched, so arguments given for one run never
        ' become the stored defaults.
        If strCommandLine <> "" Then Exit Sub
        SaveSetting("FileName Listing", "Defaults", "Name", lblDefaultFileName.Text)
        SaveSetting("FileName Listing", "Defaults", "SubDir", LblSubDirectory.Text)
        SaveSetting("FileName Listing", "Defaults", "Dir", LblFldrPath.Text)
        SaveSetting("FileName Listing", "Defaults", "Dir2", lblFilePath.Text)
        SaveSetting("FileName Listing", "Defaults", "Path", LblShowPath.Text)
        SaveSetting("FileName Listing", "Defaults", "Comma", LblAddComma.Text)
        SaveSetting("FileName Listing", "Defaults", "FilenameState", LblFilenameState.Text)
        SaveSetting("FileName Listing", "Defaults", "Filename", LblFilename.Text)
        SaveSetting("FileName Listing", "Defaults", "ExtState", LblExtState.Text)
        SaveSetting("FileName Listing", "Defaults", "Ext", LblExt.Text)
        SaveSetting("FileName Listing", "Defaults", "AllowSelectedFileOpen", LblAllowFileOpening.Text)
        SaveSetting("FileName Listing", "Defaults", "Exclude", lblExclude.Text)
        Exit Sub
SkipErr:
        ' Resume Next makes a failed SaveSetting go on with the next key, so one failed write does
        ' not stop the rest from being stored.
        Resume Next
    End Sub
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim count As Single
        On Error GoTo SkipErr
        ' Command() returns only the argument text after the program name; an empty result means a
        ' normal interactive start.
        strCommandLine = Command()
        Dim xp As Single
        Dim xp2 As Single
        If strCommandLine <> "" Then
            args = strCommandLine
            '---------------------------------------------------------------------------------------------------------------------------------------
            xp2 = InStr(args, Chr(34))
            ' InStr returns 1 only when the first character is a quote, so input such as s1 "c" is
            ' refused and the form closes before anything is listed.
            If xp2 <> "1" Then
                MsgBox("You must enclose each argument in quotation marks")
                Me.Close()
                Exit Sub
            End If

            '---------------------------------------------------------------------------------------------------------------------------------------
            Dim p As Integer
            ' Each pass takes the next quoted token; "s1" "c" "out" gives slots 1 to 3 as s1, c
            ' and out. Once no quote is left, args and Dsply are cleared, so the remaining slots
            ' get "". Spaces inside quotes stay in the token, since Trim removes only outer
            ' spaces.
            For p = 1 To 6
                If args <> "" Then
                    tmpLenCmdLine = Len(args)
                    xp = InStr(args, Chr(34))
                    If xp <> 0 Then
                        ' Everything right of the first quote: for "s1" "c" (length 8) with xp = 1
                        ' this keeps the 7 characters s1" "c".
                        Dsply = VB.Right(args, tmpLenCmdLine - xp)
                    Else : Dsply = "" : args = ""
                    End If
                End If
                '----------------------------------------
                args = Dsply
                '----------------------------------------
                If Dsply <> "" Then
                    xp = InStr(Dsply, Chr(34))
                    If xp <> 0 Then
                        ' Cut at the closing quote: in s1" "c" the quote is at 3, so Left keeps 2
                        ' characters, s1.
                        Dsply = VB.Left(Dsply, xp - 1)
                        Dsply = Trim(Dsply)
                    End If
                End If
                '----------------------------------------------------------------
                If args <> "" Then
                    tmpLenCmdLine = Len(args)
                    xp = InStr(args, Chr(34))
                    If xp <> 0 Then
                        ' Drops the token and its closing quote: s1" "c" has length 7 and xp = 3,
                        ' so Right keeps 4 characters, the space and "c", for the next pass.
                        args = VB.Right(args, tmpLenCmdLine - xp)
                    Else : args = "" : Dsply = ""
                    End If
                End If
                arrArgs(p) = Dsply
            Next
        End If
        '-------------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------
        If arrArgs(3) <> "" Then
            lblDefaultFileName.Text = arrArgs(3)
            FrmOptions.txtbxDefaultFileName.Text = arrArgs(3)
        Else : lblDefaultFileName.Text = GetSetting("FileName Listing", "Defaults", "Name", "filelist") : FrmOptions.txtbxDefaultFileName.Text = GetSetting("FileName Listing", "Defaults", "Name", "filelist")
        End If
        '-------------------------------------------------------------------------------------
        If arrArgs(4) <> "" Then
            LblFldrPath.Text = arrArgs(4)
            FrmOptions.txtbxListFolder.Text = arrArgs(4)
        Else : LblFldrPath.Text = GetSetting("FileName Listing", "Defaults", "Dir", "C:\Users") : FrmOptions.txtbxListFolder.Text = GetSetting("FileName Listing", "Defaults", "Dir", "C:\Users")
        End If
        '-------------------------------------------------------------------------------------
        If arrArgs(5) <> "" Then
            lblFilePath.Text = arrArgs(5)
            FrmOptions.txtbxSaveFolder.Text = arrArgs(5)
        Else : lblFilePath.Text = GetSetting("FileName Listing", "Defaults", "Dir2", "C:\Users") : FrmOptions.txtbxSaveFolder.Text = GetSetting("FileName Listing", "Defaults", "Dir2", "C:\Users")
        End If
        '-------------------------------------------------------------------------------------
        If arrArgs(1) = "s1" Then
            LblSubDirectory.Text = "1"
            FrmOptions.ChkBxSubDirectory.Checked = "1"
        ElseIf arrArgs(1) = "s0" Then
            LblSubDirectory.Text = "0"
            FrmOptions.ChkBxSubDirectory.Checked = "0"
        Else
            LblSubDirectory.Text = GetSetting("FileName Listing", "Defaults", "SubDir", "0")
            FrmOptions.ChkBxSubDirectory.Checked = GetSetting("FileName Listing", "Defaults", "SubDir", "0")
        End If
        '-------------------------------------------------------------------------------------
        LblShowPath.Text = GetSetting("FileName Listing", "Defaults", "Path", "0") : FrmOptions.ChkBxShowPath.Checked = GetSetting("FileName Listing", "Defaults", "Path", "0")
        '-------------------------------------------------------------------------------------
        If arrArgs(2) = "t" Then
            LblAddComma.Text = "0"
            FrmOptions.ChkBxComma.Checked = "0"
        ElseIf arrArgs(2) = "c" Then
            LblAddComma.Text = "1"
            FrmOptions.ChkBxComma.Checked = "1"
        Else
            LblAddComma.Text = GetSetting("FileName Listing", "Defaults", "Comma", "0") : FrmOptions.ChkBxComma.Checked = GetSetting("FileName Listing", "Defaults", "Comma", "0")
        End If
        '-------------------------------------------------------------------------------------
        LblFilenameState.Text = GetSetting("FileName Listing", "Defaults", "FilenameState", "0") : FrmOptions.ChBxFilename.Checked = GetSetting("FileName Listing", "Defaults", "FilenameState", "0")
        LblFilename.Text = GetSetting("FileName Listing", "Defaults", "Filename", "") : FrmOptions.TxtBxFilename.Text = GetSetting("FileName Listing", "Defaults", "Filename", "")
        '-------------------------------------------------------------------------------------
        LblExtState.Text = GetSetting("FileName Listing", "Defaults", "ExtState", "0") : FrmOptions.ChkBxExt.Checked = GetSetting("FileName Listing", "Defaults", "ExtState", "0")
        LblExt.Text = GetSetting("FileName Listing", "Defaults", "Ext", "") : FrmOptions.TxtBxExt.Text = GetSetting("FileName Listing", "Defaults", "Ext", "")
        '-------------------------------------------------------------------------------------
        LblAllowFileOpening.Text = GetSetting("FileName Listing", "Defaults", "AllowSelectedFileOpen", "0") : FrmOptions.ChkBxAllowFileOpening.Checked = GetSetting("FileName Listing", "Defaults", "AllowSelectedFileOpen", "0")
        '-------------------------------------------------------------------------------------
        If arrArgs(6) <> "" Then
            lblExclude.Text = arrArgs(6)
            FrmOptions.txtbxExclude.Text = arrArgs(6)
        Else : lblExclude.Text = GetSetting("FileName Listing", "Defaults", "Exclude", "") : FrmOptions.txtbxExclude.Text = GetSetting("FileName Listing", "Defaults", "Exclude", "")
        End If
        '---------------------------------------------------------------------------------------------------------------------------------------
        If LblFilename.Text <> "" Then
            StrFilename = LblFilename.Text
        Else : StrFilename = "*"
        End If
        If LblExt.Text <> "" Then
            StrExt = LblExt.Text
        Else : StrExt = "*"
        End If
        '----------------------------------------------------------------------------------------------------------------------
        If lblFilePath.Text = "C:\Users" Then
            FolderBrowserDialog2.SelectedPath = lblFilePath.Text
            FolderBrowserDialog2.Description = "Select a Folder For Your Saved List Files"
            FolderBrowserDialog2.ShowDialog()
            ' An empty selection falls back to C:\Users; the result is mirrored into FrmOptions
            ' and the list box is emptied.
            If FolderBrowserDialog2.SelectedPath <> "" Then
                lblFilePath.Text = FolderBrowserDialog2.SelectedPath
            Else : lblFilePath.Text = "C:\Users"
            End If
            FrmOptions.txtbxSaveFolder.Text = lblFilePath.Text
            count = ListBox1.Items.Count
            LblFileCount.Text = count & "  Files"
            ListBox1.Items.Clear()
            count = ListBox1.Items.Count
        End If
        ' When the prompt branch is skipped, count still holds its initial 0, which matches the
        ' still-empty list.
        LblFileCount.Text = count & "  Files"
        ' PerformClick runs BtnListFiles_Click, which for a command-line run lists, saves the file
        ' and closes the form.
        If strCommandLine <> "" Then BtnListFiles.PerformClick()
        '--------------------------------------------------------------------------------------------------------------------------------------
        Exit Sub
SkipErr:
        ' On any load error the save folder falls back to C:\Users and no automatic listing is
        ' started, so even a command-line run stays open here.
        lblFilePath.Text = "C:\Users"
        ListBox1.Items.Clear()
        count = ListBox1.Items.Count
        LblFileCount.Text = count & "  Files"
    End Sub
    Private Sub SelectFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFolderToolStripMenuItem.Click
        On Error GoTo SkipErr
        ' The dialog starts at the current list folder; an empty selection resets it to C:\Users,
        ' and the choice is mirrored into FrmOptions.
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.SelectedPath = LblFldrPath.Text
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath <> "" Then
            LblFldrPath.Text = FolderBrowserDialog1.SelectedPath
        Else : LblFldrPath.Text = "C:\Users"
        End If
        FrmOptions.txtbxListFolder.Text = LblFldrPath.Text
        Dim count As Single
        count = ListBox1.Items.Count
        LblFileCount.Text = count & "  Files"
        Exit Sub
SkipErr:
        Dim count0 As Single
        count0 = ListBox1.Items.Count
        LblFileCount.Text = count0 & "  Files"
    End Sub
    Private Sub SetOptionsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOptionsStripMenuItem.Click
        FrmOptions.Visible = True
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.Visible = True
    End Sub

    Private Sub OpenFilenameListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFilenameListToolStripMenuItem.Click
        On Error GoTo SkipErr
        ' Opens the latest saved list with its associated program through the shell; any error is
        ' swallowed, so the menu item then does nothing visible.
        System.Diagnostics.Process.Start(SavePath2)
        Exit Sub
SkipErr:
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error GoTo SkipErr
        ' A click opens the selected file only when opening is allowed, lines carry no trailing
        ' comma and full paths are shown; only then is each item an openable path.
        If LblAllowFileOpening.Text <> "1" Then Exit Sub
        If LblAddComma.Text = "1" Then Exit Sub
        If LblShowPath.Text = "0" Then Exit Sub
        System.Diagnostics.Process.Start(ListBox1.SelectedItem)
        Exit Sub
SkipErr:
    End Sub
    Private Sub HelpToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem2.Click
        ' Opens the help page in the default browser through the shell.
        System.Diagnostics.Process.Start("http://www.listing-software.example/ListingHelp.htm")
    End Sub
    Private Sub ClearOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearOptionsToolStripMenuItem.Click
        ' Every option label and its FrmOptions control go back to the built-in defaults; since
        ' FrmMain_FormClosed stores the labels, a normal run keeps these cleared values as the
        ' stored defaults.
        LblSubDirectory.Text = "0" : FrmOptions.ChkBxSubDirectory.Checked = False
        LblShowPath.Text = "0" : FrmOptions.ChkBxShowPath.Checked = False
        LblAddComma.Text = "0" : FrmOptions.ChkBxComma.Checked = False
        LblFilenameState.Text = "0" : FrmOptions.ChBxFilename.Checked = False
        LblFilename.Text = "" : FrmOptions.TxtBxFilename.Text = ""
        LblExtState.Text = "0" : FrmOptions.ChkBxExt.Checked = False
        LblExt.Text = "" : FrmOptions.TxtBxExt.Text = ""
        LblAllowFileOpening.Text = "0" : FrmOptions.ChkBxAllowFileOpening.Checked = False
        lblExclude.Text = "" : FrmOptions.txtbxExclude.Text = ""
        On Error GoTo SkipErr
        If LblFilename.Text <> "" Then
            StrFilename = LblFilename.Text
        Else : StrFilename = "*"
        End If
        If LblExt.Text <> "" Then
            StrExt = LblExt.Text
        Else : StrExt = "*"
        End If
        Dim count As Single
        count = ListBox1.Items.Count
        LblFileCount.Text = count & "  Files"
        ' The default name and both folders are reset only in FrmOptions' text boxes;
        ' lblDefaultFileName, LblFldrPath and lblFilePath keep their values.
        FrmOptions.txtbxDefaultFileName.Text = "filelist"
        FrmOptions.txtbxListFolder.Text = "C:\Users"
        FrmOptions.txtbxSaveFolder.Text = "C:\Users"
        FrmOptions.Show()
        Exit Sub
SkipErr:
        Dim count2 As Single
        count2 = ListBox1.Items.Count
        LblFileCount.Text = count2 & "  Files"
    End Sub
    Private Sub BtnListFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnListFiles.Click
        ' The list is emptied first and rebuilt in full on each run, and the saved file holds
        ' exactly the final list.
        ListBox1.Items.Clear()
        On Error GoTo SkipErr
        ' An empty filter becomes the wildcard *, so with both filters empty the pattern is *.*;
        ' with LblExt = txt it is *.txt.
        If LblFilename.Text <> "" Then
            StrFilename = LblFilename.Text
        Else : StrFilename = "*"
        End If
        If LblExt.Text <> "" Then
            StrExt = LblExt.Text
        Else : StrExt = "*"
        End If
        Dim LenIt As Single
        ' LenIt is the count of leading characters to strip: the folder plus its separator.
        ' C:\Data (7) gives 8. A drive root such as C:\ already ends in a separator, so 3 becomes
        ' 2 and then 3.
        LenIt = Len(LblFldrPath.Text)
        If LenIt = 3 Then LenIt = 2
        LenIt = LenIt + 1
        Exclude = lblExclude.Text
        '------------------------------------------------------------------
        '------------------------------------------------------------------
        If LblSubDirectory.Text = "1" Then
            If LblAddComma.Text = "1" Then
                '------------------------------------------------------------------
                If LblShowPath.Text = "1" Then
                    ' AllDirectories walks every subfolder; a missing folder or an unreadable
                    ' subfolder raises an error that sends control to SkipErr, so nothing is
                    ' listed or saved.
                    Dim testArray As String() = System.IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.AllDirectories)
                    Dim s As String
                    For Each s In testArray
                        ' The exclusion text is tested as a substring of the full path, folder
                        ' part included, even when only names are shown.
                        If Exclude <> "" Then
                            ExcludeDetect = InStr(s, Exclude)
                            If ExcludeDetect = "0" Then
                                ' The trailing comma marks this as a comma-separated list, which
                                ' is saved with the .csv extension below.
                                ListBox1.Items.Add(s & ",")
                            End If
                        Else : ListBox1.Items.Add(s & ",")
                        End If
                    Next
                Else
                    Dim testArray As String() = System.IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.AllDirectories)
                    Dim s As String
                    For Each s In testArray
                        If Exclude <> "" Then
                            ExcludeDetect = InStr(s, Exclude)
                            If ExcludeDetect = "0" Then
                                '----------------------------------------------------------------------------------------------------------------------
                                Dim newsize As Single 'Calculate the Number of Directory Characters
                                newsize = LenIt
                                ' Keeps the path relative to the listed folder: with LenIt 8 for
                                ' C:\Data, C:\Data\sub\b.txt (17 characters) keeps its last 9,
                                ' sub\b.txt.
                                newsize = Len(s) - newsize
                                '----------------------------------------------------------------------------------------------------------------------
                                ListBox1.Items.Add(VB.Right(s, newsize) & ",")
                            End If
                        Else
                            '----------------------------------------------------------------------------------------------------------------------
                            Dim newsize As Single 'Calculate the Number of Directory Characters
                            newsize = LenIt
                            newsize = Len(s) - newsize
                            '----------------------------------------------------------------------------------------------------------------------
                            ListBox1.Items.Add(VB.Right(s, newsize) & ",")
                        End If
                    Next
                End If
                '------------------------------------------------------------------
            Else
                If LblShowPath.Text = "1" Then
                    Dim testArray As String() = System.IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.AllDirectories)
                    Dim s As String
                    For Each s In testArray
                        If Exclude <> "" Then
                            ExcludeDetect = InStr(s, Exclude)
                            If ExcludeDetect = "0" Then
                                ListBox1.Items.Add(s)
                            End If
                        Else : ListBox1.Items.Add(s)
                        End If
                    Next
                Else
                    Dim testArray As String() = System.IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.AllDirectories)
                    Dim s As String
                    For Each s In testArray
                        If Exclude <> "" Then
                            ExcludeDetect = InStr(s, Exclude)
                            If ExcludeDetect = "0" Then
                                '----------------------------------------------------------------------------------------------------------------------
                                Dim newsize As Single 'Calculate the Number of Directory Characters
                                newsize = LenIt
                                newsize = Len(s) - newsize
                                '----------------------------------------------------------------------------------------------------------------------
                                ListBox1.Items.Add(VB.Right(s, newsize))
                            End If
                        Else
                            '----------------------------------------------------------------------------------------------------------------------
                            Dim newsize As Single 'Calculate the Number of Directory Characters
                            newsize = LenIt
                            newsize = Len(s) - newsize
                            '----------------------------------------------------------------------------------------------------------------------
                            ListBox1.Items.Add(VB.Right(s, newsize))
                        End If
                    Next
                End If
            End If
            '------------------------------------------------------------------
            '------------------------------------------------------------------
        Else
            If LblAddComma.Text = "1" Then
                '------------------------------------------------------------------
                If LblShowPath.Text = "1" Then
                    ' TopDirectoryOnly lists only files directly inside the folder; the exclusion
                    ' test is folded into one condition: keep the path when the exclusion is empty
                    ' or InStr finds no match.
                    Dim testArray As String() = IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.TopDirectoryOnly)
                    Dim s As String
                    For Each s In testArray
                        If Exclude = "" Or InStr(s, Exclude) = 0 Then ListBox1.Items.Add(s & ",")
                        '--------------------------------------------------------------
                    Next
                Else
                    Dim testArray As String() = IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.TopDirectoryOnly)
                    Dim s As String
                    For Each s In testArray
                        '----------------------------------------------------------------------------------------------------------------------
                        Dim newsize As Single 'Calculate the Number of Directory Characters
                        newsize = LenIt
                        ' newsize is worked out for every file but used only when the file passes
                        ' the exclusion test.
                        newsize = Len(s) - newsize
                        '----------------------------------------------------------------------------------------------------------------------
                        If Exclude = "" Or InStr(s, Exclude) = 0 Then ListBox1.Items.Add(VB.Right(s, newsize) & ",")
                    Next
                End If
                '------------------------------------------------------------------
            Else
                If LblShowPath.Text = "1" Then
                    Dim testArray As String() = IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.TopDirectoryOnly)
                    Dim s As String
                    For Each s In testArray
                        If Exclude = "" Or InStr(s, Exclude) = 0 Then ListBox1.Items.Add(s)
                        '--------------------------------------------------------------
                    Next
                Else
                    Dim testArray As String() = IO.Directory.GetFiles(LblFldrPath.Text, StrFilename & "." & StrExt, IO.SearchOption.TopDirectoryOnly)
                    Dim s As String
                    For Each s In testArray
                        '----------------------------------------------------------------------------------------------------------------------
                        Dim newsize As Single 'Calculate the Number of Directory Characters
                        newsize = LenIt
                        newsize = Len(s) - newsize
                        '----------------------------------------------------------------------------------------------------------------------
                        If Exclude = "" Or InStr(s, Exclude) = 0 Then ListBox1.Items.Add(VB.Right(s, newsize))
                    Next
                End If
            End If
        End If
        '------------------------------------------------------------------
        '------------------------------------------------------------------
        Dim PathDate As String
        Dim PathTime As DateTime
        PathTime = TimeOfDay
        Dim PathFile As String
        PathFile = lblDefaultFileName.Text
        Dim StrDay As String
        StrDay = Day(Today)
        Dim StrMonth As String
        StrMonth = Month(Today)
        Dim StrYear As String
        StrYear = Year(Today)
        ' Day, Month and Year give plain numbers, so month and day carry no leading zeros, in
        ' year-month-day order.
        PathDate = StrYear & "-" & StrMonth & "-" & StrDay
        Dim StrTime As String
        ' H.mm.ss gives a 24-hour time with dots, since colons are not allowed in Windows file
        ' names; 9:07:03 in the evening becomes 21.07.03.
        StrTime = PathTime.ToString("H.mm.ss")
        If LblAddComma.Text = "1" Then
            ' The name is the save folder, a backslash, the default name, one space, the date, two
            ' spaces and the time, for example filelist, the date, then 21.07.03.csv. Two runs
            ' within the same second reuse the name, and StreamWriter replaces the earlier file.
            SavePath2 = lblFilePath.Text & "\" & PathFile & " " & PathDate & "  " & StrTime & ".csv"
        Else
            SavePath2 = lblFilePath.Text & "\" & PathFile & " " & PathDate & "  " & StrTime & ".txt"
        End If
        ' Each list item becomes one line; Using closes the file even when a write fails.
        Using outfile As New System.IO.StreamWriter(SavePath2)
            For intQ = 0 To ListBox1.Items.Count - 1
                outfile.WriteLine(ListBox1.Items(intQ))
            Next
        End Using
        '--------------------------------------------------------------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------------------------------------------------------------

        Dim count As Single
        count = ListBox1.Items.Count
        LblFileCount.Text = count & "  Files"
        ' A command-line run ends here; FrmMain_FormClosed then skips storing settings.
        If strCommandLine <> "" Then Me.Close()
        Exit Sub
' Any error during listing or saving, such as a missing folder, ends up here. The error is shown,
' the list is cleared and no file is written; a command-line run then closes.
SkipErr:
        MsgBox(Err.Description)
        ListBox1.Items.Clear()
        Dim count2 As Single
        count2 = ListBox1.Items.Count
        LblFileCount.Text = count2 & "  Files"
        If strCommandLine <> "" Then Me.Close()
    End Sub
    Private Sub ManageFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageFilesToolStripMenuItem.Click
        ' The dialog opens in the save folder and shows only .txt and .csv files; with several
        ' picked, FileName holds only the first, so only that one is opened.
        OpenFileDialog1.InitialDirectory = lblFilePath.Text
        OpenFileDialog1.Filter = "FileName Listing Files|*.txt;*.csv"
        OpenFileDialog1.Multiselect = True
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            System.Diagnostics.Process.Start(OpenFileDialog1.FileName)
        End If
    End Sub
    Private Sub SelectFileSaveFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFileSaveFolderToolStripMenuItem.Click
        On Error GoTo SkipErr
        ' The dialog starts at the current save folder; an empty selection resets it to C:\Users,
        ' and the choice is mirrored into FrmOptions.
        FolderBrowserDialog2.SelectedPath = lblFilePath.Text
        FolderBrowserDialog2.ShowDialog()
        If FolderBrowserDialog2.SelectedPath <> "" Then
            lblFilePath.Text = FolderBrowserDialog2.SelectedPath
        Else : lblFilePath.Text = "C:\Users"
        End If
        FrmOptions.txtbxSaveFolder.Text = lblFilePath.Text
        Dim count As Single
        count = ListBox1.Items.Count
        LblFileCount.Text = count & "  Files"
        Exit Sub
SkipErr:
        Dim count0 As Single
        count0 = ListBox1.Items.Count
        LblFileCount.Text = count0 & "  Files"
    End Sub
End Class
