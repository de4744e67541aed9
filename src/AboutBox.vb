''' <summary>
''' Shows the program's version in a label when the dialog loads, and closes the dialog when OK is
''' clicked.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LblVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub
End Class
