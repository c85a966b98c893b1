''' <summary>
''' Drives the program's forms through their My.Forms default instances, as the program joins them,
''' and reads back what they wrote from the registry that Mono keeps in files.
''' </summary>
Public Class FormsTests
    Implements IDisposable

    ''' <summary>
    ''' Key holding the "user" value; ShownForm1 and Form4's button write "old" here so Form1_Load
    ''' keeps Form1 open.
    ''' </summary>
    Private Const Crw As String = "HKEY_CURRENT_USER\Software\Renlanix Program\crw"
    Private Const Explorer As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const SystemPolicies As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"
    Private Const StoragePolicies As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies"
    ''' <summary>
    ''' Spelled with a space in "Current Version"; Disable writes DisableTaskMgr here as well as
    ''' under SystemPolicies.
    ''' </summary>
    Private Const SpacedSystemPolicies As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\System"

    ' The subtrees that Disable and Enable write under.
    Private Shared ReadOnly PolicyTrees As (Hive As RegistryKey, Path As String)() = {
        (Registry.CurrentUser, "Software\Microsoft"), (Registry.CurrentUser, "Software\Policies"),
        (Registry.LocalMachine, "SYSTEM"), (Registry.LocalMachine, "SOFTWARE\Microsoft")}

    ''' <summary>
    ''' Reading a default instance creates it when it is Nothing or disposed, and returns that same
    ''' object until it is disposed.
    ''' </summary>
    Private ReadOnly Forms As Controlled_restrictions_windows.My.MyProject.MyForms = Controlled_restrictions_windows.My.MyProject.Forms

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with no "user" value (a new
    ''' user) and empty policy trees; False stops DeleteSubKeyTree throwing when the key is absent.
    ''' </summary>
    Public Sub New()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Renlanix Program", False)
        ClearPolicies()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the collection first, because disposing a form removes it from OpenForms
        ' and would break the enumeration; disposal also makes the next test get fresh default
        ' instances.
        For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            openForm.Dispose()
        Next
    End Sub

    Private Shared Sub ClearPolicies()
        For Each tree In PolicyTrees
            tree.Hive.DeleteSubKeyTree(tree.Path, False)
        Next
    End Sub

    ' Form1 as a returning user sees it.
    Private Function ShownForm1() As Controlled_restrictions_windows.Form1
        ' Must be written before the first Show, since Form1_Load reads it to choose between
        ' staying and sending the user to Form4.
        Registry.SetValue(Crw, "user", "old")
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    <Fact>
    Public Sub ReturningUserSeesForm1AndNotTheHelpWindow()
        Dim main = ShownForm1()
        Assert.True(main.Visible)
        ' Counts only direct children of GroupBox1, so every restriction box is expected there.
        Assert.Equal(22, main.GroupBox1.Controls.OfType(Of CheckBox)().Count())
        Assert.False(Forms.Form4.Visible)
    End Sub

    <Fact>
    Public Sub NewUserIsSentToTheHelpWindow()
        ' Form1 then closes itself, and its FormClosing handler's Process.Start throws under Mono.
        Dim caught As Exception = Nothing
        ' Exceptions from the close handler reach Application.ThreadException instead of failing
        ' the test, and are asserted below.
        Dim handler As New System.Threading.ThreadExceptionEventHandler(Sub(sender, e) caught = e.Exception)
        AddHandler Application.ThreadException, handler
        Try
            Forms.Form1.Show()
            ' Pumps the queued messages so Form1's close and its FormClosing handler run inside
            ' the Try.
            Application.DoEvents()
        Finally
            ' ThreadException is shared across tests, so the handler must be removed even if Show
            ' throws.
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.True(Forms.Form4.Visible)
        Assert.IsType(Of System.ComponentModel.Win32Exception)(caught)
    End Sub

    <Fact>
    Public Sub HelpMeSwapsToForm4AndItsButtonBringsTheSameForm1Back()
        Dim main = ShownForm1()
        ' Ticked so that the later check can prove the returning Form1 kept its state.
        main.CH3.Checked = True
        main.Button3.PerformClick()
        Dim help = Forms.Form4
        Assert.False(main.Visible)
        Assert.True(help.Visible)

        ' Deleted so the assertion shows Form4's button wrote "old" itself, not ShownForm1.
        Registry.CurrentUser.DeleteSubKeyTree("Software\Renlanix Program")
        help.Button1.PerformClick()
        Assert.Equal("old", Registry.GetValue(Crw, "user", Nothing))
        ' Form1 was only hidden, so the default instance is the same object with its ticks intact.
        Assert.Same(main, Forms.Form1)
        Assert.True(main.Visible)
        Assert.True(main.CH3.Checked)
        Assert.True(help.IsDisposed)
    End Sub

    <Fact>
    Public Sub DisableWritesOnlyTheTickedRestrictionsAndShowsForm3()
        Dim main = ShownForm1()
        main.CH6.Checked = True
        main.CH8.Checked = True
        main.Disbt.PerformClick()
        Assert.Equal(1, Registry.GetValue(SystemPolicies, "DisableTaskMgr", Nothing))
        Assert.Equal(1, Registry.GetValue(SpacedSystemPolicies, "DisableTaskMgr", Nothing))
        Assert.Equal(2, Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System", "DisableCMD", Nothing))
        Assert.Null(Registry.GetValue(Explorer, "NoRun", Nothing))
        Assert.True(Forms.Form3.Visible)
    End Sub

    <Fact>
    Public Sub DisableWritesEachRestrictionUnderTheKeyWindowsReads()
        Dim main = ShownForm1()
        Dim machineExplorer = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        ' CH3 writes two keys; CH2 and CH17 share NoSetTaskbar, and CH10 and CH20 share
        ' NoToolbarsOnTaskbar.
        Dim policies As (Box As CheckBox, Key As String, Name As String)() = {(main.ch1, SystemPolicies, "NoDispCPL"), (main.CH2, Explorer, "NoSetTaskbar"),
            (main.CH3, Explorer, "NoPropertiesMyComputer"), (main.CH3, machineExplorer, "NoPropertiesMyComputer"),
            (main.CH10, Explorer, "NoToolbarsOnTaskbar"), (main.CH11, Explorer, "NoRun"),
            (main.CH13, Explorer, "NoChangeStartMenu"), (main.CH14, Explorer, "LockTaskbar"),
            (main.CH15, Explorer, "StartMenuLogOff"), (main.CH17, Explorer, "NoSetTaskbar"),
            (main.CH18, Explorer, "NoLowDiskSpaceChecks"), (main.CH19, StoragePolicies, "WriteProtect"),
            (main.CH20, Explorer, "NoToolbarsOnTaskbar")}
        For Each policy In policies
            ' Clearing each round keeps a value written by an earlier box with the same name from
            ' passing this box's check.
            ClearPolicies()
            policy.Box.Checked = True
            main.Disbt.PerformClick()
            ' Unticked so the next click writes only the next box's restrictions.
            policy.Box.Checked = False
            Assert.Equal(1, Registry.GetValue(policy.Key, policy.Name, Nothing))
        Next
    End Sub

    <Fact>
    Public Sub EnableWritesTheTickedReversesAndShowsForm2()
        Dim main = ShownForm1()
        main.CH14.Checked = True
        main.CH16.Checked = True
        main.CH19.Checked = True
        main.Enbt.PerformClick()
        Assert.Equal(0, Registry.GetValue(Explorer, "LockTaskbar", Nothing))
        Assert.Equal(1, Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarSizeMove", Nothing))
        ' UsbStor Start goes back to 3 on Enable.
        Assert.Equal(3, Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UsbStor", "Start", Nothing))
        Assert.Equal(0, Registry.GetValue(StoragePolicies, "WriteProtect", Nothing))
        Assert.True(Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub ConfirmationsCloseOnOk()
        Dim lifted = Forms.Form2
        Dim applied = Forms.Form3
        lifted.Show()
        applied.Show()
        lifted.Button1.PerformClick()
        applied.Button1.PerformClick()
        Assert.True(lifted.IsDisposed)
        Assert.True(applied.IsDisposed)
    End Sub

    <Fact>
    Public Sub EnableWritesTheReverseOfEveryDisableValue()
        Dim main = ShownForm1()
        ' Ticks all 22 boxes so every restriction gets written.
        For Each box In main.GroupBox1.Controls.OfType(Of CheckBox)()
            box.Checked = True
        Next
        main.Disbt.PerformClick()
        Dim disabled = PolicyValues()
        ' Cleared so that what follows holds only Enable's writes.
        ClearPolicies()
        main.Enbt.PerformClick()
        Dim enabled = PolicyValues()

        Assert.NotEmpty(disabled)
        ' Enable must touch exactly the same value paths as Disable.
        Assert.Equal(disabled.Keys.OrderBy(Function(name) name), enabled.Keys.OrderBy(Function(name) name))
        ' Maps each Disable value to the value Enable must write there: 1 becomes 0, 4 becomes 3,
        ' 0 becomes 1 and 2 becomes 0 (DisableCMD, for example, goes from 2 to 0).
        Dim reverse As New Dictionary(Of Integer, Integer) From {{1, 0}, {4, 3}, {0, 1}, {2, 0}}
        For Each written In disabled
            ' A Disable value missing from the map throws KeyNotFoundException, which also fails
            ' the test.
            Assert.Equal(reverse(written.Value), enabled(written.Key))
        Next
    End Sub

    ' Every value under the policy trees, by its key's path and its name.
    Private Shared Function PolicyValues() As Dictionary(Of String, Integer)
        Dim values As New Dictionary(Of String, Integer)
        For Each tree In PolicyTrees
            ' OpenSubKey returns Nothing for a tree that was never written, and AddValues then
            ' skips it.
            AddValues(tree.Hive.OpenSubKey(tree.Path), values)
        Next
        Return values
    End Function

    Private Shared Sub AddValues(key As RegistryKey, values As Dictionary(Of String, Integer))
        If key Is Nothing Then Return
        For Each name In key.GetValueNames()
            ' Keys carry the hive name from key.Name, so they stay unique across trees; CInt
            ' throws on a value that isn't numeric.
            values.Add(key.Name & "\" & name, CInt(key.GetValue(name)))
        Next
        For Each subKeyName In key.GetSubKeyNames()
            ' Recurses depth-first through every subkey.
            AddValues(key.OpenSubKey(subKeyName), values)
        Next
    End Sub
End Class
