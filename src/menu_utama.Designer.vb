<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class menu_utama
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(menu_utama))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PNLTool = New System.Windows.Forms.Panel
        Me.LBLTool = New System.Windows.Forms.Label
        Me.PNLEnrtySurat = New System.Windows.Forms.Panel
        Me.LBLEntrySurat = New System.Windows.Forms.Label
        Me.PNLPencarian = New System.Windows.Forms.Panel
        Me.LBLPencarian = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PNLUtama = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.KryptonContextMenu1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuHeading1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmd_ChangePass = New ComponentFactory.Krypton.Toolkit.KryptonCommand
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmd_Logout = New ComponentFactory.Krypton.Toolkit.KryptonCommand
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmd_Exit = New ComponentFactory.Krypton.Toolkit.KryptonCommand
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnLogOut = New ComponentFactory.Krypton.Toolkit.KryptonDropButton
        Me.LBLTimer = New System.Windows.Forms.Label
        Me.LBLNamaUser = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.KryptonContextMenuItem4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmd_About = New ComponentFactory.Krypton.Toolkit.KryptonCommand
        Me.Panel2.SuspendLayout()
        Me.PNLTool.SuspendLayout()
        Me.PNLEnrtySurat.SuspendLayout()
        Me.PNLPencarian.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.PNLTool)
        Me.Panel2.Controls.Add(Me.PNLEnrtySurat)
        Me.Panel2.Controls.Add(Me.PNLPencarian)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 67)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(215, 595)
        Me.Panel2.TabIndex = 1
        '
        'PNLTool
        '
        Me.PNLTool.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PNLTool.Controls.Add(Me.LBLTool)
        Me.PNLTool.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PNLTool.Location = New System.Drawing.Point(0, 187)
        Me.PNLTool.Name = "PNLTool"
        Me.PNLTool.Size = New System.Drawing.Size(215, 73)
        Me.PNLTool.TabIndex = 4
        '
        'LBLTool
        '
        Me.LBLTool.BackColor = System.Drawing.Color.Transparent
        Me.LBLTool.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLTool.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLTool.Image = My.Resources.Resources.Setting1
        Me.LBLTool.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBLTool.Location = New System.Drawing.Point(26, 9)
        Me.LBLTool.Name = "LBLTool"
        Me.LBLTool.Size = New System.Drawing.Size(176, 50)
        Me.LBLTool.TabIndex = 1
        Me.LBLTool.Text = " Tools"
        Me.LBLTool.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PNLEnrtySurat
        '
        Me.PNLEnrtySurat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PNLEnrtySurat.Controls.Add(Me.LBLEntrySurat)
        Me.PNLEnrtySurat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PNLEnrtySurat.Location = New System.Drawing.Point(0, 114)
        Me.PNLEnrtySurat.Name = "PNLEnrtySurat"
        Me.PNLEnrtySurat.Size = New System.Drawing.Size(215, 73)
        Me.PNLEnrtySurat.TabIndex = 2
        '
        'LBLEntrySurat
        '
        Me.LBLEntrySurat.BackColor = System.Drawing.Color.Transparent
        Me.LBLEntrySurat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLEntrySurat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLEntrySurat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLEntrySurat.Image = My.Resources.Resources.entry_surat
        Me.LBLEntrySurat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBLEntrySurat.Location = New System.Drawing.Point(26, 10)
        Me.LBLEntrySurat.Name = "LBLEntrySurat"
        Me.LBLEntrySurat.Size = New System.Drawing.Size(176, 50)
        Me.LBLEntrySurat.TabIndex = 1
        Me.LBLEntrySurat.Text = "            Entry Archive"
        Me.LBLEntrySurat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PNLPencarian
        '
        Me.PNLPencarian.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PNLPencarian.Controls.Add(Me.LBLPencarian)
        Me.PNLPencarian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PNLPencarian.Location = New System.Drawing.Point(0, 41)
        Me.PNLPencarian.Name = "PNLPencarian"
        Me.PNLPencarian.Size = New System.Drawing.Size(215, 73)
        Me.PNLPencarian.TabIndex = 0
        '
        'LBLPencarian
        '
        Me.LBLPencarian.BackColor = System.Drawing.Color.Transparent
        Me.LBLPencarian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLPencarian.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLPencarian.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLPencarian.Image = My.Resources.Resources.pencarian
        Me.LBLPencarian.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBLPencarian.Location = New System.Drawing.Point(25, 9)
        Me.LBLPencarian.Name = "LBLPencarian"
        Me.LBLPencarian.Size = New System.Drawing.Size(154, 50)
        Me.LBLPencarian.TabIndex = 1
        Me.LBLPencarian.Text = "      Search"
        Me.LBLPencarian.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'PNLUtama
        '
        Me.PNLUtama.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PNLUtama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PNLUtama.ForeColor = System.Drawing.Color.Black
        Me.PNLUtama.Location = New System.Drawing.Point(0, 0)
        Me.PNLUtama.Name = "PNLUtama"
        Me.PNLUtama.Size = New System.Drawing.Size(917, 593)
        Me.PNLUtama.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PNLUtama)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(215, 67)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(919, 595)
        Me.Panel3.TabIndex = 2
        '
        'KryptonContextMenu1
        '
        Me.KryptonContextMenu1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading1, Me.KryptonContextMenuItems1})
        '
        'KryptonContextMenuHeading1
        '
        Me.KryptonContextMenuHeading1.ExtraText = ""
        Me.KryptonContextMenuHeading1.Text = "Menu"
        '
        'KryptonContextMenuItems1
        '
        Me.KryptonContextMenuItems1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem3, Me.KryptonContextMenuItem4, Me.KryptonContextMenuItem1, Me.KryptonContextMenuItem2})
        '
        'KryptonContextMenuItem3
        '
        Me.KryptonContextMenuItem3.KryptonCommand = Me.cmd_ChangePass
        Me.KryptonContextMenuItem3.Text = "Change Password"
        '
        'cmd_ChangePass
        '
        Me.cmd_ChangePass.Text = "Change Password"
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.KryptonCommand = Me.cmd_Logout
        Me.KryptonContextMenuItem1.Text = "Log Out"
        '
        'cmd_Logout
        '
        Me.cmd_Logout.Text = "Log Out"
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.KryptonCommand = Me.cmd_Exit
        Me.KryptonContextMenuItem2.Text = "Exit"
        '
        'cmd_Exit
        '
        Me.cmd_Exit.Text = "Exit"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.LBLTimer)
        Me.Panel1.Controls.Add(Me.LBLNamaUser)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1134, 67)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.btnLogOut)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1027, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(107, 67)
        Me.Panel4.TabIndex = 5
        '
        'btnLogOut
        '
        Me.btnLogOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLogOut.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnLogOut.KryptonContextMenu = Me.KryptonContextMenu1
        Me.btnLogOut.Location = New System.Drawing.Point(16, 8)
        Me.btnLogOut.Name = "btnLogOut"
        Me.btnLogOut.Size = New System.Drawing.Size(79, 50)
        Me.btnLogOut.TabIndex = 0
        Me.btnLogOut.Values.Text = "Log Out"
        '
        'LBLTimer
        '
        Me.LBLTimer.BackColor = System.Drawing.Color.Transparent
        Me.LBLTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLTimer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLTimer.Location = New System.Drawing.Point(89, 32)
        Me.LBLTimer.Name = "LBLTimer"
        Me.LBLTimer.Size = New System.Drawing.Size(275, 26)
        Me.LBLTimer.TabIndex = 4
        Me.LBLTimer.Text = "Reaal time"
        Me.LBLTimer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLNamaUser
        '
        Me.LBLNamaUser.AutoSize = True
        Me.LBLNamaUser.BackColor = System.Drawing.Color.Transparent
        Me.LBLNamaUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNamaUser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLNamaUser.Location = New System.Drawing.Point(162, 11)
        Me.LBLNamaUser.Name = "LBLNamaUser"
        Me.LBLNamaUser.Size = New System.Drawing.Size(86, 16)
        Me.LBLNamaUser.TabIndex = 3
        Me.LBLNamaUser.Text = "Nama User"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(89, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Welcome"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.User
        Me.PictureBox1.Location = New System.Drawing.Point(23, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 47)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'KryptonContextMenuItem4
        '
        Me.KryptonContextMenuItem4.KryptonCommand = Me.cmd_About
        Me.KryptonContextMenuItem4.Text = "About"
        '
        'cmd_About
        '
        Me.cmd_About.Text = "About"
        '
        'menu_utama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(1134, 662)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1150, 700)
        Me.Name = "menu_utama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Xpire"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.PNLTool.ResumeLayout(False)
        Me.PNLEnrtySurat.ResumeLayout(False)
        Me.PNLPencarian.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PNLUtama As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PNLPencarian As System.Windows.Forms.Panel
    Friend WithEvents LBLPencarian As System.Windows.Forms.Label
    Friend WithEvents LBLTimer As System.Windows.Forms.Label
    Friend WithEvents LBLNamaUser As System.Windows.Forms.Label
    Friend WithEvents PNLTool As System.Windows.Forms.Panel
    Friend WithEvents LBLTool As System.Windows.Forms.Label
    Friend WithEvents PNLEnrtySurat As System.Windows.Forms.Panel
    Friend WithEvents LBLEntrySurat As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LBLUser As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnLogOut As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents KryptonContextMenu1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmd_Logout As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents cmd_Exit As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents cmd_ChangePass As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents KryptonContextMenuItem3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmd_About As ComponentFactory.Krypton.Toolkit.KryptonCommand
End Class
