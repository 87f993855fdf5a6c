<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Pencarian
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Pencarian))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PrintPreviewDialog1Pencarian = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1Pencarian = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1Pencarian = New System.Drawing.Printing.PrintDocument()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DGVPencarian = New System.Windows.Forms.DataGridView()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtPageSize = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LBLShowing = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnLastPage = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNextPage = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPreviousPage = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFirstPage = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtDisplayPageNo = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.LV = New System.Windows.Forms.ListView()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnPrint = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnView = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.Open_ViewCMD = New ComponentFactory.Krypton.Toolkit.KryptonCommand()
        Me.ViewContexMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmd_Normal = New ComponentFactory.Krypton.Toolkit.KryptonCommand()
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmd_Strech = New ComponentFactory.Krypton.Toolkit.KryptonCommand()
        Me.KryptonContextMenuItem5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmd_Zoom = New ComponentFactory.Krypton.Toolkit.KryptonCommand()
        Me.btnOpenPath = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOpen = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.btnEdit = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblDate = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblNoArsip = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnDetail = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PrintContexMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.LBLTitle = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.BTNTutup = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.Panel1.SuspendLayout()
        CType(Me.DGVPencarian, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.txtPageSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPreviewDialog1Pencarian
        '
        Me.PrintPreviewDialog1Pencarian.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1Pencarian.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1Pencarian.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrintPreviewDialog1Pencarian.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1Pencarian.Enabled = True
        Me.PrintPreviewDialog1Pencarian.Icon = CType(resources.GetObject("PrintPreviewDialog1Pencarian.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1Pencarian.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1Pencarian.Visible = False
        '
        'PrintDialog1Pencarian
        '
        Me.PrintDialog1Pencarian.UseEXDialog = True
        '
        'PrintDocument1Pencarian
        '
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(68, 13)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(157, 22)
        Me.txtSearch.TabIndex = 36
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DGVPencarian)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 413)
        Me.Panel1.TabIndex = 30
        '
        'DGVPencarian
        '
        Me.DGVPencarian.AllowUserToDeleteRows = False
        Me.DGVPencarian.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVPencarian.BackgroundColor = System.Drawing.Color.White
        Me.DGVPencarian.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVPencarian.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPencarian.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVPencarian.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPencarian.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVPencarian.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVPencarian.Location = New System.Drawing.Point(20, 81)
        Me.DGVPencarian.MultiSelect = False
        Me.DGVPencarian.Name = "DGVPencarian"
        Me.DGVPencarian.ReadOnly = True
        Me.DGVPencarian.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPencarian.Size = New System.Drawing.Size(480, 273)
        Me.DGVPencarian.TabIndex = 31
        '
        'Panel8
        '
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(500, 81)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(20, 273)
        Me.Panel8.TabIndex = 33
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 81)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(20, 273)
        Me.Panel3.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtPageSize)
        Me.Panel5.Controls.Add(Me.KryptonLabel2)
        Me.Panel5.Controls.Add(Me.KryptonLabel1)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.KryptonHeader1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(520, 81)
        Me.Panel5.TabIndex = 32
        '
        'txtPageSize
        '
        Me.txtPageSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtPageSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtPageSize.DropDownWidth = 92
        Me.txtPageSize.Items.AddRange(New Object() {"10", "25", "50", "100"})
        Me.txtPageSize.Location = New System.Drawing.Point(68, 45)
        Me.txtPageSize.Name = "txtPageSize"
        Me.txtPageSize.Size = New System.Drawing.Size(92, 21)
        Me.txtPageSize.TabIndex = 33
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel2.Location = New System.Drawing.Point(159, 45)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(50, 20)
        Me.KryptonLabel2.TabIndex = 43
        Me.KryptonLabel2.Values.Text = "entries"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel1.Location = New System.Drawing.Point(28, 45)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(42, 20)
        Me.KryptonLabel1.TabIndex = 42
        Me.KryptonLabel1.Values.Text = "Show"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.KryptonLabel3)
        Me.Panel7.Controls.Add(Me.txtSearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(269, 31)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(251, 50)
        Me.Panel7.TabIndex = 34
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel3.Location = New System.Drawing.Point(14, 14)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(49, 20)
        Me.KryptonLabel3.TabIndex = 43
        Me.KryptonLabel3.Values.Text = "Search"
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(520, 31)
        Me.KryptonHeader1.TabIndex = 33
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Archive List"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LBLShowing)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 354)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(520, 59)
        Me.Panel4.TabIndex = 1
        '
        'LBLShowing
        '
        Me.LBLShowing.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.LBLShowing.Location = New System.Drawing.Point(23, 21)
        Me.LBLShowing.Name = "LBLShowing"
        Me.LBLShowing.Size = New System.Drawing.Size(181, 20)
        Me.LBLShowing.TabIndex = 43
        Me.LBLShowing.Values.Text = "Showing 1 to 10 of 57 entries"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnLastPage)
        Me.Panel6.Controls.Add(Me.btnNextPage)
        Me.Panel6.Controls.Add(Me.btnPreviousPage)
        Me.Panel6.Controls.Add(Me.btnFirstPage)
        Me.Panel6.Controls.Add(Me.txtDisplayPageNo)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(269, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(251, 59)
        Me.Panel6.TabIndex = 35
        '
        'btnLastPage
        '
        Me.btnLastPage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLastPage.Location = New System.Drawing.Point(199, 14)
        Me.btnLastPage.Name = "btnLastPage"
        Me.btnLastPage.Size = New System.Drawing.Size(30, 30)
        Me.btnLastPage.TabIndex = 184
        Me.btnLastPage.Values.Text = ">|"
        '
        'btnNextPage
        '
        Me.btnNextPage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNextPage.Location = New System.Drawing.Point(165, 14)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.Size = New System.Drawing.Size(30, 30)
        Me.btnNextPage.TabIndex = 183
        Me.btnNextPage.Values.Text = ">"
        '
        'btnPreviousPage
        '
        Me.btnPreviousPage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreviousPage.Location = New System.Drawing.Point(41, 14)
        Me.btnPreviousPage.Name = "btnPreviousPage"
        Me.btnPreviousPage.Size = New System.Drawing.Size(30, 30)
        Me.btnPreviousPage.TabIndex = 182
        Me.btnPreviousPage.Values.Text = "<"
        '
        'btnFirstPage
        '
        Me.btnFirstPage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirstPage.Location = New System.Drawing.Point(7, 14)
        Me.btnFirstPage.Name = "btnFirstPage"
        Me.btnFirstPage.Size = New System.Drawing.Size(30, 30)
        Me.btnFirstPage.TabIndex = 181
        Me.btnFirstPage.Values.Text = "|<"
        '
        'txtDisplayPageNo
        '
        Me.txtDisplayPageNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDisplayPageNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisplayPageNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.txtDisplayPageNo.Location = New System.Drawing.Point(75, 14)
        Me.txtDisplayPageNo.Name = "txtDisplayPageNo"
        Me.txtDisplayPageNo.Size = New System.Drawing.Size(85, 30)
        Me.txtDisplayPageNo.TabIndex = 43
        Me.txtDisplayPageNo.Text = "Page 1/10"
        Me.txtDisplayPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.KryptonHeaderGroup2)
        Me.Panel2.Controls.Add(Me.KryptonHeaderGroup1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(520, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(376, 413)
        Me.Panel2.TabIndex = 31
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup2.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(0, 188)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.LV)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.Panel12)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(376, 225)
        Me.KryptonHeaderGroup2.TabIndex = 167
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Image List"
        '
        'LV
        '
        Me.LV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV.Location = New System.Drawing.Point(0, 0)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(374, 25)
        Me.LV.TabIndex = 1
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(0, 25)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(374, 168)
        Me.Panel12.TabIndex = 2
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.PictureBox1)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(259, 168)
        Me.Panel14.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(248, 158)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.btnPrint)
        Me.Panel13.Controls.Add(Me.btnView)
        Me.Panel13.Controls.Add(Me.btnOpenPath)
        Me.Panel13.Controls.Add(Me.btnOpen)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel13.Location = New System.Drawing.Point(259, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(115, 168)
        Me.Panel13.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Location = New System.Drawing.Point(17, 92)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 25)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Values.Text = "Print"
        '
        'btnView
        '
        Me.btnView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnView.DropDownOrientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.btnView.KryptonCommand = Me.Open_ViewCMD
        Me.btnView.KryptonContextMenu = Me.ViewContexMenu
        Me.btnView.Location = New System.Drawing.Point(18, 52)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(80, 25)
        Me.btnView.TabIndex = 4
        Me.btnView.Values.Text = "View "
        '
        'Open_ViewCMD
        '
        Me.Open_ViewCMD.Text = "View"
        '
        'ViewContexMenu
        '
        Me.ViewContexMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading1, Me.KryptonContextMenuItems2})
        '
        'KryptonContextMenuHeading1
        '
        Me.KryptonContextMenuHeading1.ExtraText = ""
        Me.KryptonContextMenuHeading1.Text = "Select View"
        '
        'KryptonContextMenuItems2
        '
        Me.KryptonContextMenuItems2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1, Me.KryptonContextMenuItem2, Me.KryptonContextMenuItem5})
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.KryptonCommand = Me.cmd_Normal
        Me.KryptonContextMenuItem1.Text = "Normal"
        '
        'cmd_Normal
        '
        Me.cmd_Normal.Text = "Normal"
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.KryptonCommand = Me.cmd_Strech
        Me.KryptonContextMenuItem2.Text = "Strech Image"
        '
        'cmd_Strech
        '
        Me.cmd_Strech.Text = "Strech Image"
        '
        'KryptonContextMenuItem5
        '
        Me.KryptonContextMenuItem5.KryptonCommand = Me.cmd_Zoom
        Me.KryptonContextMenuItem5.Text = "Zoom"
        '
        'cmd_Zoom
        '
        Me.cmd_Zoom.Text = "Zoom"
        '
        'btnOpenPath
        '
        Me.btnOpenPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpenPath.Location = New System.Drawing.Point(19, 130)
        Me.btnOpenPath.Name = "btnOpenPath"
        Me.btnOpenPath.Size = New System.Drawing.Size(80, 25)
        Me.btnOpenPath.TabIndex = 2
        Me.btnOpenPath.Values.Text = "Open Path"
        '
        'btnOpen
        '
        Me.btnOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpen.Location = New System.Drawing.Point(19, 15)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(80, 25)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Values.Text = "Open"
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.btnEdit)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.lblDate)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.lblName)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.lblNoArsip)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.btnDetail)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(376, 188)
        Me.KryptonHeaderGroup1.TabIndex = 166
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "General Info"
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = ""
        '
        'btnEdit
        '
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Location = New System.Drawing.Point(173, 111)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(80, 32)
        Me.btnEdit.TabIndex = 185
        Me.btnEdit.Values.Text = "Edit"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(113, 80)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.ReadOnly = True
        Me.lblDate.Size = New System.Drawing.Size(239, 20)
        Me.lblDate.TabIndex = 184
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(113, 48)
        Me.lblName.Name = "lblName"
        Me.lblName.ReadOnly = True
        Me.lblName.Size = New System.Drawing.Size(239, 20)
        Me.lblName.TabIndex = 183
        '
        'lblNoArsip
        '
        Me.lblNoArsip.Location = New System.Drawing.Point(113, 18)
        Me.lblNoArsip.Name = "lblNoArsip"
        Me.lblNoArsip.ReadOnly = True
        Me.lblNoArsip.Size = New System.Drawing.Size(239, 20)
        Me.lblNoArsip.TabIndex = 182
        '
        'btnDetail
        '
        Me.btnDetail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDetail.Location = New System.Drawing.Point(268, 111)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(80, 32)
        Me.btnDetail.TabIndex = 181
        Me.btnDetail.Values.Text = "View Detail"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel6.Location = New System.Drawing.Point(20, 80)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(38, 20)
        Me.KryptonLabel6.TabIndex = 179
        Me.KryptonLabel6.Values.Text = "Date"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel5.Location = New System.Drawing.Point(20, 49)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(36, 20)
        Me.KryptonLabel5.TabIndex = 178
        Me.KryptonLabel5.Values.Text = "Title"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel4.Location = New System.Drawing.Point(20, 18)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(87, 20)
        Me.KryptonLabel4.TabIndex = 177
        Me.KryptonLabel4.Values.Text = "Archice Code"
        '
        'PrintContexMenu
        '
        Me.PrintContexMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading2, Me.KryptonContextMenuItems3})
        '
        'KryptonContextMenuHeading2
        '
        Me.KryptonContextMenuHeading2.ExtraText = ""
        Me.KryptonContextMenuHeading2.Text = "Print Image"
        '
        'KryptonContextMenuItems3
        '
        Me.KryptonContextMenuItems3.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem3, Me.KryptonContextMenuItem4})
        '
        'KryptonContextMenuItem3
        '
        Me.KryptonContextMenuItem3.Text = "Print"
        '
        'KryptonContextMenuItem4
        '
        Me.KryptonContextMenuItem4.Text = "Print All"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Panel9.Controls.Add(Me.LBLTitle)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(896, 37)
        Me.Panel9.TabIndex = 32
        '
        'LBLTitle
        '
        Me.LBLTitle.BackColor = System.Drawing.Color.Transparent
        Me.LBLTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLTitle.Location = New System.Drawing.Point(106, 0)
        Me.LBLTitle.Name = "LBLTitle"
        Me.LBLTitle.Size = New System.Drawing.Size(684, 37)
        Me.LBLTitle.TabIndex = 127
        Me.LBLTitle.Text = "Menu Title"
        Me.LBLTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(106, 37)
        Me.Panel10.TabIndex = 125
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.BTNTutup)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(790, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(106, 37)
        Me.Panel11.TabIndex = 124
        '
        'BTNTutup
        '
        Me.BTNTutup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTNTutup.Location = New System.Drawing.Point(19, 5)
        Me.BTNTutup.Name = "BTNTutup"
        Me.BTNTutup.Size = New System.Drawing.Size(68, 26)
        Me.BTNTutup.TabIndex = 122
        Me.BTNTutup.Values.Text = "Close"
        '
        'KryptonContextMenuItems1
        '
        '
        'KryptonContextMenuRadioButton1
        '
        Me.KryptonContextMenuRadioButton1.ExtraText = ""
        '
        'UC_Pencarian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel9)
        Me.Name = "UC_Pencarian"
        Me.Size = New System.Drawing.Size(896, 450)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DGVPencarian, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtPageSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintPreviewDialog1Pencarian As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1Pencarian As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1Pencarian As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents DGVPencarian As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtDisplayPageNo As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LBLShowing As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPageSize As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents lblDate As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblNoArsip As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnDetail As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnLastPage As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNextPage As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPreviousPage As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFirstPage As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents LBLTitle As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents BTNTutup As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents btnOpen As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOpenPath As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnView As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ViewContexMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItems1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents Open_ViewCMD As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents cmd_Normal As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents cmd_Strech As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents cmd_Zoom As ComponentFactory.Krypton.Toolkit.KryptonCommand
    Friend WithEvents KryptonContextMenuRadioButton1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton
    Friend WithEvents PrintContexMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents btnPrint As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEdit As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
