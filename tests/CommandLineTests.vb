Imports System.IO

' The tests share one store of settings, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the built program as a process with a command line, on a folder made for each test:
''' a.txt, a.log and b.txt at the top and c.txt in the subfolder "sub".
''' </summary>
Public Class CommandLineTests
    Implements IDisposable

    Private ReadOnly Data As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Out As String = Data & "-out"

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Data, "sub"))
        Directory.CreateDirectory(Out)
        For Each name In {"a.txt", "a.log", "b.txt", "sub/c.txt"}
            File.WriteAllText(Path.Combine(Data, name), "")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Data, True)
        Directory.Delete(Out, True)
    End Sub

    ''' <summary>Starts the program, optionally presses OK on its message, and tells whether it exited by itself.</summary>
    Private Function Run(commandLine As String, Optional pressOk As Boolean = False) As Boolean
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe")
        Using program = Process.Start(New ProcessStartInfo("mono", exe & " " & commandLine.Replace("""", "\""")) With {.UseShellExecute = False})
            If pressOk Then
                ' Window 0 sends the key through XTEST, so its release is not lost when the press closes the window.
                Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ^WindowsApplication1$ windowfocus --sync key --window 0 Return") With {.UseShellExecute = False}).WaitForExit(30000)
            End If
            If program.WaitForExit(30000) Then Return True
            program.Kill()
            Return False
        End Using
    End Function

    ''' <summary>Puts each value in quote marks, as the program wants them.</summary>
    Private Shared Function Quoted(ParamArray values As String()) As String
        Return """" & String.Join(""" """, values) & """"
    End Function

    ''' <summary>Checks the saved list's name against the default name, today's date and the extension, and takes its lines.</summary>
    Private Function SavedList(name As String, extension As String) As String()
        Dim saved = Assert.Single(Directory.GetFiles(Out))
        Assert.Matches("^" & name & " " & Today.Year & "-" & Today.Month & "-" & Today.Day & "  \d{1,2}\.\d\d\.\d\d\." & extension & "$", Path.GetFileName(saved))
        Dim lines = File.ReadAllLines(saved)
        File.Delete(saved)
        Array.Sort(lines)
        Return lines
    End Function

    <Fact>
    Public Sub SubfoldersGoIntoCsvOfNamesAndStoredSettingsStay()
        StoreSettings("Name", "kept")
        Dim stored = StoredSettingsFile()
        Assert.True(Run(Quoted("s1", "c", "list", Data, Out, "")))
        Assert.Equal({"a.log,", "a.txt,", "b.txt,", "sub/c.txt,"}, SavedList("list", "csv"))
        Assert.Equal(stored, StoredSettingsFile())
    End Sub

    <Fact>
    Public Sub TopFolderOnlyGoesIntoTxt()
        StoreSettings()
        Assert.True(Run(Quoted("s0", "t", "list", Data, Out, "")))
        Assert.Equal({"a.log", "a.txt", "b.txt"}, SavedList("list", "txt"))
    End Sub

    <Fact>
    Public Sub ExclusionIsTestedAgainstTheWholePath()
        StoreSettings()
        Assert.True(Run(Quoted("s1", "t", "list", Data, Out, "sub")))
        Assert.Equal({"a.log", "a.txt", "b.txt"}, SavedList("list", "txt"))
        Assert.True(Run(Quoted("s1", "t", "list", Data, Out, Path.GetFileName(Data))))
        Assert.Empty(SavedList("list", "txt"))
        Assert.True(Run(Quoted("s0", "t", "list", Data, Out, "/a.")))
        Assert.Equal({"b.txt"}, SavedList("list", "txt"))
    End Sub

    <Fact>
    Public Sub EmptyPairsFallBackToStoredSettings()
        StoreSettings("Name", "stored", "Dir", Data, "Dir2", Out, "Path", "1", "Filename", "a", "Ext", "txt")
        Assert.True(Run(Quoted("s0", "", "", "", "", "")))
        Assert.Equal({Data & "/a.txt"}, SavedList("stored", "txt"))
    End Sub

    <Fact>
    Public Sub MissingFolderIsReportedAndTheRunEndsWithoutSaving()
        StoreSettings()
        Assert.True(Run(Quoted("s0", "t", "list", Data & "-missing", Out, ""), pressOk:=True))
        Assert.Empty(Directory.GetFiles(Out))
    End Sub

    <Fact>
    Public Sub UnquotedCommandLineIsRefusedWithoutListing()
        StoreSettings("Dir", Data, "Dir2", Out)
        Assert.True(Run("s1 c", pressOk:=True))
        Assert.Empty(Directory.GetFiles(Out))
    End Sub
End Class
