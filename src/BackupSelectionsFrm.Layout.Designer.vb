Partial Class BackupSelectionsFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SelectAllBtn = New System.Windows.Forms.Button
        Me.SelectNoneBtn = New System.Windows.Forms.Button
        Me.TCBkupSelections = New System.Windows.Forms.TabControl
        Me.BU_Global = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.BU_GeneralText = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.bu0List = New System.Windows.Forms.ListView
        Me.bu0_ItemAffected = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.bu0_ItemID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.bu0_Tooltip = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Access = New System.Windows.Forms.TabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.bu1List = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Accounting = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.bu2List = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Excel = New System.Windows.Forms.TabPage
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.bu3List = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Groove = New System.Windows.Forms.TabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.bu4List = New System.Windows.Forms.ListView
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_InfoPath = New System.Windows.Forms.TabPage
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.bu5List = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_OneNote = New System.Windows.Forms.TabPage
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.bu6List = New System.Windows.Forms.ListView
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Outlook = New System.Windows.Forms.TabPage
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.bu7List = New System.Windows.Forms.ListView
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_PowerPoint = New System.Windows.Forms.TabPage
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.bu8List = New System.Windows.Forms.ListView
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Project = New System.Windows.Forms.TabPage
        Me.SplitContainer10 = New System.Windows.Forms.SplitContainer
        Me.Label9 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.bu9List = New System.Windows.Forms.ListView
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Publisher = New System.Windows.Forms.TabPage
        Me.SplitContainer11 = New System.Windows.Forms.SplitContainer
        Me.Label10 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.bu10List = New System.Windows.Forms.ListView
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Visio = New System.Windows.Forms.TabPage
        Me.SplitContainer12 = New System.Windows.Forms.SplitContainer
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.bu11List = New System.Windows.Forms.ListView
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BU_Word = New System.Windows.Forms.TabPage
        Me.SplitContainer13 = New System.Windows.Forms.SplitContainer
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.bu12List = New System.Windows.Forms.ListView
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.CloseFrmBtn = New System.Windows.Forms.Button
        Me.ToolTipTxt = New System.Windows.Forms.TextBox
        Me.XdtoDataSet1 = New O2007SBUWPro.xdtoDataSet
        Me.BSBackupDB = New System.Windows.Forms.BindingSource(Me.components)
        Me.BackupItemsRS = New O2007SBUWPro.xdtoDataSetTableAdapters.BackupItemsTableAdapter
        Me.SaveAsDefaultBtn = New System.Windows.Forms.Button
        Me.TCBkupSelections.SuspendLayout()
        Me.BU_Global.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Access.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Accounting.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Excel.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Groove.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_InfoPath.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_OneNote.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Outlook.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_PowerPoint.SuspendLayout()
        Me.SplitContainer9.Panel1.SuspendLayout()
        Me.SplitContainer9.Panel2.SuspendLayout()
        Me.SplitContainer9.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Project.SuspendLayout()
        Me.SplitContainer10.Panel1.SuspendLayout()
        Me.SplitContainer10.Panel2.SuspendLayout()
        Me.SplitContainer10.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Publisher.SuspendLayout()
        Me.SplitContainer11.Panel1.SuspendLayout()
        Me.SplitContainer11.Panel2.SuspendLayout()
        Me.SplitContainer11.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Visio.SuspendLayout()
        Me.SplitContainer12.Panel1.SuspendLayout()
        Me.SplitContainer12.Panel2.SuspendLayout()
        Me.SplitContainer12.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BU_Word.SuspendLayout()
        Me.SplitContainer13.Panel1.SuspendLayout()
        Me.SplitContainer13.Panel2.SuspendLayout()
        Me.SplitContainer13.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XdtoDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBackupDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectAllBtn
        '
        Me.SelectAllBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SelectAllBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SelectAllBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAllBtn.ForeColor = System.Drawing.Color.Black
        Me.SelectAllBtn.Location = New System.Drawing.Point(12, 408)
        Me.SelectAllBtn.Name = "SelectAllBtn"
        Me.SelectAllBtn.Size = New System.Drawing.Size(113, 25)
        Me.SelectAllBtn.TabIndex = 26
        Me.SelectAllBtn.Text = "Select All"
        Me.SelectAllBtn.UseVisualStyleBackColor = False
        '
        'SelectNoneBtn
        '
        Me.SelectNoneBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SelectNoneBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SelectNoneBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectNoneBtn.ForeColor = System.Drawing.Color.Black
        Me.SelectNoneBtn.Location = New System.Drawing.Point(131, 408)
        Me.SelectNoneBtn.Name = "SelectNoneBtn"
        Me.SelectNoneBtn.Size = New System.Drawing.Size(113, 25)
        Me.SelectNoneBtn.TabIndex = 25
        Me.SelectNoneBtn.Text = "Select None"
        Me.SelectNoneBtn.UseVisualStyleBackColor = False
        '
        'TCBkupSelections
        '
        Me.TCBkupSelections.Controls.Add(Me.BU_Global)
        Me.TCBkupSelections.Controls.Add(Me.BU_Access)
        Me.TCBkupSelections.Controls.Add(Me.BU_Accounting)
        Me.TCBkupSelections.Controls.Add(Me.BU_Excel)
        Me.TCBkupSelections.Controls.Add(Me.BU_Groove)
        Me.TCBkupSelections.Controls.Add(Me.BU_InfoPath)
        Me.TCBkupSelections.Controls.Add(Me.BU_OneNote)
        Me.TCBkupSelections.Controls.Add(Me.BU_Outlook)
        Me.TCBkupSelections.Controls.Add(Me.BU_PowerPoint)
        Me.TCBkupSelections.Controls.Add(Me.BU_Project)
        Me.TCBkupSelections.Controls.Add(Me.BU_Publisher)
        Me.TCBkupSelections.Controls.Add(Me.BU_Visio)
        Me.TCBkupSelections.Controls.Add(Me.BU_Word)
        Me.TCBkupSelections.Location = New System.Drawing.Point(12, 12)
        Me.TCBkupSelections.Name = "TCBkupSelections"
        Me.TCBkupSelections.SelectedIndex = 0
        Me.TCBkupSelections.Size = New System.Drawing.Size(694, 322)
        Me.TCBkupSelections.TabIndex = 27
        '
        'BU_Global
        '
        Me.BU_Global.Controls.Add(Me.SplitContainer1)
        Me.BU_Global.Location = New System.Drawing.Point(4, 22)
        Me.BU_Global.Name = "BU_Global"
        Me.BU_Global.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Global.Size = New System.Drawing.Size(686, 296)
        Me.BU_Global.TabIndex = 0
        Me.BU_Global.Text = "General"
        Me.BU_Global.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.BU_GeneralText)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.bu0List)
        Me.SplitContainer1.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer1.SplitterDistance = 54
        Me.SplitContainer1.TabIndex = 7
        '
        'BU_GeneralText
        '
        Me.BU_GeneralText.AutoSize = True
        Me.BU_GeneralText.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BU_GeneralText.Location = New System.Drawing.Point(41, 11)
        Me.BU_GeneralText.Name = "BU_GeneralText"
        Me.BU_GeneralText.Size = New System.Drawing.Size(215, 19)
        Me.BU_GeneralText.TabIndex = 4
        Me.BU_GeneralText.Text = "Global MS Office 2007 Settings"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.add_32
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'bu0List
        '
        Me.bu0List.BackColor = System.Drawing.Color.White
        Me.bu0List.CheckBoxes = True
        Me.bu0List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.bu0_ItemAffected, Me.bu0_ItemID, Me.bu0_Tooltip})
        Me.bu0List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu0List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu0List.FullRowSelect = True
        Me.bu0List.GridLines = True
        Me.bu0List.Location = New System.Drawing.Point(0, 0)
        Me.bu0List.MultiSelect = False
        Me.bu0List.Name = "bu0List"
        Me.bu0List.ShowGroups = False
        Me.bu0List.Size = New System.Drawing.Size(680, 232)
        Me.bu0List.TabIndex = 0
        Me.bu0List.UseCompatibleStateImageBehavior = False
        Me.bu0List.View = System.Windows.Forms.View.Details
        '
        'bu0_ItemAffected
        '
        Me.bu0_ItemAffected.DisplayIndex = 1
        Me.bu0_ItemAffected.Text = "Setting"
        Me.bu0_ItemAffected.Width = 180
        '
        'bu0_ItemID
        '
        Me.bu0_ItemID.DisplayIndex = 0
        Me.bu0_ItemID.Text = "ItemID"
        Me.bu0_ItemID.Width = 0
        '
        'bu0_Tooltip
        '
        Me.bu0_Tooltip.Text = "Description"
        Me.bu0_Tooltip.Width = 494
        '
        'BU_Access
        '
        Me.BU_Access.Controls.Add(Me.SplitContainer2)
        Me.BU_Access.Location = New System.Drawing.Point(4, 22)
        Me.BU_Access.Name = "BU_Access"
        Me.BU_Access.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Access.Size = New System.Drawing.Size(686, 296)
        Me.BU_Access.TabIndex = 1
        Me.BU_Access.Text = "Access"
        Me.BU_Access.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.bu1List)
        Me.SplitContainer2.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer2.SplitterDistance = 54
        Me.SplitContainer2.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(56, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 19)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "MS Access Settings"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Access_Icon
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(47, 51)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'bu1List
        '
        Me.bu1List.BackColor = System.Drawing.Color.White
        Me.bu1List.CheckBoxes = True
        Me.bu1List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.bu1List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu1List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu1List.FullRowSelect = True
        Me.bu1List.GridLines = True
        Me.bu1List.Location = New System.Drawing.Point(0, 0)
        Me.bu1List.MultiSelect = False
        Me.bu1List.Name = "bu1List"
        Me.bu1List.ShowGroups = False
        Me.bu1List.Size = New System.Drawing.Size(680, 232)
        Me.bu1List.TabIndex = 0
        Me.bu1List.UseCompatibleStateImageBehavior = False
        Me.bu1List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.DisplayIndex = 1
        Me.ColumnHeader1.Text = "Setting"
        Me.ColumnHeader1.Width = 180
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.DisplayIndex = 0
        Me.ColumnHeader2.Text = "ItemID"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Description"
        Me.ColumnHeader3.Width = 467
        '
        'BU_Accounting
        '
        Me.BU_Accounting.Controls.Add(Me.SplitContainer3)
        Me.BU_Accounting.Location = New System.Drawing.Point(4, 22)
        Me.BU_Accounting.Name = "BU_Accounting"
        Me.BU_Accounting.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Accounting.Size = New System.Drawing.Size(686, 296)
        Me.BU_Accounting.TabIndex = 2
        Me.BU_Accounting.Text = "Accounting"
        Me.BU_Accounting.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.White
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.PictureBox3)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.bu2List)
        Me.SplitContainer3.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer3.SplitterDistance = 54
        Me.SplitContainer3.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "MS Accounting Settings"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.AcctExpress_Icon
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'bu2List
        '
        Me.bu2List.BackColor = System.Drawing.Color.White
        Me.bu2List.CheckBoxes = True
        Me.bu2List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.bu2List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu2List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu2List.FullRowSelect = True
        Me.bu2List.GridLines = True
        Me.bu2List.Location = New System.Drawing.Point(0, 0)
        Me.bu2List.MultiSelect = False
        Me.bu2List.Name = "bu2List"
        Me.bu2List.ShowGroups = False
        Me.bu2List.Size = New System.Drawing.Size(680, 232)
        Me.bu2List.TabIndex = 0
        Me.bu2List.UseCompatibleStateImageBehavior = False
        Me.bu2List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.DisplayIndex = 1
        Me.ColumnHeader4.Text = "Setting"
        Me.ColumnHeader4.Width = 180
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 0
        Me.ColumnHeader5.Text = "ItemID"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Description"
        Me.ColumnHeader6.Width = 467
        '
        'BU_Excel
        '
        Me.BU_Excel.BackColor = System.Drawing.Color.White
        Me.BU_Excel.Controls.Add(Me.SplitContainer4)
        Me.BU_Excel.Location = New System.Drawing.Point(4, 22)
        Me.BU_Excel.Name = "BU_Excel"
        Me.BU_Excel.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Excel.Size = New System.Drawing.Size(686, 296)
        Me.BU_Excel.TabIndex = 3
        Me.BU_Excel.Text = "Excel"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer4.Panel1.Controls.Add(Me.PictureBox4)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.bu3List)
        Me.SplitContainer4.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer4.SplitterDistance = 54
        Me.SplitContainer4.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "MS Excel Settings"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Excel_Icon
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(52, 51)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
        '
        'bu3List
        '
        Me.bu3List.BackColor = System.Drawing.Color.White
        Me.bu3List.CheckBoxes = True
        Me.bu3List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.bu3List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu3List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu3List.FullRowSelect = True
        Me.bu3List.GridLines = True
        Me.bu3List.Location = New System.Drawing.Point(0, 0)
        Me.bu3List.MultiSelect = False
        Me.bu3List.Name = "bu3List"
        Me.bu3List.ShowGroups = False
        Me.bu3List.Size = New System.Drawing.Size(680, 232)
        Me.bu3List.TabIndex = 0
        Me.bu3List.UseCompatibleStateImageBehavior = False
        Me.bu3List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.DisplayIndex = 1
        Me.ColumnHeader7.Text = "Setting"
        Me.ColumnHeader7.Width = 180
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.DisplayIndex = 0
        Me.ColumnHeader8.Text = "ItemID"
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Description"
        Me.ColumnHeader9.Width = 467
        '
        'BU_Groove
        '
        Me.BU_Groove.Controls.Add(Me.SplitContainer5)
        Me.BU_Groove.Location = New System.Drawing.Point(4, 22)
        Me.BU_Groove.Name = "BU_Groove"
        Me.BU_Groove.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Groove.Size = New System.Drawing.Size(686, 296)
        Me.BU_Groove.TabIndex = 4
        Me.BU_Groove.Text = "Groove"
        Me.BU_Groove.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BackColor = System.Drawing.Color.White
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer5.Panel1.Controls.Add(Me.PictureBox5)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.bu4List)
        Me.SplitContainer5.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer5.SplitterDistance = 54
        Me.SplitContainer5.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 19)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "MS Groove Settings"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Groove_Icon
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 6
        Me.PictureBox5.TabStop = False
        '
        'bu4List
        '
        Me.bu4List.BackColor = System.Drawing.Color.White
        Me.bu4List.CheckBoxes = True
        Me.bu4List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.bu4List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu4List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu4List.FullRowSelect = True
        Me.bu4List.GridLines = True
        Me.bu4List.Location = New System.Drawing.Point(0, 0)
        Me.bu4List.MultiSelect = False
        Me.bu4List.Name = "bu4List"
        Me.bu4List.ShowGroups = False
        Me.bu4List.Size = New System.Drawing.Size(680, 232)
        Me.bu4List.TabIndex = 0
        Me.bu4List.UseCompatibleStateImageBehavior = False
        Me.bu4List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.DisplayIndex = 1
        Me.ColumnHeader10.Text = "Setting"
        Me.ColumnHeader10.Width = 180
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 0
        Me.ColumnHeader11.Text = "ItemID"
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Description"
        Me.ColumnHeader12.Width = 467
        '
        'BU_InfoPath
        '
        Me.BU_InfoPath.Controls.Add(Me.SplitContainer6)
        Me.BU_InfoPath.Location = New System.Drawing.Point(4, 22)
        Me.BU_InfoPath.Name = "BU_InfoPath"
        Me.BU_InfoPath.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_InfoPath.Size = New System.Drawing.Size(686, 296)
        Me.BU_InfoPath.TabIndex = 5
        Me.BU_InfoPath.Text = "InfoPath"
        Me.BU_InfoPath.UseVisualStyleBackColor = True
        '
        'SplitContainer6
        '
        Me.SplitContainer6.BackColor = System.Drawing.Color.White
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer6.Panel1.Controls.Add(Me.PictureBox6)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.bu5List)
        Me.SplitContainer6.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer6.SplitterDistance = 54
        Me.SplitContainer6.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(56, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 19)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "MS InfoPath Settings"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.InfoPath_Icon
        Me.PictureBox6.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(49, 51)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 6
        Me.PictureBox6.TabStop = False
        '
        'bu5List
        '
        Me.bu5List.BackColor = System.Drawing.Color.White
        Me.bu5List.CheckBoxes = True
        Me.bu5List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.bu5List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu5List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu5List.FullRowSelect = True
        Me.bu5List.GridLines = True
        Me.bu5List.Location = New System.Drawing.Point(0, 0)
        Me.bu5List.MultiSelect = False
        Me.bu5List.Name = "bu5List"
        Me.bu5List.ShowGroups = False
        Me.bu5List.Size = New System.Drawing.Size(680, 232)
        Me.bu5List.TabIndex = 0
        Me.bu5List.UseCompatibleStateImageBehavior = False
        Me.bu5List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.DisplayIndex = 1
        Me.ColumnHeader13.Text = "Setting"
        Me.ColumnHeader13.Width = 180
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.DisplayIndex = 0
        Me.ColumnHeader14.Text = "ItemID"
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Description"
        Me.ColumnHeader15.Width = 467
        '
        'BU_OneNote
        '
        Me.BU_OneNote.Controls.Add(Me.SplitContainer7)
        Me.BU_OneNote.Location = New System.Drawing.Point(4, 22)
        Me.BU_OneNote.Name = "BU_OneNote"
        Me.BU_OneNote.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_OneNote.Size = New System.Drawing.Size(686, 296)
        Me.BU_OneNote.TabIndex = 6
        Me.BU_OneNote.Text = "OneNote"
        Me.BU_OneNote.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.BackColor = System.Drawing.Color.White
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer7.Panel1.Controls.Add(Me.PictureBox7)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.bu6List)
        Me.SplitContainer7.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer7.SplitterDistance = 54
        Me.SplitContainer7.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(56, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 19)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "MS OneNote Settings"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.OnceNote_Icon
        Me.PictureBox7.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 6
        Me.PictureBox7.TabStop = False
        '
        'bu6List
        '
        Me.bu6List.BackColor = System.Drawing.Color.White
        Me.bu6List.CheckBoxes = True
        Me.bu6List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.bu6List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu6List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu6List.FullRowSelect = True
        Me.bu6List.GridLines = True
        Me.bu6List.Location = New System.Drawing.Point(0, 0)
        Me.bu6List.MultiSelect = False
        Me.bu6List.Name = "bu6List"
        Me.bu6List.ShowGroups = False
        Me.bu6List.Size = New System.Drawing.Size(680, 232)
        Me.bu6List.TabIndex = 0
        Me.bu6List.UseCompatibleStateImageBehavior = False
        Me.bu6List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.DisplayIndex = 1
        Me.ColumnHeader16.Text = "Setting"
        Me.ColumnHeader16.Width = 180
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.DisplayIndex = 0
        Me.ColumnHeader17.Text = "ItemID"
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Description"
        Me.ColumnHeader18.Width = 467
        '
        'BU_Outlook
        '
        Me.BU_Outlook.Controls.Add(Me.SplitContainer8)
        Me.BU_Outlook.Location = New System.Drawing.Point(4, 22)
        Me.BU_Outlook.Name = "BU_Outlook"
        Me.BU_Outlook.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Outlook.Size = New System.Drawing.Size(686, 296)
        Me.BU_Outlook.TabIndex = 7
        Me.BU_Outlook.Text = "Outlook"
        Me.BU_Outlook.UseVisualStyleBackColor = True
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer8.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer8.Panel1.Controls.Add(Me.PictureBox8)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.bu7List)
        Me.SplitContainer8.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer8.SplitterDistance = 54
        Me.SplitContainer8.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(56, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 19)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "MS Outlook Settings"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.Outlook_Icon
        Me.PictureBox8.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(51, 51)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 6
        Me.PictureBox8.TabStop = False
        '
        'bu7List
        '
        Me.bu7List.BackColor = System.Drawing.Color.White
        Me.bu7List.CheckBoxes = True
        Me.bu7List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.bu7List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu7List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu7List.FullRowSelect = True
        Me.bu7List.GridLines = True
        Me.bu7List.Location = New System.Drawing.Point(0, 0)
        Me.bu7List.MultiSelect = False
        Me.bu7List.Name = "bu7List"
        Me.bu7List.ShowGroups = False
        Me.bu7List.Size = New System.Drawing.Size(680, 232)
        Me.bu7List.TabIndex = 0
        Me.bu7List.UseCompatibleStateImageBehavior = False
        Me.bu7List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.DisplayIndex = 1
        Me.ColumnHeader19.Text = "Setting"
        Me.ColumnHeader19.Width = 180
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.DisplayIndex = 0
        Me.ColumnHeader20.Text = "ItemID"
        Me.ColumnHeader20.Width = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Description"
        Me.ColumnHeader21.Width = 467
        '
        'BU_PowerPoint
        '
        Me.BU_PowerPoint.Controls.Add(Me.SplitContainer9)
        Me.BU_PowerPoint.Location = New System.Drawing.Point(4, 22)
        Me.BU_PowerPoint.Name = "BU_PowerPoint"
        Me.BU_PowerPoint.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_PowerPoint.Size = New System.Drawing.Size(686, 296)
        Me.BU_PowerPoint.TabIndex = 8
        Me.BU_PowerPoint.Text = "PowerPoint"
        Me.BU_PowerPoint.UseVisualStyleBackColor = True
        '
        'SplitContainer9
        '
        Me.SplitContainer9.BackColor = System.Drawing.Color.White
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer9.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer9.Name = "SplitContainer9"
        Me.SplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer9.Panel1.Controls.Add(Me.PictureBox9)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.Controls.Add(Me.bu8List)
        Me.SplitContainer9.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer9.SplitterDistance = 54
        Me.SplitContainer9.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(56, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(173, 19)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "MS PowerPoint Settings"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.PowerPoint_Icon
        Me.PictureBox9.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(53, 51)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 6
        Me.PictureBox9.TabStop = False
        '
        'bu8List
        '
        Me.bu8List.BackColor = System.Drawing.Color.White
        Me.bu8List.CheckBoxes = True
        Me.bu8List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.bu8List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu8List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu8List.FullRowSelect = True
        Me.bu8List.GridLines = True
        Me.bu8List.Location = New System.Drawing.Point(0, 0)
        Me.bu8List.MultiSelect = False
        Me.bu8List.Name = "bu8List"
        Me.bu8List.ShowGroups = False
        Me.bu8List.Size = New System.Drawing.Size(680, 232)
        Me.bu8List.TabIndex = 0
        Me.bu8List.UseCompatibleStateImageBehavior = False
        Me.bu8List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.DisplayIndex = 1
        Me.ColumnHeader22.Text = "Setting"
        Me.ColumnHeader22.Width = 180
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.DisplayIndex = 0
        Me.ColumnHeader23.Text = "ItemID"
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Description"
        Me.ColumnHeader24.Width = 467
        '
        'BU_Project
        '
        Me.BU_Project.Controls.Add(Me.SplitContainer10)
        Me.BU_Project.Location = New System.Drawing.Point(4, 22)
        Me.BU_Project.Name = "BU_Project"
        Me.BU_Project.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Project.Size = New System.Drawing.Size(686, 296)
        Me.BU_Project.TabIndex = 9
        Me.BU_Project.Text = "Project"
        Me.BU_Project.UseVisualStyleBackColor = True
        '
        'SplitContainer10
        '
        Me.SplitContainer10.BackColor = System.Drawing.Color.White
        Me.SplitContainer10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer10.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer10.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer10.Name = "SplitContainer10"
        Me.SplitContainer10.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer10.Panel1
        '
        Me.SplitContainer10.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer10.Panel1.Controls.Add(Me.PictureBox10)
        '
        'SplitContainer10.Panel2
        '
        Me.SplitContainer10.Panel2.Controls.Add(Me.bu9List)
        Me.SplitContainer10.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer10.SplitterDistance = 54
        Me.SplitContainer10.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(56, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(141, 19)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "MS Project Settings"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.Project_Icon
        Me.PictureBox10.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 6
        Me.PictureBox10.TabStop = False
        '
        'bu9List
        '
        Me.bu9List.BackColor = System.Drawing.Color.White
        Me.bu9List.CheckBoxes = True
        Me.bu9List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.bu9List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu9List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu9List.FullRowSelect = True
        Me.bu9List.GridLines = True
        Me.bu9List.Location = New System.Drawing.Point(0, 0)
        Me.bu9List.MultiSelect = False
        Me.bu9List.Name = "bu9List"
        Me.bu9List.ShowGroups = False
        Me.bu9List.Size = New System.Drawing.Size(680, 232)
        Me.bu9List.TabIndex = 0
        Me.bu9List.UseCompatibleStateImageBehavior = False
        Me.bu9List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.DisplayIndex = 1
        Me.ColumnHeader25.Text = "Setting"
        Me.ColumnHeader25.Width = 180
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.DisplayIndex = 0
        Me.ColumnHeader26.Text = "ItemID"
        Me.ColumnHeader26.Width = 0
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Description"
        Me.ColumnHeader27.Width = 467
        '
        'BU_Publisher
        '
        Me.BU_Publisher.Controls.Add(Me.SplitContainer11)
        Me.BU_Publisher.Location = New System.Drawing.Point(4, 22)
        Me.BU_Publisher.Name = "BU_Publisher"
        Me.BU_Publisher.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Publisher.Size = New System.Drawing.Size(686, 296)
        Me.BU_Publisher.TabIndex = 10
        Me.BU_Publisher.Text = "Publisher"
        Me.BU_Publisher.UseVisualStyleBackColor = True
        '
        'SplitContainer11
        '
        Me.SplitContainer11.BackColor = System.Drawing.Color.White
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer11.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer11.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer11.Name = "SplitContainer11"
        Me.SplitContainer11.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer11.Panel1
        '
        Me.SplitContainer11.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer11.Panel1.Controls.Add(Me.PictureBox11)
        '
        'SplitContainer11.Panel2
        '
        Me.SplitContainer11.Panel2.Controls.Add(Me.bu10List)
        Me.SplitContainer11.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer11.SplitterDistance = 54
        Me.SplitContainer11.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(56, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(156, 19)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "MS Publisher Settings"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.Publisher_Icon
        Me.PictureBox11.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(49, 51)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 6
        Me.PictureBox11.TabStop = False
        '
        'bu10List
        '
        Me.bu10List.BackColor = System.Drawing.Color.White
        Me.bu10List.CheckBoxes = True
        Me.bu10List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30})
        Me.bu10List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu10List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu10List.FullRowSelect = True
        Me.bu10List.GridLines = True
        Me.bu10List.Location = New System.Drawing.Point(0, 0)
        Me.bu10List.MultiSelect = False
        Me.bu10List.Name = "bu10List"
        Me.bu10List.ShowGroups = False
        Me.bu10List.Size = New System.Drawing.Size(680, 232)
        Me.bu10List.TabIndex = 0
        Me.bu10List.UseCompatibleStateImageBehavior = False
        Me.bu10List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.DisplayIndex = 1
        Me.ColumnHeader28.Text = "Setting"
        Me.ColumnHeader28.Width = 180
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.DisplayIndex = 0
        Me.ColumnHeader29.Text = "ItemID"
        Me.ColumnHeader29.Width = 0
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Description"
        Me.ColumnHeader30.Width = 467
        '
        'BU_Visio
        '
        Me.BU_Visio.Controls.Add(Me.SplitContainer12)
        Me.BU_Visio.Location = New System.Drawing.Point(4, 22)
        Me.BU_Visio.Name = "BU_Visio"
        Me.BU_Visio.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Visio.Size = New System.Drawing.Size(686, 296)
        Me.BU_Visio.TabIndex = 11
        Me.BU_Visio.Text = "Visio"
        Me.BU_Visio.UseVisualStyleBackColor = True
        '
        'SplitContainer12
        '
        Me.SplitContainer12.BackColor = System.Drawing.Color.White
        Me.SplitContainer12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer12.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer12.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer12.Name = "SplitContainer12"
        Me.SplitContainer12.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer12.Panel1
        '
        Me.SplitContainer12.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer12.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer12.Panel1.Controls.Add(Me.PictureBox12)
        '
        'SplitContainer12.Panel2
        '
        Me.SplitContainer12.Panel2.Controls.Add(Me.bu11List)
        Me.SplitContainer12.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer12.SplitterDistance = 54
        Me.SplitContainer12.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(56, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 19)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "MS Visio Settings"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.Visio_Icon
        Me.PictureBox12.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(51, 51)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 6
        Me.PictureBox12.TabStop = False
        '
        'bu11List
        '
        Me.bu11List.BackColor = System.Drawing.Color.White
        Me.bu11List.CheckBoxes = True
        Me.bu11List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33})
        Me.bu11List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu11List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu11List.FullRowSelect = True
        Me.bu11List.GridLines = True
        Me.bu11List.Location = New System.Drawing.Point(0, 0)
        Me.bu11List.MultiSelect = False
        Me.bu11List.Name = "bu11List"
        Me.bu11List.ShowGroups = False
        Me.bu11List.Size = New System.Drawing.Size(680, 232)
        Me.bu11List.TabIndex = 0
        Me.bu11List.UseCompatibleStateImageBehavior = False
        Me.bu11List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.DisplayIndex = 1
        Me.ColumnHeader31.Text = "Setting"
        Me.ColumnHeader31.Width = 180
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.DisplayIndex = 0
        Me.ColumnHeader32.Text = "ItemID"
        Me.ColumnHeader32.Width = 0
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Description"
        Me.ColumnHeader33.Width = 467
        '
        'BU_Word
        '
        Me.BU_Word.Controls.Add(Me.SplitContainer13)
        Me.BU_Word.Location = New System.Drawing.Point(4, 22)
        Me.BU_Word.Name = "BU_Word"
        Me.BU_Word.Padding = New System.Windows.Forms.Padding(3)
        Me.BU_Word.Size = New System.Drawing.Size(686, 296)
        Me.BU_Word.TabIndex = 12
        Me.BU_Word.Text = "Word"
        Me.BU_Word.UseVisualStyleBackColor = True
        '
        'SplitContainer13
        '
        Me.SplitContainer13.BackColor = System.Drawing.Color.White
        Me.SplitContainer13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer13.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer13.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer13.Name = "SplitContainer13"
        Me.SplitContainer13.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer13.Panel1
        '
        Me.SplitContainer13.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer13.Panel1.Controls.Add(Me.PictureBox13)
        '
        'SplitContainer13.Panel2
        '
        Me.SplitContainer13.Panel2.Controls.Add(Me.bu12List)
        Me.SplitContainer13.Size = New System.Drawing.Size(680, 290)
        Me.SplitContainer13.SplitterDistance = 54
        Me.SplitContainer13.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(56, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 19)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "MS Word Settings"
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.Word_Icon
        Me.PictureBox13.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(52, 51)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox13.TabIndex = 6
        Me.PictureBox13.TabStop = False
        '
        'bu12List
        '
        Me.bu12List.BackColor = System.Drawing.Color.White
        Me.bu12List.CheckBoxes = True
        Me.bu12List.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36})
        Me.bu12List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu12List.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu12List.FullRowSelect = True
        Me.bu12List.GridLines = True
        Me.bu12List.Location = New System.Drawing.Point(0, 0)
        Me.bu12List.MultiSelect = False
        Me.bu12List.Name = "bu12List"
        Me.bu12List.ShowGroups = False
        Me.bu12List.Size = New System.Drawing.Size(680, 232)
        Me.bu12List.TabIndex = 0
        Me.bu12List.UseCompatibleStateImageBehavior = False
        Me.bu12List.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.DisplayIndex = 1
        Me.ColumnHeader34.Text = "Setting"
        Me.ColumnHeader34.Width = 180
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.DisplayIndex = 0
        Me.ColumnHeader35.Text = "ItemID"
        Me.ColumnHeader35.Width = 0
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Description"
        Me.ColumnHeader36.Width = 494
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ApplyButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ApplyButton.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton.ForeColor = System.Drawing.Color.Black
        Me.ApplyButton.Location = New System.Drawing.Point(474, 408)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(113, 25)
        Me.ApplyButton.TabIndex = 28
        Me.ApplyButton.Text = "&Apply"
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'CloseFrmBtn
        '
        Me.CloseFrmBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CloseFrmBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CloseFrmBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseFrmBtn.ForeColor = System.Drawing.Color.Black
        Me.CloseFrmBtn.Location = New System.Drawing.Point(593, 408)
        Me.CloseFrmBtn.Name = "CloseFrmBtn"
        Me.CloseFrmBtn.Size = New System.Drawing.Size(113, 25)
        Me.CloseFrmBtn.TabIndex = 29
        Me.CloseFrmBtn.Text = "&Close"
        Me.CloseFrmBtn.UseVisualStyleBackColor = False
        '
        'ToolTipTxt
        '
        Me.ToolTipTxt.BackColor = System.Drawing.Color.LightGray
        Me.ToolTipTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolTipTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipTxt.ForeColor = System.Drawing.Color.Black
        Me.ToolTipTxt.Location = New System.Drawing.Point(12, 340)
        Me.ToolTipTxt.Multiline = True
        Me.ToolTipTxt.Name = "ToolTipTxt"
        Me.ToolTipTxt.ReadOnly = True
        Me.ToolTipTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ToolTipTxt.Size = New System.Drawing.Size(694, 62)
        Me.ToolTipTxt.TabIndex = 30
        '
        'XdtoDataSet1
        '
        Me.XdtoDataSet1.DataSetName = "xdtoDataSet"
        Me.XdtoDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BSBackupDB
        '
        Me.BSBackupDB.DataMember = "BackupItems"
        Me.BSBackupDB.DataSource = Me.XdtoDataSet1
        '
        'BackupItemsRS
        '
        Me.BackupItemsRS.ClearBeforeFill = True
        '
        'SaveAsDefaultBtn
        '
        Me.SaveAsDefaultBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SaveAsDefaultBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SaveAsDefaultBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveAsDefaultBtn.ForeColor = System.Drawing.Color.Black
        Me.SaveAsDefaultBtn.Location = New System.Drawing.Point(355, 408)
        Me.SaveAsDefaultBtn.Name = "SaveAsDefaultBtn"
        Me.SaveAsDefaultBtn.Size = New System.Drawing.Size(113, 25)
        Me.SaveAsDefaultBtn.TabIndex = 31
        Me.SaveAsDefaultBtn.Text = "&Save as Default"
        Me.SaveAsDefaultBtn.UseVisualStyleBackColor = False
        '
        'BackupSelectionsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(718, 447)
        Me.Controls.Add(Me.SaveAsDefaultBtn)
        Me.Controls.Add(Me.ToolTipTxt)
        Me.Controls.Add(Me.CloseFrmBtn)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.TCBkupSelections)
        Me.Controls.Add(Me.SelectAllBtn)
        Me.Controls.Add(Me.SelectNoneBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "BackupSelectionsFrm"
        Me.Text = "Advanced Backup Selections"
        Me.TCBkupSelections.ResumeLayout(False)
        Me.BU_Global.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Access.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Accounting.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Excel.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Groove.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_InfoPath.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_OneNote.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.PerformLayout()
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Outlook.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel1.PerformLayout()
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_PowerPoint.ResumeLayout(False)
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel1.PerformLayout()
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        Me.SplitContainer9.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Project.ResumeLayout(False)
        Me.SplitContainer10.Panel1.ResumeLayout(False)
        Me.SplitContainer10.Panel1.PerformLayout()
        Me.SplitContainer10.Panel2.ResumeLayout(False)
        Me.SplitContainer10.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Publisher.ResumeLayout(False)
        Me.SplitContainer11.Panel1.ResumeLayout(False)
        Me.SplitContainer11.Panel1.PerformLayout()
        Me.SplitContainer11.Panel2.ResumeLayout(False)
        Me.SplitContainer11.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Visio.ResumeLayout(False)
        Me.SplitContainer12.Panel1.ResumeLayout(False)
        Me.SplitContainer12.Panel1.PerformLayout()
        Me.SplitContainer12.Panel2.ResumeLayout(False)
        Me.SplitContainer12.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BU_Word.ResumeLayout(False)
        Me.SplitContainer13.Panel1.ResumeLayout(False)
        Me.SplitContainer13.Panel1.PerformLayout()
        Me.SplitContainer13.Panel2.ResumeLayout(False)
        Me.SplitContainer13.ResumeLayout(False)
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XdtoDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBackupDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BSBackupDB.Sort = "msapplicationid, option"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
