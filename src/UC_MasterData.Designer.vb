<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_MasterData
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LBLTitle = New System.Windows.Forms.Label()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.btnUser = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnLog = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSetting = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnLicense = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Panel6.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Panel6.Controls.Add(Me.LBLTitle)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(832, 37)
        Me.Panel6.TabIndex = 0
        '
        'LBLTitle
        '
        Me.LBLTitle.BackColor = System.Drawing.Color.Transparent
        Me.LBLTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLTitle.Location = New System.Drawing.Point(0, 0)
        Me.LBLTitle.Name = "LBLTitle"
        Me.LBLTitle.Size = New System.Drawing.Size(832, 37)
        Me.LBLTitle.TabIndex = 0
        Me.LBLTitle.Text = "Tools"
        Me.LBLTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(0, 37)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.btnUser)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.btnLog)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.btnSetting)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.btnLicense)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(832, 455)
        Me.KryptonHeaderGroup1.TabIndex = 1
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Tools"
        '
        'btnUser
        '
        Me.btnUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUser.Location = New System.Drawing.Point(23, 23)
        Me.btnUser.Name = "btnUser"
        Me.btnUser.Size = New System.Drawing.Size(180, 60)
        Me.btnUser.TabIndex = 0
        Me.btnUser.Values.Text = "User Management"
        '
        'btnLog
        '
        Me.btnLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLog.Location = New System.Drawing.Point(223, 23)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.Size = New System.Drawing.Size(180, 60)
        Me.btnLog.TabIndex = 1
        Me.btnLog.Values.Text = "Log Activity"
        '
        'btnSetting
        '
        Me.btnSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetting.Location = New System.Drawing.Point(423, 23)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(180, 60)
        Me.btnSetting.TabIndex = 2
        Me.btnSetting.Values.Text = "Setting"
        '
        'btnLicense
        '
        Me.btnLicense.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLicense.Location = New System.Drawing.Point(623, 23)
        Me.btnLicense.Name = "btnLicense"
        Me.btnLicense.Size = New System.Drawing.Size(180, 60)
        Me.btnLicense.TabIndex = 3
        Me.btnLicense.Values.Text = "License"
        '
        'UC_MasterData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.KryptonHeaderGroup1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "UC_MasterData"
        Me.Size = New System.Drawing.Size(832, 492)
        Me.Panel6.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LBLTitle As System.Windows.Forms.Label
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents btnUser As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnLog As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSetting As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnLicense As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
