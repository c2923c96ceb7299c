Partial Class frmSubject
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubject))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtLblExplorerPostfix = New System.Windows.Forms.TextBox()
        Me.txtExplorerPostfix = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnGermany1 = New System.Windows.Forms.Button()
        Me.txtBirtphplace = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.rdbGenNA = New System.Windows.Forms.RadioButton()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.rdbGenFe = New System.Windows.Forms.RadioButton()
        Me.btnAustria1 = New System.Windows.Forms.Button()
        Me.rdbGenMa = New System.Windows.Forms.RadioButton()
        Me.ckbUnknownBirthday = New System.Windows.Forms.CheckBox()
        Me.txtNationality = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpBirthday = New DatePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCreatedModifiedDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.ckbInactive = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.rdbHearingNH = New System.Windows.Forms.RadioButton()
        Me.rdbHearingHI = New System.Windows.Forms.RadioButton()
        Me.rdbHearingCI = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtHowRecruited = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ckbNewsletter = New System.Windows.Forms.CheckBox()
        Me.txtFax2 = New System.Windows.Forms.TextBox()
        Me.txtFax1 = New System.Windows.Forms.TextBox()
        Me.txtPhoneOff1 = New System.Windows.Forms.TextBox()
        Me.txtPhonePriv1 = New System.Windows.Forms.TextBox()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtPhoneOff2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtPhonePriv2 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnGermany2 = New System.Windows.Forms.Button()
        Me.btnAustria2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.txtPostalCode = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.gbEtiology = New System.Windows.Forms.GroupBox()
        Me.txtEtiology = New System.Windows.Forms.TextBox()
        Me.gbHA = New System.Windows.Forms.GroupBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gbHAL = New System.Windows.Forms.GroupBox()
        Me.btnAddDeviceS1 = New System.Windows.Forms.Button()
        Me.ckbUnknownHAL = New System.Windows.Forms.CheckBox()
        Me.dtpHAL = New DatePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbHAL = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.btnAddDeviceS2 = New System.Windows.Forms.Button()
        Me.ckbUnknownHAR = New System.Windows.Forms.CheckBox()
        Me.dtpHAR = New DatePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbHAR = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gbCI = New System.Windows.Forms.GroupBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ckbUnknownLOL = New System.Windows.Forms.CheckBox()
        Me.ckbUnknownFOL = New System.Windows.Forms.CheckBox()
        Me.ckbUnknownDeL = New System.Windows.Forms.CheckBox()
        Me.dtpLOPL = New DatePicker()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.btnNewDeviceS3 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbFIL = New System.Windows.Forms.ComboBox()
        Me.cmbCIL = New System.Windows.Forms.ComboBox()
        Me.btnNewDeviceS4 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbFPL = New System.Windows.Forms.ComboBox()
        Me.cmbCPL = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtLOPL = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtFOPL = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dtpFOPL = New DatePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.dtpDeafL = New DatePicker()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ckbUnknownLOR = New System.Windows.Forms.CheckBox()
        Me.ckbUnknownFOR = New System.Windows.Forms.CheckBox()
        Me.ckbUnknownDeR = New System.Windows.Forms.CheckBox()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.btnNewDeviceS5 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbFIR = New System.Windows.Forms.ComboBox()
        Me.cmbCIR = New System.Windows.Forms.ComboBox()
        Me.btnNewDeviceS6 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbFPR = New System.Windows.Forms.ComboBox()
        Me.cmbCPR = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtLOPR = New System.Windows.Forms.TextBox()
        Me.dtpLOPR = New DatePicker()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtFOPR = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.dtpFOPR = New DatePicker()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.dtpDeafR = New DatePicker()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtAriStudies = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.btnHrtfLas = New System.Windows.Forms.Button()
        Me.btnHrtf = New System.Windows.Forms.Button()
        Me.txtMatlabParameters = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.txtExtStudies = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txtOtherImpairments = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnImportAgra = New System.Windows.Forms.Button()
        Me.ckbNoAgra = New System.Windows.Forms.CheckBox()
        Me.dtpLastAgra = New DatePicker()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.txtAgraL = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtAgraR = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Phonetics = New System.Windows.Forms.TabPage()
        Me.btnAddAge = New System.Windows.Forms.Button()
        Me.lblAgePhonetics = New System.Windows.Forms.Label()
        Me.btnAddDate = New System.Windows.Forms.Button()
        Me.txtRecordsDates = New System.Windows.Forms.TextBox()
        Me.rdbEdCompulsorySchool = New System.Windows.Forms.RadioButton()
        Me.rdbEdApprenticeship = New System.Windows.Forms.RadioButton()
        Me.rdbEdNA = New System.Windows.Forms.RadioButton()
        Me.rdbEdALevels = New System.Windows.Forms.RadioButton()
        Me.rdbEdAcademic = New System.Windows.Forms.RadioButton()
        Me.dtpRec1 = New DatePicker()
        Me.txtHearingTypeReminder = New System.Windows.Forms.Label()
        Me.txtLanguage = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtRelatives = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtEducation = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ckbKarawane = New System.Windows.Forms.CheckBox()
        Me.ckbBerlin = New System.Windows.Forms.CheckBox()
        Me.ckbNorthwind = New System.Windows.Forms.CheckBox()
        Me.ckbA = New System.Windows.Forms.CheckBox()
        Me.ckbEGG = New System.Windows.Forms.CheckBox()
        Me.lblPhFlags = New System.Windows.Forms.Label()
        Me.ckbBilderbuch = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtPhoneticscomments = New System.Windows.Forms.TextBox()
        Me.lblAdditionalSessions = New System.Windows.Forms.Label()
        Me.txtAdditionalSessions = New System.Windows.Forms.TextBox()
        Me.ckbSpontansprache = New System.Windows.Forms.CheckBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtPhProject = New System.Windows.Forms.TextBox()
        Me.ckbLPV = New System.Windows.Forms.CheckBox()
        Me.ckbLGeisterfahrer = New System.Windows.Forms.CheckBox()
        Me.ckbLNordwind = New System.Windows.Forms.CheckBox()
        Me.ckbLUnfaelle = New System.Windows.Forms.CheckBox()
        Me.ckbLEberhard = New System.Windows.Forms.CheckBox()
        Me.ckbNachsprechen = New System.Windows.Forms.CheckBox()
        Me.txtAgeRecords = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.btnAssignPhoneticsID = New System.Windows.Forms.Button()
        Me.txtSmoker = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtPhoneticsID = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.gbConfidentalComments = New System.Windows.Forms.GroupBox()
        Me.txtConfidentalComments = New System.Windows.Forms.TextBox()
        Me.gbComments = New System.Windows.Forms.GroupBox()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCarLicense = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtBankNr = New System.Windows.Forms.TextBox()
        Me.txtAccountNr = New System.Windows.Forms.TextBox()
        Me.btnAddSubject = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPrimaryKey = New System.Windows.Forms.Label()
        Me.txtSubjectForm = New System.Windows.Forms.TextBox()
        Me.txtIDForm = New System.Windows.Forms.TextBox()
        Me.btnUpdateSubject = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbEtiology.SuspendLayout()
        Me.gbHA.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.gbHAL.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.gbCI.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.Phonetics.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.gbConfidentalComments.SuspendLayout()
        Me.gbComments.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.Phonetics)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(804, 487)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(796, 461)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.txtLblExplorerPostfix)
        Me.GroupBox7.Controls.Add(Me.txtExplorerPostfix)
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 338)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(769, 111)
        Me.GroupBox7.TabIndex = 63
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Explorer Folder:"
        '
        'txtLblExplorerPostfix
        '
        Me.txtLblExplorerPostfix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLblExplorerPostfix.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLblExplorerPostfix.Location = New System.Drawing.Point(20, 71)
        Me.txtLblExplorerPostfix.Multiline = True
        Me.txtLblExplorerPostfix.Name = "txtLblExplorerPostfix"
        Me.txtLblExplorerPostfix.Size = New System.Drawing.Size(743, 31)
        Me.txtLblExplorerPostfix.TabIndex = 92
        Me.txtLblExplorerPostfix.Text = "Experimental Data (Name):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Experimental Data (ID):  "
        Me.ToolTip1.SetToolTip(Me.txtLblExplorerPostfix, "Preview of folder structures, folders might be not existing (yet).")
        '
        'txtExplorerPostfix
        '
        Me.txtExplorerPostfix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExplorerPostfix.Location = New System.Drawing.Point(17, 41)
        Me.txtExplorerPostfix.Name = "txtExplorerPostfix"
        Me.txtExplorerPostfix.Size = New System.Drawing.Size(319, 20)
        Me.txtExplorerPostfix.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.txtExplorerPostfix, "The explorer postfix will be appended in brackets to the default explorer folder n" & _
                "ame, constructed by Subjects. ")
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(17, 25)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(111, 13)
        Me.Label60.TabIndex = 90
        Me.Label60.Text = "Explorer Folder Postfix"
        Me.ToolTip1.SetToolTip(Me.Label60, resources.GetString("Label60.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnGermany1)
        Me.GroupBox2.Controls.Add(Me.txtBirtphplace)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.rdbGenNA)
        Me.GroupBox2.Controls.Add(Me.lblAge)
        Me.GroupBox2.Controls.Add(Me.rdbGenFe)
        Me.GroupBox2.Controls.Add(Me.btnAustria1)
        Me.GroupBox2.Controls.Add(Me.rdbGenMa)
        Me.GroupBox2.Controls.Add(Me.ckbUnknownBirthday)
        Me.GroupBox2.Controls.Add(Me.txtNationality)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dtpBirthday)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 165)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(769, 167)
        Me.GroupBox2.TabIndex = 62
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Personal Information:"
        '
        'btnGermany1
        '
        Me.btnGermany1.Image = CType(resources.GetObject("btnGermany1.Image"), System.Drawing.Image)
        Me.btnGermany1.Location = New System.Drawing.Point(376, 117)
        Me.btnGermany1.Name = "btnGermany1"
        Me.btnGermany1.Size = New System.Drawing.Size(28, 28)
        Me.btnGermany1.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.btnGermany1, "Set nationality to 'Germany'")
        Me.btnGermany1.UseVisualStyleBackColor = True
        '
        'txtBirtphplace
        '
        Me.txtBirtphplace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBirtphplace.Location = New System.Drawing.Point(20, 82)
        Me.txtBirtphplace.Name = "txtBirtphplace"
        Me.txtBirtphplace.Size = New System.Drawing.Size(319, 20)
        Me.txtBirtphplace.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.txtBirtphplace, "Nationality")
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(20, 66)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(54, 13)
        Me.Label58.TabIndex = 88
        Me.Label58.Text = "Birthplace"
        '
        'rdbGenNA
        '
        Me.rdbGenNA.AutoSize = True
        Me.rdbGenNA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGenNA.Location = New System.Drawing.Point(356, 41)
        Me.rdbGenNA.Name = "rdbGenNA"
        Me.rdbGenNA.Size = New System.Drawing.Size(45, 17)
        Me.rdbGenNA.TabIndex = 84
        Me.rdbGenNA.TabStop = True
        Me.rdbGenNA.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.rdbGenNA, "Not available")
        Me.rdbGenNA.UseVisualStyleBackColor = True
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.Location = New System.Drawing.Point(225, 44)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(29, 13)
        Me.lblAge.TabIndex = 79
        Me.lblAge.Text = "Age:"
        Me.ToolTip1.SetToolTip(Me.lblAge, "Current age")
        '
        'rdbGenFe
        '
        Me.rdbGenFe.AutoSize = True
        Me.rdbGenFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGenFe.Location = New System.Drawing.Point(356, 73)
        Me.rdbGenFe.Name = "rdbGenFe"
        Me.rdbGenFe.Size = New System.Drawing.Size(59, 17)
        Me.rdbGenFe.TabIndex = 86
        Me.rdbGenFe.TabStop = True
        Me.rdbGenFe.Text = "Female"
        Me.ToolTip1.SetToolTip(Me.rdbGenFe, "Female subject")
        Me.rdbGenFe.UseVisualStyleBackColor = True
        '
        'btnAustria1
        '
        Me.btnAustria1.Image = CType(resources.GetObject("btnAustria1.Image"), System.Drawing.Image)
        Me.btnAustria1.Location = New System.Drawing.Point(345, 117)
        Me.btnAustria1.Name = "btnAustria1"
        Me.btnAustria1.Size = New System.Drawing.Size(28, 28)
        Me.btnAustria1.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.btnAustria1, "Set nationality to 'Austria'")
        Me.btnAustria1.UseVisualStyleBackColor = True
        '
        'rdbGenMa
        '
        Me.rdbGenMa.AutoSize = True
        Me.rdbGenMa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGenMa.Location = New System.Drawing.Point(356, 57)
        Me.rdbGenMa.Name = "rdbGenMa"
        Me.rdbGenMa.Size = New System.Drawing.Size(48, 17)
        Me.rdbGenMa.TabIndex = 85
        Me.rdbGenMa.TabStop = True
        Me.rdbGenMa.Text = "Male"
        Me.ToolTip1.SetToolTip(Me.rdbGenMa, "Male subject")
        Me.rdbGenMa.UseVisualStyleBackColor = True
        '
        'ckbUnknownBirthday
        '
        Me.ckbUnknownBirthday.AutoSize = True
        Me.ckbUnknownBirthday.Location = New System.Drawing.Point(173, 43)
        Me.ckbUnknownBirthday.Name = "ckbUnknownBirthday"
        Me.ckbUnknownBirthday.Size = New System.Drawing.Size(46, 17)
        Me.ckbUnknownBirthday.TabIndex = 16
        Me.ckbUnknownBirthday.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.ckbUnknownBirthday, "Not Available")
        Me.ckbUnknownBirthday.UseVisualStyleBackColor = True
        '
        'txtNationality
        '
        Me.txtNationality.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNationality.Location = New System.Drawing.Point(20, 124)
        Me.txtNationality.Name = "txtNationality"
        Me.txtNationality.Size = New System.Drawing.Size(319, 20)
        Me.txtNationality.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtNationality, "Nationality")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Birthday"
        '
        'dtpBirthday
        '
        Me.dtpBirthday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpBirthday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBirthday.Location = New System.Drawing.Point(20, 40)
        Me.dtpBirthday.Name = "dtpBirthday"
        Me.dtpBirthday.Size = New System.Drawing.Size(147, 20)
        Me.dtpBirthday.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.dtpBirthday, "Subject's birthday")
        Me.dtpBirthday.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 108)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 13)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "Nationality (in English)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(342, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(45, 13)
        Me.Label53.TabIndex = 83
        Me.Label53.Text = "Gender:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblCreatedModifiedDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtID)
        Me.GroupBox1.Controls.Add(Me.ckbInactive)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtLastName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.txtFirstName)
        Me.GroupBox1.Controls.Add(Me.rdbHearingNH)
        Me.GroupBox1.Controls.Add(Me.rdbHearingHI)
        Me.GroupBox1.Controls.Add(Me.rdbHearingCI)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(769, 142)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Name and ID:"
        '
        'lblCreatedModifiedDate
        '
        Me.lblCreatedModifiedDate.AutoSize = True
        Me.lblCreatedModifiedDate.Location = New System.Drawing.Point(249, 115)
        Me.lblCreatedModifiedDate.Name = "lblCreatedModifiedDate"
        Me.lblCreatedModifiedDate.Size = New System.Drawing.Size(90, 13)
        Me.lblCreatedModifiedDate.TabIndex = 81
        Me.lblCreatedModifiedDate.Text = "Last Modification:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(249, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Last Name"
        '
        'txtID
        '
        Me.txtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.Location = New System.Drawing.Point(126, 46)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(94, 35)
        Me.txtID.TabIndex = 8
        Me.txtID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtID, "Next free ID is created automatically." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It is recomm" & _
                "ended NOT to change the ID manually!")
        '
        'ckbInactive
        '
        Me.ckbInactive.AutoSize = True
        Me.ckbInactive.Location = New System.Drawing.Point(34, 111)
        Me.ckbInactive.Name = "ckbInactive"
        Me.ckbInactive.Size = New System.Drawing.Size(64, 17)
        Me.ckbInactive.TabIndex = 80
        Me.ckbInactive.Text = "Inactive"
        Me.ToolTip1.SetToolTip(Me.ckbInactive, "Inactive subject (not interested anymore, moved, ...)")
        Me.ckbInactive.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(249, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "First Name"
        '
        'txtLastName
        '
        Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(249, 40)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(386, 20)
        Me.txtLastName.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtLastName, "Subject's last name")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Please Select:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(126, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 13)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "ID"
        '
        'txtFirstName
        '
        Me.txtFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(249, 87)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(386, 20)
        Me.txtFirstName.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txtFirstName, "Subject's first name")
        '
        'rdbHearingNH
        '
        Me.rdbHearingNH.AutoSize = True
        Me.rdbHearingNH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbHearingNH.Location = New System.Drawing.Point(34, 40)
        Me.rdbHearingNH.Name = "rdbHearingNH"
        Me.rdbHearingNH.Size = New System.Drawing.Size(41, 17)
        Me.rdbHearingNH.TabIndex = 2
        Me.rdbHearingNH.TabStop = True
        Me.rdbHearingNH.Text = "NH"
        Me.ToolTip1.SetToolTip(Me.rdbHearingNH, "Normal Hearing")
        Me.rdbHearingNH.UseVisualStyleBackColor = True
        '
        'rdbHearingHI
        '
        Me.rdbHearingHI.AutoSize = True
        Me.rdbHearingHI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbHearingHI.Location = New System.Drawing.Point(34, 72)
        Me.rdbHearingHI.Name = "rdbHearingHI"
        Me.rdbHearingHI.Size = New System.Drawing.Size(36, 17)
        Me.rdbHearingHI.TabIndex = 6
        Me.rdbHearingHI.TabStop = True
        Me.rdbHearingHI.Text = "HI"
        Me.ToolTip1.SetToolTip(Me.rdbHearingHI, "Hearing Impaired")
        Me.rdbHearingHI.UseVisualStyleBackColor = True
        '
        'rdbHearingCI
        '
        Me.rdbHearingCI.AutoSize = True
        Me.rdbHearingCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbHearingCI.Location = New System.Drawing.Point(34, 56)
        Me.rdbHearingCI.Name = "rdbHearingCI"
        Me.rdbHearingCI.Size = New System.Drawing.Size(35, 17)
        Me.rdbHearingCI.TabIndex = 4
        Me.rdbHearingCI.TabStop = True
        Me.rdbHearingCI.Text = "CI"
        Me.ToolTip1.SetToolTip(Me.rdbHearingCI, "Cochlear Implant")
        Me.rdbHearingCI.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(796, 461)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Contact"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.txtHowRecruited)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(769, 80)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "How Recruited?"
        '
        'txtHowRecruited
        '
        Me.txtHowRecruited.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHowRecruited.Location = New System.Drawing.Point(20, 40)
        Me.txtHowRecruited.Name = "txtHowRecruited"
        Me.txtHowRecruited.Size = New System.Drawing.Size(582, 20)
        Me.txtHowRecruited.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtHowRecruited, "Doctor, Event,...")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(0, 13)
        Me.Label22.TabIndex = 68
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.ckbNewsletter)
        Me.GroupBox4.Controls.Add(Me.txtFax2)
        Me.GroupBox4.Controls.Add(Me.txtFax1)
        Me.GroupBox4.Controls.Add(Me.txtPhoneOff1)
        Me.GroupBox4.Controls.Add(Me.txtPhonePriv1)
        Me.GroupBox4.Controls.Add(Me.txtEmailAddress)
        Me.GroupBox4.Controls.Add(Me.txtPhoneOff2)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.txtPhonePriv2)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 242)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(769, 151)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Phone, Fax, E-Mail:"
        '
        'ckbNewsletter
        '
        Me.ckbNewsletter.AutoSize = True
        Me.ckbNewsletter.Location = New System.Drawing.Point(415, 113)
        Me.ckbNewsletter.Name = "ckbNewsletter"
        Me.ckbNewsletter.Size = New System.Drawing.Size(76, 17)
        Me.ckbNewsletter.TabIndex = 81
        Me.ckbNewsletter.Text = "Newsletter"
        Me.ToolTip1.SetToolTip(Me.ckbNewsletter, "Send Newsletter e.g. for Events")
        Me.ckbNewsletter.UseVisualStyleBackColor = True
        '
        'txtFax2
        '
        Me.txtFax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax2.Location = New System.Drawing.Point(412, 66)
        Me.txtFax2.Name = "txtFax2"
        Me.txtFax2.Size = New System.Drawing.Size(190, 20)
        Me.txtFax2.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.txtFax2, "Fax Number")
        '
        'txtFax1
        '
        Me.txtFax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax1.Location = New System.Drawing.Point(412, 40)
        Me.txtFax1.Name = "txtFax1"
        Me.txtFax1.Size = New System.Drawing.Size(190, 20)
        Me.txtFax1.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.txtFax1, "Fax Number")
        '
        'txtPhoneOff1
        '
        Me.txtPhoneOff1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneOff1.Location = New System.Drawing.Point(216, 40)
        Me.txtPhoneOff1.Name = "txtPhoneOff1"
        Me.txtPhoneOff1.Size = New System.Drawing.Size(190, 20)
        Me.txtPhoneOff1.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.txtPhoneOff1, "Phone Number")
        '
        'txtPhonePriv1
        '
        Me.txtPhonePriv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhonePriv1.Location = New System.Drawing.Point(20, 40)
        Me.txtPhonePriv1.Name = "txtPhonePriv1"
        Me.txtPhonePriv1.Size = New System.Drawing.Size(190, 20)
        Me.txtPhonePriv1.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.txtPhonePriv1, "Phone Number")
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.Location = New System.Drawing.Point(20, 111)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(386, 20)
        Me.txtEmailAddress.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.txtEmailAddress, "Please enter addresses separated by semicolons! (mail1@server1.com;mail2@server2." & _
                "com;...)")
        '
        'txtPhoneOff2
        '
        Me.txtPhoneOff2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneOff2.Location = New System.Drawing.Point(216, 66)
        Me.txtPhoneOff2.Name = "txtPhoneOff2"
        Me.txtPhoneOff2.Size = New System.Drawing.Size(190, 20)
        Me.txtPhoneOff2.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.txtPhoneOff2, "Phone Number")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(174, 13)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "E-Mail Addresses (separated by "";"")"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(412, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 13)
        Me.Label46.TabIndex = 76
        Me.Label46.Text = "Fax Numbers"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(20, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(125, 13)
        Me.Label52.TabIndex = 73
        Me.Label52.Text = "Phone Numbers (Private)"
        '
        'txtPhonePriv2
        '
        Me.txtPhonePriv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhonePriv2.Location = New System.Drawing.Point(20, 66)
        Me.txtPhonePriv2.Name = "txtPhonePriv2"
        Me.txtPhonePriv2.Size = New System.Drawing.Size(190, 20)
        Me.txtPhonePriv2.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.txtPhonePriv2, "Phone Number")
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(216, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(120, 13)
        Me.Label54.TabIndex = 72
        Me.Label54.Text = "Phone Numbers (Office)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnGermany2)
        Me.GroupBox3.Controls.Add(Me.btnAustria2)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtCountry)
        Me.GroupBox3.Controls.Add(Me.txtPostalCode)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtAddress)
        Me.GroupBox3.Controls.Add(Me.txtCity)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 107)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(769, 125)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Address:"
        '
        'btnGermany2
        '
        Me.btnGermany2.Image = CType(resources.GetObject("btnGermany2.Image"), System.Drawing.Image)
        Me.btnGermany2.Location = New System.Drawing.Point(639, 80)
        Me.btnGermany2.Name = "btnGermany2"
        Me.btnGermany2.Size = New System.Drawing.Size(28, 28)
        Me.btnGermany2.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.btnGermany2, "Set to 'Germany'")
        Me.btnGermany2.UseVisualStyleBackColor = True
        '
        'btnAustria2
        '
        Me.btnAustria2.Image = CType(resources.GetObject("btnAustria2.Image"), System.Drawing.Image)
        Me.btnAustria2.Location = New System.Drawing.Point(608, 80)
        Me.btnAustria2.Name = "btnAustria2"
        Me.btnAustria2.Size = New System.Drawing.Size(28, 28)
        Me.btnAustria2.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.btnAustria2, "Set to 'Austria'")
        Me.btnAustria2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(412, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 13)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "Country (in English)"
        '
        'txtCountry
        '
        Me.txtCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Location = New System.Drawing.Point(412, 85)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(190, 20)
        Me.txtCountry.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.txtCountry, "Address")
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostalCode.Location = New System.Drawing.Point(290, 85)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(116, 20)
        Me.txtPostalCode.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.txtPostalCode, "Address")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 13)
        Me.Label25.TabIndex = 73
        Me.Label25.Text = "Street, Number"
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(20, 40)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(386, 20)
        Me.txtAddress.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.txtAddress, "Address")
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(20, 85)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(264, 20)
        Me.txtCity.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.txtCity, "Address")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(290, 69)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 13)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "Postal Code"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(126, 13)
        Me.Label24.TabIndex = 72
        Me.Label24.Text = "City (in Native Language)"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gbEtiology)
        Me.TabPage3.Controls.Add(Me.gbHA)
        Me.TabPage3.Controls.Add(Me.gbCI)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(796, 461)
        Me.TabPage3.TabIndex = 7
        Me.TabPage3.Text = "HI / CI"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gbEtiology
        '
        Me.gbEtiology.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbEtiology.Controls.Add(Me.txtEtiology)
        Me.gbEtiology.Location = New System.Drawing.Point(18, 359)
        Me.gbEtiology.Name = "gbEtiology"
        Me.gbEtiology.Size = New System.Drawing.Size(769, 96)
        Me.gbEtiology.TabIndex = 111
        Me.gbEtiology.TabStop = False
        Me.gbEtiology.Text = "Hearing Etiology:"
        '
        'txtEtiology
        '
        Me.txtEtiology.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEtiology.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEtiology.Location = New System.Drawing.Point(3, 16)
        Me.txtEtiology.Multiline = True
        Me.txtEtiology.Name = "txtEtiology"
        Me.txtEtiology.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEtiology.Size = New System.Drawing.Size(763, 77)
        Me.txtEtiology.TabIndex = 120
        '
        'gbHA
        '
        Me.gbHA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbHA.Controls.Add(Me.SplitContainer1)
        Me.gbHA.Location = New System.Drawing.Point(18, 17)
        Me.gbHA.Name = "gbHA"
        Me.gbHA.Size = New System.Drawing.Size(769, 99)
        Me.gbHA.TabIndex = 11
        Me.gbHA.TabStop = False
        Me.gbHA.Text = "Hearing Aids:"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 16)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbHAL)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox19)
        Me.SplitContainer1.Size = New System.Drawing.Size(763, 80)
        Me.SplitContainer1.SplitterDistance = 380
        Me.SplitContainer1.TabIndex = 85
        '
        'gbHAL
        '
        Me.gbHAL.Controls.Add(Me.btnAddDeviceS1)
        Me.gbHAL.Controls.Add(Me.ckbUnknownHAL)
        Me.gbHAL.Controls.Add(Me.dtpHAL)
        Me.gbHAL.Controls.Add(Me.Label34)
        Me.gbHAL.Controls.Add(Me.cmbHAL)
        Me.gbHAL.Controls.Add(Me.Label10)
        Me.gbHAL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbHAL.ForeColor = System.Drawing.Color.MediumBlue
        Me.gbHAL.Location = New System.Drawing.Point(0, 0)
        Me.gbHAL.Name = "gbHAL"
        Me.gbHAL.Size = New System.Drawing.Size(380, 80)
        Me.gbHAL.TabIndex = 22
        Me.gbHAL.TabStop = False
        Me.gbHAL.Text = "LEFT"
        '
        'btnAddDeviceS1
        '
        Me.btnAddDeviceS1.ForeColor = System.Drawing.Color.Black
        Me.btnAddDeviceS1.Location = New System.Drawing.Point(15, 57)
        Me.btnAddDeviceS1.Name = "btnAddDeviceS1"
        Me.btnAddDeviceS1.Size = New System.Drawing.Size(75, 19)
        Me.btnAddDeviceS1.TabIndex = 97
        Me.btnAddDeviceS1.Text = "New Device"
        Me.btnAddDeviceS1.UseVisualStyleBackColor = True
        '
        'ckbUnknownHAL
        '
        Me.ckbUnknownHAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbUnknownHAL.AutoSize = True
        Me.ckbUnknownHAL.Location = New System.Drawing.Point(286, 58)
        Me.ckbUnknownHAL.Name = "ckbUnknownHAL"
        Me.ckbUnknownHAL.Size = New System.Drawing.Size(46, 17)
        Me.ckbUnknownHAL.TabIndex = 54
        Me.ckbUnknownHAL.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.ckbUnknownHAL, "Not Available")
        Me.ckbUnknownHAL.UseVisualStyleBackColor = True
        '
        'dtpHAL
        '
        Me.dtpHAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpHAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpHAL.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHAL.Location = New System.Drawing.Point(286, 35)
        Me.dtpHAL.Name = "dtpHAL"
        Me.dtpHAL.Size = New System.Drawing.Size(84, 20)
        Me.dtpHAL.TabIndex = 52
        Me.dtpHAL.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(15, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 13)
        Me.Label34.TabIndex = 91
        Me.Label34.Text = "Hearing Aid"
        '
        'cmbHAL
        '
        Me.cmbHAL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbHAL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHAL.FormattingEnabled = True
        Me.cmbHAL.Location = New System.Drawing.Point(15, 35)
        Me.cmbHAL.Name = "cmbHAL"
        Me.cmbHAL.Size = New System.Drawing.Size(264, 21)
        Me.cmbHAL.Sorted = True
        Me.cmbHAL.TabIndex = 50
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(286, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 90
        Me.Label10.Text = "Since / From"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.btnAddDeviceS2)
        Me.GroupBox19.Controls.Add(Me.ckbUnknownHAR)
        Me.GroupBox19.Controls.Add(Me.dtpHAR)
        Me.GroupBox19.Controls.Add(Me.Label12)
        Me.GroupBox19.Controls.Add(Me.cmbHAR)
        Me.GroupBox19.Controls.Add(Me.Label26)
        Me.GroupBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox19.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(379, 80)
        Me.GroupBox19.TabIndex = 33
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "RIGHT"
        '
        'btnAddDeviceS2
        '
        Me.btnAddDeviceS2.ForeColor = System.Drawing.Color.Black
        Me.btnAddDeviceS2.Location = New System.Drawing.Point(15, 57)
        Me.btnAddDeviceS2.Name = "btnAddDeviceS2"
        Me.btnAddDeviceS2.Size = New System.Drawing.Size(75, 19)
        Me.btnAddDeviceS2.TabIndex = 96
        Me.btnAddDeviceS2.Text = "New Device"
        Me.btnAddDeviceS2.UseVisualStyleBackColor = True
        '
        'ckbUnknownHAR
        '
        Me.ckbUnknownHAR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbUnknownHAR.AutoSize = True
        Me.ckbUnknownHAR.Location = New System.Drawing.Point(288, 58)
        Me.ckbUnknownHAR.Name = "ckbUnknownHAR"
        Me.ckbUnknownHAR.Size = New System.Drawing.Size(46, 17)
        Me.ckbUnknownHAR.TabIndex = 60
        Me.ckbUnknownHAR.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.ckbUnknownHAR, "Not Available")
        Me.ckbUnknownHAR.UseVisualStyleBackColor = True
        '
        'dtpHAR
        '
        Me.dtpHAR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpHAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpHAR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHAR.Location = New System.Drawing.Point(288, 35)
        Me.dtpHAR.Name = "dtpHAR"
        Me.dtpHAR.Size = New System.Drawing.Size(84, 20)
        Me.dtpHAR.TabIndex = 58
        Me.dtpHAR.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "Hearing Aid"
        '
        'cmbHAR
        '
        Me.cmbHAR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbHAR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHAR.FormattingEnabled = True
        Me.cmbHAR.Location = New System.Drawing.Point(15, 35)
        Me.cmbHAR.Name = "cmbHAR"
        Me.cmbHAR.Size = New System.Drawing.Size(266, 21)
        Me.cmbHAR.Sorted = True
        Me.cmbHAR.TabIndex = 56
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(288, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 13)
        Me.Label26.TabIndex = 94
        Me.Label26.Text = "Since / From"
        '
        'gbCI
        '
        Me.gbCI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCI.Controls.Add(Me.SplitContainer2)
        Me.gbCI.Location = New System.Drawing.Point(18, 121)
        Me.gbCI.Name = "gbCI"
        Me.gbCI.Size = New System.Drawing.Size(769, 234)
        Me.gbCI.TabIndex = 44
        Me.gbCI.TabStop = False
        Me.gbCI.Text = "Cochlear Implants:"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 16)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox16)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox8)
        Me.SplitContainer2.Size = New System.Drawing.Size(763, 215)
        Me.SplitContainer2.SplitterDistance = 380
        Me.SplitContainer2.TabIndex = 86
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label45)
        Me.GroupBox16.Controls.Add(Me.ckbUnknownLOL)
        Me.GroupBox16.Controls.Add(Me.ckbUnknownFOL)
        Me.GroupBox16.Controls.Add(Me.ckbUnknownDeL)
        Me.GroupBox16.Controls.Add(Me.dtpLOPL)
        Me.GroupBox16.Controls.Add(Me.SplitContainer3)
        Me.GroupBox16.Controls.Add(Me.txtLOPL)
        Me.GroupBox16.Controls.Add(Me.Label33)
        Me.GroupBox16.Controls.Add(Me.txtFOPL)
        Me.GroupBox16.Controls.Add(Me.Label27)
        Me.GroupBox16.Controls.Add(Me.dtpFOPL)
        Me.GroupBox16.Controls.Add(Me.Label15)
        Me.GroupBox16.Controls.Add(Me.Label30)
        Me.GroupBox16.Controls.Add(Me.dtpDeafL)
        Me.GroupBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox16.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox16.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(380, 215)
        Me.GroupBox16.TabIndex = 55
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "LEFT"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(160, 9)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 13)
        Me.Label45.TabIndex = 104
        Me.Label45.Text = "N/A"
        '
        'ckbUnknownLOL
        '
        Me.ckbUnknownLOL.AutoSize = True
        Me.ckbUnknownLOL.Location = New System.Drawing.Point(166, 83)
        Me.ckbUnknownLOL.Name = "ckbUnknownLOL"
        Me.ckbUnknownLOL.Size = New System.Drawing.Size(15, 14)
        Me.ckbUnknownLOL.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.ckbUnknownLOL, "Not Available")
        Me.ckbUnknownLOL.UseVisualStyleBackColor = True
        '
        'ckbUnknownFOL
        '
        Me.ckbUnknownFOL.AutoSize = True
        Me.ckbUnknownFOL.Location = New System.Drawing.Point(166, 58)
        Me.ckbUnknownFOL.Name = "ckbUnknownFOL"
        Me.ckbUnknownFOL.Size = New System.Drawing.Size(15, 14)
        Me.ckbUnknownFOL.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.ckbUnknownFOL, "Not Available")
        Me.ckbUnknownFOL.UseVisualStyleBackColor = True
        '
        'ckbUnknownDeL
        '
        Me.ckbUnknownDeL.AutoSize = True
        Me.ckbUnknownDeL.Location = New System.Drawing.Point(166, 28)
        Me.ckbUnknownDeL.Name = "ckbUnknownDeL"
        Me.ckbUnknownDeL.Size = New System.Drawing.Size(15, 14)
        Me.ckbUnknownDeL.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.ckbUnknownDeL, "Not Available")
        Me.ckbUnknownDeL.UseVisualStyleBackColor = True
        '
        'dtpLOPL
        '
        Me.dtpLOPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpLOPL.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLOPL.Location = New System.Drawing.Point(77, 80)
        Me.dtpLOPL.Name = "dtpLOPL"
        Me.dtpLOPL.Size = New System.Drawing.Size(84, 20)
        Me.dtpLOPL.TabIndex = 72
        Me.dtpLOPL.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 103)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnNewDeviceS3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label36)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label35)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbFIL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbCIL)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnNewDeviceS4)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label38)
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmbFPL)
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmbCPL)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label37)
        Me.SplitContainer3.Size = New System.Drawing.Size(374, 109)
        Me.SplitContainer3.SplitterDistance = 184
        Me.SplitContainer3.TabIndex = 77
        '
        'btnNewDeviceS3
        '
        Me.btnNewDeviceS3.ForeColor = System.Drawing.Color.Black
        Me.btnNewDeviceS3.Location = New System.Drawing.Point(5, 87)
        Me.btnNewDeviceS3.Name = "btnNewDeviceS3"
        Me.btnNewDeviceS3.Size = New System.Drawing.Size(75, 19)
        Me.btnNewDeviceS3.TabIndex = 105
        Me.btnNewDeviceS3.Text = "New Device"
        Me.btnNewDeviceS3.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(5, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 13)
        Me.Label36.TabIndex = 101
        Me.Label36.Text = "First Implant"
        '
        'Label35
        '
        Me.Label35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(5, 44)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(78, 13)
        Me.Label35.TabIndex = 104
        Me.Label35.Text = "Current Implant"
        '
        'cmbFIL
        '
        Me.cmbFIL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFIL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFIL.FormattingEnabled = True
        Me.cmbFIL.Location = New System.Drawing.Point(5, 21)
        Me.cmbFIL.Name = "cmbFIL"
        Me.cmbFIL.Size = New System.Drawing.Size(175, 21)
        Me.cmbFIL.Sorted = True
        Me.cmbFIL.TabIndex = 80
        '
        'cmbCIL
        '
        Me.cmbCIL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCIL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCIL.FormattingEnabled = True
        Me.cmbCIL.Location = New System.Drawing.Point(5, 60)
        Me.cmbCIL.Name = "cmbCIL"
        Me.cmbCIL.Size = New System.Drawing.Size(175, 21)
        Me.cmbCIL.Sorted = True
        Me.cmbCIL.TabIndex = 82
        '
        'btnNewDeviceS4
        '
        Me.btnNewDeviceS4.ForeColor = System.Drawing.Color.Black
        Me.btnNewDeviceS4.Location = New System.Drawing.Point(6, 87)
        Me.btnNewDeviceS4.Name = "btnNewDeviceS4"
        Me.btnNewDeviceS4.Size = New System.Drawing.Size(75, 19)
        Me.btnNewDeviceS4.TabIndex = 106
        Me.btnNewDeviceS4.Text = "New Device"
        Me.btnNewDeviceS4.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(76, 13)
        Me.Label38.TabIndex = 106
        Me.Label38.Text = "First Processor"
        '
        'cmbFPL
        '
        Me.cmbFPL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFPL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFPL.FormattingEnabled = True
        Me.cmbFPL.Location = New System.Drawing.Point(6, 21)
        Me.cmbFPL.Name = "cmbFPL"
        Me.cmbFPL.Size = New System.Drawing.Size(174, 21)
        Me.cmbFPL.Sorted = True
        Me.cmbFPL.TabIndex = 84
        '
        'cmbCPL
        '
        Me.cmbCPL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCPL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCPL.FormattingEnabled = True
        Me.cmbCPL.Location = New System.Drawing.Point(7, 60)
        Me.cmbCPL.Name = "cmbCPL"
        Me.cmbCPL.Size = New System.Drawing.Size(174, 21)
        Me.cmbCPL.Sorted = True
        Me.cmbCPL.TabIndex = 86
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(4, 44)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(91, 13)
        Me.Label37.TabIndex = 108
        Me.Label37.Text = "Current Processor"
        '
        'txtLOPL
        '
        Me.txtLOPL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLOPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLOPL.Location = New System.Drawing.Point(188, 80)
        Me.txtLOPL.Name = "txtLOPL"
        Me.txtLOPL.Size = New System.Drawing.Size(185, 20)
        Me.txtLOPL.TabIndex = 76
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(9, 83)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(66, 13)
        Me.Label33.TabIndex = 98
        Me.Label33.Text = "Last Surgery"
        '
        'txtFOPL
        '
        Me.txtFOPL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFOPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFOPL.Location = New System.Drawing.Point(188, 55)
        Me.txtFOPL.Name = "txtFOPL"
        Me.txtFOPL.Size = New System.Drawing.Size(185, 20)
        Me.txtFOPL.TabIndex = 70
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(185, 39)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(138, 13)
        Me.Label27.TabIndex = 96
        Me.Label27.Text = "Comment (City, Surgeon, ...)"
        '
        'dtpFOPL
        '
        Me.dtpFOPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpFOPL.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFOPL.Location = New System.Drawing.Point(77, 55)
        Me.dtpFOPL.Name = "dtpFOPL"
        Me.dtpFOPL.Size = New System.Drawing.Size(84, 20)
        Me.dtpFOPL.TabIndex = 66
        Me.dtpFOPL.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 13)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "First Surgery"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(9, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 13)
        Me.Label30.TabIndex = 86
        Me.Label30.Text = "Deafening"
        '
        'dtpDeafL
        '
        Me.dtpDeafL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpDeafL.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDeafL.Location = New System.Drawing.Point(77, 25)
        Me.dtpDeafL.Name = "dtpDeafL"
        Me.dtpDeafL.Size = New System.Drawing.Size(84, 20)
        Me.dtpDeafL.TabIndex = 62
        Me.dtpDeafL.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.ckbUnknownLOR)
        Me.GroupBox8.Controls.Add(Me.ckbUnknownFOR)
        Me.GroupBox8.Controls.Add(Me.ckbUnknownDeR)
        Me.GroupBox8.Controls.Add(Me.SplitContainer4)
        Me.GroupBox8.Controls.Add(Me.txtLOPR)
        Me.GroupBox8.Controls.Add(Me.dtpLOPR)
        Me.GroupBox8.Controls.Add(Me.Label41)
        Me.GroupBox8.Controls.Add(Me.txtFOPR)
        Me.GroupBox8.Controls.Add(Me.Label42)
        Me.GroupBox8.Controls.Add(Me.dtpFOPR)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.dtpDeafR)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(379, 215)
        Me.GroupBox8.TabIndex = 66
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "RIGHT"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(160, 9)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(27, 13)
        Me.Label47.TabIndex = 108
        Me.Label47.Text = "N/A"
        '
        'ckbUnknownLOR
        '
        Me.ckbUnknownLOR.AutoSize = True
        Me.ckbUnknownLOR.Location = New System.Drawing.Point(166, 83)
        Me.ckbUnknownLOR.Name = "ckbUnknownLOR"
        Me.ckbUnknownLOR.Size = New System.Drawing.Size(15, 14)
        Me.ckbUnknownLOR.TabIndex = 102
        Me.ToolTip1.SetToolTip(Me.ckbUnknownLOR, "Not Available")
        Me.ckbUnknownLOR.UseVisualStyleBackColor = True
        '
        'ckbUnknownFOR
        '
        Me.ckbUnknownFOR.AutoSize = True
        Me.ckbUnknownFOR.Location = New System.Drawing.Point(166, 58)
        Me.ckbUnknownFOR.Name = "ckbUnknownFOR"
        Me.ckbUnknownFOR.Size = New System.Drawing.Size(15, 14)
        Me.ckbUnknownFOR.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.ckbUnknownFOR, "Not Available")
        Me.ckbUnknownFOR.UseVisualStyleBackColor = True
        '
        'ckbUnknownDeR
        '
        Me.ckbUnknownDeR.AutoSize = True
        Me.ckbUnknownDeR.Location = New System.Drawing.Point(166, 28)
        Me.ckbUnknownDeR.Name = "ckbUnknownDeR"
        Me.ckbUnknownDeR.Size = New System.Drawing.Size(15, 14)
        Me.ckbUnknownDeR.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.ckbUnknownDeR, "Not Available")
        Me.ckbUnknownDeR.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 103)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnNewDeviceS5)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label31)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label32)
        Me.SplitContainer4.Panel1.Controls.Add(Me.cmbFIR)
        Me.SplitContainer4.Panel1.Controls.Add(Me.cmbCIR)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.btnNewDeviceS6)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label39)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmbFPR)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmbCPR)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label40)
        Me.SplitContainer4.Size = New System.Drawing.Size(373, 109)
        Me.SplitContainer4.SplitterDistance = 182
        Me.SplitContainer4.TabIndex = 105
        '
        'btnNewDeviceS5
        '
        Me.btnNewDeviceS5.ForeColor = System.Drawing.Color.Black
        Me.btnNewDeviceS5.Location = New System.Drawing.Point(5, 87)
        Me.btnNewDeviceS5.Name = "btnNewDeviceS5"
        Me.btnNewDeviceS5.Size = New System.Drawing.Size(75, 19)
        Me.btnNewDeviceS5.TabIndex = 121
        Me.btnNewDeviceS5.Text = "New Device"
        Me.btnNewDeviceS5.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(5, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 13)
        Me.Label31.TabIndex = 101
        Me.Label31.Text = "First Implant"
        '
        'Label32
        '
        Me.Label32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(5, 44)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 13)
        Me.Label32.TabIndex = 104
        Me.Label32.Text = "Current Implant"
        '
        'cmbFIR
        '
        Me.cmbFIR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFIR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFIR.FormattingEnabled = True
        Me.cmbFIR.Location = New System.Drawing.Point(5, 21)
        Me.cmbFIR.Name = "cmbFIR"
        Me.cmbFIR.Size = New System.Drawing.Size(172, 21)
        Me.cmbFIR.Sorted = True
        Me.cmbFIR.TabIndex = 110
        '
        'cmbCIR
        '
        Me.cmbCIR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCIR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCIR.FormattingEnabled = True
        Me.cmbCIR.Location = New System.Drawing.Point(5, 60)
        Me.cmbCIR.Name = "cmbCIR"
        Me.cmbCIR.Size = New System.Drawing.Size(172, 21)
        Me.cmbCIR.Sorted = True
        Me.cmbCIR.TabIndex = 112
        '
        'btnNewDeviceS6
        '
        Me.btnNewDeviceS6.ForeColor = System.Drawing.Color.Black
        Me.btnNewDeviceS6.Location = New System.Drawing.Point(7, 87)
        Me.btnNewDeviceS6.Name = "btnNewDeviceS6"
        Me.btnNewDeviceS6.Size = New System.Drawing.Size(75, 19)
        Me.btnNewDeviceS6.TabIndex = 122
        Me.btnNewDeviceS6.Text = "New Device"
        Me.btnNewDeviceS6.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(5, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(76, 13)
        Me.Label39.TabIndex = 106
        Me.Label39.Text = "First Processor"
        '
        'cmbFPR
        '
        Me.cmbFPR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFPR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFPR.FormattingEnabled = True
        Me.cmbFPR.Location = New System.Drawing.Point(6, 21)
        Me.cmbFPR.Name = "cmbFPR"
        Me.cmbFPR.Size = New System.Drawing.Size(174, 21)
        Me.cmbFPR.Sorted = True
        Me.cmbFPR.TabIndex = 114
        '
        'cmbCPR
        '
        Me.cmbCPR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCPR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCPR.FormattingEnabled = True
        Me.cmbCPR.Location = New System.Drawing.Point(7, 60)
        Me.cmbCPR.Name = "cmbCPR"
        Me.cmbCPR.Size = New System.Drawing.Size(174, 21)
        Me.cmbCPR.Sorted = True
        Me.cmbCPR.TabIndex = 116
        '
        'Label40
        '
        Me.Label40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(4, 44)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(91, 13)
        Me.Label40.TabIndex = 108
        Me.Label40.Text = "Current Processor"
        '
        'txtLOPR
        '
        Me.txtLOPR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLOPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLOPR.Location = New System.Drawing.Point(188, 80)
        Me.txtLOPR.Name = "txtLOPR"
        Me.txtLOPR.Size = New System.Drawing.Size(185, 20)
        Me.txtLOPR.TabIndex = 104
        '
        'dtpLOPR
        '
        Me.dtpLOPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpLOPR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLOPR.Location = New System.Drawing.Point(77, 80)
        Me.dtpLOPR.Name = "dtpLOPR"
        Me.dtpLOPR.Size = New System.Drawing.Size(84, 20)
        Me.dtpLOPR.TabIndex = 100
        Me.dtpLOPR.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(9, 83)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 13)
        Me.Label41.TabIndex = 98
        Me.Label41.Text = "Last Surgery"
        '
        'txtFOPR
        '
        Me.txtFOPR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFOPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFOPR.Location = New System.Drawing.Point(188, 55)
        Me.txtFOPR.Name = "txtFOPR"
        Me.txtFOPR.Size = New System.Drawing.Size(185, 20)
        Me.txtFOPR.TabIndex = 98
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(185, 39)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(138, 13)
        Me.Label42.TabIndex = 96
        Me.Label42.Text = "Comment (City, Surgeon, ...)"
        '
        'dtpFOPR
        '
        Me.dtpFOPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpFOPR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFOPR.Location = New System.Drawing.Point(77, 55)
        Me.dtpFOPR.Name = "dtpFOPR"
        Me.dtpFOPR.Size = New System.Drawing.Size(84, 20)
        Me.dtpFOPR.TabIndex = 94
        Me.dtpFOPR.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(9, 58)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 94
        Me.Label43.Text = "First Surgery"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(9, 28)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 13)
        Me.Label44.TabIndex = 86
        Me.Label44.Text = "Deafening"
        '
        'dtpDeafR
        '
        Me.dtpDeafR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpDeafR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDeafR.Location = New System.Drawing.Point(77, 25)
        Me.dtpDeafR.Name = "dtpDeafR"
        Me.dtpDeafR.Size = New System.Drawing.Size(84, 20)
        Me.dtpDeafR.TabIndex = 90
        Me.dtpDeafR.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.SplitContainer6)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(796, 461)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Studies"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer6.IsSplitterFixed = True
        Me.SplitContainer6.Location = New System.Drawing.Point(15, 343)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.GroupBox6)
        Me.SplitContainer6.Panel1MinSize = 0
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.GroupBox12)
        Me.SplitContainer6.Panel2MinSize = 0
        Me.SplitContainer6.Size = New System.Drawing.Size(769, 112)
        Me.SplitContainer6.SplitterDistance = 382
        Me.SplitContainer6.TabIndex = 34
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtAriStudies)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(382, 112)
        Me.GroupBox6.TabIndex = 31
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Studies at WelviTra"
        '
        'txtAriStudies
        '
        Me.txtAriStudies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAriStudies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAriStudies.Location = New System.Drawing.Point(3, 16)
        Me.txtAriStudies.Multiline = True
        Me.txtAriStudies.Name = "txtAriStudies"
        Me.txtAriStudies.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAriStudies.Size = New System.Drawing.Size(376, 93)
        Me.txtAriStudies.TabIndex = 32
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.btnHrtfLas)
        Me.GroupBox12.Controls.Add(Me.btnHrtf)
        Me.GroupBox12.Controls.Add(Me.txtMatlabParameters)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox12.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(383, 112)
        Me.GroupBox12.TabIndex = 33
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Additional MATLAB structure parameters"
        '
        'btnHrtfLas
        '
        Me.btnHrtfLas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHrtfLas.Location = New System.Drawing.Point(298, 45)
        Me.btnHrtfLas.Name = "btnHrtfLas"
        Me.btnHrtfLas.Size = New System.Drawing.Size(78, 23)
        Me.btnHrtfLas.TabIndex = 34
        Me.btnHrtfLas.Text = "HRTF LAS"
        Me.btnHrtfLas.UseVisualStyleBackColor = True
        '
        'btnHrtf
        '
        Me.btnHrtf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHrtf.Location = New System.Drawing.Point(298, 16)
        Me.btnHrtf.Name = "btnHrtf"
        Me.btnHrtf.Size = New System.Drawing.Size(79, 23)
        Me.btnHrtf.TabIndex = 33
        Me.btnHrtf.Text = "HRTF"
        Me.btnHrtf.UseVisualStyleBackColor = True
        '
        'txtMatlabParameters
        '
        Me.txtMatlabParameters.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatlabParameters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatlabParameters.Location = New System.Drawing.Point(3, 16)
        Me.txtMatlabParameters.Multiline = True
        Me.txtMatlabParameters.Name = "txtMatlabParameters"
        Me.txtMatlabParameters.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMatlabParameters.Size = New System.Drawing.Size(289, 93)
        Me.txtMatlabParameters.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.txtMatlabParameters, "Syntax: field;value")
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.txtExtStudies)
        Me.GroupBox11.Location = New System.Drawing.Point(15, 266)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(769, 70)
        Me.GroupBox11.TabIndex = 30
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Extern Studies"
        '
        'txtExtStudies
        '
        Me.txtExtStudies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExtStudies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtStudies.Location = New System.Drawing.Point(3, 16)
        Me.txtExtStudies.Multiline = True
        Me.txtExtStudies.Name = "txtExtStudies"
        Me.txtExtStudies.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExtStudies.Size = New System.Drawing.Size(763, 51)
        Me.txtExtStudies.TabIndex = 32
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.txtOtherImpairments)
        Me.GroupBox10.Location = New System.Drawing.Point(15, 190)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(769, 70)
        Me.GroupBox10.TabIndex = 20
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Impairments"
        '
        'txtOtherImpairments
        '
        Me.txtOtherImpairments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOtherImpairments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherImpairments.Location = New System.Drawing.Point(3, 16)
        Me.txtOtherImpairments.Multiline = True
        Me.txtOtherImpairments.Name = "txtOtherImpairments"
        Me.txtOtherImpairments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOtherImpairments.Size = New System.Drawing.Size(763, 51)
        Me.txtOtherImpairments.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.txtOtherImpairments, "eg. glasses")
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.btnImportAgra)
        Me.GroupBox9.Controls.Add(Me.ckbNoAgra)
        Me.GroupBox9.Controls.Add(Me.dtpLastAgra)
        Me.GroupBox9.Controls.Add(Me.SplitContainer5)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(769, 167)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Audiograms:"
        '
        'btnImportAgra
        '
        Me.btnImportAgra.ForeColor = System.Drawing.Color.Black
        Me.btnImportAgra.Location = New System.Drawing.Point(323, 35)
        Me.btnImportAgra.Name = "btnImportAgra"
        Me.btnImportAgra.Size = New System.Drawing.Size(59, 22)
        Me.btnImportAgra.TabIndex = 98
        Me.btnImportAgra.Text = "Import"
        Me.btnImportAgra.UseVisualStyleBackColor = True
        '
        'ckbNoAgra
        '
        Me.ckbNoAgra.AutoSize = True
        Me.ckbNoAgra.Location = New System.Drawing.Point(224, 38)
        Me.ckbNoAgra.Name = "ckbNoAgra"
        Me.ckbNoAgra.Size = New System.Drawing.Size(95, 17)
        Me.ckbNoAgra.TabIndex = 6
        Me.ckbNoAgra.Text = "NO Audiogram"
        Me.ckbNoAgra.UseVisualStyleBackColor = True
        '
        'dtpLastAgra
        '
        Me.dtpLastAgra.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLastAgra.Location = New System.Drawing.Point(18, 35)
        Me.dtpLastAgra.Name = "dtpLastAgra"
        Me.dtpLastAgra.Size = New System.Drawing.Size(200, 20)
        Me.dtpLastAgra.TabIndex = 4
        Me.dtpLastAgra.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainer5.IsSplitterFixed = True
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 57)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.txtAgraL)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label48)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.txtAgraR)
        Me.SplitContainer5.Panel2.Controls.Add(Me.Label49)
        Me.SplitContainer5.Size = New System.Drawing.Size(763, 107)
        Me.SplitContainer5.SplitterDistance = 379
        Me.SplitContainer5.TabIndex = 10
        '
        'txtAgraL
        '
        Me.txtAgraL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtAgraL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgraL.Location = New System.Drawing.Point(0, 23)
        Me.txtAgraL.Multiline = True
        Me.txtAgraL.Name = "txtAgraL"
        Me.txtAgraL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgraL.Size = New System.Drawing.Size(379, 84)
        Me.txtAgraL.TabIndex = 12
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label48.Location = New System.Drawing.Point(3, 7)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(66, 13)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "Audiogram L"
        '
        'txtAgraR
        '
        Me.txtAgraR.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtAgraR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgraR.Location = New System.Drawing.Point(0, 23)
        Me.txtAgraR.Multiline = True
        Me.txtAgraR.Name = "txtAgraR"
        Me.txtAgraR.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgraR.Size = New System.Drawing.Size(380, 84)
        Me.txtAgraR.TabIndex = 14
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(3, 7)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(68, 13)
        Me.Label49.TabIndex = 83
        Me.Label49.Text = "Audiogram R"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(15, 17)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(113, 13)
        Me.Label50.TabIndex = 84
        Me.Label50.Text = "Last Audiogram at NHL"
        '
        'Phonetics
        '
        Me.Phonetics.Controls.Add(Me.btnAddAge)
        Me.Phonetics.Controls.Add(Me.lblAgePhonetics)
        Me.Phonetics.Controls.Add(Me.btnAddDate)
        Me.Phonetics.Controls.Add(Me.txtRecordsDates)
        Me.Phonetics.Controls.Add(Me.rdbEdCompulsorySchool)
        Me.Phonetics.Controls.Add(Me.rdbEdApprenticeship)
        Me.Phonetics.Controls.Add(Me.rdbEdNA)
        Me.Phonetics.Controls.Add(Me.rdbEdALevels)
        Me.Phonetics.Controls.Add(Me.rdbEdAcademic)
        Me.Phonetics.Controls.Add(Me.dtpRec1)
        Me.Phonetics.Controls.Add(Me.txtHearingTypeReminder)
        Me.Phonetics.Controls.Add(Me.txtLanguage)
        Me.Phonetics.Controls.Add(Me.Label64)
        Me.Phonetics.Controls.Add(Me.txtRelatives)
        Me.Phonetics.Controls.Add(Me.Label63)
        Me.Phonetics.Controls.Add(Me.txtEducation)
        Me.Phonetics.Controls.Add(Me.Label61)
        Me.Phonetics.Controls.Add(Me.GroupBox13)
        Me.Phonetics.Controls.Add(Me.txtAgeRecords)
        Me.Phonetics.Controls.Add(Me.Label57)
        Me.Phonetics.Controls.Add(Me.btnAssignPhoneticsID)
        Me.Phonetics.Controls.Add(Me.txtSmoker)
        Me.Phonetics.Controls.Add(Me.Label56)
        Me.Phonetics.Controls.Add(Me.Label55)
        Me.Phonetics.Controls.Add(Me.txtPhoneticsID)
        Me.Phonetics.Controls.Add(Me.Label51)
        Me.Phonetics.Location = New System.Drawing.Point(4, 22)
        Me.Phonetics.Name = "Phonetics"
        Me.Phonetics.Padding = New System.Windows.Forms.Padding(3)
        Me.Phonetics.Size = New System.Drawing.Size(796, 461)
        Me.Phonetics.TabIndex = 8
        Me.Phonetics.Text = "Phonetics"
        Me.Phonetics.UseVisualStyleBackColor = True
        '
        'btnAddAge
        '
        Me.btnAddAge.Location = New System.Drawing.Point(241, 70)
        Me.btnAddAge.Name = "btnAddAge"
        Me.btnAddAge.Size = New System.Drawing.Size(120, 23)
        Me.btnAddAge.TabIndex = 81
        Me.btnAddAge.Text = "Append Age →"
        Me.ToolTip1.SetToolTip(Me.btnAddAge, "Append current age to list of ages")
        Me.btnAddAge.UseVisualStyleBackColor = True
        '
        'lblAgePhonetics
        '
        Me.lblAgePhonetics.AutoSize = True
        Me.lblAgePhonetics.Location = New System.Drawing.Point(142, 75)
        Me.lblAgePhonetics.Name = "lblAgePhonetics"
        Me.lblAgePhonetics.Size = New System.Drawing.Size(0, 13)
        Me.lblAgePhonetics.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.lblAgePhonetics, "Current age")
        '
        'btnAddDate
        '
        Me.btnAddDate.Location = New System.Drawing.Point(241, 44)
        Me.btnAddDate.Name = "btnAddDate"
        Me.btnAddDate.Size = New System.Drawing.Size(120, 23)
        Me.btnAddDate.TabIndex = 19
        Me.btnAddDate.Text = "Append Date →"
        Me.ToolTip1.SetToolTip(Me.btnAddDate, "Append selected date to list of records")
        Me.btnAddDate.UseVisualStyleBackColor = True
        '
        'txtRecordsDates
        '
        Me.txtRecordsDates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRecordsDates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecordsDates.Location = New System.Drawing.Point(383, 46)
        Me.txtRecordsDates.Name = "txtRecordsDates"
        Me.txtRecordsDates.ReadOnly = True
        Me.txtRecordsDates.Size = New System.Drawing.Size(384, 20)
        Me.txtRecordsDates.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtRecordsDates, "List of records (dates)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double-click to edit!")
        '
        'rdbEdCompulsorySchool
        '
        Me.rdbEdCompulsorySchool.AutoSize = True
        Me.rdbEdCompulsorySchool.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbEdCompulsorySchool.Location = New System.Drawing.Point(313, 169)
        Me.rdbEdCompulsorySchool.Name = "rdbEdCompulsorySchool"
        Me.rdbEdCompulsorySchool.Size = New System.Drawing.Size(115, 17)
        Me.rdbEdCompulsorySchool.TabIndex = 26
        Me.rdbEdCompulsorySchool.TabStop = True
        Me.rdbEdCompulsorySchool.Text = "Compulsory School"
        Me.ToolTip1.SetToolTip(Me.rdbEdCompulsorySchool, "9 years in Austria")
        Me.rdbEdCompulsorySchool.UseVisualStyleBackColor = True
        '
        'rdbEdApprenticeship
        '
        Me.rdbEdApprenticeship.AutoSize = True
        Me.rdbEdApprenticeship.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbEdApprenticeship.Location = New System.Drawing.Point(313, 151)
        Me.rdbEdApprenticeship.Name = "rdbEdApprenticeship"
        Me.rdbEdApprenticeship.Size = New System.Drawing.Size(95, 17)
        Me.rdbEdApprenticeship.TabIndex = 26
        Me.rdbEdApprenticeship.TabStop = True
        Me.rdbEdApprenticeship.Text = "Apprenticeship"
        Me.ToolTip1.SetToolTip(Me.rdbEdApprenticeship, "Electrician, Plumber, Clerk,...")
        Me.rdbEdApprenticeship.UseVisualStyleBackColor = True
        '
        'rdbEdNA
        '
        Me.rdbEdNA.AutoSize = True
        Me.rdbEdNA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbEdNA.Location = New System.Drawing.Point(140, 151)
        Me.rdbEdNA.Name = "rdbEdNA"
        Me.rdbEdNA.Size = New System.Drawing.Size(45, 17)
        Me.rdbEdNA.TabIndex = 26
        Me.rdbEdNA.TabStop = True
        Me.rdbEdNA.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.rdbEdNA, "Not available/not known")
        Me.rdbEdNA.UseVisualStyleBackColor = True
        '
        'rdbEdALevels
        '
        Me.rdbEdALevels.AutoSize = True
        Me.rdbEdALevels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbEdALevels.Location = New System.Drawing.Point(203, 169)
        Me.rdbEdALevels.Name = "rdbEdALevels"
        Me.rdbEdALevels.Size = New System.Drawing.Size(66, 17)
        Me.rdbEdALevels.TabIndex = 26
        Me.rdbEdALevels.TabStop = True
        Me.rdbEdALevels.Text = "A Levels"
        Me.ToolTip1.SetToolTip(Me.rdbEdALevels, "Secondary School")
        Me.rdbEdALevels.UseVisualStyleBackColor = True
        '
        'rdbEdAcademic
        '
        Me.rdbEdAcademic.AutoSize = True
        Me.rdbEdAcademic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbEdAcademic.Location = New System.Drawing.Point(203, 151)
        Me.rdbEdAcademic.Name = "rdbEdAcademic"
        Me.rdbEdAcademic.Size = New System.Drawing.Size(110, 17)
        Me.rdbEdAcademic.TabIndex = 26
        Me.rdbEdAcademic.TabStop = True
        Me.rdbEdAcademic.Text = "Academic Degree"
        Me.ToolTip1.SetToolTip(Me.rdbEdAcademic, "University, University of Applied Sciences,...")
        Me.rdbEdAcademic.UseVisualStyleBackColor = True
        '
        'dtpRec1
        '
        Me.dtpRec1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpRec1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRec1.Location = New System.Drawing.Point(140, 46)
        Me.dtpRec1.Name = "dtpRec1"
        Me.dtpRec1.Size = New System.Drawing.Size(88, 20)
        Me.dtpRec1.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.dtpRec1, "Select date of records")
        Me.dtpRec1.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'txtHearingTypeReminder
        '
        Me.txtHearingTypeReminder.AutoSize = True
        Me.txtHearingTypeReminder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHearingTypeReminder.Location = New System.Drawing.Point(380, 23)
        Me.txtHearingTypeReminder.Name = "txtHearingTypeReminder"
        Me.txtHearingTypeReminder.Size = New System.Drawing.Size(332, 13)
        Me.txtHearingTypeReminder.TabIndex = 77
        Me.txtHearingTypeReminder.Text = "Please assign Hearing Type in General Tab!!! (NH/CI/HI)"
        Me.ToolTip1.SetToolTip(Me.txtHearingTypeReminder, "NH: Normal hearing, CI: Cochlear implant, HI: Hearing impaired")
        '
        'txtLanguage
        '
        Me.txtLanguage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLanguage.Location = New System.Drawing.Point(140, 124)
        Me.txtLanguage.Name = "txtLanguage"
        Me.txtLanguage.Size = New System.Drawing.Size(627, 20)
        Me.txtLanguage.TabIndex = 25
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(17, 127)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(96, 13)
        Me.Label64.TabIndex = 72
        Me.Label64.Text = "Language/Dialect:"
        '
        'txtRelatives
        '
        Me.txtRelatives.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRelatives.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelatives.Location = New System.Drawing.Point(140, 192)
        Me.txtRelatives.Name = "txtRelatives"
        Me.txtRelatives.Size = New System.Drawing.Size(627, 20)
        Me.txtRelatives.TabIndex = 28
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(17, 195)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(91, 13)
        Me.Label63.TabIndex = 69
        Me.Label63.Text = "Related Subjects:"
        '
        'txtEducation
        '
        Me.txtEducation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEducation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEducation.Location = New System.Drawing.Point(448, 150)
        Me.txtEducation.Multiline = True
        Me.txtEducation.Name = "txtEducation"
        Me.txtEducation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEducation.Size = New System.Drawing.Size(319, 36)
        Me.txtEducation.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.txtEducation, "Education (subject, parents,...)")
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(17, 153)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(58, 13)
        Me.Label61.TabIndex = 66
        Me.Label61.Text = "Education:"
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.ckbKarawane)
        Me.GroupBox13.Controls.Add(Me.ckbBerlin)
        Me.GroupBox13.Controls.Add(Me.ckbNorthwind)
        Me.GroupBox13.Controls.Add(Me.ckbA)
        Me.GroupBox13.Controls.Add(Me.ckbEGG)
        Me.GroupBox13.Controls.Add(Me.lblPhFlags)
        Me.GroupBox13.Controls.Add(Me.ckbBilderbuch)
        Me.GroupBox13.Controls.Add(Me.Label62)
        Me.GroupBox13.Controls.Add(Me.txtPhoneticscomments)
        Me.GroupBox13.Controls.Add(Me.lblAdditionalSessions)
        Me.GroupBox13.Controls.Add(Me.txtAdditionalSessions)
        Me.GroupBox13.Controls.Add(Me.ckbSpontansprache)
        Me.GroupBox13.Controls.Add(Me.Label59)
        Me.GroupBox13.Controls.Add(Me.txtPhProject)
        Me.GroupBox13.Controls.Add(Me.ckbLPV)
        Me.GroupBox13.Controls.Add(Me.ckbLGeisterfahrer)
        Me.GroupBox13.Controls.Add(Me.ckbLNordwind)
        Me.GroupBox13.Controls.Add(Me.ckbLUnfaelle)
        Me.GroupBox13.Controls.Add(Me.ckbLEberhard)
        Me.GroupBox13.Controls.Add(Me.ckbNachsprechen)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 230)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(780, 225)
        Me.GroupBox13.TabIndex = 65
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Sessions:"
        '
        'ckbKarawane
        '
        Me.ckbKarawane.AutoSize = True
        Me.ckbKarawane.Location = New System.Drawing.Point(400, 76)
        Me.ckbKarawane.Name = "ckbKarawane"
        Me.ckbKarawane.Size = New System.Drawing.Size(74, 17)
        Me.ckbKarawane.TabIndex = 82
        Me.ckbKarawane.Text = "Karawane"
        Me.ckbKarawane.UseVisualStyleBackColor = True
        '
        'ckbBerlin
        '
        Me.ckbBerlin.AutoSize = True
        Me.ckbBerlin.Location = New System.Drawing.Point(400, 57)
        Me.ckbBerlin.Name = "ckbBerlin"
        Me.ckbBerlin.Size = New System.Drawing.Size(52, 17)
        Me.ckbBerlin.TabIndex = 81
        Me.ckbBerlin.Text = "Berlin"
        Me.ckbBerlin.UseVisualStyleBackColor = True
        '
        'ckbNorthwind
        '
        Me.ckbNorthwind.AutoSize = True
        Me.ckbNorthwind.Location = New System.Drawing.Point(400, 38)
        Me.ckbNorthwind.Name = "ckbNorthwind"
        Me.ckbNorthwind.Size = New System.Drawing.Size(74, 17)
        Me.ckbNorthwind.TabIndex = 80
        Me.ckbNorthwind.Text = "Northwind"
        Me.ckbNorthwind.UseVisualStyleBackColor = True
        '
        'ckbA
        '
        Me.ckbA.AutoSize = True
        Me.ckbA.Location = New System.Drawing.Point(400, 95)
        Me.ckbA.Name = "ckbA"
        Me.ckbA.Size = New System.Drawing.Size(63, 17)
        Me.ckbA.TabIndex = 83
        Me.ckbA.Text = "Vokal A"
        Me.ckbA.UseVisualStyleBackColor = True
        '
        'ckbEGG
        '
        Me.ckbEGG.AutoSize = True
        Me.ckbEGG.Location = New System.Drawing.Point(400, 114)
        Me.ckbEGG.Name = "ckbEGG"
        Me.ckbEGG.Size = New System.Drawing.Size(49, 17)
        Me.ckbEGG.TabIndex = 78
        Me.ckbEGG.Text = "EGG"
        Me.ckbEGG.UseVisualStyleBackColor = True
        '
        'lblPhFlags
        '
        Me.lblPhFlags.AutoSize = True
        Me.lblPhFlags.ForeColor = System.Drawing.Color.Gray
        Me.lblPhFlags.Location = New System.Drawing.Point(397, 134)
        Me.lblPhFlags.Name = "lblPhFlags"
        Me.lblPhFlags.Size = New System.Drawing.Size(88, 13)
        Me.lblPhFlags.TabIndex = 79
        Me.lblPhFlags.Text = "Phonetics Flags: "
        '
        'ckbBilderbuch
        '
        Me.ckbBilderbuch.AutoSize = True
        Me.ckbBilderbuch.Location = New System.Drawing.Point(400, 19)
        Me.ckbBilderbuch.Name = "ckbBilderbuch"
        Me.ckbBilderbuch.Size = New System.Drawing.Size(76, 17)
        Me.ckbBilderbuch.TabIndex = 48
        Me.ckbBilderbuch.Text = "Bilderbuch"
        Me.ckbBilderbuch.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 140)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 13)
        Me.Label62.TabIndex = 78
        Me.Label62.Text = "Comments:"
        '
        'txtPhoneticscomments
        '
        Me.txtPhoneticscomments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhoneticscomments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneticscomments.Location = New System.Drawing.Point(5, 156)
        Me.txtPhoneticscomments.Multiline = True
        Me.txtPhoneticscomments.Name = "txtPhoneticscomments"
        Me.txtPhoneticscomments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPhoneticscomments.Size = New System.Drawing.Size(756, 60)
        Me.txtPhoneticscomments.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.txtPhoneticscomments, "(Phonetics) Comments")
        '
        'lblAdditionalSessions
        '
        Me.lblAdditionalSessions.AutoSize = True
        Me.lblAdditionalSessions.Location = New System.Drawing.Point(515, 19)
        Me.lblAdditionalSessions.Name = "lblAdditionalSessions"
        Me.lblAdditionalSessions.Size = New System.Drawing.Size(101, 13)
        Me.lblAdditionalSessions.TabIndex = 76
        Me.lblAdditionalSessions.Text = "Additional Sessions:"
        '
        'txtAdditionalSessions
        '
        Me.txtAdditionalSessions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdditionalSessions.Location = New System.Drawing.Point(515, 35)
        Me.txtAdditionalSessions.Multiline = True
        Me.txtAdditionalSessions.Name = "txtAdditionalSessions"
        Me.txtAdditionalSessions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAdditionalSessions.Size = New System.Drawing.Size(246, 112)
        Me.txtAdditionalSessions.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.txtAdditionalSessions, "Additional task records/sessions")
        '
        'ckbSpontansprache
        '
        Me.ckbSpontansprache.AutoSize = True
        Me.ckbSpontansprache.Location = New System.Drawing.Point(270, 133)
        Me.ckbSpontansprache.Name = "ckbSpontansprache"
        Me.ckbSpontansprache.Size = New System.Drawing.Size(104, 17)
        Me.ckbSpontansprache.TabIndex = 46
        Me.ckbSpontansprache.Text = "Spontansprache"
        Me.ckbSpontansprache.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 19)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(43, 13)
        Me.Label59.TabIndex = 73
        Me.Label59.Text = "Project:"
        '
        'txtPhProject
        '
        Me.txtPhProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhProject.Location = New System.Drawing.Point(6, 35)
        Me.txtPhProject.Name = "txtPhProject"
        Me.txtPhProject.Size = New System.Drawing.Size(246, 20)
        Me.txtPhProject.TabIndex = 29
        '
        'ckbLPV
        '
        Me.ckbLPV.AutoSize = True
        Me.ckbLPV.Location = New System.Drawing.Point(270, 95)
        Me.ckbLPV.Name = "ckbLPV"
        Me.ckbLPV.Size = New System.Drawing.Size(70, 17)
        Me.ckbLPV.TabIndex = 40
        Me.ckbLPV.Text = "PV-Sätze"
        Me.ckbLPV.UseVisualStyleBackColor = True
        '
        'ckbLGeisterfahrer
        '
        Me.ckbLGeisterfahrer.AutoSize = True
        Me.ckbLGeisterfahrer.Location = New System.Drawing.Point(270, 76)
        Me.ckbLGeisterfahrer.Name = "ckbLGeisterfahrer"
        Me.ckbLGeisterfahrer.Size = New System.Drawing.Size(86, 17)
        Me.ckbLGeisterfahrer.TabIndex = 38
        Me.ckbLGeisterfahrer.Text = "Geisterfahrer"
        Me.ckbLGeisterfahrer.UseVisualStyleBackColor = True
        '
        'ckbLNordwind
        '
        Me.ckbLNordwind.AutoSize = True
        Me.ckbLNordwind.Location = New System.Drawing.Point(270, 57)
        Me.ckbLNordwind.Name = "ckbLNordwind"
        Me.ckbLNordwind.Size = New System.Drawing.Size(71, 17)
        Me.ckbLNordwind.TabIndex = 36
        Me.ckbLNordwind.Text = "Nordwind"
        Me.ckbLNordwind.UseVisualStyleBackColor = True
        '
        'ckbLUnfaelle
        '
        Me.ckbLUnfaelle.AutoSize = True
        Me.ckbLUnfaelle.Location = New System.Drawing.Point(270, 38)
        Me.ckbLUnfaelle.Name = "ckbLUnfaelle"
        Me.ckbLUnfaelle.Size = New System.Drawing.Size(59, 17)
        Me.ckbLUnfaelle.TabIndex = 34
        Me.ckbLUnfaelle.Text = "Unfälle"
        Me.ckbLUnfaelle.UseVisualStyleBackColor = True
        '
        'ckbLEberhard
        '
        Me.ckbLEberhard.AutoSize = True
        Me.ckbLEberhard.Location = New System.Drawing.Point(270, 19)
        Me.ckbLEberhard.Name = "ckbLEberhard"
        Me.ckbLEberhard.Size = New System.Drawing.Size(69, 17)
        Me.ckbLEberhard.TabIndex = 32
        Me.ckbLEberhard.Text = "Eberhard"
        Me.ckbLEberhard.UseVisualStyleBackColor = True
        '
        'ckbNachsprechen
        '
        Me.ckbNachsprechen.AutoSize = True
        Me.ckbNachsprechen.Location = New System.Drawing.Point(270, 114)
        Me.ckbNachsprechen.Name = "ckbNachsprechen"
        Me.ckbNachsprechen.Size = New System.Drawing.Size(96, 17)
        Me.ckbNachsprechen.TabIndex = 44
        Me.ckbNachsprechen.Text = "Nachsprechen"
        Me.ckbNachsprechen.UseVisualStyleBackColor = True
        '
        'txtAgeRecords
        '
        Me.txtAgeRecords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAgeRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgeRecords.Location = New System.Drawing.Point(383, 72)
        Me.txtAgeRecords.Name = "txtAgeRecords"
        Me.txtAgeRecords.Size = New System.Drawing.Size(384, 20)
        Me.txtAgeRecords.TabIndex = 22
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(17, 75)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(104, 13)
        Me.Label57.TabIndex = 57
        Me.Label57.Text = "Age during Records:"
        '
        'btnAssignPhoneticsID
        '
        Me.btnAssignPhoneticsID.Location = New System.Drawing.Point(241, 18)
        Me.btnAssignPhoneticsID.Name = "btnAssignPhoneticsID"
        Me.btnAssignPhoneticsID.Size = New System.Drawing.Size(120, 23)
        Me.btnAssignPhoneticsID.TabIndex = 15
        Me.btnAssignPhoneticsID.Text = "Assign Available ID"
        Me.btnAssignPhoneticsID.UseVisualStyleBackColor = True
        '
        'txtSmoker
        '
        Me.txtSmoker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSmoker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmoker.Location = New System.Drawing.Point(140, 98)
        Me.txtSmoker.Name = "txtSmoker"
        Me.txtSmoker.Size = New System.Drawing.Size(627, 20)
        Me.txtSmoker.TabIndex = 24
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(17, 101)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(51, 13)
        Me.Label56.TabIndex = 54
        Me.Label56.Text = "Smoking:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(17, 49)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(82, 13)
        Me.Label55.TabIndex = 52
        Me.Label55.Text = "Records (Date):"
        '
        'txtPhoneticsID
        '
        Me.txtPhoneticsID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneticsID.Location = New System.Drawing.Point(140, 20)
        Me.txtPhoneticsID.Name = "txtPhoneticsID"
        Me.txtPhoneticsID.Size = New System.Drawing.Size(88, 20)
        Me.txtPhoneticsID.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtPhoneticsID, "Phonetics Group is using seperate IDs")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(17, 23)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(68, 13)
        Me.Label51.TabIndex = 50
        Me.Label51.Text = "Phonetics ID"
        Me.ToolTip1.SetToolTip(Me.Label51, "Phonetics Group is using seperate IDs")
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.gbConfidentalComments)
        Me.TabPage6.Controls.Add(Me.gbComments)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(796, 461)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Comments"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'gbConfidentalComments
        '
        Me.gbConfidentalComments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbConfidentalComments.Controls.Add(Me.txtConfidentalComments)
        Me.gbConfidentalComments.Location = New System.Drawing.Point(15, 242)
        Me.gbConfidentalComments.Name = "gbConfidentalComments"
        Me.gbConfidentalComments.Size = New System.Drawing.Size(769, 215)
        Me.gbConfidentalComments.TabIndex = 4
        Me.gbConfidentalComments.TabStop = False
        Me.gbConfidentalComments.Text = "Confidental Comments:"
        '
        'txtConfidentalComments
        '
        Me.txtConfidentalComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConfidentalComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfidentalComments.Location = New System.Drawing.Point(3, 16)
        Me.txtConfidentalComments.Multiline = True
        Me.txtConfidentalComments.Name = "txtConfidentalComments"
        Me.txtConfidentalComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtConfidentalComments.Size = New System.Drawing.Size(763, 196)
        Me.txtConfidentalComments.TabIndex = 144
        '
        'gbComments
        '
        Me.gbComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbComments.Controls.Add(Me.txtComments)
        Me.gbComments.Location = New System.Drawing.Point(15, 17)
        Me.gbComments.Name = "gbComments"
        Me.gbComments.Size = New System.Drawing.Size(769, 215)
        Me.gbComments.TabIndex = 2
        Me.gbComments.TabStop = False
        Me.gbComments.Text = "Comments:"
        '
        'txtComments
        '
        Me.txtComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.Location = New System.Drawing.Point(3, 16)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComments.Size = New System.Drawing.Size(763, 196)
        Me.txtComments.TabIndex = 142
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox15)
        Me.TabPage7.Controls.Add(Me.GroupBox14)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(796, 461)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Bank & Refund"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.Label29)
        Me.GroupBox15.Controls.Add(Me.txtCarLicense)
        Me.GroupBox15.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(649, 77)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Kilometer Allowance:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 13)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "Car-License Number"
        '
        'txtCarLicense
        '
        Me.txtCarLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCarLicense.Location = New System.Drawing.Point(20, 40)
        Me.txtCarLicense.Name = "txtCarLicense"
        Me.txtCarLicense.Size = New System.Drawing.Size(386, 20)
        Me.txtCarLicense.TabIndex = 146
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.Label21)
        Me.GroupBox14.Controls.Add(Me.Label20)
        Me.GroupBox14.Controls.Add(Me.txtBankNr)
        Me.GroupBox14.Controls.Add(Me.txtAccountNr)
        Me.GroupBox14.Location = New System.Drawing.Point(15, 107)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(649, 122)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Bank:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(124, 13)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "IBAN (Account Number):"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "BIC (Bank Number):"
        '
        'txtBankNr
        '
        Me.txtBankNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankNr.Location = New System.Drawing.Point(20, 83)
        Me.txtBankNr.Name = "txtBankNr"
        Me.txtBankNr.Size = New System.Drawing.Size(386, 20)
        Me.txtBankNr.TabIndex = 148
        '
        'txtAccountNr
        '
        Me.txtAccountNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountNr.Location = New System.Drawing.Point(20, 44)
        Me.txtAccountNr.Name = "txtAccountNr"
        Me.txtAccountNr.Size = New System.Drawing.Size(386, 20)
        Me.txtAccountNr.TabIndex = 150
        '
        'btnAddSubject
        '
        Me.btnAddSubject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSubject.Location = New System.Drawing.Point(583, 11)
        Me.btnAddSubject.Name = "btnAddSubject"
        Me.btnAddSubject.Size = New System.Drawing.Size(114, 48)
        Me.btnAddSubject.TabIndex = 180
        Me.btnAddSubject.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnAddSubject, "Select NH / CI / HI first!")
        Me.btnAddSubject.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(703, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 48)
        Me.btnCancel.TabIndex = 190
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Discard changes")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblPrimaryKey)
        Me.Panel1.Controls.Add(Me.txtSubjectForm)
        Me.Panel1.Controls.Add(Me.txtIDForm)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnAddSubject)
        Me.Panel1.Controls.Add(Me.btnUpdateSubject)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 493)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(804, 68)
        Me.Panel1.TabIndex = 27
        '
        'lblPrimaryKey
        '
        Me.lblPrimaryKey.AutoSize = True
        Me.lblPrimaryKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPrimaryKey.Location = New System.Drawing.Point(525, 29)
        Me.lblPrimaryKey.Name = "lblPrimaryKey"
        Me.lblPrimaryKey.Size = New System.Drawing.Size(30, 13)
        Me.lblPrimaryKey.TabIndex = 212
        Me.lblPrimaryKey.Text = "temp"
        '
        'txtSubjectForm
        '
        Me.txtSubjectForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubjectForm.Location = New System.Drawing.Point(118, 18)
        Me.txtSubjectForm.Name = "txtSubjectForm"
        Me.txtSubjectForm.ReadOnly = True
        Me.txtSubjectForm.Size = New System.Drawing.Size(383, 35)
        Me.txtSubjectForm.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.txtSubjectForm, "Subject's Name")
        '
        'txtIDForm
        '
        Me.txtIDForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDForm.Location = New System.Drawing.Point(12, 18)
        Me.txtIDForm.Name = "txtIDForm"
        Me.txtIDForm.ReadOnly = True
        Me.txtIDForm.Size = New System.Drawing.Size(94, 35)
        Me.txtIDForm.TabIndex = 200
        Me.txtIDForm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIDForm, "Subject's ID")
        '
        'btnUpdateSubject
        '
        Me.btnUpdateSubject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateSubject.Location = New System.Drawing.Point(583, 11)
        Me.btnUpdateSubject.Name = "btnUpdateSubject"
        Me.btnUpdateSubject.Size = New System.Drawing.Size(114, 48)
        Me.btnUpdateSubject.TabIndex = 181
        Me.btnUpdateSubject.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnUpdateSubject, "Press OK to save & close form!")
        Me.btnUpdateSubject.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Last Name"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(537, 40)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(75, 20)
        Me.TextBox2.TabIndex = 59
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(435, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Please Select:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(534, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "ID"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "First Name"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(449, 79)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(36, 17)
        Me.RadioButton4.TabIndex = 58
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "HI"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(20, 40)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(386, 20)
        Me.TextBox3.TabIndex = 29
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(449, 60)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(35, 17)
        Me.RadioButton5.TabIndex = 57
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "CI"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(20, 85)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(386, 20)
        Me.TextBox4.TabIndex = 30
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(449, 41)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(41, 17)
        Me.RadioButton6.TabIndex = 56
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "NH"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(20, 40)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(386, 20)
        Me.TextBox18.TabIndex = 69
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 13)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "Contact Person"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(412, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Country"
        '
        'TextBox24
        '
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(412, 85)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(190, 20)
        Me.TextBox24.TabIndex = 75
        '
        'TextBox25
        '
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(290, 85)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(116, 20)
        Me.TextBox25.TabIndex = 74
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(119, 13)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "Address (Street, Number)"
        '
        'TextBox26
        '
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(20, 40)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(386, 20)
        Me.TextBox26.TabIndex = 29
        '
        'TextBox27
        '
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(20, 85)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(264, 20)
        Me.TextBox27.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(290, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 13)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "Postal Code"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 13)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = "City"
        '
        'TextBox16
        '
        Me.TextBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(3, 16)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(643, 196)
        Me.TextBox16.TabIndex = 84
        '
        'frmSubject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(804, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(820, 600)
        Me.Name = "frmSubject"
        Me.ShowInTaskbar = False
        Me.Tag = "Add Subject"
        Me.Text = "Add Subject"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.gbEtiology.ResumeLayout(False)
        Me.gbEtiology.PerformLayout()
        Me.gbHA.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.gbHAL.ResumeLayout(False)
        Me.gbHAL.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.gbCI.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.Panel2.PerformLayout()
        Me.SplitContainer5.ResumeLayout(False)
        Me.Phonetics.ResumeLayout(False)
        Me.Phonetics.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.gbConfidentalComments.ResumeLayout(False)
        Me.gbConfidentalComments.PerformLayout()
        Me.gbComments.ResumeLayout(False)
        Me.gbComments.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
