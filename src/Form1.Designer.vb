<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CH8 = New System.Windows.Forms.CheckBox()
        Me.CH9 = New System.Windows.Forms.CheckBox()
        Me.CH22 = New System.Windows.Forms.CheckBox()
        Me.CH14 = New System.Windows.Forms.CheckBox()
        Me.CH13 = New System.Windows.Forms.CheckBox()
        Me.CH12 = New System.Windows.Forms.CheckBox()
        Me.CH11 = New System.Windows.Forms.CheckBox()
        Me.CH10 = New System.Windows.Forms.CheckBox()
        Me.CH18 = New System.Windows.Forms.CheckBox()
        Me.CH21 = New System.Windows.Forms.CheckBox()
        Me.CH20 = New System.Windows.Forms.CheckBox()
        Me.CH19 = New System.Windows.Forms.CheckBox()
        Me.CH17 = New System.Windows.Forms.CheckBox()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.CH15 = New System.Windows.Forms.CheckBox()
        Me.CH7 = New System.Windows.Forms.CheckBox()
        Me.CH6 = New System.Windows.Forms.CheckBox()
        Me.CH5 = New System.Windows.Forms.CheckBox()
        Me.CH4 = New System.Windows.Forms.CheckBox()
        Me.CH3 = New System.Windows.Forms.CheckBox()
        Me.CH16 = New System.Windows.Forms.CheckBox()
        Me.ch1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Disbt = New System.Windows.Forms.Button()
        Me.Enbt = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.LOGO
        Me.PictureBox1.Location = New System.Drawing.Point(34, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(259, 89)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CH8)
        Me.GroupBox1.Controls.Add(Me.CH9)
        Me.GroupBox1.Controls.Add(Me.CH22)
        Me.GroupBox1.Controls.Add(Me.CH14)
        Me.GroupBox1.Controls.Add(Me.CH13)
        Me.GroupBox1.Controls.Add(Me.CH12)
        Me.GroupBox1.Controls.Add(Me.CH11)
        Me.GroupBox1.Controls.Add(Me.CH10)
        Me.GroupBox1.Controls.Add(Me.CH18)
        Me.GroupBox1.Controls.Add(Me.CH21)
        Me.GroupBox1.Controls.Add(Me.CH20)
        Me.GroupBox1.Controls.Add(Me.CH19)
        Me.GroupBox1.Controls.Add(Me.CH17)
        Me.GroupBox1.Controls.Add(Me.CH2)
        Me.GroupBox1.Controls.Add(Me.CH15)
        Me.GroupBox1.Controls.Add(Me.CH7)
        Me.GroupBox1.Controls.Add(Me.CH6)
        Me.GroupBox1.Controls.Add(Me.CH5)
        Me.GroupBox1.Controls.Add(Me.CH4)
        Me.GroupBox1.Controls.Add(Me.CH3)
        Me.GroupBox1.Controls.Add(Me.CH16)
        Me.GroupBox1.Controls.Add(Me.ch1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(22, 114)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 288)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'CH8
        '
        Me.CH8.AutoSize = True
        Me.CH8.Location = New System.Drawing.Point(6, 173)
        Me.CH8.Name = "CH8"
        Me.CH8.Size = New System.Drawing.Size(110, 17)
        Me.CH8.TabIndex = 10
        Me.CH8.Text = "Command Prompt"
        Me.ToolTip1.SetToolTip(Me.CH8, "Restricting Command Prompt")
        Me.CH8.UseVisualStyleBackColor = True
        '
        'CH9
        '
        Me.CH9.AutoSize = True
        Me.CH9.Location = New System.Drawing.Point(154, 196)
        Me.CH9.Name = "CH9"
        Me.CH9.Size = New System.Drawing.Size(127, 17)
        Me.CH9.TabIndex = 22
        Me.CH9.Text = "right-click on Taskbar"
        Me.ToolTip1.SetToolTip(Me.CH9, "Restricting right-click on Taskbar")
        Me.CH9.UseVisualStyleBackColor = True
        '
        'CH22
        '
        Me.CH22.AutoSize = True
        Me.CH22.Location = New System.Drawing.Point(154, 173)
        Me.CH22.Name = "CH22"
        Me.CH22.Size = New System.Drawing.Size(117, 17)
        Me.CH22.TabIndex = 21
        Me.CH22.Text = "Map Network Drive"
        Me.ToolTip1.SetToolTip(Me.CH22, "Enabled / Disabled ""Map Network Drive""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Menu Item from Windows Vista or XP")
        Me.CH22.UseVisualStyleBackColor = True
        '
        'CH14
        '
        Me.CH14.AutoSize = True
        Me.CH14.Location = New System.Drawing.Point(6, 219)
        Me.CH14.Name = "CH14"
        Me.CH14.Size = New System.Drawing.Size(102, 17)
        Me.CH14.TabIndex = 20
        Me.CH14.Text = "Locking Taskbar"
        Me.ToolTip1.SetToolTip(Me.CH14, "Locking /Unlocking of Taskbar")
        Me.CH14.UseVisualStyleBackColor = True
        '
        'CH13
        '
        Me.CH13.AutoSize = True
        Me.CH13.Location = New System.Drawing.Point(49, 242)
        Me.CH13.Name = "CH13"
        Me.CH13.Size = New System.Drawing.Size(187, 17)
        Me.CH13.TabIndex = 19
        Me.CH13.Text = "drag && drop, R-click in Start Menu"
        Me.CH13.UseVisualStyleBackColor = True
        '
        'CH12
        '
        Me.CH12.AutoSize = True
        Me.CH12.Location = New System.Drawing.Point(33, 265)
        Me.CH12.Name = "CH12"
        Me.CH12.Size = New System.Drawing.Size(208, 17)
        Me.CH12.TabIndex = 18
        Me.CH12.Text = "Shut Down, Restart, Sleep, Hibernate"
        Me.CH12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CH12, "Restricting Shut Down, Restart, Sleep and Hibernate commands")
        Me.CH12.UseVisualStyleBackColor = True
        '
        'CH11
        '
        Me.CH11.AutoSize = True
        Me.CH11.Location = New System.Drawing.Point(154, 219)
        Me.CH11.Name = "CH11"
        Me.CH11.Size = New System.Drawing.Size(114, 17)
        Me.CH11.TabIndex = 17
        Me.CH11.Text = "RUN in Start Menu"
        Me.ToolTip1.SetToolTip(Me.CH11, "Restricting RUN in Start Menu ")
        Me.CH11.UseVisualStyleBackColor = True
        '
        'CH10
        '
        Me.CH10.AutoSize = True
        Me.CH10.Location = New System.Drawing.Point(6, 196)
        Me.CH10.Name = "CH10"
        Me.CH10.Size = New System.Drawing.Size(119, 17)
        Me.CH10.TabIndex = 16
        Me.CH10.Text = "Toolbars in Taskbar"
        Me.ToolTip1.SetToolTip(Me.CH10, "Restricting Toolbars in Taskbar")
        Me.CH10.UseVisualStyleBackColor = True
        '
        'CH18
        '
        Me.CH18.AutoSize = True
        Me.CH18.Location = New System.Drawing.Point(154, 81)
        Me.CH18.Name = "CH18"
        Me.CH18.Size = New System.Drawing.Size(94, 17)
        Me.CH18.TabIndex = 14
        Me.CH18.Text = "low disk space"
        Me.ToolTip1.SetToolTip(Me.CH18, "Restricting notification at low disk space ")
        Me.CH18.UseVisualStyleBackColor = True
        '
        'CH21
        '
        Me.CH21.AutoSize = True
        Me.CH21.Location = New System.Drawing.Point(154, 150)
        Me.CH21.Name = "CH21"
        Me.CH21.Size = New System.Drawing.Size(98, 17)
        Me.CH21.TabIndex = 13
        Me.CH21.Text = "Mobility Center"
        Me.ToolTip1.SetToolTip(Me.CH21, "Disable / Enable Windows Mobility Center" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " in Windows 7 or Vista")
        Me.CH21.UseVisualStyleBackColor = True
        '
        'CH20
        '
        Me.CH20.AutoSize = True
        Me.CH20.Location = New System.Drawing.Point(154, 127)
        Me.CH20.Name = "CH20"
        Me.CH20.Size = New System.Drawing.Size(119, 17)
        Me.CH20.TabIndex = 12
        Me.CH20.Text = "Toolbars in Taskbar"
        Me.ToolTip1.SetToolTip(Me.CH20, "Restricting Toolbars in Taskbar ")
        Me.CH20.UseVisualStyleBackColor = True
        '
        'CH19
        '
        Me.CH19.AutoSize = True
        Me.CH19.Location = New System.Drawing.Point(154, 104)
        Me.CH19.Name = "CH19"
        Me.CH19.Size = New System.Drawing.Size(131, 17)
        Me.CH19.TabIndex = 11
        Me.CH19.Text = "Writing to USB Drives "
        Me.ToolTip1.SetToolTip(Me.CH19, "Restricting Writing to USB Drives ")
        Me.CH19.UseVisualStyleBackColor = True
        '
        'CH17
        '
        Me.CH17.AutoSize = True
        Me.CH17.Location = New System.Drawing.Point(154, 58)
        Me.CH17.Name = "CH17"
        Me.CH17.Size = New System.Drawing.Size(116, 17)
        Me.CH17.TabIndex = 9
        Me.CH17.Text = "Desktop Wallpaper"
        Me.CH17.UseVisualStyleBackColor = True
        '
        'CH2
        '
        Me.CH2.AutoSize = True
        Me.CH2.Location = New System.Drawing.Point(6, 35)
        Me.CH2.Name = "CH2"
        Me.CH2.Size = New System.Drawing.Size(116, 17)
        Me.CH2.TabIndex = 8
        Me.CH2.Text = "Taskbar Properties"
        Me.ToolTip1.SetToolTip(Me.CH2, "Restricting Taskbar Properties")
        Me.CH2.UseVisualStyleBackColor = True
        '
        'CH15
        '
        Me.CH15.AutoSize = True
        Me.CH15.Location = New System.Drawing.Point(154, 12)
        Me.CH15.Name = "CH15"
        Me.CH15.Size = New System.Drawing.Size(127, 17)
        Me.CH15.TabIndex = 7
        Me.CH15.Text = "Log off in Start Menu"
        Me.ToolTip1.SetToolTip(Me.CH15, "Restricting Log off in Start Menu")
        Me.CH15.UseVisualStyleBackColor = True
        '
        'CH7
        '
        Me.CH7.AutoSize = True
        Me.CH7.Location = New System.Drawing.Point(6, 150)
        Me.CH7.Name = "CH7"
        Me.CH7.Size = New System.Drawing.Size(90, 17)
        Me.CH7.TabIndex = 6
        Me.CH7.Text = "Control Panel"
        Me.ToolTip1.SetToolTip(Me.CH7, "Restricting Control Panel ")
        Me.CH7.UseVisualStyleBackColor = True
        '
        'CH6
        '
        Me.CH6.AutoSize = True
        Me.CH6.Location = New System.Drawing.Point(6, 127)
        Me.CH6.Name = "CH6"
        Me.CH6.Size = New System.Drawing.Size(93, 17)
        Me.CH6.TabIndex = 5
        Me.CH6.Text = "Task Manager"
        Me.ToolTip1.SetToolTip(Me.CH6, "Restricting Task Manager")
        Me.CH6.UseVisualStyleBackColor = True
        '
        'CH5
        '
        Me.CH5.AutoSize = True
        Me.CH5.Location = New System.Drawing.Point(6, 104)
        Me.CH5.Name = "CH5"
        Me.CH5.Size = New System.Drawing.Size(97, 17)
        Me.CH5.TabIndex = 4
        Me.CH5.Text = "Registry Editor"
        Me.ToolTip1.SetToolTip(Me.CH5, "Restricting Registry Editor")
        Me.CH5.UseVisualStyleBackColor = True
        '
        'CH4
        '
        Me.CH4.AutoSize = True
        Me.CH4.Location = New System.Drawing.Point(6, 81)
        Me.CH4.Name = "CH4"
        Me.CH4.Size = New System.Drawing.Size(96, 17)
        Me.CH4.TabIndex = 3
        Me.CH4.Text = "Folder Options"
        Me.ToolTip1.SetToolTip(Me.CH4, "Restricting Folder Options ")
        Me.CH4.UseVisualStyleBackColor = True
        '
        'CH3
        '
        Me.CH3.AutoSize = True
        Me.CH3.Location = New System.Drawing.Point(6, 58)
        Me.CH3.Name = "CH3"
        Me.CH3.Size = New System.Drawing.Size(113, 17)
        Me.CH3.TabIndex = 2
        Me.CH3.Text = "System Properties"
        Me.ToolTip1.SetToolTip(Me.CH3, "Restricting System Properties")
        Me.CH3.UseVisualStyleBackColor = True
        '
        'CH16
        '
        Me.CH16.AutoSize = True
        Me.CH16.Location = New System.Drawing.Point(154, 35)
        Me.CH16.Name = "CH16"
        Me.CH16.Size = New System.Drawing.Size(126, 17)
        Me.CH16.TabIndex = 1
        Me.CH16.Text = "USB Storage Devices"
        Me.ToolTip1.SetToolTip(Me.CH16, "Restricting ""Send To"" option in context menu ")
        Me.CH16.UseVisualStyleBackColor = True
        '
        'ch1
        '
        Me.ch1.AutoSize = True
        Me.ch1.Location = New System.Drawing.Point(6, 12)
        Me.ch1.Name = "ch1"
        Me.ch1.Size = New System.Drawing.Size(117, 17)
        Me.ch1.TabIndex = 0
        Me.ch1.Text = "Desktop Properties"
        Me.ToolTip1.SetToolTip(Me.ch1, "Restricting Desktop Properties")
        Me.ch1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.renlanix_computer_logo
        Me.PictureBox2.Location = New System.Drawing.Point(105, 458)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(119, 60)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Get More Tools > Toolsite")
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "C.R.W"
        '
        'Disbt
        '
        Me.Disbt.Image = My.Resources.Resources.ds
        Me.Disbt.Location = New System.Drawing.Point(2, 407)
        Me.Disbt.Name = "Disbt"
        Me.Disbt.Size = New System.Drawing.Size(154, 45)
        Me.Disbt.TabIndex = 20
        Me.Disbt.UseVisualStyleBackColor = True
        '
        'Enbt
        '
        Me.Enbt.Image = My.Resources.Resources.en
        Me.Enbt.Location = New System.Drawing.Point(166, 407)
        Me.Enbt.Name = "Enbt"
        Me.Enbt.Size = New System.Drawing.Size(154, 45)
        Me.Enbt.TabIndex = 19
        Me.Enbt.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Image = My.Resources.Resources.wucltux_62_7_48x48x32
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(25, 84)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(83, 31)
        Me.Button5.TabIndex = 23
        Me.Button5.Text = "Update"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(66, 509)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Copyright © Toolsite 2011"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button3.Image = My.Resources.Resources.user32_102_6_48x48x32
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(114, 84)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 31)
        Me.Button3.TabIndex = 25
        Me.Button3.Text = "Help Me"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(212, 84)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(83, 31)
        Me.Button4.TabIndex = 26
        Me.Button4.Text = "Toolsite"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.BG
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(321, 528)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Disbt)
        Me.Controls.Add(Me.Enbt)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0.96R
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "C.R.W ""Controlled restrictions windows"""
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CH9 As System.Windows.Forms.CheckBox
    Friend WithEvents CH22 As System.Windows.Forms.CheckBox
    Friend WithEvents CH14 As System.Windows.Forms.CheckBox
    Friend WithEvents CH13 As System.Windows.Forms.CheckBox
    Friend WithEvents CH12 As System.Windows.Forms.CheckBox
    Friend WithEvents CH11 As System.Windows.Forms.CheckBox
    Friend WithEvents CH10 As System.Windows.Forms.CheckBox
    Friend WithEvents CH18 As System.Windows.Forms.CheckBox
    Friend WithEvents CH21 As System.Windows.Forms.CheckBox
    Friend WithEvents CH20 As System.Windows.Forms.CheckBox
    Friend WithEvents CH19 As System.Windows.Forms.CheckBox
    Friend WithEvents CH8 As System.Windows.Forms.CheckBox
    Friend WithEvents CH17 As System.Windows.Forms.CheckBox
    Friend WithEvents CH2 As System.Windows.Forms.CheckBox
    Friend WithEvents CH15 As System.Windows.Forms.CheckBox
    Friend WithEvents CH7 As System.Windows.Forms.CheckBox
    Friend WithEvents CH6 As System.Windows.Forms.CheckBox
    Friend WithEvents CH5 As System.Windows.Forms.CheckBox
    Friend WithEvents CH4 As System.Windows.Forms.CheckBox
    Friend WithEvents CH3 As System.Windows.Forms.CheckBox
    Friend WithEvents CH16 As System.Windows.Forms.CheckBox
    Friend WithEvents ch1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Disbt As System.Windows.Forms.Button
    Friend WithEvents Enbt As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button

End Class
