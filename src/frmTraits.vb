Partial Public Class frmTraits
Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTraits))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.tabCharacteristics = New System.Windows.Forms.TabPage()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnRandomChars = New System.Windows.Forms.Button()
        Me.grpGlasses = New System.Windows.Forms.GroupBox()
        Me.txtPercentLoss = New System.Windows.Forms.TextBox()
        Me.cboGlasses = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.grpCharacteristicSelection = New System.Windows.Forms.GroupBox()
        Me.mskWeight = New AxMSMask.AxMaskEdBox()
        Me.mskHeight = New AxMSMask.AxMaskEdBox()
        Me.cboMilitaryRank = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cboMilitaryBranch = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboRace = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboHandedness = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboHairColor = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboGender = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtLevel = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBureau = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tabLanguages = New System.Windows.Forms.TabPage()
        Me.txtNumOfLanguages = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnRandomLanguages = New System.Windows.Forms.Button()
        Me.grpLanguages = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtLang8 = New System.Windows.Forms.TextBox()
        Me.txtLang8Score = New System.Windows.Forms.TextBox()
        Me.txtLang7 = New System.Windows.Forms.TextBox()
        Me.txtLang7Score = New System.Windows.Forms.TextBox()
        Me.txtLang6 = New System.Windows.Forms.TextBox()
        Me.txtLang6Score = New System.Windows.Forms.TextBox()
        Me.txtLang5 = New System.Windows.Forms.TextBox()
        Me.txtLang5Score = New System.Windows.Forms.TextBox()
        Me.txtLang4 = New System.Windows.Forms.TextBox()
        Me.txtLang4Score = New System.Windows.Forms.TextBox()
        Me.txtLang3 = New System.Windows.Forms.TextBox()
        Me.txtLang3Score = New System.Windows.Forms.TextBox()
        Me.txtLang2 = New System.Windows.Forms.TextBox()
        Me.txtLang2Score = New System.Windows.Forms.TextBox()
        Me.txtLang1 = New System.Windows.Forms.TextBox()
        Me.txtLang1Score = New System.Windows.Forms.TextBox()
        Me.tabTraits = New System.Windows.Forms.TabPage()
        Me.btnClearTraits = New System.Windows.Forms.Button()
        Me.btnRandomTraits = New System.Windows.Forms.Button()
        Me.grpPhysique = New System.Windows.Forms.GroupBox()
        Me.txtPhysique = New System.Windows.Forms.TextBox()
        Me.labPhysique = New System.Windows.Forms.Label()
        Me.grpTertiary = New System.Windows.Forms.GroupBox()
        Me.txtSurpriseValue = New System.Windows.Forms.TextBox()
        Me.txtHandToHand = New System.Windows.Forms.TextBox()
        Me.txtPerception = New System.Windows.Forms.TextBox()
        Me.labSurpriseValue = New System.Windows.Forms.Label()
        Me.labHandToHand = New System.Windows.Forms.Label()
        Me.labPerception = New System.Windows.Forms.Label()
        Me.grpSecondary = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.labObservation = New System.Windows.Forms.Label()
        Me.labDeactivation = New System.Windows.Forms.Label()
        Me.txtObservation = New System.Windows.Forms.TextBox()
        Me.txtDeactivation = New System.Windows.Forms.TextBox()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.txtWellness = New System.Windows.Forms.TextBox()
        Me.txtLifeLevel = New System.Windows.Forms.TextBox()
        Me.txtMovementValue = New System.Windows.Forms.TextBox()
        Me.txtGamblingValue = New System.Windows.Forms.TextBox()
        Me.txtShockResistance = New System.Windows.Forms.TextBox()
        Me.txtEvasion = New System.Windows.Forms.TextBox()
        Me.txtDeception = New System.Windows.Forms.TextBox()
        Me.txtOffense = New System.Windows.Forms.TextBox()
        Me.labWellness = New System.Windows.Forms.Label()
        Me.labLifeLevel = New System.Windows.Forms.Label()
        Me.labMovementVal = New System.Windows.Forms.Label()
        Me.labGamblingVal = New System.Windows.Forms.Label()
        Me.labShockRes = New System.Windows.Forms.Label()
        Me.labEvasion = New System.Windows.Forms.Label()
        Me.labDeception = New System.Windows.Forms.Label()
        Me.labOffense = New System.Windows.Forms.Label()
        Me.labBalance = New System.Windows.Forms.Label()
        Me.grpPrimary = New System.Windows.Forms.GroupBox()
        Me.txtCoordination = New System.Windows.Forms.TextBox()
        Me.txtKnowledge = New System.Windows.Forms.TextBox()
        Me.txtCourage = New System.Windows.Forms.TextBox()
        Me.txtWillpower = New System.Windows.Forms.TextBox()
        Me.txtCharm = New System.Windows.Forms.TextBox()
        Me.txtPhysicalStrength = New System.Windows.Forms.TextBox()
        Me.labCoordination = New System.Windows.Forms.Label()
        Me.labKnowledge = New System.Windows.Forms.Label()
        Me.labCourage = New System.Windows.Forms.Label()
        Me.labWillpower = New System.Windows.Forms.Label()
        Me.labCharm = New System.Windows.Forms.Label()
        Me.labPhysicalStrength = New System.Windows.Forms.Label()
        Me.TabWeapons = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnRandom = New System.Windows.Forms.Button()
        Me.txtInstructions = New System.Windows.Forms.Label()
        Me.lblNumOfWeapons = New System.Windows.Forms.Label()
        Me.cboNumOfWeapons = New System.Windows.Forms.ComboBox()
        Me.dgSelectedWeapons = New System.Windows.Forms.DataGrid()
        Me.dgWeapons = New System.Windows.Forms.DataGrid()
        Me.tabEquipment = New System.Windows.Forms.TabPage()
        Me.btnRandomEquip = New System.Windows.Forms.Button()
        Me.grpConfiscationEquipment = New System.Windows.Forms.GroupBox()
        Me.lstSpecialtyEquipment = New System.Windows.Forms.ListBox()
        Me.grpGeneralEquipment = New System.Windows.Forms.GroupBox()
        Me.lstGeneralEquipment = New System.Windows.Forms.ListBox()
        Me.tabAOK = New System.Windows.Forms.TabPage()
        Me.txtAvailableAOKs = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnRandomAOKs = New System.Windows.Forms.Button()
        Me.grpAOKs = New System.Windows.Forms.GroupBox()
        Me.cbxWorldHist = New System.Windows.Forms.CheckBox()
        Me.cbxSocialSci = New System.Windows.Forms.CheckBox()
        Me.cbxReligion = New System.Windows.Forms.CheckBox()
        Me.cbxPsychology = New System.Windows.Forms.CheckBox()
        Me.cbxPoliSci = New System.Windows.Forms.CheckBox()
        Me.cbxPhysics = New System.Windows.Forms.CheckBox()
        Me.cbxPhysEd = New System.Windows.Forms.CheckBox()
        Me.cbxPhotography = New System.Windows.Forms.CheckBox()
        Me.cbxPhilosophy = New System.Windows.Forms.CheckBox()
        Me.cbxNavalSci = New System.Windows.Forms.CheckBox()
        Me.cbxMilitarySci = New System.Windows.Forms.CheckBox()
        Me.cbxMetallurgy = New System.Windows.Forms.CheckBox()
        Me.cbxMedicine = New System.Windows.Forms.CheckBox()
        Me.cbxLiterature = New System.Windows.Forms.CheckBox()
        Me.cbxLinguistics = New System.Windows.Forms.CheckBox()
        Me.cbxLaw = New System.Windows.Forms.CheckBox()
        Me.cbxHomeEc = New System.Windows.Forms.CheckBox()
        Me.cbxGeology = New System.Windows.Forms.CheckBox()
        Me.cbxGeography = New System.Windows.Forms.CheckBox()
        Me.cbxFineArts = New System.Windows.Forms.CheckBox()
        Me.cbxEngTrans = New System.Windows.Forms.CheckBox()
        Me.cbxEngMech = New System.Windows.Forms.CheckBox()
        Me.cbxEngIndus = New System.Windows.Forms.CheckBox()
        Me.cbxEngHydr = New System.Windows.Forms.CheckBox()
        Me.cbxEngElec = New System.Windows.Forms.CheckBox()
        Me.cbxEngCivil = New System.Windows.Forms.CheckBox()
        Me.cbxMath = New System.Windows.Forms.CheckBox()
        Me.cbxEngAero = New System.Windows.Forms.CheckBox()
        Me.cbxEducation = New System.Windows.Forms.CheckBox()
        Me.cbxEconomics = New System.Windows.Forms.CheckBox()
        Me.cbxEcology = New System.Windows.Forms.CheckBox()
        Me.cbxComputer = New System.Windows.Forms.CheckBox()
        Me.cbxChemistry = New System.Windows.Forms.CheckBox()
        Me.cbxBusiness = New System.Windows.Forms.CheckBox()
        Me.cbxBotany = New System.Windows.Forms.CheckBox()
        Me.cbxBiology = New System.Windows.Forms.CheckBox()
        Me.cbxAstronomy = New System.Windows.Forms.CheckBox()
        Me.cbxArtsCrafts = New System.Windows.Forms.CheckBox()
        Me.cbxArchitecture = New System.Windows.Forms.CheckBox()
        Me.cbxAnthropology = New System.Windows.Forms.CheckBox()
        Me.cbxAnimalSci = New System.Windows.Forms.CheckBox()
        Me.cbxAgriculture = New System.Windows.Forms.CheckBox()
        Me.tabCharSheet = New System.Windows.Forms.TabPage()
        Me.grpConditions = New System.Windows.Forms.GroupBox()
        Me.cbxLanguages = New System.Windows.Forms.CheckBox()
        Me.cbxPosAOK = New System.Windows.Forms.CheckBox()
        Me.cbxLevel = New System.Windows.Forms.CheckBox()
        Me.cbxNegAOK = New System.Windows.Forms.CheckBox()
        Me.cbxPrimary = New System.Windows.Forms.CheckBox()
        Me.btnGetCharSheet = New System.Windows.Forms.Button()
        Me.tabctlTraits = New System.Windows.Forms.TabControl()
        Me.tabCharacteristics.SuspendLayout()
        Me.grpGlasses.SuspendLayout()
        Me.grpCharacteristicSelection.SuspendLayout()
        CType(Me.mskWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mskHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.tabLanguages.SuspendLayout()
        Me.grpLanguages.SuspendLayout()
        Me.tabTraits.SuspendLayout()
        Me.grpPhysique.SuspendLayout()
        Me.grpTertiary.SuspendLayout()
        Me.grpSecondary.SuspendLayout()
        Me.grpPrimary.SuspendLayout()
        Me.TabWeapons.SuspendLayout()
        CType(Me.dgSelectedWeapons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgWeapons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEquipment.SuspendLayout()
        Me.grpConfiscationEquipment.SuspendLayout()
        Me.grpGeneralEquipment.SuspendLayout()
        Me.tabAOK.SuspendLayout()
        Me.grpAOKs.SuspendLayout()
        Me.tabCharSheet.SuspendLayout()
        Me.grpConditions.SuspendLayout()
        Me.tabctlTraits.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(328, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(168, 24)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "E&xit"
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(48, 8)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(192, 24)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "Generate another NPC"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3})
        Me.MenuItem1.Text = "&Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "&About"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "&Generation Information"
        '
        'tabCharacteristics
        '
        Me.tabCharacteristics.BackColor = System.Drawing.Color.LightCyan
        Me.tabCharacteristics.Controls.Add(Me.btnClear)
        Me.tabCharacteristics.Controls.Add(Me.btnRandomChars)
        Me.tabCharacteristics.Controls.Add(Me.grpGlasses)
        Me.tabCharacteristics.Controls.Add(Me.grpCharacteristicSelection)
        Me.tabCharacteristics.Controls.Add(Me.GroupBox2)
        Me.tabCharacteristics.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCharacteristics.Location = New System.Drawing.Point(4, 25)
        Me.tabCharacteristics.Name = "tabCharacteristics"
        Me.tabCharacteristics.Size = New System.Drawing.Size(568, 395)
        Me.tabCharacteristics.TabIndex = 0
        Me.tabCharacteristics.Text = "Characteristics"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.LightCyan
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClear.Location = New System.Drawing.Point(368, 272)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(152, 32)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "&Clear"
        '
        'btnRandomChars
        '
        Me.btnRandomChars.BackColor = System.Drawing.Color.LightCyan
        Me.btnRandomChars.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRandomChars.Location = New System.Drawing.Point(368, 216)
        Me.btnRandomChars.Name = "btnRandomChars"
        Me.btnRandomChars.Size = New System.Drawing.Size(152, 32)
        Me.btnRandomChars.TabIndex = 3
        Me.btnRandomChars.Text = "&Random Generation"
        '
        'grpGlasses
        '
        Me.grpGlasses.Controls.Add(Me.txtPercentLoss)
        Me.grpGlasses.Controls.Add(Me.cboGlasses)
        Me.grpGlasses.Controls.Add(Me.Label14)
        Me.grpGlasses.Location = New System.Drawing.Point(344, 88)
        Me.grpGlasses.Name = "grpGlasses"
        Me.grpGlasses.Size = New System.Drawing.Size(208, 112)
        Me.grpGlasses.TabIndex = 2
        Me.grpGlasses.TabStop = False
        Me.grpGlasses.Text = "Glasses"
        '
        'txtPercentLoss
        '
        Me.txtPercentLoss.Location = New System.Drawing.Point(8, 80)
        Me.txtPercentLoss.Name = "txtPercentLoss"
        Me.txtPercentLoss.Size = New System.Drawing.Size(72, 23)
        Me.txtPercentLoss.TabIndex = 2
        Me.txtPercentLoss.Text = ""
        '
        'cboGlasses
        '
        Me.cboGlasses.ItemHeight = 16
        Me.cboGlasses.Items.AddRange(New Object() {"Glasses only/no Contacts", "Glasses/Contacts OK", "Not Needed/Contacts OK", "Not Needed/no Contacts"})
        Me.cboGlasses.Location = New System.Drawing.Point(8, 16)
        Me.cboGlasses.Name = "cboGlasses"
        Me.cboGlasses.Size = New System.Drawing.Size(192, 24)
        Me.cboGlasses.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 32)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Coordination Loss w/o Glasses"
        '
        'grpCharacteristicSelection
        '
        Me.grpCharacteristicSelection.Controls.Add(Me.mskWeight)
        Me.grpCharacteristicSelection.Controls.Add(Me.mskHeight)
        Me.grpCharacteristicSelection.Controls.Add(Me.cboMilitaryRank)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label13)
        Me.grpCharacteristicSelection.Controls.Add(Me.cboMilitaryBranch)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label12)
        Me.grpCharacteristicSelection.Controls.Add(Me.txtAge)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label11)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label10)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label9)
        Me.grpCharacteristicSelection.Controls.Add(Me.cboRace)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label8)
        Me.grpCharacteristicSelection.Controls.Add(Me.cboHandedness)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label7)
        Me.grpCharacteristicSelection.Controls.Add(Me.cboHairColor)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label6)
        Me.grpCharacteristicSelection.Controls.Add(Me.cboGender)
        Me.grpCharacteristicSelection.Controls.Add(Me.Label5)
        Me.grpCharacteristicSelection.Location = New System.Drawing.Point(8, 88)
        Me.grpCharacteristicSelection.Name = "grpCharacteristicSelection"
        Me.grpCharacteristicSelection.Size = New System.Drawing.Size(320, 224)
        Me.grpCharacteristicSelection.TabIndex = 1
        Me.grpCharacteristicSelection.TabStop = False
        Me.grpCharacteristicSelection.Text = "Characteristic Selection"
        '
        'mskWeight
        '
        Me.mskWeight.ContainingControl = Me
        Me.mskWeight.Location = New System.Drawing.Point(216, 40)
        Me.mskWeight.Name = "mskWeight"
        Me.mskWeight.OcxState = CType(resources.GetObject("mskWeight.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mskWeight.Size = New System.Drawing.Size(64, 23)
        Me.mskWeight.TabIndex = 19
        '
        'mskHeight
        '
        Me.mskHeight.ContainingControl = Me
        Me.mskHeight.Location = New System.Drawing.Point(144, 40)
        Me.mskHeight.Name = "mskHeight"
        Me.mskHeight.OcxState = CType(resources.GetObject("mskHeight.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mskHeight.Size = New System.Drawing.Size(56, 23)
        Me.mskHeight.TabIndex = 18
        '
        'cboMilitaryRank
        '
        Me.cboMilitaryRank.ItemHeight = 16
        Me.cboMilitaryRank.Location = New System.Drawing.Point(144, 176)
        Me.cboMilitaryRank.Name = "cboMilitaryRank"
        Me.cboMilitaryRank.Size = New System.Drawing.Size(144, 24)
        Me.cboMilitaryRank.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(144, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 16)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Military Rank"
        '
        'cboMilitaryBranch
        '
        Me.cboMilitaryBranch.ItemHeight = 16
        Me.cboMilitaryBranch.Items.AddRange(New Object() {"Air Force", "Army", "Navy", "Marine Corp.", "N/A"})
        Me.cboMilitaryBranch.Location = New System.Drawing.Point(144, 136)
        Me.cboMilitaryBranch.Name = "cboMilitaryBranch"
        Me.cboMilitaryBranch.Size = New System.Drawing.Size(144, 24)
        Me.cboMilitaryBranch.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(144, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Military Branch"
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(144, 88)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(80, 23)
        Me.txtAge.TabIndex = 13
        Me.txtAge.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(144, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Age"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(216, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Weight"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(144, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Height"
        '
        'cboRace
        '
        Me.cboRace.ItemHeight = 16
        Me.cboRace.Items.AddRange(New Object() {"Asian", "Black", "Hispanic", "Middle Eastern", "Native American", "Pacific Rim", "White"})
        Me.cboRace.Location = New System.Drawing.Point(16, 176)
        Me.cboRace.Name = "cboRace"
        Me.cboRace.Size = New System.Drawing.Size(112, 24)
        Me.cboRace.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 160)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Race"
        '
        'cboHandedness
        '
        Me.cboHandedness.ItemHeight = 16
        Me.cboHandedness.Items.AddRange(New Object() {"Right", "Left", "Ambidextrous"})
        Me.cboHandedness.Location = New System.Drawing.Point(16, 136)
        Me.cboHandedness.Name = "cboHandedness"
        Me.cboHandedness.Size = New System.Drawing.Size(112, 24)
        Me.cboHandedness.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Handedness"
        '
        'cboHairColor
        '
        Me.cboHairColor.ItemHeight = 16
        Me.cboHairColor.Items.AddRange(New Object() {"Auburn/Red", "Blonde", "Brown/Brunette", "Black", "Gray"})
        Me.cboHairColor.Location = New System.Drawing.Point(16, 88)
        Me.cboHairColor.Name = "cboHairColor"
        Me.cboHairColor.Size = New System.Drawing.Size(112, 24)
        Me.cboHairColor.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Hair Color"
        '
        'cboGender
        '
        Me.cboGender.ItemHeight = 16
        Me.cboGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.cboGender.Location = New System.Drawing.Point(16, 40)
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Size = New System.Drawing.Size(112, 24)
        Me.cboGender.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Gender"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtLevel)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtBureau)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(544, 72)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Name/Bureau/Level"
        '
        'txtLevel
        '
        Me.txtLevel.Location = New System.Drawing.Point(456, 32)
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(48, 23)
        Me.txtLevel.TabIndex = 5
        Me.txtLevel.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(456, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Level"
        '
        'txtBureau
        '
        Me.txtBureau.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtBureau.Location = New System.Drawing.Point(240, 32)
        Me.txtBureau.Name = "txtBureau"
        Me.txtBureau.ReadOnly = True
        Me.txtBureau.Size = New System.Drawing.Size(192, 23)
        Me.txtBureau.TabIndex = 3
        Me.txtBureau.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(240, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Agent Type"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(16, 32)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 23)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Name"
        '
        'tabLanguages
        '
        Me.tabLanguages.BackColor = System.Drawing.Color.LightCyan
        Me.tabLanguages.Controls.Add(Me.txtNumOfLanguages)
        Me.tabLanguages.Controls.Add(Me.Label17)
        Me.tabLanguages.Controls.Add(Me.btnRandomLanguages)
        Me.tabLanguages.Controls.Add(Me.grpLanguages)
        Me.tabLanguages.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabLanguages.Location = New System.Drawing.Point(4, 25)
        Me.tabLanguages.Name = "tabLanguages"
        Me.tabLanguages.Size = New System.Drawing.Size(568, 395)
        Me.tabLanguages.TabIndex = 6
        Me.tabLanguages.Text = "Languages"
        '
        'txtNumOfLanguages
        '
        Me.txtNumOfLanguages.Location = New System.Drawing.Point(224, 24)
        Me.txtNumOfLanguages.Name = "txtNumOfLanguages"
        Me.txtNumOfLanguages.Size = New System.Drawing.Size(40, 23)
        Me.txtNumOfLanguages.TabIndex = 1
        Me.txtNumOfLanguages.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(40, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Number Of Languages"
        '
        'btnRandomLanguages
        '
        Me.btnRandomLanguages.Location = New System.Drawing.Point(320, 16)
        Me.btnRandomLanguages.Name = "btnRandomLanguages"
        Me.btnRandomLanguages.Size = New System.Drawing.Size(176, 32)
        Me.btnRandomLanguages.TabIndex = 2
        Me.btnRandomLanguages.Text = "&Random Languages"
        '
        'grpLanguages
        '
        Me.grpLanguages.Controls.Add(Me.Label18)
        Me.grpLanguages.Controls.Add(Me.txtLang8)
        Me.grpLanguages.Controls.Add(Me.txtLang8Score)
        Me.grpLanguages.Controls.Add(Me.txtLang7)
        Me.grpLanguages.Controls.Add(Me.txtLang7Score)
        Me.grpLanguages.Controls.Add(Me.txtLang6)
        Me.grpLanguages.Controls.Add(Me.txtLang6Score)
        Me.grpLanguages.Controls.Add(Me.txtLang5)
        Me.grpLanguages.Controls.Add(Me.txtLang5Score)
        Me.grpLanguages.Controls.Add(Me.txtLang4)
        Me.grpLanguages.Controls.Add(Me.txtLang4Score)
        Me.grpLanguages.Controls.Add(Me.txtLang3)
        Me.grpLanguages.Controls.Add(Me.txtLang3Score)
        Me.grpLanguages.Controls.Add(Me.txtLang2)
        Me.grpLanguages.Controls.Add(Me.txtLang2Score)
        Me.grpLanguages.Controls.Add(Me.txtLang1)
        Me.grpLanguages.Controls.Add(Me.txtLang1Score)
        Me.grpLanguages.Location = New System.Drawing.Point(40, 56)
        Me.grpLanguages.Name = "grpLanguages"
        Me.grpLanguages.Size = New System.Drawing.Size(472, 296)
        Me.grpLanguages.TabIndex = 3
        Me.grpLanguages.TabStop = False
        Me.grpLanguages.Text = "Languages"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(24, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 24)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "(Native)"
        '
        'txtLang8
        '
        Me.txtLang8.Location = New System.Drawing.Point(120, 256)
        Me.txtLang8.Name = "txtLang8"
        Me.txtLang8.Size = New System.Drawing.Size(216, 23)
        Me.txtLang8.TabIndex = 15
        Me.txtLang8.Tag = "8"
        Me.txtLang8.Text = ""
        Me.txtLang8.Visible = False
        '
        'txtLang8Score
        '
        Me.txtLang8Score.Location = New System.Drawing.Point(368, 256)
        Me.txtLang8Score.Name = "txtLang8Score"
        Me.txtLang8Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang8Score.TabIndex = 16
        Me.txtLang8Score.Tag = "8.1"
        Me.txtLang8Score.Text = ""
        Me.txtLang8Score.Visible = False
        '
        'txtLang7
        '
        Me.txtLang7.Location = New System.Drawing.Point(120, 224)
        Me.txtLang7.Name = "txtLang7"
        Me.txtLang7.Size = New System.Drawing.Size(216, 23)
        Me.txtLang7.TabIndex = 13
        Me.txtLang7.Tag = "7"
        Me.txtLang7.Text = ""
        Me.txtLang7.Visible = False
        '
        'txtLang7Score
        '
        Me.txtLang7Score.Location = New System.Drawing.Point(368, 224)
        Me.txtLang7Score.Name = "txtLang7Score"
        Me.txtLang7Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang7Score.TabIndex = 14
        Me.txtLang7Score.Tag = "7.1"
        Me.txtLang7Score.Text = ""
        Me.txtLang7Score.Visible = False
        '
        'txtLang6
        '
        Me.txtLang6.Location = New System.Drawing.Point(120, 192)
        Me.txtLang6.Name = "txtLang6"
        Me.txtLang6.Size = New System.Drawing.Size(216, 23)
        Me.txtLang6.TabIndex = 11
        Me.txtLang6.Tag = "6"
        Me.txtLang6.Text = ""
        Me.txtLang6.Visible = False
        '
        'txtLang6Score
        '
        Me.txtLang6Score.Location = New System.Drawing.Point(368, 192)
        Me.txtLang6Score.Name = "txtLang6Score"
        Me.txtLang6Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang6Score.TabIndex = 12
        Me.txtLang6Score.Tag = "6.1"
        Me.txtLang6Score.Text = ""
        Me.txtLang6Score.Visible = False
        '
        'txtLang5
        '
        Me.txtLang5.Location = New System.Drawing.Point(120, 160)
        Me.txtLang5.Name = "txtLang5"
        Me.txtLang5.Size = New System.Drawing.Size(216, 23)
        Me.txtLang5.TabIndex = 9
        Me.txtLang5.Tag = "5"
        Me.txtLang5.Text = ""
        Me.txtLang5.Visible = False
        '
        'txtLang5Score
        '
        Me.txtLang5Score.Location = New System.Drawing.Point(368, 160)
        Me.txtLang5Score.Name = "txtLang5Score"
        Me.txtLang5Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang5Score.TabIndex = 10
        Me.txtLang5Score.Tag = "5.1"
        Me.txtLang5Score.Text = ""
        Me.txtLang5Score.Visible = False
        '
        'txtLang4
        '
        Me.txtLang4.Location = New System.Drawing.Point(120, 128)
        Me.txtLang4.Name = "txtLang4"
        Me.txtLang4.Size = New System.Drawing.Size(216, 23)
        Me.txtLang4.TabIndex = 7
        Me.txtLang4.Tag = "4"
        Me.txtLang4.Text = ""
        Me.txtLang4.Visible = False
        '
        'txtLang4Score
        '
        Me.txtLang4Score.Location = New System.Drawing.Point(368, 128)
        Me.txtLang4Score.Name = "txtLang4Score"
        Me.txtLang4Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang4Score.TabIndex = 8
        Me.txtLang4Score.Tag = "4.1"
        Me.txtLang4Score.Text = ""
        Me.txtLang4Score.Visible = False
        '
        'txtLang3
        '
        Me.txtLang3.Location = New System.Drawing.Point(120, 96)
        Me.txtLang3.Name = "txtLang3"
        Me.txtLang3.Size = New System.Drawing.Size(216, 23)
        Me.txtLang3.TabIndex = 5
        Me.txtLang3.Tag = "3"
        Me.txtLang3.Text = ""
        Me.txtLang3.Visible = False
        '
        'txtLang3Score
        '
        Me.txtLang3Score.Location = New System.Drawing.Point(368, 96)
        Me.txtLang3Score.Name = "txtLang3Score"
        Me.txtLang3Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang3Score.TabIndex = 6
        Me.txtLang3Score.Tag = "3.1"
        Me.txtLang3Score.Text = ""
        Me.txtLang3Score.Visible = False
        '
        'txtLang2
        '
        Me.txtLang2.Location = New System.Drawing.Point(120, 64)
        Me.txtLang2.Name = "txtLang2"
        Me.txtLang2.Size = New System.Drawing.Size(216, 23)
        Me.txtLang2.TabIndex = 3
        Me.txtLang2.Tag = "2"
        Me.txtLang2.Text = ""
        '
        'txtLang2Score
        '
        Me.txtLang2Score.Location = New System.Drawing.Point(368, 64)
        Me.txtLang2Score.Name = "txtLang2Score"
        Me.txtLang2Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang2Score.TabIndex = 4
        Me.txtLang2Score.Tag = "2.1"
        Me.txtLang2Score.Text = ""
        '
        'txtLang1
        '
        Me.txtLang1.Location = New System.Drawing.Point(120, 32)
        Me.txtLang1.Name = "txtLang1"
        Me.txtLang1.Size = New System.Drawing.Size(216, 23)
        Me.txtLang1.TabIndex = 1
        Me.txtLang1.Tag = "1"
        Me.txtLang1.Text = ""
        '
        'txtLang1Score
        '
        Me.txtLang1Score.Location = New System.Drawing.Point(368, 32)
        Me.txtLang1Score.Name = "txtLang1Score"
        Me.txtLang1Score.Size = New System.Drawing.Size(48, 23)
        Me.txtLang1Score.TabIndex = 2
        Me.txtLang1Score.Tag = "1.1"
        Me.txtLang1Score.Text = ""
        '
        'tabTraits
        '
        Me.tabTraits.BackColor = System.Drawing.Color.LightCyan
        Me.tabTraits.Controls.Add(Me.btnClearTraits)
        Me.tabTraits.Controls.Add(Me.btnRandomTraits)
        Me.tabTraits.Controls.Add(Me.grpPhysique)
        Me.tabTraits.Controls.Add(Me.grpTertiary)
        Me.tabTraits.Controls.Add(Me.grpSecondary)
        Me.tabTraits.Controls.Add(Me.grpPrimary)
        Me.tabTraits.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabTraits.Location = New System.Drawing.Point(4, 25)
        Me.tabTraits.Name = "tabTraits"
        Me.tabTraits.Size = New System.Drawing.Size(568, 395)
        Me.tabTraits.TabIndex = 1
        Me.tabTraits.Text = "Traits"
        Me.tabTraits.Visible = False
        '
        'btnClearTraits
        '
        Me.btnClearTraits.BackColor = System.Drawing.Color.LightCyan
        Me.btnClearTraits.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClearTraits.Location = New System.Drawing.Point(400, 304)
        Me.btnClearTraits.Name = "btnClearTraits"
        Me.btnClearTraits.Size = New System.Drawing.Size(120, 32)
        Me.btnClearTraits.TabIndex = 16
        Me.btnClearTraits.Text = "&Clear"
        '
        'btnRandomTraits
        '
        Me.btnRandomTraits.BackColor = System.Drawing.Color.LightCyan
        Me.btnRandomTraits.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRandomTraits.Location = New System.Drawing.Point(400, 248)
        Me.btnRandomTraits.Name = "btnRandomTraits"
        Me.btnRandomTraits.Size = New System.Drawing.Size(120, 32)
        Me.btnRandomTraits.TabIndex = 14
        Me.btnRandomTraits.Text = "&Random Traits"
        '
        'grpPhysique
        '
        Me.grpPhysique.Controls.Add(Me.txtPhysique)
        Me.grpPhysique.Controls.Add(Me.labPhysique)
        Me.grpPhysique.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPhysique.Location = New System.Drawing.Point(16, 240)
        Me.grpPhysique.Name = "grpPhysique"
        Me.grpPhysique.Size = New System.Drawing.Size(176, 104)
        Me.grpPhysique.TabIndex = 3
        Me.grpPhysique.TabStop = False
        Me.grpPhysique.Text = "Dependent on Primary Trait"
        '
        'txtPhysique
        '
        Me.txtPhysique.Location = New System.Drawing.Point(24, 56)
        Me.txtPhysique.Name = "txtPhysique"
        Me.txtPhysique.ReadOnly = True
        Me.txtPhysique.Size = New System.Drawing.Size(104, 20)
        Me.txtPhysique.TabIndex = 1
        Me.txtPhysique.Text = ""
        '
        'labPhysique
        '
        Me.labPhysique.Location = New System.Drawing.Point(24, 32)
        Me.labPhysique.Name = "labPhysique"
        Me.labPhysique.Size = New System.Drawing.Size(80, 16)
        Me.labPhysique.TabIndex = 0
        Me.labPhysique.Text = "Physique"
        '
        'grpTertiary
        '
        Me.grpTertiary.Controls.Add(Me.txtSurpriseValue)
        Me.grpTertiary.Controls.Add(Me.txtHandToHand)
        Me.grpTertiary.Controls.Add(Me.txtPerception)
        Me.grpTertiary.Controls.Add(Me.labSurpriseValue)
        Me.grpTertiary.Controls.Add(Me.labHandToHand)
        Me.grpTertiary.Controls.Add(Me.labPerception)
        Me.grpTertiary.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTertiary.Location = New System.Drawing.Point(204, 239)
        Me.grpTertiary.Name = "grpTertiary"
        Me.grpTertiary.Size = New System.Drawing.Size(172, 105)
        Me.grpTertiary.TabIndex = 12
        Me.grpTertiary.TabStop = False
        Me.grpTertiary.Text = "Tertiary Traits"
        '
        'txtSurpriseValue
        '
        Me.txtSurpriseValue.Location = New System.Drawing.Point(120, 80)
        Me.txtSurpriseValue.Name = "txtSurpriseValue"
        Me.txtSurpriseValue.ReadOnly = True
        Me.txtSurpriseValue.Size = New System.Drawing.Size(32, 20)
        Me.txtSurpriseValue.TabIndex = 5
        Me.txtSurpriseValue.Text = ""
        '
        'txtHandToHand
        '
        Me.txtHandToHand.Location = New System.Drawing.Point(120, 48)
        Me.txtHandToHand.Name = "txtHandToHand"
        Me.txtHandToHand.ReadOnly = True
        Me.txtHandToHand.Size = New System.Drawing.Size(32, 20)
        Me.txtHandToHand.TabIndex = 4
        Me.txtHandToHand.Text = ""
        '
        'txtPerception
        '
        Me.txtPerception.Location = New System.Drawing.Point(120, 16)
        Me.txtPerception.Name = "txtPerception"
        Me.txtPerception.ReadOnly = True
        Me.txtPerception.Size = New System.Drawing.Size(32, 20)
        Me.txtPerception.TabIndex = 3
        Me.txtPerception.Text = ""
        '
        'labSurpriseValue
        '
        Me.labSurpriseValue.Location = New System.Drawing.Point(8, 80)
        Me.labSurpriseValue.Name = "labSurpriseValue"
        Me.labSurpriseValue.Size = New System.Drawing.Size(104, 16)
        Me.labSurpriseValue.TabIndex = 2
        Me.labSurpriseValue.Text = "Surprise Value"
        '
        'labHandToHand
        '
        Me.labHandToHand.Location = New System.Drawing.Point(8, 48)
        Me.labHandToHand.Name = "labHandToHand"
        Me.labHandToHand.Size = New System.Drawing.Size(112, 24)
        Me.labHandToHand.TabIndex = 1
        Me.labHandToHand.Text = "Hand to Hand Combat Value"
        '
        'labPerception
        '
        Me.labPerception.Location = New System.Drawing.Point(8, 24)
        Me.labPerception.Name = "labPerception"
        Me.labPerception.Size = New System.Drawing.Size(88, 16)
        Me.labPerception.TabIndex = 0
        Me.labPerception.Text = "Perception"
        '
        'grpSecondary
        '
        Me.grpSecondary.Controls.Add(Me.Label1)
        Me.grpSecondary.Controls.Add(Me.labObservation)
        Me.grpSecondary.Controls.Add(Me.labDeactivation)
        Me.grpSecondary.Controls.Add(Me.txtObservation)
        Me.grpSecondary.Controls.Add(Me.txtDeactivation)
        Me.grpSecondary.Controls.Add(Me.txtBalance)
        Me.grpSecondary.Controls.Add(Me.txtWellness)
        Me.grpSecondary.Controls.Add(Me.txtLifeLevel)
        Me.grpSecondary.Controls.Add(Me.txtMovementValue)
        Me.grpSecondary.Controls.Add(Me.txtGamblingValue)
        Me.grpSecondary.Controls.Add(Me.txtShockResistance)
        Me.grpSecondary.Controls.Add(Me.txtEvasion)
        Me.grpSecondary.Controls.Add(Me.txtDeception)
        Me.grpSecondary.Controls.Add(Me.txtOffense)
        Me.grpSecondary.Controls.Add(Me.labWellness)
        Me.grpSecondary.Controls.Add(Me.labLifeLevel)
        Me.grpSecondary.Controls.Add(Me.labMovementVal)
        Me.grpSecondary.Controls.Add(Me.labGamblingVal)
        Me.grpSecondary.Controls.Add(Me.labShockRes)
        Me.grpSecondary.Controls.Add(Me.labEvasion)
        Me.grpSecondary.Controls.Add(Me.labDeception)
        Me.grpSecondary.Controls.Add(Me.labOffense)
        Me.grpSecondary.Controls.Add(Me.labBalance)
        Me.grpSecondary.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSecondary.Location = New System.Drawing.Point(204, 15)
        Me.grpSecondary.Name = "grpSecondary"
        Me.grpSecondary.Size = New System.Drawing.Size(320, 216)
        Me.grpSecondary.TabIndex = 1
        Me.grpSecondary.TabStop = False
        Me.grpSecondary.Text = "Secondary Traits"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(168, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "New Secondary Traits"
        '
        'labObservation
        '
        Me.labObservation.Location = New System.Drawing.Point(8, 152)
        Me.labObservation.Name = "labObservation"
        Me.labObservation.Size = New System.Drawing.Size(104, 16)
        Me.labObservation.TabIndex = 8
        Me.labObservation.Text = "Observation"
        '
        'labDeactivation
        '
        Me.labDeactivation.Location = New System.Drawing.Point(8, 120)
        Me.labDeactivation.Name = "labDeactivation"
        Me.labDeactivation.Size = New System.Drawing.Size(104, 16)
        Me.labDeactivation.TabIndex = 6
        Me.labDeactivation.Text = "Deactivation"
        '
        'txtObservation
        '
        Me.txtObservation.Location = New System.Drawing.Point(120, 152)
        Me.txtObservation.Name = "txtObservation"
        Me.txtObservation.ReadOnly = True
        Me.txtObservation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtObservation.Size = New System.Drawing.Size(32, 20)
        Me.txtObservation.TabIndex = 9
        Me.txtObservation.Text = ""
        '
        'txtDeactivation
        '
        Me.txtDeactivation.Location = New System.Drawing.Point(120, 120)
        Me.txtDeactivation.Name = "txtDeactivation"
        Me.txtDeactivation.ReadOnly = True
        Me.txtDeactivation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDeactivation.Size = New System.Drawing.Size(32, 20)
        Me.txtDeactivation.TabIndex = 7
        Me.txtDeactivation.Text = ""
        '
        'txtBalance
        '
        Me.txtBalance.Location = New System.Drawing.Point(272, 184)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBalance.Size = New System.Drawing.Size(32, 20)
        Me.txtBalance.TabIndex = 22
        Me.txtBalance.Text = ""
        '
        'txtWellness
        '
        Me.txtWellness.Location = New System.Drawing.Point(272, 152)
        Me.txtWellness.Name = "txtWellness"
        Me.txtWellness.ReadOnly = True
        Me.txtWellness.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtWellness.Size = New System.Drawing.Size(32, 20)
        Me.txtWellness.TabIndex = 20
        Me.txtWellness.Text = ""
        '
        'txtLifeLevel
        '
        Me.txtLifeLevel.Location = New System.Drawing.Point(272, 88)
        Me.txtLifeLevel.Name = "txtLifeLevel"
        Me.txtLifeLevel.ReadOnly = True
        Me.txtLifeLevel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLifeLevel.Size = New System.Drawing.Size(32, 20)
        Me.txtLifeLevel.TabIndex = 17
        Me.txtLifeLevel.Text = ""
        '
        'txtMovementValue
        '
        Me.txtMovementValue.Location = New System.Drawing.Point(272, 56)
        Me.txtMovementValue.Name = "txtMovementValue"
        Me.txtMovementValue.ReadOnly = True
        Me.txtMovementValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMovementValue.Size = New System.Drawing.Size(32, 20)
        Me.txtMovementValue.TabIndex = 15
        Me.txtMovementValue.Text = ""
        '
        'txtGamblingValue
        '
        Me.txtGamblingValue.Location = New System.Drawing.Point(272, 24)
        Me.txtGamblingValue.Name = "txtGamblingValue"
        Me.txtGamblingValue.ReadOnly = True
        Me.txtGamblingValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtGamblingValue.Size = New System.Drawing.Size(32, 20)
        Me.txtGamblingValue.TabIndex = 13
        Me.txtGamblingValue.Text = ""
        '
        'txtShockResistance
        '
        Me.txtShockResistance.Location = New System.Drawing.Point(120, 184)
        Me.txtShockResistance.Name = "txtShockResistance"
        Me.txtShockResistance.ReadOnly = True
        Me.txtShockResistance.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtShockResistance.Size = New System.Drawing.Size(32, 20)
        Me.txtShockResistance.TabIndex = 11
        Me.txtShockResistance.Text = ""
        '
        'txtEvasion
        '
        Me.txtEvasion.Location = New System.Drawing.Point(120, 88)
        Me.txtEvasion.Name = "txtEvasion"
        Me.txtEvasion.ReadOnly = True
        Me.txtEvasion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEvasion.Size = New System.Drawing.Size(32, 20)
        Me.txtEvasion.TabIndex = 5
        Me.txtEvasion.Text = ""
        '
        'txtDeception
        '
        Me.txtDeception.Location = New System.Drawing.Point(120, 56)
        Me.txtDeception.Name = "txtDeception"
        Me.txtDeception.ReadOnly = True
        Me.txtDeception.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDeception.Size = New System.Drawing.Size(32, 20)
        Me.txtDeception.TabIndex = 3
        Me.txtDeception.Text = ""
        '
        'txtOffense
        '
        Me.txtOffense.Location = New System.Drawing.Point(120, 24)
        Me.txtOffense.Name = "txtOffense"
        Me.txtOffense.ReadOnly = True
        Me.txtOffense.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOffense.Size = New System.Drawing.Size(32, 20)
        Me.txtOffense.TabIndex = 1
        Me.txtOffense.Text = ""
        '
        'labWellness
        '
        Me.labWellness.Location = New System.Drawing.Point(168, 152)
        Me.labWellness.Name = "labWellness"
        Me.labWellness.Size = New System.Drawing.Size(104, 16)
        Me.labWellness.TabIndex = 19
        Me.labWellness.Text = "Wellness"
        '
        'labLifeLevel
        '
        Me.labLifeLevel.Location = New System.Drawing.Point(168, 88)
        Me.labLifeLevel.Name = "labLifeLevel"
        Me.labLifeLevel.Size = New System.Drawing.Size(104, 16)
        Me.labLifeLevel.TabIndex = 16
        Me.labLifeLevel.Text = "Life Level"
        '
        'labMovementVal
        '
        Me.labMovementVal.Location = New System.Drawing.Point(168, 56)
        Me.labMovementVal.Name = "labMovementVal"
        Me.labMovementVal.Size = New System.Drawing.Size(104, 16)
        Me.labMovementVal.TabIndex = 14
        Me.labMovementVal.Text = "Movement Value"
        '
        'labGamblingVal
        '
        Me.labGamblingVal.Location = New System.Drawing.Point(168, 24)
        Me.labGamblingVal.Name = "labGamblingVal"
        Me.labGamblingVal.Size = New System.Drawing.Size(104, 16)
        Me.labGamblingVal.TabIndex = 12
        Me.labGamblingVal.Text = "Gambling Value"
        '
        'labShockRes
        '
        Me.labShockRes.Location = New System.Drawing.Point(8, 184)
        Me.labShockRes.Name = "labShockRes"
        Me.labShockRes.Size = New System.Drawing.Size(128, 16)
        Me.labShockRes.TabIndex = 10
        Me.labShockRes.Text = "Shock Resistance"
        '
        'labEvasion
        '
        Me.labEvasion.Location = New System.Drawing.Point(8, 88)
        Me.labEvasion.Name = "labEvasion"
        Me.labEvasion.Size = New System.Drawing.Size(104, 16)
        Me.labEvasion.TabIndex = 4
        Me.labEvasion.Text = "Evasion"
        '
        'labDeception
        '
        Me.labDeception.Location = New System.Drawing.Point(8, 56)
        Me.labDeception.Name = "labDeception"
        Me.labDeception.Size = New System.Drawing.Size(104, 16)
        Me.labDeception.TabIndex = 2
        Me.labDeception.Text = "Deception"
        '
        'labOffense
        '
        Me.labOffense.Location = New System.Drawing.Point(8, 24)
        Me.labOffense.Name = "labOffense"
        Me.labOffense.Size = New System.Drawing.Size(104, 16)
        Me.labOffense.TabIndex = 0
        Me.labOffense.Text = "Offense"
        '
        'labBalance
        '
        Me.labBalance.Location = New System.Drawing.Point(168, 184)
        Me.labBalance.Name = "labBalance"
        Me.labBalance.Size = New System.Drawing.Size(104, 16)
        Me.labBalance.TabIndex = 21
        Me.labBalance.Text = "Balance"
        '
        'grpPrimary
        '
        Me.grpPrimary.Controls.Add(Me.txtCoordination)
        Me.grpPrimary.Controls.Add(Me.txtKnowledge)
        Me.grpPrimary.Controls.Add(Me.txtCourage)
        Me.grpPrimary.Controls.Add(Me.txtWillpower)
        Me.grpPrimary.Controls.Add(Me.txtCharm)
        Me.grpPrimary.Controls.Add(Me.txtPhysicalStrength)
        Me.grpPrimary.Controls.Add(Me.labCoordination)
        Me.grpPrimary.Controls.Add(Me.labKnowledge)
        Me.grpPrimary.Controls.Add(Me.labCourage)
        Me.grpPrimary.Controls.Add(Me.labWillpower)
        Me.grpPrimary.Controls.Add(Me.labCharm)
        Me.grpPrimary.Controls.Add(Me.labPhysicalStrength)
        Me.grpPrimary.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrimary.Location = New System.Drawing.Point(12, 15)
        Me.grpPrimary.Name = "grpPrimary"
        Me.grpPrimary.Size = New System.Drawing.Size(184, 216)
        Me.grpPrimary.TabIndex = 0
        Me.grpPrimary.TabStop = False
        Me.grpPrimary.Text = "Primary Traits"
        '
        'txtCoordination
        '
        Me.txtCoordination.Location = New System.Drawing.Point(128, 184)
        Me.txtCoordination.Name = "txtCoordination"
        Me.txtCoordination.Size = New System.Drawing.Size(32, 20)
        Me.txtCoordination.TabIndex = 11
        Me.txtCoordination.Text = ""
        '
        'txtKnowledge
        '
        Me.txtKnowledge.Location = New System.Drawing.Point(128, 152)
        Me.txtKnowledge.Name = "txtKnowledge"
        Me.txtKnowledge.Size = New System.Drawing.Size(32, 20)
        Me.txtKnowledge.TabIndex = 9
        Me.txtKnowledge.Text = ""
        '
        'txtCourage
        '
        Me.txtCourage.Location = New System.Drawing.Point(128, 120)
        Me.txtCourage.Name = "txtCourage"
        Me.txtCourage.Size = New System.Drawing.Size(32, 20)
        Me.txtCourage.TabIndex = 7
        Me.txtCourage.Text = ""
        '
        'txtWillpower
        '
        Me.txtWillpower.Location = New System.Drawing.Point(128, 88)
        Me.txtWillpower.Name = "txtWillpower"
        Me.txtWillpower.Size = New System.Drawing.Size(32, 20)
        Me.txtWillpower.TabIndex = 5
        Me.txtWillpower.Text = ""
        '
        'txtCharm
        '
        Me.txtCharm.Location = New System.Drawing.Point(128, 56)
        Me.txtCharm.Name = "txtCharm"
        Me.txtCharm.Size = New System.Drawing.Size(32, 20)
        Me.txtCharm.TabIndex = 3
        Me.txtCharm.Text = ""
        '
        'txtPhysicalStrength
        '
        Me.txtPhysicalStrength.Location = New System.Drawing.Point(128, 24)
        Me.txtPhysicalStrength.Name = "txtPhysicalStrength"
        Me.txtPhysicalStrength.Size = New System.Drawing.Size(32, 20)
        Me.txtPhysicalStrength.TabIndex = 1
        Me.txtPhysicalStrength.Text = ""
        '
        'labCoordination
        '
        Me.labCoordination.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labCoordination.Location = New System.Drawing.Point(8, 184)
        Me.labCoordination.Name = "labCoordination"
        Me.labCoordination.Size = New System.Drawing.Size(96, 16)
        Me.labCoordination.TabIndex = 10
        Me.labCoordination.Text = "Coordination"
        '
        'labKnowledge
        '
        Me.labKnowledge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labKnowledge.Location = New System.Drawing.Point(8, 152)
        Me.labKnowledge.Name = "labKnowledge"
        Me.labKnowledge.Size = New System.Drawing.Size(96, 16)
        Me.labKnowledge.TabIndex = 8
        Me.labKnowledge.Text = "Knowledge"
        '
        'labCourage
        '
        Me.labCourage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labCourage.Location = New System.Drawing.Point(8, 120)
        Me.labCourage.Name = "labCourage"
        Me.labCourage.Size = New System.Drawing.Size(96, 16)
        Me.labCourage.TabIndex = 6
        Me.labCourage.Text = "Courage"
        '
        'labWillpower
        '
        Me.labWillpower.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labWillpower.Location = New System.Drawing.Point(8, 88)
        Me.labWillpower.Name = "labWillpower"
        Me.labWillpower.Size = New System.Drawing.Size(96, 16)
        Me.labWillpower.TabIndex = 4
        Me.labWillpower.Text = "Willpower"
        '
        'labCharm
        '
        Me.labCharm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labCharm.Location = New System.Drawing.Point(8, 56)
        Me.labCharm.Name = "labCharm"
        Me.labCharm.Size = New System.Drawing.Size(96, 16)
        Me.labCharm.TabIndex = 2
        Me.labCharm.Text = "Charm"
        '
        'labPhysicalStrength
        '
        Me.labPhysicalStrength.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labPhysicalStrength.Location = New System.Drawing.Point(8, 24)
        Me.labPhysicalStrength.Name = "labPhysicalStrength"
        Me.labPhysicalStrength.Size = New System.Drawing.Size(120, 16)
        Me.labPhysicalStrength.TabIndex = 0
        Me.labPhysicalStrength.Text = "Physical Strength"
        '
        'TabWeapons
        '
        Me.TabWeapons.BackColor = System.Drawing.Color.LightCyan
        Me.TabWeapons.Controls.Add(Me.Label15)
        Me.TabWeapons.Controls.Add(Me.btnRandom)
        Me.TabWeapons.Controls.Add(Me.txtInstructions)
        Me.TabWeapons.Controls.Add(Me.lblNumOfWeapons)
        Me.TabWeapons.Controls.Add(Me.cboNumOfWeapons)
        Me.TabWeapons.Controls.Add(Me.dgSelectedWeapons)
        Me.TabWeapons.Controls.Add(Me.dgWeapons)
        Me.TabWeapons.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabWeapons.Location = New System.Drawing.Point(4, 25)
        Me.TabWeapons.Name = "TabWeapons"
        Me.TabWeapons.Size = New System.Drawing.Size(568, 395)
        Me.TabWeapons.TabIndex = 2
        Me.TabWeapons.Text = "Weapons"
        Me.TabWeapons.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(24, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(304, 16)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "To clear selections, re-select # of Weapons"
        '
        'btnRandom
        '
        Me.btnRandom.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRandom.Location = New System.Drawing.Point(352, 16)
        Me.btnRandom.Name = "btnRandom"
        Me.btnRandom.Size = New System.Drawing.Size(160, 24)
        Me.btnRandom.TabIndex = 4
        Me.btnRandom.Text = "&Random Generation"
        '
        'txtInstructions
        '
        Me.txtInstructions.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstructions.ForeColor = System.Drawing.Color.Maroon
        Me.txtInstructions.Location = New System.Drawing.Point(24, 32)
        Me.txtInstructions.Name = "txtInstructions"
        Me.txtInstructions.Size = New System.Drawing.Size(280, 16)
        Me.txtInstructions.TabIndex = 2
        Me.txtInstructions.Text = "Double Click weapons to select"
        '
        'lblNumOfWeapons
        '
        Me.lblNumOfWeapons.Location = New System.Drawing.Point(24, 8)
        Me.lblNumOfWeapons.Name = "lblNumOfWeapons"
        Me.lblNumOfWeapons.Size = New System.Drawing.Size(152, 16)
        Me.lblNumOfWeapons.TabIndex = 0
        Me.lblNumOfWeapons.Text = "Number of Weapons for NPC"
        '
        'cboNumOfWeapons
        '
        Me.cboNumOfWeapons.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNumOfWeapons.Location = New System.Drawing.Point(192, 8)
        Me.cboNumOfWeapons.Name = "cboNumOfWeapons"
        Me.cboNumOfWeapons.Size = New System.Drawing.Size(48, 24)
        Me.cboNumOfWeapons.TabIndex = 1
        '
        'dgSelectedWeapons
        '
        Me.dgSelectedWeapons.DataMember = ""
        Me.dgSelectedWeapons.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgSelectedWeapons.Location = New System.Drawing.Point(16, 240)
        Me.dgSelectedWeapons.Name = "dgSelectedWeapons"
        Me.dgSelectedWeapons.Size = New System.Drawing.Size(512, 144)
        Me.dgSelectedWeapons.TabIndex = 6
        '
        'dgWeapons
        '
        Me.dgWeapons.DataMember = ""
        Me.dgWeapons.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgWeapons.Location = New System.Drawing.Point(16, 80)
        Me.dgWeapons.Name = "dgWeapons"
        Me.dgWeapons.Size = New System.Drawing.Size(512, 152)
        Me.dgWeapons.TabIndex = 5
        Me.dgWeapons.Tag = "Weapons"
        '
        'tabEquipment
        '
        Me.tabEquipment.BackColor = System.Drawing.Color.LightCyan
        Me.tabEquipment.Controls.Add(Me.btnRandomEquip)
        Me.tabEquipment.Controls.Add(Me.grpConfiscationEquipment)
        Me.tabEquipment.Controls.Add(Me.grpGeneralEquipment)
        Me.tabEquipment.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEquipment.ForeColor = System.Drawing.Color.Maroon
        Me.tabEquipment.Location = New System.Drawing.Point(4, 25)
        Me.tabEquipment.Name = "tabEquipment"
        Me.tabEquipment.Size = New System.Drawing.Size(568, 395)
        Me.tabEquipment.TabIndex = 4
        Me.tabEquipment.Text = "Equipment"
        Me.tabEquipment.Visible = False
        '
        'btnRandomEquip
        '
        Me.btnRandomEquip.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRandomEquip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRandomEquip.Location = New System.Drawing.Point(176, 8)
        Me.btnRandomEquip.Name = "btnRandomEquip"
        Me.btnRandomEquip.Size = New System.Drawing.Size(184, 24)
        Me.btnRandomEquip.TabIndex = 0
        Me.btnRandomEquip.Text = "&Random Generation"
        '
        'grpConfiscationEquipment
        '
        Me.grpConfiscationEquipment.Controls.Add(Me.lstSpecialtyEquipment)
        Me.grpConfiscationEquipment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpConfiscationEquipment.Location = New System.Drawing.Point(296, 48)
        Me.grpConfiscationEquipment.Name = "grpConfiscationEquipment"
        Me.grpConfiscationEquipment.Size = New System.Drawing.Size(256, 328)
        Me.grpConfiscationEquipment.TabIndex = 2
        Me.grpConfiscationEquipment.TabStop = False
        Me.grpConfiscationEquipment.Text = "Specialty Equipment"
        '
        'lstSpecialtyEquipment
        '
        Me.lstSpecialtyEquipment.HorizontalScrollbar = True
        Me.lstSpecialtyEquipment.ItemHeight = 16
        Me.lstSpecialtyEquipment.Location = New System.Drawing.Point(16, 24)
        Me.lstSpecialtyEquipment.Name = "lstSpecialtyEquipment"
        Me.lstSpecialtyEquipment.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstSpecialtyEquipment.Size = New System.Drawing.Size(224, 292)
        Me.lstSpecialtyEquipment.TabIndex = 0
        '
        'grpGeneralEquipment
        '
        Me.grpGeneralEquipment.Controls.Add(Me.lstGeneralEquipment)
        Me.grpGeneralEquipment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpGeneralEquipment.Location = New System.Drawing.Point(16, 48)
        Me.grpGeneralEquipment.Name = "grpGeneralEquipment"
        Me.grpGeneralEquipment.Size = New System.Drawing.Size(256, 328)
        Me.grpGeneralEquipment.TabIndex = 1
        Me.grpGeneralEquipment.TabStop = False
        Me.grpGeneralEquipment.Text = "General Equipment"
        '
        'lstGeneralEquipment
        '
        Me.lstGeneralEquipment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lstGeneralEquipment.HorizontalScrollbar = True
        Me.lstGeneralEquipment.ItemHeight = 16
        Me.lstGeneralEquipment.Location = New System.Drawing.Point(24, 24)
        Me.lstGeneralEquipment.Name = "lstGeneralEquipment"
        Me.lstGeneralEquipment.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstGeneralEquipment.Size = New System.Drawing.Size(224, 292)
        Me.lstGeneralEquipment.TabIndex = 0
        '
        'tabAOK
        '
        Me.tabAOK.BackColor = System.Drawing.Color.LightCyan
        Me.tabAOK.Controls.Add(Me.txtAvailableAOKs)
        Me.tabAOK.Controls.Add(Me.Label16)
        Me.tabAOK.Controls.Add(Me.btnRandomAOKs)
        Me.tabAOK.Controls.Add(Me.grpAOKs)
        Me.tabAOK.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAOK.Location = New System.Drawing.Point(4, 25)
        Me.tabAOK.Name = "tabAOK"
        Me.tabAOK.Size = New System.Drawing.Size(568, 395)
        Me.tabAOK.TabIndex = 5
        Me.tabAOK.Text = "Knowledge"
        Me.tabAOK.Visible = False
        '
        'txtAvailableAOKs
        '
        Me.txtAvailableAOKs.Location = New System.Drawing.Point(160, 360)
        Me.txtAvailableAOKs.Name = "txtAvailableAOKs"
        Me.txtAvailableAOKs.Size = New System.Drawing.Size(32, 23)
        Me.txtAvailableAOKs.TabIndex = 2
        Me.txtAvailableAOKs.Text = "0"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 368)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 16)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Available AOKs"
        '
        'btnRandomAOKs
        '
        Me.btnRandomAOKs.BackColor = System.Drawing.Color.LightCyan
        Me.btnRandomAOKs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRandomAOKs.Location = New System.Drawing.Point(360, 368)
        Me.btnRandomAOKs.Name = "btnRandomAOKs"
        Me.btnRandomAOKs.Size = New System.Drawing.Size(176, 24)
        Me.btnRandomAOKs.TabIndex = 3
        Me.btnRandomAOKs.Text = "&Random AOKs"
        '
        'grpAOKs
        '
        Me.grpAOKs.Controls.Add(Me.cbxWorldHist)
        Me.grpAOKs.Controls.Add(Me.cbxSocialSci)
        Me.grpAOKs.Controls.Add(Me.cbxReligion)
        Me.grpAOKs.Controls.Add(Me.cbxPsychology)
        Me.grpAOKs.Controls.Add(Me.cbxPoliSci)
        Me.grpAOKs.Controls.Add(Me.cbxPhysics)
        Me.grpAOKs.Controls.Add(Me.cbxPhysEd)
        Me.grpAOKs.Controls.Add(Me.cbxPhotography)
        Me.grpAOKs.Controls.Add(Me.cbxPhilosophy)
        Me.grpAOKs.Controls.Add(Me.cbxNavalSci)
        Me.grpAOKs.Controls.Add(Me.cbxMilitarySci)
        Me.grpAOKs.Controls.Add(Me.cbxMetallurgy)
        Me.grpAOKs.Controls.Add(Me.cbxMedicine)
        Me.grpAOKs.Controls.Add(Me.cbxLiterature)
        Me.grpAOKs.Controls.Add(Me.cbxLinguistics)
        Me.grpAOKs.Controls.Add(Me.cbxLaw)
        Me.grpAOKs.Controls.Add(Me.cbxHomeEc)
        Me.grpAOKs.Controls.Add(Me.cbxGeology)
        Me.grpAOKs.Controls.Add(Me.cbxGeography)
        Me.grpAOKs.Controls.Add(Me.cbxFineArts)
        Me.grpAOKs.Controls.Add(Me.cbxEngTrans)
        Me.grpAOKs.Controls.Add(Me.cbxEngMech)
        Me.grpAOKs.Controls.Add(Me.cbxEngIndus)
        Me.grpAOKs.Controls.Add(Me.cbxEngHydr)
        Me.grpAOKs.Controls.Add(Me.cbxEngElec)
        Me.grpAOKs.Controls.Add(Me.cbxEngCivil)
        Me.grpAOKs.Controls.Add(Me.cbxMath)
        Me.grpAOKs.Controls.Add(Me.cbxEngAero)
        Me.grpAOKs.Controls.Add(Me.cbxEducation)
        Me.grpAOKs.Controls.Add(Me.cbxEconomics)
        Me.grpAOKs.Controls.Add(Me.cbxEcology)
        Me.grpAOKs.Controls.Add(Me.cbxComputer)
        Me.grpAOKs.Controls.Add(Me.cbxChemistry)
        Me.grpAOKs.Controls.Add(Me.cbxBusiness)
        Me.grpAOKs.Controls.Add(Me.cbxBotany)
        Me.grpAOKs.Controls.Add(Me.cbxBiology)
        Me.grpAOKs.Controls.Add(Me.cbxAstronomy)
        Me.grpAOKs.Controls.Add(Me.cbxArtsCrafts)
        Me.grpAOKs.Controls.Add(Me.cbxArchitecture)
        Me.grpAOKs.Controls.Add(Me.cbxAnthropology)
        Me.grpAOKs.Controls.Add(Me.cbxAnimalSci)
        Me.grpAOKs.Controls.Add(Me.cbxAgriculture)
        Me.grpAOKs.Location = New System.Drawing.Point(8, 0)
        Me.grpAOKs.Name = "grpAOKs"
        Me.grpAOKs.Size = New System.Drawing.Size(560, 360)
        Me.grpAOKs.TabIndex = 0
        Me.grpAOKs.TabStop = False
        Me.grpAOKs.Text = "Areas of Knowlege"
        '
        'cbxWorldHist
        '
        Me.cbxWorldHist.Location = New System.Drawing.Point(384, 328)
        Me.cbxWorldHist.Name = "cbxWorldHist"
        Me.cbxWorldHist.Size = New System.Drawing.Size(168, 24)
        Me.cbxWorldHist.TabIndex = 41
        Me.cbxWorldHist.Tag = "World History/Current Affairs"
        Me.cbxWorldHist.Text = "World History"
        '
        'cbxSocialSci
        '
        Me.cbxSocialSci.Location = New System.Drawing.Point(384, 304)
        Me.cbxSocialSci.Name = "cbxSocialSci"
        Me.cbxSocialSci.Size = New System.Drawing.Size(168, 24)
        Me.cbxSocialSci.TabIndex = 40
        Me.cbxSocialSci.Tag = "Social Science"
        Me.cbxSocialSci.Text = "Social Science"
        '
        'cbxReligion
        '
        Me.cbxReligion.Location = New System.Drawing.Point(384, 280)
        Me.cbxReligion.Name = "cbxReligion"
        Me.cbxReligion.Size = New System.Drawing.Size(168, 24)
        Me.cbxReligion.TabIndex = 39
        Me.cbxReligion.Tag = "Religion"
        Me.cbxReligion.Text = "Religion"
        '
        'cbxPsychology
        '
        Me.cbxPsychology.Location = New System.Drawing.Point(384, 256)
        Me.cbxPsychology.Name = "cbxPsychology"
        Me.cbxPsychology.Size = New System.Drawing.Size(168, 24)
        Me.cbxPsychology.TabIndex = 38
        Me.cbxPsychology.Tag = "Psychology"
        Me.cbxPsychology.Text = "Psychology"
        '
        'cbxPoliSci
        '
        Me.cbxPoliSci.Location = New System.Drawing.Point(384, 232)
        Me.cbxPoliSci.Name = "cbxPoliSci"
        Me.cbxPoliSci.Size = New System.Drawing.Size(168, 24)
        Me.cbxPoliSci.TabIndex = 37
        Me.cbxPoliSci.Tag = "Political Science/Ideology"
        Me.cbxPoliSci.Text = "Political Science"
        '
        'cbxPhysics
        '
        Me.cbxPhysics.Location = New System.Drawing.Point(384, 208)
        Me.cbxPhysics.Name = "cbxPhysics"
        Me.cbxPhysics.Size = New System.Drawing.Size(168, 24)
        Me.cbxPhysics.TabIndex = 36
        Me.cbxPhysics.Tag = "Physics"
        Me.cbxPhysics.Text = "Physics"
        '
        'cbxPhysEd
        '
        Me.cbxPhysEd.Location = New System.Drawing.Point(384, 184)
        Me.cbxPhysEd.Name = "cbxPhysEd"
        Me.cbxPhysEd.Size = New System.Drawing.Size(168, 24)
        Me.cbxPhysEd.TabIndex = 35
        Me.cbxPhysEd.Tag = "Physical Education"
        Me.cbxPhysEd.Text = "Physical Educ."
        '
        'cbxPhotography
        '
        Me.cbxPhotography.Location = New System.Drawing.Point(384, 160)
        Me.cbxPhotography.Name = "cbxPhotography"
        Me.cbxPhotography.Size = New System.Drawing.Size(168, 24)
        Me.cbxPhotography.TabIndex = 34
        Me.cbxPhotography.Tag = "Photography"
        Me.cbxPhotography.Text = "Photography"
        '
        'cbxPhilosophy
        '
        Me.cbxPhilosophy.Location = New System.Drawing.Point(384, 136)
        Me.cbxPhilosophy.Name = "cbxPhilosophy"
        Me.cbxPhilosophy.Size = New System.Drawing.Size(168, 24)
        Me.cbxPhilosophy.TabIndex = 33
        Me.cbxPhilosophy.Tag = "Philosophy"
        Me.cbxPhilosophy.Text = "Philosophy"
        '
        'cbxNavalSci
        '
        Me.cbxNavalSci.Location = New System.Drawing.Point(384, 112)
        Me.cbxNavalSci.Name = "cbxNavalSci"
        Me.cbxNavalSci.Size = New System.Drawing.Size(168, 24)
        Me.cbxNavalSci.TabIndex = 32
        Me.cbxNavalSci.Tag = "Naval Science"
        Me.cbxNavalSci.Text = "Naval Science"
        '
        'cbxMilitarySci
        '
        Me.cbxMilitarySci.Location = New System.Drawing.Point(384, 88)
        Me.cbxMilitarySci.Name = "cbxMilitarySci"
        Me.cbxMilitarySci.Size = New System.Drawing.Size(168, 24)
        Me.cbxMilitarySci.TabIndex = 31
        Me.cbxMilitarySci.Tag = "Military Science/Weapons"
        Me.cbxMilitarySci.Text = "Military Science"
        '
        'cbxMetallurgy
        '
        Me.cbxMetallurgy.Location = New System.Drawing.Point(384, 64)
        Me.cbxMetallurgy.Name = "cbxMetallurgy"
        Me.cbxMetallurgy.Size = New System.Drawing.Size(168, 24)
        Me.cbxMetallurgy.TabIndex = 30
        Me.cbxMetallurgy.Tag = "Metallurgy"
        Me.cbxMetallurgy.Text = "Metallurgy"
        '
        'cbxMedicine
        '
        Me.cbxMedicine.Location = New System.Drawing.Point(384, 40)
        Me.cbxMedicine.Name = "cbxMedicine"
        Me.cbxMedicine.Size = New System.Drawing.Size(168, 24)
        Me.cbxMedicine.TabIndex = 29
        Me.cbxMedicine.Tag = "Medicine/Physiology"
        Me.cbxMedicine.Text = "Medicine/Physiol."
        '
        'cbxLiterature
        '
        Me.cbxLiterature.Location = New System.Drawing.Point(192, 328)
        Me.cbxLiterature.Name = "cbxLiterature"
        Me.cbxLiterature.Size = New System.Drawing.Size(192, 24)
        Me.cbxLiterature.TabIndex = 27
        Me.cbxLiterature.Tag = "Literature"
        Me.cbxLiterature.Text = "Literature"
        '
        'cbxLinguistics
        '
        Me.cbxLinguistics.Location = New System.Drawing.Point(192, 304)
        Me.cbxLinguistics.Name = "cbxLinguistics"
        Me.cbxLinguistics.Size = New System.Drawing.Size(192, 24)
        Me.cbxLinguistics.TabIndex = 26
        Me.cbxLinguistics.Tag = "Linguistics"
        Me.cbxLinguistics.Text = "Linguistics"
        '
        'cbxLaw
        '
        Me.cbxLaw.Location = New System.Drawing.Point(192, 280)
        Me.cbxLaw.Name = "cbxLaw"
        Me.cbxLaw.Size = New System.Drawing.Size(192, 24)
        Me.cbxLaw.TabIndex = 25
        Me.cbxLaw.Tag = "Law"
        Me.cbxLaw.Text = "Law"
        '
        'cbxHomeEc
        '
        Me.cbxHomeEc.Location = New System.Drawing.Point(192, 256)
        Me.cbxHomeEc.Name = "cbxHomeEc"
        Me.cbxHomeEc.Size = New System.Drawing.Size(192, 24)
        Me.cbxHomeEc.TabIndex = 24
        Me.cbxHomeEc.Tag = "Home Economics"
        Me.cbxHomeEc.Text = "Home Economics"
        '
        'cbxGeology
        '
        Me.cbxGeology.Location = New System.Drawing.Point(192, 232)
        Me.cbxGeology.Name = "cbxGeology"
        Me.cbxGeology.Size = New System.Drawing.Size(192, 24)
        Me.cbxGeology.TabIndex = 23
        Me.cbxGeology.Tag = "Geology"
        Me.cbxGeology.Text = "Geology"
        '
        'cbxGeography
        '
        Me.cbxGeography.Location = New System.Drawing.Point(192, 208)
        Me.cbxGeography.Name = "cbxGeography"
        Me.cbxGeography.Size = New System.Drawing.Size(192, 24)
        Me.cbxGeography.TabIndex = 22
        Me.cbxGeography.Tag = "Geography"
        Me.cbxGeography.Text = "Geography"
        '
        'cbxFineArts
        '
        Me.cbxFineArts.Location = New System.Drawing.Point(192, 184)
        Me.cbxFineArts.Name = "cbxFineArts"
        Me.cbxFineArts.Size = New System.Drawing.Size(192, 24)
        Me.cbxFineArts.TabIndex = 21
        Me.cbxFineArts.Tag = "Fine Arts"
        Me.cbxFineArts.Text = "Fine Arts"
        '
        'cbxEngTrans
        '
        Me.cbxEngTrans.Location = New System.Drawing.Point(192, 160)
        Me.cbxEngTrans.Name = "cbxEngTrans"
        Me.cbxEngTrans.Size = New System.Drawing.Size(192, 24)
        Me.cbxEngTrans.TabIndex = 20
        Me.cbxEngTrans.Tag = "Engineering, Transportation"
        Me.cbxEngTrans.Text = "Engineering, Transp"
        '
        'cbxEngMech
        '
        Me.cbxEngMech.Location = New System.Drawing.Point(192, 136)
        Me.cbxEngMech.Name = "cbxEngMech"
        Me.cbxEngMech.Size = New System.Drawing.Size(192, 24)
        Me.cbxEngMech.TabIndex = 19
        Me.cbxEngMech.Tag = "Engineering, Mechanical"
        Me.cbxEngMech.Text = "Engineering, Mechan"
        '
        'cbxEngIndus
        '
        Me.cbxEngIndus.Location = New System.Drawing.Point(192, 112)
        Me.cbxEngIndus.Name = "cbxEngIndus"
        Me.cbxEngIndus.Size = New System.Drawing.Size(192, 24)
        Me.cbxEngIndus.TabIndex = 18
        Me.cbxEngIndus.Tag = "Engineering, Industrial"
        Me.cbxEngIndus.Text = "Engineering, Indust"
        '
        'cbxEngHydr
        '
        Me.cbxEngHydr.Location = New System.Drawing.Point(192, 88)
        Me.cbxEngHydr.Name = "cbxEngHydr"
        Me.cbxEngHydr.Size = New System.Drawing.Size(192, 24)
        Me.cbxEngHydr.TabIndex = 17
        Me.cbxEngHydr.Tag = "Engineering, Hydraulic"
        Me.cbxEngHydr.Text = "Engineering, Hydrau"
        '
        'cbxEngElec
        '
        Me.cbxEngElec.Location = New System.Drawing.Point(192, 64)
        Me.cbxEngElec.Name = "cbxEngElec"
        Me.cbxEngElec.Size = New System.Drawing.Size(192, 24)
        Me.cbxEngElec.TabIndex = 16
        Me.cbxEngElec.Tag = "Engineering, Electrical"
        Me.cbxEngElec.Text = "Engineering, Elec"
        '
        'cbxEngCivil
        '
        Me.cbxEngCivil.Location = New System.Drawing.Point(192, 40)
        Me.cbxEngCivil.Name = "cbxEngCivil"
        Me.cbxEngCivil.Size = New System.Drawing.Size(192, 24)
        Me.cbxEngCivil.TabIndex = 15
        Me.cbxEngCivil.Tag = "Engineering, Construction/Civil"
        Me.cbxEngCivil.Text = "Engineering, Civil"
        '
        'cbxMath
        '
        Me.cbxMath.Location = New System.Drawing.Point(384, 16)
        Me.cbxMath.Name = "cbxMath"
        Me.cbxMath.Size = New System.Drawing.Size(168, 24)
        Me.cbxMath.TabIndex = 28
        Me.cbxMath.Tag = "Math/Accounting"
        Me.cbxMath.Text = "Math/Accounting"
        '
        'cbxEngAero
        '
        Me.cbxEngAero.Location = New System.Drawing.Point(192, 16)
        Me.cbxEngAero.Name = "cbxEngAero"
        Me.cbxEngAero.Size = New System.Drawing.Size(192, 24)
        Me.cbxEngAero.TabIndex = 14
        Me.cbxEngAero.Tag = "Engineering, Aeronautical"
        Me.cbxEngAero.Text = "Engineering, Aero"
        '
        'cbxEducation
        '
        Me.cbxEducation.Location = New System.Drawing.Point(16, 328)
        Me.cbxEducation.Name = "cbxEducation"
        Me.cbxEducation.Size = New System.Drawing.Size(176, 24)
        Me.cbxEducation.TabIndex = 13
        Me.cbxEducation.Tag = "Education/Indoctrination"
        Me.cbxEducation.Text = "Education/Indoc."
        '
        'cbxEconomics
        '
        Me.cbxEconomics.Location = New System.Drawing.Point(16, 304)
        Me.cbxEconomics.Name = "cbxEconomics"
        Me.cbxEconomics.Size = New System.Drawing.Size(176, 24)
        Me.cbxEconomics.TabIndex = 12
        Me.cbxEconomics.Tag = "Economics/Finance"
        Me.cbxEconomics.Text = "Economics/Finance"
        '
        'cbxEcology
        '
        Me.cbxEcology.Location = New System.Drawing.Point(16, 280)
        Me.cbxEcology.Name = "cbxEcology"
        Me.cbxEcology.Size = New System.Drawing.Size(176, 24)
        Me.cbxEcology.TabIndex = 11
        Me.cbxEcology.Tag = "Ecology/Earth Science"
        Me.cbxEcology.Text = "Ecology/Earth Sci."
        '
        'cbxComputer
        '
        Me.cbxComputer.Location = New System.Drawing.Point(16, 256)
        Me.cbxComputer.Name = "cbxComputer"
        Me.cbxComputer.Size = New System.Drawing.Size(176, 24)
        Me.cbxComputer.TabIndex = 10
        Me.cbxComputer.Tag = "Computer Science"
        Me.cbxComputer.Text = "Computer Science"
        '
        'cbxChemistry
        '
        Me.cbxChemistry.Location = New System.Drawing.Point(16, 232)
        Me.cbxChemistry.Name = "cbxChemistry"
        Me.cbxChemistry.Size = New System.Drawing.Size(176, 24)
        Me.cbxChemistry.TabIndex = 9
        Me.cbxChemistry.Tag = "Chemistry"
        Me.cbxChemistry.Text = "Chemistry"
        '
        'cbxBusiness
        '
        Me.cbxBusiness.Location = New System.Drawing.Point(16, 208)
        Me.cbxBusiness.Name = "cbxBusiness"
        Me.cbxBusiness.Size = New System.Drawing.Size(176, 24)
        Me.cbxBusiness.TabIndex = 8
        Me.cbxBusiness.Tag = "Business/Industry"
        Me.cbxBusiness.Text = "Business/Industry"
        '
        'cbxBotany
        '
        Me.cbxBotany.Location = New System.Drawing.Point(16, 184)
        Me.cbxBotany.Name = "cbxBotany"
        Me.cbxBotany.Size = New System.Drawing.Size(176, 24)
        Me.cbxBotany.TabIndex = 7
        Me.cbxBotany.Tag = "Botany"
        Me.cbxBotany.Text = "Botany"
        '
        'cbxBiology
        '
        Me.cbxBiology.Location = New System.Drawing.Point(16, 160)
        Me.cbxBiology.Name = "cbxBiology"
        Me.cbxBiology.Size = New System.Drawing.Size(176, 24)
        Me.cbxBiology.TabIndex = 6
        Me.cbxBiology.Tag = "Biology/Biochemistry"
        Me.cbxBiology.Text = "Biology/Biochem."
        '
        'cbxAstronomy
        '
        Me.cbxAstronomy.Location = New System.Drawing.Point(16, 136)
        Me.cbxAstronomy.Name = "cbxAstronomy"
        Me.cbxAstronomy.Size = New System.Drawing.Size(176, 24)
        Me.cbxAstronomy.TabIndex = 5
        Me.cbxAstronomy.Tag = "Astronomy/Space Science"
        Me.cbxAstronomy.Text = "Astronomy"
        '
        'cbxArtsCrafts
        '
        Me.cbxArtsCrafts.Location = New System.Drawing.Point(16, 112)
        Me.cbxArtsCrafts.Name = "cbxArtsCrafts"
        Me.cbxArtsCrafts.Size = New System.Drawing.Size(176, 24)
        Me.cbxArtsCrafts.TabIndex = 4
        Me.cbxArtsCrafts.Tag = "Arts & Crafts"
        Me.cbxArtsCrafts.Text = "Arts && Crafts"
        '
        'cbxArchitecture
        '
        Me.cbxArchitecture.Location = New System.Drawing.Point(16, 88)
        Me.cbxArchitecture.Name = "cbxArchitecture"
        Me.cbxArchitecture.Size = New System.Drawing.Size(176, 24)
        Me.cbxArchitecture.TabIndex = 3
        Me.cbxArchitecture.Tag = "Architecture"
        Me.cbxArchitecture.Text = "Architecture"
        '
        'cbxAnthropology
        '
        Me.cbxAnthropology.Location = New System.Drawing.Point(16, 64)
        Me.cbxAnthropology.Name = "cbxAnthropology"
        Me.cbxAnthropology.Size = New System.Drawing.Size(176, 24)
        Me.cbxAnthropology.TabIndex = 2
        Me.cbxAnthropology.Tag = "Anthropology"
        Me.cbxAnthropology.Text = "Anthropology"
        '
        'cbxAnimalSci
        '
        Me.cbxAnimalSci.Location = New System.Drawing.Point(16, 40)
        Me.cbxAnimalSci.Name = "cbxAnimalSci"
        Me.cbxAnimalSci.Size = New System.Drawing.Size(176, 24)
        Me.cbxAnimalSci.TabIndex = 1
        Me.cbxAnimalSci.Tag = "Animal Science"
        Me.cbxAnimalSci.Text = "Animal Science"
        '
        'cbxAgriculture
        '
        Me.cbxAgriculture.Location = New System.Drawing.Point(16, 16)
        Me.cbxAgriculture.Name = "cbxAgriculture"
        Me.cbxAgriculture.Size = New System.Drawing.Size(176, 24)
        Me.cbxAgriculture.TabIndex = 0
        Me.cbxAgriculture.Tag = "Agriculture"
        Me.cbxAgriculture.Text = "Agriculture"
        '
        'tabCharSheet
        '
        Me.tabCharSheet.BackColor = System.Drawing.Color.LightCyan
        Me.tabCharSheet.Controls.Add(Me.grpConditions)
        Me.tabCharSheet.Controls.Add(Me.btnGetCharSheet)
        Me.tabCharSheet.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCharSheet.Location = New System.Drawing.Point(4, 25)
        Me.tabCharSheet.Name = "tabCharSheet"
        Me.tabCharSheet.Size = New System.Drawing.Size(568, 395)
        Me.tabCharSheet.TabIndex = 3
        Me.tabCharSheet.Text = "Print"
        Me.tabCharSheet.Visible = False
        '
        'grpConditions
        '
        Me.grpConditions.Controls.Add(Me.cbxLanguages)
        Me.grpConditions.Controls.Add(Me.cbxPosAOK)
        Me.grpConditions.Controls.Add(Me.cbxLevel)
        Me.grpConditions.Controls.Add(Me.cbxNegAOK)
        Me.grpConditions.Controls.Add(Me.cbxPrimary)
        Me.grpConditions.ForeColor = System.Drawing.Color.Blue
        Me.grpConditions.Location = New System.Drawing.Point(112, 32)
        Me.grpConditions.Name = "grpConditions"
        Me.grpConditions.Size = New System.Drawing.Size(360, 232)
        Me.grpConditions.TabIndex = 1
        Me.grpConditions.TabStop = False
        Me.grpConditions.Text = "The following conditions exist:"
        '
        'cbxLanguages
        '
        Me.cbxLanguages.Location = New System.Drawing.Point(16, 192)
        Me.cbxLanguages.Name = "cbxLanguages"
        Me.cbxLanguages.Size = New System.Drawing.Size(264, 32)
        Me.cbxLanguages.TabIndex = 4
        Me.cbxLanguages.Text = "Languages not generated"
        '
        'cbxPosAOK
        '
        Me.cbxPosAOK.Location = New System.Drawing.Point(16, 112)
        Me.cbxPosAOK.Name = "cbxPosAOK"
        Me.cbxPosAOK.Size = New System.Drawing.Size(264, 32)
        Me.cbxPosAOK.TabIndex = 2
        Me.cbxPosAOK.Text = "AOKs not completely selected"
        '
        'cbxLevel
        '
        Me.cbxLevel.Location = New System.Drawing.Point(16, 152)
        Me.cbxLevel.Name = "cbxLevel"
        Me.cbxLevel.Size = New System.Drawing.Size(264, 32)
        Me.cbxLevel.TabIndex = 3
        Me.cbxLevel.Text = "Level not generated"
        '
        'cbxNegAOK
        '
        Me.cbxNegAOK.Location = New System.Drawing.Point(16, 72)
        Me.cbxNegAOK.Name = "cbxNegAOK"
        Me.cbxNegAOK.Size = New System.Drawing.Size(264, 32)
        Me.cbxNegAOK.TabIndex = 1
        Me.cbxNegAOK.Text = "AOKs exceed allowable amount"
        '
        'cbxPrimary
        '
        Me.cbxPrimary.Location = New System.Drawing.Point(16, 32)
        Me.cbxPrimary.Name = "cbxPrimary"
        Me.cbxPrimary.Size = New System.Drawing.Size(264, 32)
        Me.cbxPrimary.TabIndex = 0
        Me.cbxPrimary.Text = "Incomplete Primary Traits"
        '
        'btnGetCharSheet
        '
        Me.btnGetCharSheet.Enabled = False
        Me.btnGetCharSheet.Location = New System.Drawing.Point(240, 296)
        Me.btnGetCharSheet.Name = "btnGetCharSheet"
        Me.btnGetCharSheet.Size = New System.Drawing.Size(136, 64)
        Me.btnGetCharSheet.TabIndex = 0
        Me.btnGetCharSheet.Text = "Get Character"
        '
        'tabctlTraits
        '
        Me.tabctlTraits.Controls.Add(Me.tabCharacteristics)
        Me.tabctlTraits.Controls.Add(Me.tabTraits)
        Me.tabctlTraits.Controls.Add(Me.TabWeapons)
        Me.tabctlTraits.Controls.Add(Me.tabEquipment)
        Me.tabctlTraits.Controls.Add(Me.tabLanguages)
        Me.tabctlTraits.Controls.Add(Me.tabAOK)
        Me.tabctlTraits.Controls.Add(Me.tabCharSheet)
        Me.tabctlTraits.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabctlTraits.ItemSize = New System.Drawing.Size(132, 21)
        Me.tabctlTraits.Location = New System.Drawing.Point(16, 40)
        Me.tabctlTraits.Name = "tabctlTraits"
        Me.tabctlTraits.SelectedIndex = 0
        Me.tabctlTraits.Size = New System.Drawing.Size(576, 424)
        Me.tabctlTraits.TabIndex = 0
        Me.tabctlTraits.Tag = "Equipment"
        '
        'frmTraits
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 16)
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(640, 465)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.tabctlTraits)
        Me.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmTraits"
        Me.Text = "NPC Generation"
        Me.tabCharacteristics.ResumeLayout(False)
        Me.grpGlasses.ResumeLayout(False)
        Me.grpCharacteristicSelection.ResumeLayout(False)
        CType(Me.mskWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mskHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.tabLanguages.ResumeLayout(False)
        Me.grpLanguages.ResumeLayout(False)
        Me.tabTraits.ResumeLayout(False)
        Me.grpPhysique.ResumeLayout(False)
        Me.grpTertiary.ResumeLayout(False)
        Me.grpSecondary.ResumeLayout(False)
        Me.grpPrimary.ResumeLayout(False)
        Me.TabWeapons.ResumeLayout(False)
        CType(Me.dgSelectedWeapons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgWeapons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEquipment.ResumeLayout(False)
        Me.grpConfiscationEquipment.ResumeLayout(False)
        Me.grpGeneralEquipment.ResumeLayout(False)
        Me.tabAOK.ResumeLayout(False)
        Me.grpAOKs.ResumeLayout(False)
        Me.tabCharSheet.ResumeLayout(False)
        Me.grpConditions.ResumeLayout(False)
        Me.tabctlTraits.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
