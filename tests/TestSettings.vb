Public Module TestSettings
    ''' <summary>
    ''' Replaces the program's stored settings (under the tests' own HOME) with the given name and
    ''' value pairs, and writes them out at once for the program started next.
    ''' </summary>
    Public Sub StoreSettings(ParamArray pairs As String())
        Try
            DeleteSetting("FileName Listing")
        Catch ex As ArgumentException
        End Try
        For i = 0 To pairs.Length - 1 Step 2
            SaveSetting("FileName Listing", "Defaults", pairs(i), pairs(i + 1))
        Next
        Using key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\FileName Listing\Defaults")
            key?.Flush()
        End Using
    End Sub

    ''' <summary>The stored settings as Mono keeps them on disk, where a program run writes them.</summary>
    Public Function StoredSettingsFile() As String
        Return IO.File.ReadAllText(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "/.mono/registry/CurrentUser/software/vb and vba program settings/filename listing/defaults/values.xml")
    End Function
End Module
