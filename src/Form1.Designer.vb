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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.RandMessageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ActionMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopTalkingAnimationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopTalkingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TellJokeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickReadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustCloseMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.GroupBox6.SuspendLayout
        Me.GroupBox5.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.ContextMenuStrip1.SuspendLayout
        Me.SuspendLayout
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.Location = New System.Drawing.Point(6, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(313, 170)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "System Tray"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(706, 400)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.Button16)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(698, 367)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main Page"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Location = New System.Drawing.Point(325, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(367, 180)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = false
        Me.GroupBox6.Text = "Hide / Show"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button4.Location = New System.Drawing.Point(13, 25)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(348, 73)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Show Peedy"
        Me.Button4.UseVisualStyleBackColor = true
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button5.Location = New System.Drawing.Point(13, 107)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(348, 66)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Hide Peedy"
        Me.Button5.UseVisualStyleBackColor = true
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.GroupBox5.Controls.Add(Me.Button6)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 178)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(684, 70)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Options"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 25)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(476, 26)
        Me.TextBox1.TabIndex = 4
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(490, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(188, 41)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Change Name"
        Me.Button6.UseVisualStyleBackColor = true
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button16.Location = New System.Drawing.Point(312, 254)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(374, 105)
        Me.Button16.TabIndex = 12
        Me.Button16.Text = "About Brasafen"
        Me.Button16.UseVisualStyleBackColor = true
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button3.Location = New System.Drawing.Point(3, 254)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(303, 105)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Stop Animations and Talking"
        Me.Button3.UseVisualStyleBackColor = true
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(698, 367)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Functionality"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button18)
        Me.GroupBox4.Controls.Add(Me.Button21)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 122)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(407, 118)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Other Fun"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(227, 25)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(173, 86)
        Me.Button18.TabIndex = 10
        Me.Button18.Text = "Chat"
        Me.Button18.UseVisualStyleBackColor = true
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(6, 25)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(215, 42)
        Me.Button21.TabIndex = 12
        Me.Button21.Text = "Read"
        Me.Button21.UseVisualStyleBackColor = true
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(6, 69)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(215, 42)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "Quick Read"
        Me.Button8.UseVisualStyleBackColor = true
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.Button17)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(407, 110)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Jokes && Facts"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 25)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(194, 73)
        Me.Button13.TabIndex = 11
        Me.Button13.Text = "Tell Joke - 28 available"
        Me.Button13.UseVisualStyleBackColor = true
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(206, 25)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(194, 73)
        Me.Button17.TabIndex = 13
        Me.Button17.Text = "Tell Fact - 21 available"
        Me.Button17.UseVisualStyleBackColor = true
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.RichTextBox1)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(698, 367)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Read"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(353, 301)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(342, 59)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "Read Clipboard"
        Me.Button7.UseVisualStyleBackColor = true
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(692, 298)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(3, 301)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(342, 59)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Read it!"
        Me.Button2.UseVisualStyleBackColor = true
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(698, 367)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "More"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 109)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(405, 89)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Browse the Web!"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(6, 21)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(393, 62)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "Open the Browser!"
        Me.Button19.UseVisualStyleBackColor = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(405, 97)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Music"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(6, 57)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(312, 32)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "Stop it"
        Me.Button15.UseVisualStyleBackColor = true
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(6, 25)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(312, 26)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "Path to file"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(324, 25)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 32)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "Play it!"
        Me.Button14.UseVisualStyleBackColor = true
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"),System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Brasafen - double-click to open"
        Me.NotifyIcon1.Visible = true
        '
        'RandMessageTimer
        '
        Me.RandMessageTimer.Interval = 300000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActionMenuToolStripMenuItem, Me.OpenProgramToolStripMenuItem, Me.ExitProgramToolStripMenuItem, Me.StopTalkingAnimationsToolStripMenuItem, Me.StopTalkingToolStripMenuItem, Me.ChatToolStripMenuItem, Me.TellJokeToolStripMenuItem, Me.QuickReadToolStripMenuItem, Me.JustCloseMenuToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(260, 274)
        '
        'ActionMenuToolStripMenuItem
        '
        Me.ActionMenuToolStripMenuItem.Enabled = false
        Me.ActionMenuToolStripMenuItem.Name = "ActionMenuToolStripMenuItem"
        Me.ActionMenuToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.ActionMenuToolStripMenuItem.Text = "Action Menu"
        '
        'OpenProgramToolStripMenuItem
        '
        Me.OpenProgramToolStripMenuItem.Name = "OpenProgramToolStripMenuItem"
        Me.OpenProgramToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.OpenProgramToolStripMenuItem.Text = "Open Main Program"
        '
        'ExitProgramToolStripMenuItem
        '
        Me.ExitProgramToolStripMenuItem.Name = "ExitProgramToolStripMenuItem"
        Me.ExitProgramToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.ExitProgramToolStripMenuItem.Text = "Exit Program"
        '
        'StopTalkingAnimationsToolStripMenuItem
        '
        Me.StopTalkingAnimationsToolStripMenuItem.Name = "StopTalkingAnimationsToolStripMenuItem"
        Me.StopTalkingAnimationsToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.StopTalkingAnimationsToolStripMenuItem.Text = "Hide Peedy"
        '
        'StopTalkingToolStripMenuItem
        '
        Me.StopTalkingToolStripMenuItem.Name = "StopTalkingToolStripMenuItem"
        Me.StopTalkingToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.StopTalkingToolStripMenuItem.Text = "Stop Talking"
        '
        'ChatToolStripMenuItem
        '
        Me.ChatToolStripMenuItem.Name = "ChatToolStripMenuItem"
        Me.ChatToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.ChatToolStripMenuItem.Text = "Chat"
        '
        'TellJokeToolStripMenuItem
        '
        Me.TellJokeToolStripMenuItem.Name = "TellJokeToolStripMenuItem"
        Me.TellJokeToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.TellJokeToolStripMenuItem.Text = "Tell Joke"
        '
        'QuickReadToolStripMenuItem
        '
        Me.QuickReadToolStripMenuItem.Name = "QuickReadToolStripMenuItem"
        Me.QuickReadToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.QuickReadToolStripMenuItem.Text = "Quick Read"
        '
        'JustCloseMenuToolStripMenuItem
        '
        Me.JustCloseMenuToolStripMenuItem.Name = "JustCloseMenuToolStripMenuItem"
        Me.JustCloseMenuToolStripMenuItem.Size = New System.Drawing.Size(259, 30)
        Me.JustCloseMenuToolStripMenuItem.Text = "X - Close Menu"
        '
        'UpdateTimer
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9!, 20!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 400)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.Name = "Form1"
        Me.Text = "Brasafen"
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.TabPage4.ResumeLayout(false)
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox3.ResumeLayout(false)
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage3.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents RandMessageTimer As System.Windows.Forms.Timer
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StopTalkingAnimationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopTalkingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickReadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents ActionMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TellJokeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JustCloseMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
