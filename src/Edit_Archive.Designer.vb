<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Archive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edit_Archive))
        Me._twain32 = New Saraff.Twain.Twain32(Me.components)
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnDeleteArchive = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnScan = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonNavigator1 = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.gbInfo = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.LV = New System.Windows.Forms.ListView
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnOpenPath = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnDelete = New ComponentFactory.Krypton.Toolkit.KryptonDropButton
        Me.KryptonContextMenu1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuHeading1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmd_DeleteSelect = New ComponentFactory.Krypton.Toolkit.KryptonCommand
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmd_DeleteAll = New ComponentFactory.Krypton.Toolkit.KryptonCommand
        Me.btnAdd = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnSave = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtInfo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtTitle = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtDocNumber = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtArchiveCode = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.DTP = New System.Windows.Forms.DateTimePicker
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.KryptonNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonNavigator1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gbInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbInfo.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInfo.Panel.SuspendLayout()
        Me.gbInfo.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_twain32
        '
        Me._twain32.AppProductName = "Saraff.Twain"
        Me._twain32.Parent = Nothing
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(500, 31)
        Me.KryptonHeader1.TabIndex = 0
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Scan Document"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.btnScan)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 438)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(500, 60)
        Me.Panel3.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnDeleteArchive)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(336, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(164, 60)
        Me.Panel6.TabIndex = 1
        '
        'btnDeleteArchive
        '
        Me.btnDeleteArchive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteArchive.Location = New System.Drawing.Point(19, 11)
        Me.btnDeleteArchive.Name = "btnDeleteArchive"
        Me.btnDeleteArchive.Size = New System.Drawing.Size(133, 40)
        Me.btnDeleteArchive.TabIndex = 2
        Me.btnDeleteArchive.Values.Text = "Delete Archive"
        '
        'btnScan
        '
        Me.btnScan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnScan.Location = New System.Drawing.Point(16, 11)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(133, 40)
        Me.btnScan.TabIndex = 0
        Me.btnScan.Values.Text = "SCAN"
        '
        'KryptonNavigator1
        '
        Me.KryptonNavigator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonNavigator1.Location = New System.Drawing.Point(0, 31)
        Me.KryptonNavigator1.Name = "KryptonNavigator1"
        Me.KryptonNavigator1.Size = New System.Drawing.Size(500, 407)
        Me.KryptonNavigator1.TabIndex = 2
        Me.KryptonNavigator1.Text = "KryptonNavigator1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.KryptonNavigator1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.KryptonHeader1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(500, 498)
        Me.Panel2.TabIndex = 2
        '
        'gbInfo
        '
        Me.gbInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbInfo.Location = New System.Drawing.Point(0, 0)
        Me.gbInfo.Name = "gbInfo"
        '
        'gbInfo.Panel
        '
        Me.gbInfo.Panel.Controls.Add(Me.LV)
        Me.gbInfo.Panel.Controls.Add(Me.Panel5)
        Me.gbInfo.Panel.Controls.Add(Me.Panel4)
        Me.gbInfo.Size = New System.Drawing.Size(393, 498)
        Me.gbInfo.TabIndex = 3
        Me.gbInfo.ValuesPrimary.Heading = "General Information"
        Me.gbInfo.ValuesSecondary.Description = " "
        Me.gbInfo.ValuesSecondary.Heading = " "
        '
        'LV
        '
        Me.LV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV.Location = New System.Drawing.Point(0, 226)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(391, 181)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.btnOpenPath)
        Me.Panel5.Controls.Add(Me.btnDelete)
        Me.Panel5.Controls.Add(Me.btnAdd)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 407)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(391, 38)
        Me.Panel5.TabIndex = 1
        '
        'btnOpenPath
        '
        Me.btnOpenPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpenPath.Location = New System.Drawing.Point(283, 7)
        Me.btnOpenPath.Name = "btnOpenPath"
        Me.btnOpenPath.Size = New System.Drawing.Size(86, 25)
        Me.btnOpenPath.TabIndex = 4
        Me.btnOpenPath.Values.Text = "Open Path"
        '
        'btnDelete
        '
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.DropDownOrientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.btnDelete.KryptonContextMenu = Me.KryptonContextMenu1
        Me.btnDelete.Location = New System.Drawing.Point(133, 7)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(124, 25)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Values.Text = "Delete Selected"
        '
        'KryptonContextMenu1
        '
        Me.KryptonContextMenu1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading1, Me.KryptonContextMenuItems2})
        '
        'KryptonContextMenuHeading1
        '
        Me.KryptonContextMenuHeading1.ExtraText = ""
        Me.KryptonContextMenuHeading1.Text = "Delete Image"
        '
        'KryptonContextMenuItems2
        '
        Me.KryptonContextMenuItems2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem2, Me.KryptonContextMenuItem3})
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.KryptonCommand = Me.cmd_DeleteSelect
        Me.KryptonContextMenuItem2.Text = "Delete Selected"
        '
        'cmd_DeleteSelect
        '
        Me.cmd_DeleteSelect.Text = "Delete Selected"
        '
        'KryptonContextMenuItem3
        '
        Me.KryptonContextMenuItem3.KryptonCommand = Me.cmd_DeleteAll
        Me.KryptonContextMenuItem3.Text = "Delete All"
        '
        'cmd_DeleteAll
        '
        Me.cmd_DeleteAll.Text = "Delete All"
        '
        'btnAdd
        '
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Location = New System.Drawing.Point(21, 7)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 25)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Values.Text = "Add"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.DTP)
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.txtInfo)
        Me.Panel4.Controls.Add(Me.KryptonLabel5)
        Me.Panel4.Controls.Add(Me.KryptonLabel4)
        Me.Panel4.Controls.Add(Me.txtTitle)
        Me.Panel4.Controls.Add(Me.KryptonLabel3)
        Me.Panel4.Controls.Add(Me.txtDocNumber)
        Me.Panel4.Controls.Add(Me.KryptonLabel2)
        Me.Panel4.Controls.Add(Me.txtArchiveCode)
        Me.Panel4.Controls.Add(Me.KryptonLabel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(391, 226)
        Me.Panel4.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Location = New System.Drawing.Point(286, 187)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 30)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Values.Text = "Save"
        '
        'txtInfo
        '
        Me.txtInfo.Location = New System.Drawing.Point(107, 156)
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Size = New System.Drawing.Size(266, 20)
        Me.txtInfo.TabIndex = 9
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel5.Location = New System.Drawing.Point(14, 156)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(80, 20)
        Me.KryptonLabel5.TabIndex = 8
        Me.KryptonLabel5.Values.Text = "Information"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel4.Location = New System.Drawing.Point(14, 120)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(38, 20)
        Me.KryptonLabel4.TabIndex = 6
        Me.KryptonLabel4.Values.Text = "Date"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(107, 84)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(266, 20)
        Me.txtTitle.TabIndex = 5
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel3.Location = New System.Drawing.Point(14, 84)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(36, 20)
        Me.KryptonLabel3.TabIndex = 4
        Me.KryptonLabel3.Values.Text = "Title"
        '
        'txtDocNumber
        '
        Me.txtDocNumber.Location = New System.Drawing.Point(107, 49)
        Me.txtDocNumber.Name = "txtDocNumber"
        Me.txtDocNumber.Size = New System.Drawing.Size(266, 20)
        Me.txtDocNumber.TabIndex = 3
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel2.Location = New System.Drawing.Point(14, 49)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(84, 20)
        Me.KryptonLabel2.TabIndex = 2
        Me.KryptonLabel2.Values.Text = "Doc Number"
        '
        'txtArchiveCode
        '
        Me.txtArchiveCode.Enabled = False
        Me.txtArchiveCode.Location = New System.Drawing.Point(107, 14)
        Me.txtArchiveCode.Name = "txtArchiveCode"
        Me.txtArchiveCode.Size = New System.Drawing.Size(266, 20)
        Me.txtArchiveCode.TabIndex = 1
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel1.Location = New System.Drawing.Point(14, 14)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(87, 20)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Archice Code"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(500, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 498)
        Me.Panel1.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.Title = "My Image Browser"
        '
        'DTP
        '
        Me.DTP.CustomFormat = "dd MMMM yyy"
        Me.DTP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP.Location = New System.Drawing.Point(107, 120)
        Me.DTP.Name = "DTP"
        Me.DTP.Size = New System.Drawing.Size(266, 20)
        Me.DTP.TabIndex = 3
        '
        'Edit_Archive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 498)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(909, 536)
        Me.Name = "Edit_Archive"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Archive"
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.KryptonNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonNavigator1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.gbInfo.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInfo.Panel.ResumeLayout(False)
        CType(Me.gbInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInfo.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _twain32 As Saraff.Twain.Twain32
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnScan As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonNavigator1 As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gbInfo As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtInfo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtTitle As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtDocNumber As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtArchiveCode As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents KryptonContextMenu1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmd_DeleteSelect As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents KryptonContextMenuItem3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmd_DeleteAll As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnOpenPath As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnDelete As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents btnAdd As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteArchive As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DTP As System.Windows.Forms.DateTimePicker
End Class
