Public Class Form4

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Marks this user as returning, so Form1_Load no longer sends them here.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Renlanix Program\crw", "user", "old")
        Form1.Show()
        ' Closes rather than hides, so a hidden Form4 does not keep the program alive after Form1 closes.
        Me.Close()
    End Sub
End Class
