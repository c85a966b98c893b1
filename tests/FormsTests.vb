''' <summary>
''' Drives the program's forms through their My.Forms default instances, as the program joins them,
''' and reads back what they wrote from the registry that Mono keeps in files.
''' </summary>
Public Class FormsTests
    Implements IDisposable

    Private Const Crw As String = "HKEY_CURRENT_USER\Software\Renlanix Program\crw"

    Private ReadOnly Forms As Controlled_restrictions_windows.My.MyProject.MyForms = Controlled_restrictions_windows.My.MyProject.Forms

    Public Sub New()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Renlanix Program", False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            openForm.Dispose()
        Next
    End Sub

    ' Form1 as a returning user sees it.
    Private Function ShownForm1() As Controlled_restrictions_windows.Form1
        Registry.SetValue(Crw, "user", "old")
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    <Fact>
    Public Sub ReturningUserSeesForm1AndNotTheHelpWindow()
        Dim main = ShownForm1()
        Assert.True(main.Visible)
        Assert.Equal(22, main.GroupBox1.Controls.OfType(Of CheckBox)().Count())
        Assert.False(Forms.Form4.Visible)
    End Sub
End Class
