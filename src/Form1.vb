Public Class Form1
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs on every close, whatever the reason, because e.CloseReason is not checked.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Process.Start hands the string to the shell, which opens it with the default handler.
        System.Diagnostics.Process.Start("www.toolsite.example/vb/")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' GetValue returns Nothing when the crw key or the user value is absent. Nothing never
        ' equals "old", so that case takes the Form4 branch.
        Dim userValue As String = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Renlanix Program\crw", "user", Nothing))
        If userValue = "old" Then

            ' Form4 refers to the VB default instance, which is created on first use.
            Form4.Hide()
        Else
            Form4.Show()
            ' Closing here raises FormClosing, so this path also opens the website.
            Me.Close()
        End If

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        System.Diagnostics.Process.Start("www.toolsite.example/vb/")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CH17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CH17.CheckedChanged

    End Sub



    Private Sub ch1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ch1.CheckedChanged

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CH2.CheckedChanged

    End Sub

    Private Sub CH5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CH5.CheckedChanged

    End Sub

    Private Sub CH28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Disbt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Disbt.Click
        ' Each ticked box has its values written. Unticked boxes are neither read nor reset, so
        ' only the ticked restrictions change. Writes run from CH22 down to ch1. Any exception,
        ' such as a denied write under HKEY_LOCAL_MACHINE, stops the rest and skips Form3, and the
        ' writes already made stay in place.
        If CH22.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoNetConnectDisconnect", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' Registry.SetValue creates the key if it does not exist and converts the string "1" to a
        ' DWORD, so a string that is not a number would throw.
        If CH21.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\MobilityCenter", "NoMobilityCenter", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH20.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoToolbarsOnTaskbar", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' StorageDevicePolicies is under HKEY_LOCAL_MACHINE, so this write needs rights to that
        ' hive and affects every user.
        If CH19.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies", "WriteProtect", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH18.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' CH17 and CH2 write the same value under the same key, so ticking either has the same effect.
        If CH17.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSetTaskbar", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' Service Start value 4 marks the USB storage driver disabled. Enable writes 3, manual
        ' start, not whatever value was there before.
        If CH16.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UsbStor", "Start", "4", Microsoft.Win32.RegistryValueKind.DWord)
        If CH15.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "StartMenuLogOff", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' TaskbarSizeMove has the opposite sense to the other values: 0 locks the taskbar, so Disable
        ' writes 0 there and Enable writes 1.
        If CH14.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LockTaskbar", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarSizeMove", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH13.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoChangeStartMenu", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH12.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoClose", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoClose", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH11.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRun", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' CH10 and CH20 write the same value under the same key, so ticking either has the same
        ' effect.
        If CH10.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoToolbarsOnTaskbar", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' The same value name is written under four keys across both hives, and each key is
        ' created if missing.
        If CH9.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoTrayContextMenu", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies", "NoTrayContextMenu", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoTrayContextMenu", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoTrayContextMenu", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' DisableCMD gets 2 here, not 1 like the other values; Enable writes 0.
        If CH8.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System", "DisableCMD", "2", Microsoft.Win32.RegistryValueKind.DWord)
        ' The HKEY_LOCAL_MACHINE copy applies machine-wide, so it affects every user and needs
        ' rights to that hive.
        If CH7.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoControlPanel", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoControlPanel", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoControlPanel", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH6.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\System", "DisableTaskMgr", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableTaskMgr", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH5.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\System", "DisableRegistryTools", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableRegistryTools", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH4.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoFolderOptions", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoFolderOptions", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH3.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoPropertiesMyComputer", "1", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoPropertiesMyComputer", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH2.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSetTaskbar", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If ch1.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispCPL", "1", Microsoft.Win32.RegistryValueKind.DWord)
        ' Form3 is shown only after every write above has completed without an exception.
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Mirror of the Disable handler: every key and value written there is written here with the
    ''' reverse value. A change to one list needs the matching change in the other. Enable writes 0
    ''' rather than deleting the value.
    ''' </summary>
    Private Sub Enbt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enbt.Click
        If CH22.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoNetConnectDisconnect", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH21.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\MobilityCenter", "NoMobilityCenter", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH20.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoToolbarsOnTaskbar", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH19.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies", "WriteProtect", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH18.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH17.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSetTaskbar", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH16.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UsbStor", "Start", "3", Microsoft.Win32.RegistryValueKind.DWord)
        If CH15.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "StartMenuLogOff", "0", Microsoft.Win32.RegistryValueKind.DWord)
        ' Reverse of CH14 in the Disable handler: LockTaskbar 0 and TaskbarSizeMove 1 here.
        If CH14.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LockTaskbar", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarSizeMove", "1", Microsoft.Win32.RegistryValueKind.DWord)
        If CH13.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoChangeStartMenu", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH12.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoClose", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoClose", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH11.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRun", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH10.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoToolbarsOnTaskbar", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH9.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoTrayContextMenu", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies", "NoTrayContextMenu", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoTrayContextMenu", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoTrayContextMenu", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH8.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System", "DisableCMD", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH7.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoControlPanel", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoControlPanel", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoControlPanel", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH6.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\System", "DisableTaskMgr", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableTaskMgr", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH5.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\System", "DisableRegistryTools", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableRegistryTools", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH4.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Current Version\Policies\Explorer", "NoFolderOptions", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoFolderOptions", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH3.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoPropertiesMyComputer", "0", Microsoft.Win32.RegistryValueKind.DWord) : Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoPropertiesMyComputer", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If CH2.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSetTaskbar", "0", Microsoft.Win32.RegistryValueKind.DWord)
        If ch1.Checked = True Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispCPL", "0", Microsoft.Win32.RegistryValueKind.DWord)
        ' Form2 is shown only after every write above has completed without an exception.
        Form2.Show()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        System.Diagnostics.Process.Start("http://www.toolsite.example/vb/showthread.php?p=11651")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        System.Diagnostics.Process.Start("http://www.toolsite.example/vb/")
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hides rather than closes, so FormClosing does not fire and this instance keeps its
        ' checkbox state for when it is shown again.
        Form4.Show() : Me.Hide()
    End Sub
End Class
