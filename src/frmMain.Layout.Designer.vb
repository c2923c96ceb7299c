Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tab_container = New System.Windows.Forms.TabControl()
        Me.TabSubjects = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnShowInExplorerID = New System.Windows.Forms.Button()
        Me.txtPreview = New System.Windows.Forms.TextBox()
        Me.lblCurrentCell = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ckbIncludeDeletedSubjects = New System.Windows.Forms.CheckBox()
        Me.ckbInactive = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ckbNewsletter = New System.Windows.Forms.CheckBox()
        Me.ckbM = New System.Windows.Forms.CheckBox()
        Me.ckbF = New System.Windows.Forms.CheckBox()
        Me.ckbPhonetics = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnAddSubject = New System.Windows.Forms.Button()
        Me.btnShowInExplorerName = New System.Windows.Forms.Button()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.btnFontMinus = New System.Windows.Forms.Button()
        Me.btnFontPlus = New System.Windows.Forms.Button()
        Me.btnUndeleteSubject = New System.Windows.Forms.Button()
        Me.btnSendEmail = New System.Windows.Forms.Button()
        Me.gbShow = New System.Windows.Forms.GroupBox()
        Me.ckbBiLat = New System.Windows.Forms.CheckBox()
        Me.ckbUniLat = New System.Windows.Forms.CheckBox()
        Me.ckbShowCI = New System.Windows.Forms.CheckBox()
        Me.ckbShowNH = New System.Windows.Forms.CheckBox()
        Me.ckbShowHI = New System.Windows.Forms.CheckBox()
        Me.btnCleanDatabase = New System.Windows.Forms.Button()
        Me.btnDeleteSubject = New System.Windows.Forms.Button()
        Me.btnEditSubject = New System.Windows.Forms.Button()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.dgvAllSubjects = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToClipboardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblInfoBottom = New System.Windows.Forms.Label()
        Me.TabDevices = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.btnHAArrowDown = New System.Windows.Forms.Button()
        Me.btnHAArrowUp = New System.Windows.Forms.Button()
        Me.btnDeleteHearingAid = New System.Windows.Forms.Button()
        Me.lblHearingAids = New System.Windows.Forms.Label()
        Me.btnAddHearingAid = New System.Windows.Forms.Button()
        Me.btnEditHearingAid = New System.Windows.Forms.Button()
        Me.dgvHearingAids = New System.Windows.Forms.DataGridView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.btnCIArrowDown = New System.Windows.Forms.Button()
        Me.btnCIArrowUp = New System.Windows.Forms.Button()
        Me.btnAddCochlearImplant = New System.Windows.Forms.Button()
        Me.lblCochlearImplants = New System.Windows.Forms.Label()
        Me.btnDeleteCochlearImplant = New System.Windows.Forms.Button()
        Me.btnEditCochlearImplant = New System.Windows.Forms.Button()
        Me.dgvCochlearImplants = New System.Windows.Forms.DataGridView()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.btnCIProcessorArrowDown = New System.Windows.Forms.Button()
        Me.btnCIProcessorArrowUp = New System.Windows.Forms.Button()
        Me.btnAddCIProcessor = New System.Windows.Forms.Button()
        Me.lblCIProcessors = New System.Windows.Forms.Label()
        Me.btnDeleteCIProcessor = New System.Windows.Forms.Button()
        Me.btnEditCIProcessor = New System.Windows.Forms.Button()
        Me.dgvCIProcessors = New System.Windows.Forms.DataGridView()
        Me.TabDatabase = New System.Windows.Forms.TabPage()
        Me.grbDatabase = New System.Windows.Forms.GroupBox()
        Me.ckbDatesSortable = New System.Windows.Forms.CheckBox()
        Me.cmbOptionsReset = New System.Windows.Forms.Button()
        Me.ckbIncludeHeadersInClipboard = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbAutoSize = New System.Windows.Forms.ComboBox()
        Me.ckbHideEmptyCols = New System.Windows.Forms.CheckBox()
        Me.cmbOptionsBrowse = New System.Windows.Forms.Button()
        Me.ckbRememberSearch = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCSVQuota = New System.Windows.Forms.TextBox()
        Me.txtOptionsFile = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCSVSeparator = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdDbBrowse = New System.Windows.Forms.Button()
        Me.txtDatabase = New System.Windows.Forms.TextBox()
        Me.grbAdminOptions = New System.Windows.Forms.GroupBox()
        Me.gbPaths = New System.Windows.Forms.GroupBox()
        Me.btnPathsSave = New System.Windows.Forms.Button()
        Me.txtDirMainExperimentsID = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDirMainExperiments = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtUpdatePath = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnSetUIReady = New System.Windows.Forms.Button()
        Me.btnSetUIBusy = New System.Windows.Forms.Button()
        Me.gbVersions = New System.Windows.Forms.GroupBox()
        Me.btnDBVersionsSave = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtVerRequiredMinor = New System.Windows.Forms.TextBox()
        Me.txtVerCurrentMinor = New System.Windows.Forms.TextBox()
        Me.txtVerRecommendedMinor = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtVerRecommendedMajor = New System.Windows.Forms.TextBox()
        Me.txtVerRecommendedRevision = New System.Windows.Forms.TextBox()
        Me.txtVerRequiredBuild = New System.Windows.Forms.TextBox()
        Me.txtVerCurrentBuild = New System.Windows.Forms.TextBox()
        Me.txtVerRequiredRevision = New System.Windows.Forms.TextBox()
        Me.txtVerCurrentMajor = New System.Windows.Forms.TextBox()
        Me.txtVerRequiredMajor = New System.Windows.Forms.TextBox()
        Me.txtVerCurrentRevision = New System.Windows.Forms.TextBox()
        Me.txtVerRecommendedBuild = New System.Windows.Forms.TextBox()
        Me.AutoSearchTimer = New System.Windows.Forms.NumericUpDown()
        Me.ckbShowPrimaryKeys = New System.Windows.Forms.CheckBox()
        Me.lblAutoSearchTimer = New System.Windows.Forms.Label()
        Me.ckbShowSortIDs = New System.Windows.Forms.CheckBox()
        Me.grbSQLDatabase = New System.Windows.Forms.GroupBox()
        Me.IDvalue = New System.Windows.Forms.NumericUpDown()
        Me.btnCheckCsvForExistingSubjects = New System.Windows.Forms.Button()
        Me.btnNull2Empty = New System.Windows.Forms.Button()
        Me.btnImportCSV = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSQLCommands = New System.Windows.Forms.TextBox()
        Me.btnSQLExecure = New System.Windows.Forms.Button()
        Me.btnReleaseDatabase = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDatabaseTodb3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateMATLABStructureScriptMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ckbAdminMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShortcutsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDocumentationFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryOfSubjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.tab_container.SuspendLayout()
        Me.TabSubjects.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbShow.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.dgvAllSubjects, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabDevices.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.dgvHearingAids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.dgvCochlearImplants, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.dgvCIProcessors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDatabase.SuspendLayout()
        Me.grbDatabase.SuspendLayout()
        Me.grbAdminOptions.SuspendLayout()
        Me.gbPaths.SuspendLayout()
        Me.gbVersions.SuspendLayout()
        CType(Me.AutoSearchTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSQLDatabase.SuspendLayout()
        CType(Me.IDvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab_container
        '
        Me.tab_container.Controls.Add(Me.TabSubjects)
        Me.tab_container.Controls.Add(Me.TabDevices)
        Me.tab_container.Controls.Add(Me.TabDatabase)
        Me.tab_container.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_container.Location = New System.Drawing.Point(0, 24)
        Me.tab_container.Name = "tab_container"
        Me.tab_container.SelectedIndex = 0
        Me.tab_container.Size = New System.Drawing.Size(984, 537)
        Me.tab_container.TabIndex = 25
        '
        'TabSubjects
        '
        Me.TabSubjects.Controls.Add(Me.SplitContainer1)
        Me.TabSubjects.Location = New System.Drawing.Point(4, 22)
        Me.TabSubjects.Name = "TabSubjects"
        Me.TabSubjects.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSubjects.Size = New System.Drawing.Size(976, 511)
        Me.TabSubjects.TabIndex = 5
        Me.TabSubjects.Text = "Subjects"
        Me.TabSubjects.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnShowInExplorerID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtPreview)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblCurrentCell)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnAddSubject)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnShowInExplorerName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnPrintSelected)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnFontMinus)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnFontPlus)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnUndeleteSubject)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSendEmail)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbShow)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnCleanDatabase)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnDeleteSubject)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnEditSubject)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer1.Size = New System.Drawing.Size(970, 505)
        Me.SplitContainer1.SplitterDistance = 120
        Me.SplitContainer1.TabIndex = 32
        '
        'btnShowInExplorerID
        '
        Me.btnShowInExplorerID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowInExplorerID.Image = CType(resources.GetObject("btnShowInExplorerID.Image"), System.Drawing.Image)
        Me.btnShowInExplorerID.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnShowInExplorerID.Location = New System.Drawing.Point(588, 45)
        Me.btnShowInExplorerID.Name = "btnShowInExplorerID"
        Me.btnShowInExplorerID.Size = New System.Drawing.Size(68, 26)
        Me.btnShowInExplorerID.TabIndex = 52
        Me.btnShowInExplorerID.Text = "ID"
        Me.btnShowInExplorerID.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnShowInExplorerID, "Show selected subjects' folders in Explorer, address folder by subjects' IDs")
        Me.btnShowInExplorerID.UseVisualStyleBackColor = True
        '
        'txtPreview
        '
        Me.txtPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreview.BackColor = System.Drawing.Color.White
        Me.txtPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreview.Location = New System.Drawing.Point(115, 96)
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.ReadOnly = True
        Me.txtPreview.Size = New System.Drawing.Size(852, 23)
        Me.txtPreview.TabIndex = 50
        Me.txtPreview.Text = "Current Cell Content"
        Me.ToolTip1.SetToolTip(Me.txtPreview, "Preview of currently selected cell")
        '
        'lblCurrentCell
        '
        Me.lblCurrentCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentCell.Location = New System.Drawing.Point(0, 95)
        Me.lblCurrentCell.Name = "lblCurrentCell"
        Me.lblCurrentCell.Size = New System.Drawing.Size(114, 23)
        Me.lblCurrentCell.TabIndex = 51
        Me.lblCurrentCell.Text = "Current Cell:"
        Me.lblCurrentCell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ckbIncludeDeletedSubjects)
        Me.GroupBox3.Controls.Add(Me.ckbInactive)
        Me.GroupBox3.Location = New System.Drawing.Point(197, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(70, 90)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Include"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "Include also...")
        '
        'ckbIncludeDeletedSubjects
        '
        Me.ckbIncludeDeletedSubjects.AutoSize = True
        Me.ckbIncludeDeletedSubjects.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ckbIncludeDeletedSubjects.Location = New System.Drawing.Point(6, 42)
        Me.ckbIncludeDeletedSubjects.Name = "ckbIncludeDeletedSubjects"
        Me.ckbIncludeDeletedSubjects.Size = New System.Drawing.Size(63, 17)
        Me.ckbIncludeDeletedSubjects.TabIndex = 35
        Me.ckbIncludeDeletedSubjects.Text = "Deleted"
        Me.ToolTip1.SetToolTip(Me.ckbIncludeDeletedSubjects, "Show also deleted subjects (marked with an asterisk)")
        Me.ckbIncludeDeletedSubjects.UseVisualStyleBackColor = True
        '
        'ckbInactive
        '
        Me.ckbInactive.AutoSize = True
        Me.ckbInactive.Checked = True
        Me.ckbInactive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbInactive.ForeColor = System.Drawing.Color.DimGray
        Me.ckbInactive.Location = New System.Drawing.Point(6, 18)
        Me.ckbInactive.Name = "ckbInactive"
        Me.ckbInactive.Size = New System.Drawing.Size(64, 17)
        Me.ckbInactive.TabIndex = 47
        Me.ckbInactive.Text = "Inactive"
        Me.ToolTip1.SetToolTip(Me.ckbInactive, "Include also subjects with status 'inactive' (not interested anymore, moved, ...)" & _
        "")
        Me.ckbInactive.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ckbNewsletter)
        Me.GroupBox2.Controls.Add(Me.ckbM)
        Me.GroupBox2.Controls.Add(Me.ckbF)
        Me.GroupBox2.Controls.Add(Me.ckbPhonetics)
        Me.GroupBox2.Location = New System.Drawing.Point(98, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(94, 90)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filter"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Show only...")
        '
        'ckbNewsletter
        '
        Me.ckbNewsletter.AutoSize = True
        Me.ckbNewsletter.Location = New System.Drawing.Point(6, 42)
        Me.ckbNewsletter.Name = "ckbNewsletter"
        Me.ckbNewsletter.Size = New System.Drawing.Size(76, 17)
        Me.ckbNewsletter.TabIndex = 48
        Me.ckbNewsletter.Text = "Newsletter"
        Me.ToolTip1.SetToolTip(Me.ckbNewsletter, "Show only Subjects interested in Newsletters (and with an Email address)")
        Me.ckbNewsletter.UseVisualStyleBackColor = True
        '
        'ckbM
        '
        Me.ckbM.AutoSize = True
        Me.ckbM.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.ckbM.Location = New System.Drawing.Point(50, 60)
        Me.ckbM.Name = "ckbM"
        Me.ckbM.Size = New System.Drawing.Size(52, 30)
        Me.ckbM.TabIndex = 50
        Me.ckbM.Text = "♂"
        Me.ckbM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.ckbM, "Show only MALE subjects;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please consider that subjects with gender set to " & _
        """N/A"" will not be displayed if one filter is active!")
        Me.ckbM.UseVisualStyleBackColor = True
        '
        'ckbF
        '
        Me.ckbF.AutoSize = True
        Me.ckbF.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.ckbF.Location = New System.Drawing.Point(6, 60)
        Me.ckbF.Name = "ckbF"
        Me.ckbF.Size = New System.Drawing.Size(48, 30)
        Me.ckbF.TabIndex = 49
        Me.ckbF.Text = "♀"
        Me.ckbF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.ckbF, "Show only FEMALE subjects;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please consider that subjects with gender set to " & _
        """N/A"" will not be displayed if one filter is active!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ckbF.UseVisualStyleBackColor = True
        '
        'ckbPhonetics
        '
        Me.ckbPhonetics.AutoSize = True
        Me.ckbPhonetics.Location = New System.Drawing.Point(6, 18)
        Me.ckbPhonetics.Name = "ckbPhonetics"
        Me.ckbPhonetics.Size = New System.Drawing.Size(73, 17)
        Me.ckbPhonetics.TabIndex = 35
        Me.ckbPhonetics.Text = "Phonetics"
        Me.ToolTip1.SetToolTip(Me.ckbPhonetics, "Show only Subjects with Phonetics ID")
        Me.ckbPhonetics.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtSearch)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Location = New System.Drawing.Point(271, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 90)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Text Filter(s)"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Multiple text filters can be separated by spaces or in rows.")
        '
        'txtSearch
        '
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSearch.Location = New System.Drawing.Point(3, 16)
        Me.txtSearch.Multiline = True
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(169, 71)
        Me.txtSearch.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtSearch, "Multiple text filters can be separated by spaces or in rows.")
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(147, 51)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(26, 23)
        Me.btnSearch.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.btnSearch, "Find in Subjects")
        Me.btnSearch.UseVisualStyleBackColor = True
        Me.btnSearch.Visible = False
        '
        'btnAddSubject
        '
        Me.btnAddSubject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddSubject.Image = CType(resources.GetObject("btnAddSubject.Image"), System.Drawing.Image)
        Me.btnAddSubject.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddSubject.Location = New System.Drawing.Point(448, 19)
        Me.btnAddSubject.Name = "btnAddSubject"
        Me.btnAddSubject.Size = New System.Drawing.Size(68, 52)
        Me.btnAddSubject.TabIndex = 36
        Me.btnAddSubject.Text = "Add New Subject"
        Me.btnAddSubject.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnAddSubject, "Add new subject")
        Me.btnAddSubject.UseVisualStyleBackColor = True
        '
        'btnShowInExplorerName
        '
        Me.btnShowInExplorerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowInExplorerName.Image = CType(resources.GetObject("btnShowInExplorerName.Image"), System.Drawing.Image)
        Me.btnShowInExplorerName.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnShowInExplorerName.Location = New System.Drawing.Point(588, 19)
        Me.btnShowInExplorerName.Name = "btnShowInExplorerName"
        Me.btnShowInExplorerName.Size = New System.Drawing.Size(68, 26)
        Me.btnShowInExplorerName.TabIndex = 46
        Me.btnShowInExplorerName.Text = "Name"
        Me.btnShowInExplorerName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnShowInExplorerName, "Show selected subjects' folders in Explorer, address folder by subjects' names")
        Me.btnShowInExplorerName.UseVisualStyleBackColor = True
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintSelected.Image = CType(resources.GetObject("btnPrintSelected.Image"), System.Drawing.Image)
        Me.btnPrintSelected.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrintSelected.Location = New System.Drawing.Point(832, 6)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(68, 52)
        Me.btnPrintSelected.TabIndex = 45
        Me.btnPrintSelected.Text = "Print Selected"
        Me.btnPrintSelected.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnPrintSelected, "Print summary of selected subjects")
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        Me.btnPrintSelected.Visible = False
        '
        'btnFontMinus
        '
        Me.btnFontMinus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFontMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFontMinus.Location = New System.Drawing.Point(942, 50)
        Me.btnFontMinus.Name = "btnFontMinus"
        Me.btnFontMinus.Size = New System.Drawing.Size(25, 22)
        Me.btnFontMinus.TabIndex = 44
        Me.btnFontMinus.Text = "A"
        Me.btnFontMinus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnFontMinus, "Font Size")
        Me.btnFontMinus.UseVisualStyleBackColor = True
        '
        'btnFontPlus
        '
        Me.btnFontPlus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFontPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFontPlus.Location = New System.Drawing.Point(942, 20)
        Me.btnFontPlus.Name = "btnFontPlus"
        Me.btnFontPlus.Size = New System.Drawing.Size(25, 26)
        Me.btnFontPlus.TabIndex = 1
        Me.btnFontPlus.Text = "A+"
        Me.ToolTip1.SetToolTip(Me.btnFontPlus, "Font Size")
        Me.btnFontPlus.UseVisualStyleBackColor = True
        '
        'btnUndeleteSubject
        '
        Me.btnUndeleteSubject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUndeleteSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUndeleteSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnUndeleteSubject.Image = CType(resources.GetObject("btnUndeleteSubject.Image"), System.Drawing.Image)
        Me.btnUndeleteSubject.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUndeleteSubject.Location = New System.Drawing.Point(798, 19)
        Me.btnUndeleteSubject.Name = "btnUndeleteSubject"
        Me.btnUndeleteSubject.Size = New System.Drawing.Size(68, 52)
        Me.btnUndeleteSubject.TabIndex = 41
        Me.btnUndeleteSubject.Text = "Recover Selected"
        Me.btnUndeleteSubject.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnUndeleteSubject, "Un-Delete selected subjects")
        Me.btnUndeleteSubject.UseVisualStyleBackColor = False
        '
        'btnSendEmail
        '
        Me.btnSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendEmail.Image = CType(resources.GetObject("btnSendEmail.Image"), System.Drawing.Image)
        Me.btnSendEmail.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSendEmail.Location = New System.Drawing.Point(658, 19)
        Me.btnSendEmail.Name = "btnSendEmail"
        Me.btnSendEmail.Size = New System.Drawing.Size(68, 52)
        Me.btnSendEmail.TabIndex = 40
        Me.btnSendEmail.Text = "Send E-Mail"
        Me.btnSendEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnSendEmail, "Send E-Mail to selected subjects")
        Me.btnSendEmail.UseVisualStyleBackColor = True
        '
        'gbShow
        '
        Me.gbShow.Controls.Add(Me.ckbBiLat)
        Me.gbShow.Controls.Add(Me.ckbUniLat)
        Me.gbShow.Controls.Add(Me.ckbShowCI)
        Me.gbShow.Controls.Add(Me.ckbShowNH)
        Me.gbShow.Controls.Add(Me.ckbShowHI)
        Me.gbShow.Location = New System.Drawing.Point(3, 3)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.Size = New System.Drawing.Size(90, 90)
        Me.gbShow.TabIndex = 39
        Me.gbShow.TabStop = False
        Me.gbShow.Text = "Hearing Type"
        Me.ToolTip1.SetToolTip(Me.gbShow, "Select Hearing Type(s):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Normal Hearing," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hearing Impaired," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
        "Cochlear Implantees")
        '
        'ckbBiLat
        '
        Me.ckbBiLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbBiLat.Location = New System.Drawing.Point(43, 50)
        Me.ckbBiLat.Name = "ckbBiLat"
        Me.ckbBiLat.Size = New System.Drawing.Size(50, 17)
        Me.ckbBiLat.TabIndex = 36
        Me.ckbBiLat.Text = "👂👂"
        Me.ckbBiLat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.ckbBiLat, "Bilaterally Implanted CI-Subjects")
        Me.ckbBiLat.UseVisualStyleBackColor = True
        '
        'ckbUniLat
        '
        Me.ckbUniLat.Location = New System.Drawing.Point(43, 36)
        Me.ckbUniLat.Name = "ckbUniLat"
        Me.ckbUniLat.Size = New System.Drawing.Size(50, 17)
        Me.ckbUniLat.TabIndex = 35
        Me.ckbUniLat.Text = "👂"
        Me.ckbUniLat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.ckbUniLat, "Unilaterally Implanted CI-Subjects")
        Me.ckbUniLat.UseVisualStyleBackColor = True
        '
        'ckbShowCI
        '
        Me.ckbShowCI.AutoSize = True
        Me.ckbShowCI.Checked = True
        Me.ckbShowCI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbShowCI.Location = New System.Drawing.Point(6, 42)
        Me.ckbShowCI.Name = "ckbShowCI"
        Me.ckbShowCI.Size = New System.Drawing.Size(36, 17)
        Me.ckbShowCI.TabIndex = 33
        Me.ckbShowCI.Text = "CI"
        Me.ToolTip1.SetToolTip(Me.ckbShowCI, "Show Cochlear Implant Subjects")
        Me.ckbShowCI.UseVisualStyleBackColor = True
        '
        'ckbShowNH
        '
        Me.ckbShowNH.AutoSize = True
        Me.ckbShowNH.Checked = True
        Me.ckbShowNH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbShowNH.Location = New System.Drawing.Point(6, 18)
        Me.ckbShowNH.Name = "ckbShowNH"
        Me.ckbShowNH.Size = New System.Drawing.Size(42, 17)
        Me.ckbShowNH.TabIndex = 32
        Me.ckbShowNH.Text = "NH"
        Me.ToolTip1.SetToolTip(Me.ckbShowNH, "Show Normal Hearing Subjects")
        Me.ckbShowNH.UseVisualStyleBackColor = True
        '
        'ckbShowHI
        '
        Me.ckbShowHI.AutoSize = True
        Me.ckbShowHI.Location = New System.Drawing.Point(6, 66)
        Me.ckbShowHI.Name = "ckbShowHI"
        Me.ckbShowHI.Size = New System.Drawing.Size(37, 17)
        Me.ckbShowHI.TabIndex = 34
        Me.ckbShowHI.Text = "HI"
        Me.ToolTip1.SetToolTip(Me.ckbShowHI, "Show Hearing Impaired Subjects")
        Me.ckbShowHI.UseVisualStyleBackColor = True
        '
        'btnCleanDatabase
        '
        Me.btnCleanDatabase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCleanDatabase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCleanDatabase.Image = CType(resources.GetObject("btnCleanDatabase.Image"), System.Drawing.Image)
        Me.btnCleanDatabase.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCleanDatabase.Location = New System.Drawing.Point(868, 19)
        Me.btnCleanDatabase.Name = "btnCleanDatabase"
        Me.btnCleanDatabase.Size = New System.Drawing.Size(68, 52)
        Me.btnCleanDatabase.TabIndex = 37
        Me.btnCleanDatabase.Text = "Clean Database"
        Me.btnCleanDatabase.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnCleanDatabase, "Erase all deleted subjects PERMANENTLY")
        Me.btnCleanDatabase.UseVisualStyleBackColor = True
        '
        'btnDeleteSubject
        '
        Me.btnDeleteSubject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSubject.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteSubject.Image = CType(resources.GetObject("btnDeleteSubject.Image"), System.Drawing.Image)
        Me.btnDeleteSubject.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteSubject.Location = New System.Drawing.Point(728, 19)
        Me.btnDeleteSubject.Name = "btnDeleteSubject"
        Me.btnDeleteSubject.Size = New System.Drawing.Size(68, 52)
        Me.btnDeleteSubject.TabIndex = 30
        Me.btnDeleteSubject.Text = "Delete Selected"
        Me.btnDeleteSubject.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnDeleteSubject, "Delete selected subjects")
        Me.btnDeleteSubject.UseVisualStyleBackColor = False
        '
        'btnEditSubject
        '
        Me.btnEditSubject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditSubject.Image = CType(resources.GetObject("btnEditSubject.Image"), System.Drawing.Image)
        Me.btnEditSubject.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEditSubject.Location = New System.Drawing.Point(518, 19)
        Me.btnEditSubject.Name = "btnEditSubject"
        Me.btnEditSubject.Size = New System.Drawing.Size(68, 52)
        Me.btnEditSubject.TabIndex = 30
        Me.btnEditSubject.Text = "Edit Selected"
        Me.btnEditSubject.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnEditSubject, "Edit selected subject")
        Me.btnEditSubject.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer7.IsSplitterFixed = True
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.dgvAllSubjects)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer7.Size = New System.Drawing.Size(970, 381)
        Me.SplitContainer7.SplitterDistance = 355
        Me.SplitContainer7.SplitterWidth = 1
        Me.SplitContainer7.TabIndex = 1
        '
        'dgvAllSubjects
        '
        Me.dgvAllSubjects.AllowUserToAddRows = False
        Me.dgvAllSubjects.AllowUserToDeleteRows = False
        Me.dgvAllSubjects.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.dgvAllSubjects.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAllSubjects.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAllSubjects.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvAllSubjects.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAllSubjects.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAllSubjects.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvAllSubjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAllSubjects.Location = New System.Drawing.Point(0, 0)
        Me.dgvAllSubjects.Name = "dgvAllSubjects"
        Me.dgvAllSubjects.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAllSubjects.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvAllSubjects.RowHeadersVisible = False
        Me.dgvAllSubjects.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvAllSubjects.Size = New System.Drawing.Size(970, 355)
        Me.dgvAllSubjects.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.dgvAllSubjects, "Double-click subject to edit")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboardToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(214, 26)
        '
        'CopyToClipboardToolStripMenuItem1
        '
        Me.CopyToClipboardToolStripMenuItem1.Name = "CopyToClipboardToolStripMenuItem1"
        Me.CopyToClipboardToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToClipboardToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.CopyToClipboardToolStripMenuItem1.Text = "Copy to Clipboard"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblInfoBottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(970, 25)
        Me.Panel1.TabIndex = 3
        '
        'lblInfoBottom
        '
        Me.lblInfoBottom.AutoSize = True
        Me.lblInfoBottom.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblInfoBottom.Location = New System.Drawing.Point(2, 4)
        Me.lblInfoBottom.Name = "lblInfoBottom"
        Me.lblInfoBottom.Size = New System.Drawing.Size(516, 13)
        Me.lblInfoBottom.TabIndex = 2
        Me.lblInfoBottom.Text = "Subjects by Jane Doe and John Roe, Example Hearing Lab, Example Academy"
        '
        'TabDevices
        '
        Me.TabDevices.Controls.Add(Me.SplitContainer2)
        Me.TabDevices.Location = New System.Drawing.Point(4, 22)
        Me.TabDevices.Name = "TabDevices"
        Me.TabDevices.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDevices.Size = New System.Drawing.Size(976, 511)
        Me.TabDevices.TabIndex = 6
        Me.TabDevices.Text = "Devices"
        Me.TabDevices.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(970, 505)
        Me.SplitContainer2.SplitterDistance = 312
        Me.SplitContainer2.SplitterWidth = 8
        Me.SplitContainer2.TabIndex = 49
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnHAArrowDown)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnHAArrowUp)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnDeleteHearingAid)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblHearingAids)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnAddHearingAid)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnEditHearingAid)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.dgvHearingAids)
        Me.SplitContainer4.Size = New System.Drawing.Size(308, 501)
        Me.SplitContainer4.SplitterDistance = 100
        Me.SplitContainer4.TabIndex = 2
        '
        'btnHAArrowDown
        '
        Me.btnHAArrowDown.Image = CType(resources.GetObject("btnHAArrowDown.Image"), System.Drawing.Image)
        Me.btnHAArrowDown.Location = New System.Drawing.Point(204, 72)
        Me.btnHAArrowDown.Name = "btnHAArrowDown"
        Me.btnHAArrowDown.Size = New System.Drawing.Size(27, 23)
        Me.btnHAArrowDown.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.btnHAArrowDown, "Move DOWN")
        Me.btnHAArrowDown.UseVisualStyleBackColor = True
        '
        'btnHAArrowUp
        '
        Me.btnHAArrowUp.Image = CType(resources.GetObject("btnHAArrowUp.Image"), System.Drawing.Image)
        Me.btnHAArrowUp.Location = New System.Drawing.Point(204, 43)
        Me.btnHAArrowUp.Name = "btnHAArrowUp"
        Me.btnHAArrowUp.Size = New System.Drawing.Size(27, 23)
        Me.btnHAArrowUp.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.btnHAArrowUp, "Move UP")
        Me.btnHAArrowUp.UseVisualStyleBackColor = True
        '
        'btnDeleteHearingAid
        '
        Me.btnDeleteHearingAid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteHearingAid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDeleteHearingAid.Image = CType(resources.GetObject("btnDeleteHearingAid.Image"), System.Drawing.Image)
        Me.btnDeleteHearingAid.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteHearingAid.Location = New System.Drawing.Point(138, 50)
        Me.btnDeleteHearingAid.Name = "btnDeleteHearingAid"
        Me.btnDeleteHearingAid.Size = New System.Drawing.Size(60, 40)
        Me.btnDeleteHearingAid.TabIndex = 39
        Me.btnDeleteHearingAid.Text = "Delete"
        Me.btnDeleteHearingAid.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnDeleteHearingAid, "Delete selected Hearing Aid PERMANENTLY")
        Me.btnDeleteHearingAid.UseVisualStyleBackColor = True
        '
        'lblHearingAids
        '
        Me.lblHearingAids.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHearingAids.Location = New System.Drawing.Point(2, 2)
        Me.lblHearingAids.Name = "lblHearingAids"
        Me.lblHearingAids.Size = New System.Drawing.Size(193, 38)
        Me.lblHearingAids.TabIndex = 40
        Me.lblHearingAids.Text = "Hearing Aids"
        Me.lblHearingAids.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddHearingAid
        '
        Me.btnAddHearingAid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddHearingAid.Image = CType(resources.GetObject("btnAddHearingAid.Image"), System.Drawing.Image)
        Me.btnAddHearingAid.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddHearingAid.Location = New System.Drawing.Point(6, 50)
        Me.btnAddHearingAid.Name = "btnAddHearingAid"
        Me.btnAddHearingAid.Size = New System.Drawing.Size(60, 40)
        Me.btnAddHearingAid.TabIndex = 37
        Me.btnAddHearingAid.Text = "Add New"
        Me.btnAddHearingAid.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnAddHearingAid, "Add new Hearing Aids")
        Me.btnAddHearingAid.UseVisualStyleBackColor = True
        '
        'btnEditHearingAid
        '
        Me.btnEditHearingAid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditHearingAid.Image = CType(resources.GetObject("btnEditHearingAid.Image"), System.Drawing.Image)
        Me.btnEditHearingAid.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEditHearingAid.Location = New System.Drawing.Point(72, 50)
        Me.btnEditHearingAid.Name = "btnEditHearingAid"
        Me.btnEditHearingAid.Size = New System.Drawing.Size(60, 40)
        Me.btnEditHearingAid.TabIndex = 38
        Me.btnEditHearingAid.Text = "Edit"
        Me.btnEditHearingAid.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnEditHearingAid, "Edit selected Hearing Aid")
        Me.btnEditHearingAid.UseVisualStyleBackColor = True
        '
        'dgvHearingAids
        '
        Me.dgvHearingAids.AllowUserToAddRows = False
        Me.dgvHearingAids.AllowUserToDeleteRows = False
        Me.dgvHearingAids.AllowUserToOrderColumns = True
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.LightYellow
        Me.dgvHearingAids.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvHearingAids.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvHearingAids.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHearingAids.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvHearingAids.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHearingAids.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvHearingAids.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHearingAids.Location = New System.Drawing.Point(0, 0)
        Me.dgvHearingAids.Name = "dgvHearingAids"
        Me.dgvHearingAids.ReadOnly = True
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHearingAids.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvHearingAids.Size = New System.Drawing.Size(308, 397)
        Me.dgvHearingAids.TabIndex = 1
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer5)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer3.Size = New System.Drawing.Size(650, 505)
        Me.SplitContainer3.SplitterDistance = 313
        Me.SplitContainer3.SplitterWidth = 8
        Me.SplitContainer3.TabIndex = 50
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.btnCIArrowDown)
        Me.SplitContainer5.Panel1.Controls.Add(Me.btnCIArrowUp)
        Me.SplitContainer5.Panel1.Controls.Add(Me.btnAddCochlearImplant)
        Me.SplitContainer5.Panel1.Controls.Add(Me.lblCochlearImplants)
        Me.SplitContainer5.Panel1.Controls.Add(Me.btnDeleteCochlearImplant)
        Me.SplitContainer5.Panel1.Controls.Add(Me.btnEditCochlearImplant)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.dgvCochlearImplants)
        Me.SplitContainer5.Size = New System.Drawing.Size(309, 501)
        Me.SplitContainer5.SplitterDistance = 100
        Me.SplitContainer5.TabIndex = 3
        '
        'btnCIArrowDown
        '
        Me.btnCIArrowDown.Image = CType(resources.GetObject("btnCIArrowDown.Image"), System.Drawing.Image)
        Me.btnCIArrowDown.Location = New System.Drawing.Point(204, 72)
        Me.btnCIArrowDown.Name = "btnCIArrowDown"
        Me.btnCIArrowDown.Size = New System.Drawing.Size(27, 23)
        Me.btnCIArrowDown.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.btnCIArrowDown, "Move DOWN")
        Me.btnCIArrowDown.UseVisualStyleBackColor = True
        '
        'btnCIArrowUp
        '
        Me.btnCIArrowUp.Image = CType(resources.GetObject("btnCIArrowUp.Image"), System.Drawing.Image)
        Me.btnCIArrowUp.Location = New System.Drawing.Point(204, 43)
        Me.btnCIArrowUp.Name = "btnCIArrowUp"
        Me.btnCIArrowUp.Size = New System.Drawing.Size(27, 23)
        Me.btnCIArrowUp.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.btnCIArrowUp, "Move UP")
        Me.btnCIArrowUp.UseVisualStyleBackColor = True
        '
        'btnAddCochlearImplant
        '
        Me.btnAddCochlearImplant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCochlearImplant.Image = CType(resources.GetObject("btnAddCochlearImplant.Image"), System.Drawing.Image)
        Me.btnAddCochlearImplant.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddCochlearImplant.Location = New System.Drawing.Point(6, 50)
        Me.btnAddCochlearImplant.Name = "btnAddCochlearImplant"
        Me.btnAddCochlearImplant.Size = New System.Drawing.Size(60, 40)
        Me.btnAddCochlearImplant.TabIndex = 43
        Me.btnAddCochlearImplant.Text = "Add New"
        Me.btnAddCochlearImplant.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnAddCochlearImplant, "Add new Cochlear Implant")
        Me.btnAddCochlearImplant.UseVisualStyleBackColor = True
        '
        'lblCochlearImplants
        '
        Me.lblCochlearImplants.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCochlearImplants.Location = New System.Drawing.Point(2, 2)
        Me.lblCochlearImplants.Name = "lblCochlearImplants"
        Me.lblCochlearImplants.Size = New System.Drawing.Size(217, 38)
        Me.lblCochlearImplants.TabIndex = 41
        Me.lblCochlearImplants.Text = "Cochlear Implants"
        Me.lblCochlearImplants.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDeleteCochlearImplant
        '
        Me.btnDeleteCochlearImplant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteCochlearImplant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDeleteCochlearImplant.Image = CType(resources.GetObject("btnDeleteCochlearImplant.Image"), System.Drawing.Image)
        Me.btnDeleteCochlearImplant.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteCochlearImplant.Location = New System.Drawing.Point(138, 50)
        Me.btnDeleteCochlearImplant.Name = "btnDeleteCochlearImplant"
        Me.btnDeleteCochlearImplant.Size = New System.Drawing.Size(60, 40)
        Me.btnDeleteCochlearImplant.TabIndex = 42
        Me.btnDeleteCochlearImplant.Text = "Delete"
        Me.btnDeleteCochlearImplant.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnDeleteCochlearImplant, "Delete selected Cochlear Implant PERMANENTLY")
        Me.btnDeleteCochlearImplant.UseVisualStyleBackColor = True
        '
        'btnEditCochlearImplant
        '
        Me.btnEditCochlearImplant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditCochlearImplant.Image = CType(resources.GetObject("btnEditCochlearImplant.Image"), System.Drawing.Image)
        Me.btnEditCochlearImplant.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEditCochlearImplant.Location = New System.Drawing.Point(72, 50)
        Me.btnEditCochlearImplant.Name = "btnEditCochlearImplant"
        Me.btnEditCochlearImplant.Size = New System.Drawing.Size(60, 40)
        Me.btnEditCochlearImplant.TabIndex = 41
        Me.btnEditCochlearImplant.Text = "Edit"
        Me.btnEditCochlearImplant.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnEditCochlearImplant, "Edit selected Cochlear Implant")
        Me.btnEditCochlearImplant.UseVisualStyleBackColor = True
        '
        'dgvCochlearImplants
        '
        Me.dgvCochlearImplants.AllowUserToAddRows = False
        Me.dgvCochlearImplants.AllowUserToDeleteRows = False
        Me.dgvCochlearImplants.AllowUserToOrderColumns = True
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.LightYellow
        Me.dgvCochlearImplants.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvCochlearImplants.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvCochlearImplants.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCochlearImplants.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvCochlearImplants.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCochlearImplants.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvCochlearImplants.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCochlearImplants.Location = New System.Drawing.Point(0, 0)
        Me.dgvCochlearImplants.Name = "dgvCochlearImplants"
        Me.dgvCochlearImplants.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCochlearImplants.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvCochlearImplants.Size = New System.Drawing.Size(309, 397)
        Me.dgvCochlearImplants.TabIndex = 2
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.IsSplitterFixed = True
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.btnCIProcessorArrowDown)
        Me.SplitContainer6.Panel1.Controls.Add(Me.btnCIProcessorArrowUp)
        Me.SplitContainer6.Panel1.Controls.Add(Me.btnAddCIProcessor)
        Me.SplitContainer6.Panel1.Controls.Add(Me.lblCIProcessors)
        Me.SplitContainer6.Panel1.Controls.Add(Me.btnDeleteCIProcessor)
        Me.SplitContainer6.Panel1.Controls.Add(Me.btnEditCIProcessor)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.dgvCIProcessors)
        Me.SplitContainer6.Size = New System.Drawing.Size(325, 501)
        Me.SplitContainer6.SplitterDistance = 100
        Me.SplitContainer6.TabIndex = 3
        '
        'btnCIProcessorArrowDown
        '
        Me.btnCIProcessorArrowDown.Image = CType(resources.GetObject("btnCIProcessorArrowDown.Image"), System.Drawing.Image)
        Me.btnCIProcessorArrowDown.Location = New System.Drawing.Point(204, 72)
        Me.btnCIProcessorArrowDown.Name = "btnCIProcessorArrowDown"
        Me.btnCIProcessorArrowDown.Size = New System.Drawing.Size(27, 23)
        Me.btnCIProcessorArrowDown.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.btnCIProcessorArrowDown, "Move DOWN")
        Me.btnCIProcessorArrowDown.UseVisualStyleBackColor = True
        '
        'btnCIProcessorArrowUp
        '
        Me.btnCIProcessorArrowUp.Image = CType(resources.GetObject("btnCIProcessorArrowUp.Image"), System.Drawing.Image)
        Me.btnCIProcessorArrowUp.Location = New System.Drawing.Point(204, 43)
        Me.btnCIProcessorArrowUp.Name = "btnCIProcessorArrowUp"
        Me.btnCIProcessorArrowUp.Size = New System.Drawing.Size(27, 23)
        Me.btnCIProcessorArrowUp.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.btnCIProcessorArrowUp, "Move UP")
        Me.btnCIProcessorArrowUp.UseVisualStyleBackColor = True
        '
        'btnAddCIProcessor
        '
        Me.btnAddCIProcessor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCIProcessor.Image = CType(resources.GetObject("btnAddCIProcessor.Image"), System.Drawing.Image)
        Me.btnAddCIProcessor.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddCIProcessor.Location = New System.Drawing.Point(6, 50)
        Me.btnAddCIProcessor.Name = "btnAddCIProcessor"
        Me.btnAddCIProcessor.Size = New System.Drawing.Size(60, 40)
        Me.btnAddCIProcessor.TabIndex = 46
        Me.btnAddCIProcessor.Text = "Add New"
        Me.btnAddCIProcessor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnAddCIProcessor, "Add new Cochlear Implant Processor")
        Me.btnAddCIProcessor.UseVisualStyleBackColor = True
        '
        'lblCIProcessors
        '
        Me.lblCIProcessors.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCIProcessors.Location = New System.Drawing.Point(2, 2)
        Me.lblCIProcessors.Name = "lblCIProcessors"
        Me.lblCIProcessors.Size = New System.Drawing.Size(217, 38)
        Me.lblCIProcessors.TabIndex = 42
        Me.lblCIProcessors.Text = "CI Processors"
        Me.lblCIProcessors.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDeleteCIProcessor
        '
        Me.btnDeleteCIProcessor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteCIProcessor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDeleteCIProcessor.Image = CType(resources.GetObject("btnDeleteCIProcessor.Image"), System.Drawing.Image)
        Me.btnDeleteCIProcessor.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteCIProcessor.Location = New System.Drawing.Point(138, 50)
        Me.btnDeleteCIProcessor.Name = "btnDeleteCIProcessor"
        Me.btnDeleteCIProcessor.Size = New System.Drawing.Size(60, 40)
        Me.btnDeleteCIProcessor.TabIndex = 45
        Me.btnDeleteCIProcessor.Text = "Delete"
        Me.btnDeleteCIProcessor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnDeleteCIProcessor, "Delete selected Cochlear Implant Processor PERMANENTLY")
        Me.btnDeleteCIProcessor.UseVisualStyleBackColor = True
        '
        'btnEditCIProcessor
        '
        Me.btnEditCIProcessor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditCIProcessor.Image = CType(resources.GetObject("btnEditCIProcessor.Image"), System.Drawing.Image)
        Me.btnEditCIProcessor.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEditCIProcessor.Location = New System.Drawing.Point(72, 50)
        Me.btnEditCIProcessor.Name = "btnEditCIProcessor"
        Me.btnEditCIProcessor.Size = New System.Drawing.Size(60, 40)
        Me.btnEditCIProcessor.TabIndex = 44
        Me.btnEditCIProcessor.Text = "Edit"
        Me.btnEditCIProcessor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnEditCIProcessor, "Edit selected Cochlear Implant Processor")
        Me.btnEditCIProcessor.UseVisualStyleBackColor = True
        '
        'dgvCIProcessors
        '
        Me.dgvCIProcessors.AllowUserToAddRows = False
        Me.dgvCIProcessors.AllowUserToDeleteRows = False
        Me.dgvCIProcessors.AllowUserToOrderColumns = True
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.LightYellow
        Me.dgvCIProcessors.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvCIProcessors.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvCIProcessors.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCIProcessors.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvCIProcessors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCIProcessors.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvCIProcessors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCIProcessors.Location = New System.Drawing.Point(0, 0)
        Me.dgvCIProcessors.Name = "dgvCIProcessors"
        Me.dgvCIProcessors.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCIProcessors.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvCIProcessors.Size = New System.Drawing.Size(325, 397)
        Me.dgvCIProcessors.TabIndex = 2
        '
        'TabDatabase
        '
        Me.TabDatabase.Controls.Add(Me.grbDatabase)
        Me.TabDatabase.Controls.Add(Me.grbAdminOptions)
        Me.TabDatabase.Controls.Add(Me.grbSQLDatabase)
        Me.TabDatabase.Location = New System.Drawing.Point(4, 22)
        Me.TabDatabase.Name = "TabDatabase"
        Me.TabDatabase.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatabase.Size = New System.Drawing.Size(976, 511)
        Me.TabDatabase.TabIndex = 0
        Me.TabDatabase.Text = "Options"
        Me.TabDatabase.UseVisualStyleBackColor = True
        '
        'grbDatabase
        '
        Me.grbDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatabase.Controls.Add(Me.ckbDatesSortable)
        Me.grbDatabase.Controls.Add(Me.cmbOptionsReset)
        Me.grbDatabase.Controls.Add(Me.ckbIncludeHeadersInClipboard)
        Me.grbDatabase.Controls.Add(Me.Label13)
        Me.grbDatabase.Controls.Add(Me.cmbAutoSize)
        Me.grbDatabase.Controls.Add(Me.ckbHideEmptyCols)
        Me.grbDatabase.Controls.Add(Me.cmbOptionsBrowse)
        Me.grbDatabase.Controls.Add(Me.ckbRememberSearch)
        Me.grbDatabase.Controls.Add(Me.Label11)
        Me.grbDatabase.Controls.Add(Me.txtCSVQuota)
        Me.grbDatabase.Controls.Add(Me.txtOptionsFile)
        Me.grbDatabase.Controls.Add(Me.Label1)
        Me.grbDatabase.Controls.Add(Me.txtCSVSeparator)
        Me.grbDatabase.Controls.Add(Me.Label23)
        Me.grbDatabase.Controls.Add(Me.Label3)
        Me.grbDatabase.Controls.Add(Me.cmdDbBrowse)
        Me.grbDatabase.Controls.Add(Me.txtDatabase)
        Me.grbDatabase.Location = New System.Drawing.Point(11, 13)
        Me.grbDatabase.Name = "grbDatabase"
        Me.grbDatabase.Size = New System.Drawing.Size(957, 157)
        Me.grbDatabase.TabIndex = 0
        Me.grbDatabase.TabStop = False
        Me.grbDatabase.Text = "Database:"
        '
        'ckbDatesSortable
        '
        Me.ckbDatesSortable.AutoSize = True
        Me.ckbDatesSortable.Location = New System.Drawing.Point(298, 79)
        Me.ckbDatesSortable.Name = "ckbDatesSortable"
        Me.ckbDatesSortable.Size = New System.Drawing.Size(205, 17)
        Me.ckbDatesSortable.TabIndex = 86
        Me.ckbDatesSortable.Text = "Show Dates Sortable in Main Window"
        Me.ToolTip1.SetToolTip(Me.ckbDatesSortable, "YYYY-MM-DD")
        Me.ckbDatesSortable.UseVisualStyleBackColor = True
        '
        'cmbOptionsReset
        '
        Me.cmbOptionsReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOptionsReset.Location = New System.Drawing.Point(778, 49)
        Me.cmbOptionsReset.Name = "cmbOptionsReset"
        Me.cmbOptionsReset.Size = New System.Drawing.Size(56, 23)
        Me.cmbOptionsReset.TabIndex = 85
        Me.cmbOptionsReset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.cmbOptionsReset, "Reset Options")
        Me.cmbOptionsReset.UseVisualStyleBackColor = True
        '
        'ckbIncludeHeadersInClipboard
        '
        Me.ckbIncludeHeadersInClipboard.AutoSize = True
        Me.ckbIncludeHeadersInClipboard.Location = New System.Drawing.Point(24, 102)
        Me.ckbIncludeHeadersInClipboard.Name = "ckbIncludeHeadersInClipboard"
        Me.ckbIncludeHeadersInClipboard.Size = New System.Drawing.Size(253, 17)
        Me.ckbIncludeHeadersInClipboard.TabIndex = 84
        Me.ckbIncludeHeadersInClipboard.Text = "Include Columns' Header Text in Clipboard-Copy"
        Me.ToolTip1.SetToolTip(Me.ckbIncludeHeadersInClipboard, "When copying content of subjects table, include also the corresponding column hea" & _
        "ders' text in clipboard")
        Me.ckbIncludeHeadersInClipboard.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(21, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(161, 13)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "Auto Resizing of Column Widths:"
        '
        'cmbAutoSize
        '
        Me.cmbAutoSize.AllowDrop = True
        Me.cmbAutoSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutoSize.FormattingEnabled = True
        Me.cmbAutoSize.Items.AddRange(New Object() {"No Auto Resizing", "Full Text", "Compact"})
        Me.cmbAutoSize.Location = New System.Drawing.Point(188, 125)
        Me.cmbAutoSize.Name = "cmbAutoSize"
        Me.cmbAutoSize.Size = New System.Drawing.Size(156, 21)
        Me.cmbAutoSize.TabIndex = 82
        '
        'ckbHideEmptyCols
        '
        Me.ckbHideEmptyCols.AutoSize = True
        Me.ckbHideEmptyCols.Checked = True
        Me.ckbHideEmptyCols.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbHideEmptyCols.Location = New System.Drawing.Point(298, 102)
        Me.ckbHideEmptyCols.Name = "ckbHideEmptyCols"
        Me.ckbHideEmptyCols.Size = New System.Drawing.Size(123, 17)
        Me.ckbHideEmptyCols.TabIndex = 77
        Me.ckbHideEmptyCols.Text = "Hide Empty Columns"
        Me.ToolTip1.SetToolTip(Me.ckbHideEmptyCols, "Hide empty columns in subjects database")
        Me.ckbHideEmptyCols.UseVisualStyleBackColor = True
        '
        'cmbOptionsBrowse
        '
        Me.cmbOptionsBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOptionsBrowse.Location = New System.Drawing.Point(717, 49)
        Me.cmbOptionsBrowse.Name = "cmbOptionsBrowse"
        Me.cmbOptionsBrowse.Size = New System.Drawing.Size(56, 23)
        Me.cmbOptionsBrowse.TabIndex = 81
        Me.cmbOptionsBrowse.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.cmbOptionsBrowse, "Browse")
        Me.cmbOptionsBrowse.UseVisualStyleBackColor = True
        '
        'ckbRememberSearch
        '
        Me.ckbRememberSearch.AutoSize = True
        Me.ckbRememberSearch.Location = New System.Drawing.Point(24, 79)
        Me.ckbRememberSearch.Name = "ckbRememberSearch"
        Me.ckbRememberSearch.Size = New System.Drawing.Size(167, 17)
        Me.ckbRememberSearch.TabIndex = 42
        Me.ckbRememberSearch.Text = "Remember Last Search String"
        Me.ToolTip1.SetToolTip(Me.ckbRememberSearch, "Remember last search string until next session")
        Me.ckbRememberSearch.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "Options File:"
        '
        'txtCSVQuota
        '
        Me.txtCSVQuota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCSVQuota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSVQuota.Location = New System.Drawing.Point(779, 112)
        Me.txtCSVQuota.Name = "txtCSVQuota"
        Me.txtCSVQuota.Size = New System.Drawing.Size(55, 20)
        Me.txtCSVQuota.TabIndex = 74
        Me.txtCSVQuota.Text = """"
        Me.ToolTip1.SetToolTip(Me.txtCSVQuota, "CSV Export")
        '
        'txtOptionsFile
        '
        Me.txtOptionsFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOptionsFile.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtOptionsFile.Location = New System.Drawing.Point(102, 50)
        Me.txtOptionsFile.Name = "txtOptionsFile"
        Me.txtOptionsFile.ReadOnly = True
        Me.txtOptionsFile.Size = New System.Drawing.Size(609, 20)
        Me.txtOptionsFile.TabIndex = 42
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(777, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "CSV Quota"
        '
        'txtCSVSeparator
        '
        Me.txtCSVSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCSVSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSVSeparator.Location = New System.Drawing.Point(717, 112)
        Me.txtCSVSeparator.Name = "txtCSVSeparator"
        Me.txtCSVSeparator.Size = New System.Drawing.Size(56, 20)
        Me.txtCSVSeparator.TabIndex = 72
        Me.txtCSVSeparator.Text = ","
        Me.ToolTip1.SetToolTip(Me.txtCSVSeparator, "CSV Export")
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(702, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 13)
        Me.Label23.TabIndex = 73
        Me.Label23.Text = "CSV Separator"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Database File:"
        '
        'cmdDbBrowse
        '
        Me.cmdDbBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDbBrowse.Location = New System.Drawing.Point(717, 23)
        Me.cmdDbBrowse.Name = "cmdDbBrowse"
        Me.cmdDbBrowse.Size = New System.Drawing.Size(56, 23)
        Me.cmdDbBrowse.TabIndex = 35
        Me.cmdDbBrowse.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.cmdDbBrowse, "Browse")
        Me.cmdDbBrowse.UseVisualStyleBackColor = True
        '
        'txtDatabase
        '
        Me.txtDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatabase.Location = New System.Drawing.Point(102, 24)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(609, 20)
        Me.txtDatabase.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtDatabase, "Enter database file")
        '
        'grbAdminOptions
        '
        Me.grbAdminOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbAdminOptions.Controls.Add(Me.gbPaths)
        Me.grbAdminOptions.Controls.Add(Me.btnSetUIReady)
        Me.grbAdminOptions.Controls.Add(Me.btnSetUIBusy)
        Me.grbAdminOptions.Controls.Add(Me.gbVersions)
        Me.grbAdminOptions.Controls.Add(Me.AutoSearchTimer)
        Me.grbAdminOptions.Controls.Add(Me.ckbShowPrimaryKeys)
        Me.grbAdminOptions.Controls.Add(Me.lblAutoSearchTimer)
        Me.grbAdminOptions.Controls.Add(Me.ckbShowSortIDs)
        Me.grbAdminOptions.Location = New System.Drawing.Point(11, 176)
        Me.grbAdminOptions.Name = "grbAdminOptions"
        Me.grbAdminOptions.Size = New System.Drawing.Size(957, 143)
        Me.grbAdminOptions.TabIndex = 37
        Me.grbAdminOptions.TabStop = False
        Me.grbAdminOptions.Text = "Administrator Options"
        '
        'gbPaths
        '
        Me.gbPaths.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbPaths.Controls.Add(Me.btnPathsSave)
        Me.gbPaths.Controls.Add(Me.txtDirMainExperimentsID)
        Me.gbPaths.Controls.Add(Me.Label12)
        Me.gbPaths.Controls.Add(Me.txtDirMainExperiments)
        Me.gbPaths.Controls.Add(Me.Label10)
        Me.gbPaths.Controls.Add(Me.txtUpdatePath)
        Me.gbPaths.Controls.Add(Me.Label15)
        Me.gbPaths.Location = New System.Drawing.Point(293, 12)
        Me.gbPaths.Name = "gbPaths"
        Me.gbPaths.Size = New System.Drawing.Size(299, 125)
        Me.gbPaths.TabIndex = 81
        Me.gbPaths.TabStop = False
        Me.gbPaths.Text = "Paths"
        '
        'btnPathsSave
        '
        Me.btnPathsSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPathsSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPathsSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPathsSave.Location = New System.Drawing.Point(249, 100)
        Me.btnPathsSave.Name = "btnPathsSave"
        Me.btnPathsSave.Size = New System.Drawing.Size(44, 21)
        Me.btnPathsSave.TabIndex = 99
        Me.btnPathsSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.btnPathsSave, "Save paths")
        Me.btnPathsSave.UseVisualStyleBackColor = True
        '
        'txtDirMainExperimentsID
        '
        Me.txtDirMainExperimentsID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDirMainExperimentsID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirMainExperimentsID.Location = New System.Drawing.Point(134, 53)
        Me.txtDirMainExperimentsID.Name = "txtDirMainExperimentsID"
        Me.txtDirMainExperimentsID.Size = New System.Drawing.Size(159, 20)
        Me.txtDirMainExperimentsID.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.txtDirMainExperimentsID, "Main experiments directory to be opened by one-click on main page (using subject'" & _
        "s anonymized ID for subdirectories)")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 13)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "Experiment Path (ID)"
        '
        'txtDirMainExperiments
        '
        Me.txtDirMainExperiments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDirMainExperiments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirMainExperiments.Location = New System.Drawing.Point(134, 30)
        Me.txtDirMainExperiments.Name = "txtDirMainExperiments"
        Me.txtDirMainExperiments.Size = New System.Drawing.Size(159, 20)
        Me.txtDirMainExperiments.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.txtDirMainExperiments, "Main experiments directory to be opened by one-click on main page (using subject'" & _
        "s name for subdirectories)")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 13)
        Me.Label10.TabIndex = 95
        Me.Label10.Text = "Experiment Path (Name)"
        '
        'txtUpdatePath
        '
        Me.txtUpdatePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpdatePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpdatePath.Location = New System.Drawing.Point(134, 76)
        Me.txtUpdatePath.Name = "txtUpdatePath"
        Me.txtUpdatePath.Size = New System.Drawing.Size(159, 20)
        Me.txtUpdatePath.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.txtUpdatePath, "Paths where to search for Subjects updates")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 13)
        Me.Label15.TabIndex = 93
        Me.Label15.Text = "Software Update Path"
        '
        'btnSetUIReady
        '
        Me.btnSetUIReady.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetUIReady.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSetUIReady.Location = New System.Drawing.Point(121, 95)
        Me.btnSetUIReady.Name = "btnSetUIReady"
        Me.btnSetUIReady.Size = New System.Drawing.Size(94, 36)
        Me.btnSetUIReady.TabIndex = 36
        Me.btnSetUIReady.Text = "Set UI Ready"
        Me.btnSetUIReady.UseVisualStyleBackColor = True
        '
        'btnSetUIBusy
        '
        Me.btnSetUIBusy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetUIBusy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSetUIBusy.Location = New System.Drawing.Point(21, 95)
        Me.btnSetUIBusy.Name = "btnSetUIBusy"
        Me.btnSetUIBusy.Size = New System.Drawing.Size(94, 36)
        Me.btnSetUIBusy.TabIndex = 37
        Me.btnSetUIBusy.Text = "Set UI Busy"
        Me.btnSetUIBusy.UseVisualStyleBackColor = True
        '
        'gbVersions
        '
        Me.gbVersions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVersions.Controls.Add(Me.btnDBVersionsSave)
        Me.gbVersions.Controls.Add(Me.Label9)
        Me.gbVersions.Controls.Add(Me.Label8)
        Me.gbVersions.Controls.Add(Me.Label7)
        Me.gbVersions.Controls.Add(Me.Label6)
        Me.gbVersions.Controls.Add(Me.Label5)
        Me.gbVersions.Controls.Add(Me.Label2)
        Me.gbVersions.Controls.Add(Me.txtVerRequiredMinor)
        Me.gbVersions.Controls.Add(Me.txtVerCurrentMinor)
        Me.gbVersions.Controls.Add(Me.txtVerRecommendedMinor)
        Me.gbVersions.Controls.Add(Me.Label4)
        Me.gbVersions.Controls.Add(Me.txtVerRecommendedMajor)
        Me.gbVersions.Controls.Add(Me.txtVerRecommendedRevision)
        Me.gbVersions.Controls.Add(Me.txtVerRequiredBuild)
        Me.gbVersions.Controls.Add(Me.txtVerCurrentBuild)
        Me.gbVersions.Controls.Add(Me.txtVerRequiredRevision)
        Me.gbVersions.Controls.Add(Me.txtVerCurrentMajor)
        Me.gbVersions.Controls.Add(Me.txtVerRequiredMajor)
        Me.gbVersions.Controls.Add(Me.txtVerCurrentRevision)
        Me.gbVersions.Controls.Add(Me.txtVerRecommendedBuild)
        Me.gbVersions.Location = New System.Drawing.Point(598, 12)
        Me.gbVersions.Name = "gbVersions"
        Me.gbVersions.Size = New System.Drawing.Size(359, 125)
        Me.gbVersions.TabIndex = 0
        Me.gbVersions.TabStop = False
        Me.gbVersions.Text = "Versions"
        '
        'btnDBVersionsSave
        '
        Me.btnDBVersionsSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBVersionsSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDBVersionsSave.Location = New System.Drawing.Point(305, 100)
        Me.btnDBVersionsSave.Name = "btnDBVersionsSave"
        Me.btnDBVersionsSave.Size = New System.Drawing.Size(44, 21)
        Me.btnDBVersionsSave.TabIndex = 92
        Me.btnDBVersionsSave.Text = "Save"
        Me.btnDBVersionsSave.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(302, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "Revision"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(252, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 90
        Me.Label8.Text = "Build"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(202, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "Minor"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(152, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "Major"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 13)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "Recommended for Database"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "Current Software"
        '
        'txtVerRequiredMinor
        '
        Me.txtVerRequiredMinor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRequiredMinor.Location = New System.Drawing.Point(205, 76)
        Me.txtVerRequiredMinor.Name = "txtVerRequiredMinor"
        Me.txtVerRequiredMinor.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRequiredMinor.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.txtVerRequiredMinor, "CSV Export")
        '
        'txtVerCurrentMinor
        '
        Me.txtVerCurrentMinor.Enabled = False
        Me.txtVerCurrentMinor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerCurrentMinor.Location = New System.Drawing.Point(205, 30)
        Me.txtVerCurrentMinor.Name = "txtVerCurrentMinor"
        Me.txtVerCurrentMinor.Size = New System.Drawing.Size(44, 20)
        Me.txtVerCurrentMinor.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.txtVerCurrentMinor, "CSV Export")
        '
        'txtVerRecommendedMinor
        '
        Me.txtVerRecommendedMinor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRecommendedMinor.Location = New System.Drawing.Point(205, 53)
        Me.txtVerRecommendedMinor.Name = "txtVerRecommendedMinor"
        Me.txtVerRecommendedMinor.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRecommendedMinor.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.txtVerRecommendedMinor, "CSV Export")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "Required for Database"
        '
        'txtVerRecommendedMajor
        '
        Me.txtVerRecommendedMajor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRecommendedMajor.Location = New System.Drawing.Point(155, 53)
        Me.txtVerRecommendedMajor.Name = "txtVerRecommendedMajor"
        Me.txtVerRecommendedMajor.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRecommendedMajor.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.txtVerRecommendedMajor, "CSV Export")
        '
        'txtVerRecommendedRevision
        '
        Me.txtVerRecommendedRevision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRecommendedRevision.Location = New System.Drawing.Point(305, 53)
        Me.txtVerRecommendedRevision.Name = "txtVerRecommendedRevision"
        Me.txtVerRecommendedRevision.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRecommendedRevision.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.txtVerRecommendedRevision, "CSV Export")
        '
        'txtVerRequiredBuild
        '
        Me.txtVerRequiredBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRequiredBuild.Location = New System.Drawing.Point(255, 76)
        Me.txtVerRequiredBuild.Name = "txtVerRequiredBuild"
        Me.txtVerRequiredBuild.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRequiredBuild.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.txtVerRequiredBuild, "CSV Export")
        '
        'txtVerCurrentBuild
        '
        Me.txtVerCurrentBuild.Enabled = False
        Me.txtVerCurrentBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerCurrentBuild.Location = New System.Drawing.Point(255, 30)
        Me.txtVerCurrentBuild.Name = "txtVerCurrentBuild"
        Me.txtVerCurrentBuild.Size = New System.Drawing.Size(44, 20)
        Me.txtVerCurrentBuild.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.txtVerCurrentBuild, "CSV Export")
        '
        'txtVerRequiredRevision
        '
        Me.txtVerRequiredRevision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRequiredRevision.Location = New System.Drawing.Point(305, 76)
        Me.txtVerRequiredRevision.Name = "txtVerRequiredRevision"
        Me.txtVerRequiredRevision.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRequiredRevision.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.txtVerRequiredRevision, "CSV Export")
        '
        'txtVerCurrentMajor
        '
        Me.txtVerCurrentMajor.Enabled = False
        Me.txtVerCurrentMajor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerCurrentMajor.Location = New System.Drawing.Point(155, 30)
        Me.txtVerCurrentMajor.Name = "txtVerCurrentMajor"
        Me.txtVerCurrentMajor.Size = New System.Drawing.Size(44, 20)
        Me.txtVerCurrentMajor.TabIndex = 73
        Me.ToolTip1.SetToolTip(Me.txtVerCurrentMajor, "CSV Export")
        '
        'txtVerRequiredMajor
        '
        Me.txtVerRequiredMajor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRequiredMajor.Location = New System.Drawing.Point(155, 76)
        Me.txtVerRequiredMajor.Name = "txtVerRequiredMajor"
        Me.txtVerRequiredMajor.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRequiredMajor.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.txtVerRequiredMajor, "CSV Export")
        '
        'txtVerCurrentRevision
        '
        Me.txtVerCurrentRevision.Enabled = False
        Me.txtVerCurrentRevision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerCurrentRevision.Location = New System.Drawing.Point(305, 30)
        Me.txtVerCurrentRevision.Name = "txtVerCurrentRevision"
        Me.txtVerCurrentRevision.Size = New System.Drawing.Size(44, 20)
        Me.txtVerCurrentRevision.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.txtVerCurrentRevision, "CSV Export")
        '
        'txtVerRecommendedBuild
        '
        Me.txtVerRecommendedBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerRecommendedBuild.Location = New System.Drawing.Point(255, 53)
        Me.txtVerRecommendedBuild.Name = "txtVerRecommendedBuild"
        Me.txtVerRecommendedBuild.Size = New System.Drawing.Size(44, 20)
        Me.txtVerRecommendedBuild.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.txtVerRecommendedBuild, "CSV Export")
        '
        'AutoSearchTimer
        '
        Me.AutoSearchTimer.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.AutoSearchTimer.Location = New System.Drawing.Point(145, 63)
        Me.AutoSearchTimer.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.AutoSearchTimer.Name = "AutoSearchTimer"
        Me.AutoSearchTimer.Size = New System.Drawing.Size(53, 20)
        Me.AutoSearchTimer.TabIndex = 80
        Me.AutoSearchTimer.Tag = ""
        Me.ToolTip1.SetToolTip(Me.AutoSearchTimer, "Set time [ms] for auto-search function in main window. Set value to 0 to disable a" & _
                "uto-search functionality.")
        Me.AutoSearchTimer.Value = New Decimal(New Integer() {750, 0, 0, 0})
        '
        'ckbShowPrimaryKeys
        '
        Me.ckbShowPrimaryKeys.AutoSize = True
        Me.ckbShowPrimaryKeys.Location = New System.Drawing.Point(21, 30)
        Me.ckbShowPrimaryKeys.Name = "ckbShowPrimaryKeys"
        Me.ckbShowPrimaryKeys.Size = New System.Drawing.Size(116, 17)
        Me.ckbShowPrimaryKeys.TabIndex = 40
        Me.ckbShowPrimaryKeys.Text = "Show Primary Keys"
        Me.ToolTip1.SetToolTip(Me.ckbShowPrimaryKeys, "Show Primary Keys in database")
        Me.ckbShowPrimaryKeys.UseVisualStyleBackColor = True
        '
        'lblAutoSearchTimer
        '
        Me.lblAutoSearchTimer.AutoSize = True
        Me.lblAutoSearchTimer.Location = New System.Drawing.Point(21, 65)
        Me.lblAutoSearchTimer.Name = "lblAutoSearchTimer"
        Me.lblAutoSearchTimer.Size = New System.Drawing.Size(120, 13)
        Me.lblAutoSearchTimer.TabIndex = 79
        Me.lblAutoSearchTimer.Text = "Auto Search Timer [ms]:"
        '
        'ckbShowSortIDs
        '
        Me.ckbShowSortIDs.AutoSize = True
        Me.ckbShowSortIDs.Location = New System.Drawing.Point(145, 30)
        Me.ckbShowSortIDs.Name = "ckbShowSortIDs"
        Me.ckbShowSortIDs.Size = New System.Drawing.Size(142, 17)
        Me.ckbShowSortIDs.TabIndex = 41
        Me.ckbShowSortIDs.Text = "Show Sort IDs (Devices)"
        Me.ToolTip1.SetToolTip(Me.ckbShowSortIDs, "Show Sort IDs in database (Devices only)")
        Me.ckbShowSortIDs.UseVisualStyleBackColor = True
        '
        'grbSQLDatabase
        '
        Me.grbSQLDatabase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbSQLDatabase.Controls.Add(Me.IDvalue)
        Me.grbSQLDatabase.Controls.Add(Me.btnCheckCsvForExistingSubjects)
        Me.grbSQLDatabase.Controls.Add(Me.btnNull2Empty)
        Me.grbSQLDatabase.Controls.Add(Me.btnImportCSV)
        Me.grbSQLDatabase.Controls.Add(Me.Label14)
        Me.grbSQLDatabase.Controls.Add(Me.txtSQLCommands)
        Me.grbSQLDatabase.Controls.Add(Me.btnSQLExecure)
        Me.grbSQLDatabase.Controls.Add(Me.btnReleaseDatabase)
        Me.grbSQLDatabase.Location = New System.Drawing.Point(11, 325)
        Me.grbSQLDatabase.Name = "grbSQLDatabase"
        Me.grbSQLDatabase.Size = New System.Drawing.Size(957, 178)
        Me.grbSQLDatabase.TabIndex = 39
        Me.grbSQLDatabase.TabStop = False
        Me.grbSQLDatabase.Text = "SQL Database"
        '
        'IDvalue
        '
        Me.IDvalue.Location = New System.Drawing.Point(145, 26)
        Me.IDvalue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.IDvalue.Name = "IDvalue"
        Me.IDvalue.Size = New System.Drawing.Size(53, 20)
        Me.IDvalue.TabIndex = 84
        Me.IDvalue.Tag = ""
        Me.ToolTip1.SetToolTip(Me.IDvalue, "Starting ID For SQL Import")
        '
        'btnCheckCsvForExistingSubjects
        '
        Me.btnCheckCsvForExistingSubjects.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheckCsvForExistingSubjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckCsvForExistingSubjects.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCheckCsvForExistingSubjects.Location = New System.Drawing.Point(857, 53)
        Me.btnCheckCsvForExistingSubjects.Name = "btnCheckCsvForExistingSubjects"
        Me.btnCheckCsvForExistingSubjects.Size = New System.Drawing.Size(94, 36)
        Me.btnCheckCsvForExistingSubjects.TabIndex = 83
        Me.btnCheckCsvForExistingSubjects.Text = "Check csv-File for Existing Subjects"
        Me.btnCheckCsvForExistingSubjects.UseVisualStyleBackColor = True
        '
        'btnNull2Empty
        '
        Me.btnNull2Empty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNull2Empty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNull2Empty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNull2Empty.Location = New System.Drawing.Point(857, 91)
        Me.btnNull2Empty.Name = "btnNull2Empty"
        Me.btnNull2Empty.Size = New System.Drawing.Size(94, 36)
        Me.btnNull2Empty.TabIndex = 82
        Me.btnNull2Empty.Text = "Clear NULL Values"
        Me.btnNull2Empty.UseVisualStyleBackColor = True
        '
        'btnImportCSV
        '
        Me.btnImportCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportCSV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnImportCSV.Location = New System.Drawing.Point(857, 15)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(94, 36)
        Me.btnImportCSV.TabIndex = 81
        Me.btnImportCSV.Text = "Import csv-File"
        Me.btnImportCSV.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 13)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Execute SQL Command:"
        '
        'txtSQLCommands
        '
        Me.txtSQLCommands.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSQLCommands.Location = New System.Drawing.Point(21, 80)
        Me.txtSQLCommands.Multiline = True
        Me.txtSQLCommands.Name = "txtSQLCommands"
        Me.txtSQLCommands.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSQLCommands.Size = New System.Drawing.Size(830, 85)
        Me.txtSQLCommands.TabIndex = 43
        Me.txtSQLCommands.Tag = ""
        Me.ToolTip1.SetToolTip(Me.txtSQLCommands, "Enter SQL Commands and press Execute")
        '
        'btnSQLExecure
        '
        Me.btnSQLExecure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSQLExecure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSQLExecure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSQLExecure.Location = New System.Drawing.Point(857, 129)
        Me.btnSQLExecure.Name = "btnSQLExecure"
        Me.btnSQLExecure.Size = New System.Drawing.Size(94, 36)
        Me.btnSQLExecure.TabIndex = 42
        Me.btnSQLExecure.Text = "Execute"
        Me.btnSQLExecure.UseVisualStyleBackColor = True
        '
        'btnReleaseDatabase
        '
        Me.btnReleaseDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReleaseDatabase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnReleaseDatabase.Location = New System.Drawing.Point(21, 26)
        Me.btnReleaseDatabase.Name = "btnReleaseDatabase"
        Me.btnReleaseDatabase.Size = New System.Drawing.Size(94, 36)
        Me.btnReleaseDatabase.TabIndex = 39
        Me.btnReleaseDatabase.Text = "Release Database"
        Me.btnReleaseDatabase.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewDatabaseToolStripMenuItem, Me.RefreshDataToolStripMenuItem, Me.ExportDatabaseTodb3ToolStripMenuItem, Me.CreateMATLABStructureScriptMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CreateNewDatabaseToolStripMenuItem
        '
        Me.CreateNewDatabaseToolStripMenuItem.Name = "CreateNewDatabaseToolStripMenuItem"
        Me.CreateNewDatabaseToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.CreateNewDatabaseToolStripMenuItem.Text = "Create New Database"
        '
        'RefreshDataToolStripMenuItem
        '
        Me.RefreshDataToolStripMenuItem.Name = "RefreshDataToolStripMenuItem"
        Me.RefreshDataToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.RefreshDataToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.RefreshDataToolStripMenuItem.Text = "Refresh Database"
        '
        'ExportDatabaseTodb3ToolStripMenuItem
        '
        Me.ExportDatabaseTodb3ToolStripMenuItem.Name = "ExportDatabaseTodb3ToolStripMenuItem"
        Me.ExportDatabaseTodb3ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ExportDatabaseTodb3ToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.ExportDatabaseTodb3ToolStripMenuItem.Text = "Export to .db3/.csv"
        '
        'CreateMATLABStructureScriptMenuItem
        '
        Me.CreateMATLABStructureScriptMenuItem.Name = "CreateMATLABStructureScriptMenuItem"
        Me.CreateMATLABStructureScriptMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.CreateMATLABStructureScriptMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.CreateMATLABStructureScriptMenuItem.Text = "Create MATLAB structure script"
        Me.CreateMATLABStructureScriptMenuItem.ToolTipText = "MATLAB script file (.m) is generated which creates a MATLAB structure file, conta" & _
        "ining subjects' parameters"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.CloseToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ckbAdminMode})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ckbAdminMode
        '
        Me.ckbAdminMode.CheckOnClick = True
        Me.ckbAdminMode.Name = "ckbAdminMode"
        Me.ckbAdminMode.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ckbAdminMode.Size = New System.Drawing.Size(206, 22)
        Me.ckbAdminMode.Text = "Administrator Mode"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortcutsToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.OpenDocumentationFolderToolStripMenuItem, Me.HistoryOfSubjectsToolStripMenuItem, Me.CreditsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ShortcutsToolStripMenuItem
        '
        Me.ShortcutsToolStripMenuItem.Name = "ShortcutsToolStripMenuItem"
        Me.ShortcutsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ShortcutsToolStripMenuItem.Text = "Shortcuts"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'OpenDocumentationFolderToolStripMenuItem
        '
        Me.OpenDocumentationFolderToolStripMenuItem.Name = "OpenDocumentationFolderToolStripMenuItem"
        Me.OpenDocumentationFolderToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.OpenDocumentationFolderToolStripMenuItem.Text = "Open Documentation Folder"
        '
        'HistoryOfSubjectsToolStripMenuItem
        '
        Me.HistoryOfSubjectsToolStripMenuItem.Name = "HistoryOfSubjectsToolStripMenuItem"
        Me.HistoryOfSubjectsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.HistoryOfSubjectsToolStripMenuItem.Text = "History of Subjects"
        '
        'CreditsToolStripMenuItem
        '
        Me.CreditsToolStripMenuItem.Name = "CreditsToolStripMenuItem"
        Me.CreditsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CreditsToolStripMenuItem.Text = "Credits"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(354, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(161, 60)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "Add Random Subject"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(187, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(161, 60)
        Me.Button2.TabIndex = 34
        Me.Button2.Text = "Fill Database With Hearing Aids and CIs"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(20, 31)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(161, 60)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "Create New ISF Database"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 750
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.tab_container)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Subjects Database -- Example Hearing Lab"
        Me.tab_container.ResumeLayout(False)
        Me.TabSubjects.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbShow.ResumeLayout(False)
        Me.gbShow.PerformLayout()
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.dgvAllSubjects, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabDevices.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.dgvHearingAids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.dgvCochlearImplants, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.dgvCIProcessors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatabase.ResumeLayout(False)
        Me.grbDatabase.ResumeLayout(False)
        Me.grbDatabase.PerformLayout()
        Me.grbAdminOptions.ResumeLayout(False)
        Me.grbAdminOptions.PerformLayout()
        Me.gbPaths.ResumeLayout(False)
        Me.gbPaths.PerformLayout()
        Me.gbVersions.ResumeLayout(False)
        Me.gbVersions.PerformLayout()
        CType(Me.AutoSearchTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSQLDatabase.ResumeLayout(False)
        Me.grbSQLDatabase.PerformLayout()
        CType(Me.IDvalue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
