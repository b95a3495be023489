Partial Class frmTraits
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private dsSelectedWeapons As New System.Data.DataSet()
    Private SelectedWeaponTable As System.Data.DataTable = dsSelectedWeapons.Tables.Add("SelectedWeapons")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtBureau As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tabLanguages As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tabTraits As System.Windows.Forms.TabPage
    Friend WithEvents cboGender As System.Windows.Forms.ComboBox
    Friend WithEvents btnClearTraits As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboHairColor As System.Windows.Forms.ComboBox
    Friend WithEvents btnRandomTraits As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpPhysique As System.Windows.Forms.GroupBox
    Friend WithEvents txtPhysique As System.Windows.Forms.TextBox
    Friend WithEvents labPhysique As System.Windows.Forms.Label
    Friend WithEvents cboHandedness As System.Windows.Forms.ComboBox
    Friend WithEvents grpTertiary As System.Windows.Forms.GroupBox
    Friend WithEvents txtSurpriseValue As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtHandToHand As System.Windows.Forms.TextBox
    Friend WithEvents cboRace As System.Windows.Forms.ComboBox
    Friend WithEvents txtPerception As System.Windows.Forms.TextBox
    Friend WithEvents labSurpriseValue As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labHandToHand As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents labPerception As System.Windows.Forms.Label
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents grpSecondary As System.Windows.Forms.GroupBox
    Friend WithEvents labObservation As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents labDeactivation As System.Windows.Forms.Label
    Friend WithEvents cboMilitaryBranch As System.Windows.Forms.ComboBox
    Friend WithEvents txtObservation As System.Windows.Forms.TextBox
    Friend WithEvents txtDeactivation As System.Windows.Forms.TextBox
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtWellness As System.Windows.Forms.TextBox
    Friend WithEvents txtLifeLevel As System.Windows.Forms.TextBox
    Friend WithEvents cboMilitaryRank As System.Windows.Forms.ComboBox
    Friend WithEvents txtMovementValue As System.Windows.Forms.TextBox
    Friend WithEvents txtGamblingValue As System.Windows.Forms.TextBox
    Friend WithEvents txtShockResistance As System.Windows.Forms.TextBox
    Friend WithEvents mskHeight As AxMSMask.AxMaskEdBox
    Friend WithEvents mskWeight As AxMSMask.AxMaskEdBox
    Friend WithEvents txtEvasion As System.Windows.Forms.TextBox
    Friend WithEvents txtDeception As System.Windows.Forms.TextBox
    Friend WithEvents txtOffense As System.Windows.Forms.TextBox
    Friend WithEvents grpCharacteristicSelection As System.Windows.Forms.GroupBox
    Friend WithEvents labWellness As System.Windows.Forms.Label
    Friend WithEvents labLifeLevel As System.Windows.Forms.Label
    Friend WithEvents labMovementVal As System.Windows.Forms.Label
    Friend WithEvents labGamblingVal As System.Windows.Forms.Label
    Friend WithEvents labShockRes As System.Windows.Forms.Label
    Friend WithEvents labEvasion As System.Windows.Forms.Label
    Friend WithEvents labDeception As System.Windows.Forms.Label
    Friend WithEvents labOffense As System.Windows.Forms.Label
    Friend WithEvents labBalance As System.Windows.Forms.Label
    Friend WithEvents grpPrimary As System.Windows.Forms.GroupBox
    Friend WithEvents txtCoordination As System.Windows.Forms.TextBox
    Friend WithEvents txtKnowledge As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCourage As System.Windows.Forms.TextBox
    Friend WithEvents txtWillpower As System.Windows.Forms.TextBox
    Friend WithEvents txtCharm As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPhysicalStrength As System.Windows.Forms.TextBox
    Friend WithEvents labCoordination As System.Windows.Forms.Label
    Friend WithEvents labKnowledge As System.Windows.Forms.Label
    Friend WithEvents labCourage As System.Windows.Forms.Label
    Friend WithEvents labWillpower As System.Windows.Forms.Label
    Friend WithEvents labCharm As System.Windows.Forms.Label
    Friend WithEvents labPhysicalStrength As System.Windows.Forms.Label
    Friend WithEvents TabWeapons As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnRandom As System.Windows.Forms.Button
    Friend WithEvents cboGlasses As System.Windows.Forms.ComboBox
    Friend WithEvents txtPercentLoss As System.Windows.Forms.TextBox
    Friend WithEvents grpGlasses As System.Windows.Forms.GroupBox
    Friend WithEvents btnRandomChars As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents tabCharacteristics As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents txtInstructions As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblNumOfWeapons As System.Windows.Forms.Label
    Friend WithEvents txtLang8Score As System.Windows.Forms.TextBox
    Friend WithEvents cboNumOfWeapons As System.Windows.Forms.ComboBox
    Friend WithEvents dgSelectedWeapons As System.Windows.Forms.DataGrid
    Friend WithEvents dgWeapons As System.Windows.Forms.DataGrid
    Friend WithEvents txtLang8 As System.Windows.Forms.TextBox
    Friend WithEvents tabEquipment As System.Windows.Forms.TabPage
    Friend WithEvents txtLang7Score As System.Windows.Forms.TextBox
    Friend WithEvents btnRandomEquip As System.Windows.Forms.Button
    Friend WithEvents grpConfiscationEquipment As System.Windows.Forms.GroupBox
    Friend WithEvents lstSpecialtyEquipment As System.Windows.Forms.ListBox
    Friend WithEvents grpGeneralEquipment As System.Windows.Forms.GroupBox
    Friend WithEvents lstGeneralEquipment As System.Windows.Forms.ListBox
    Friend WithEvents tabAOK As System.Windows.Forms.TabPage
    Friend WithEvents txtAvailableAOKs As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnRandomAOKs As System.Windows.Forms.Button
    Friend WithEvents grpAOKs As System.Windows.Forms.GroupBox
    Friend WithEvents cbxWorldHist As System.Windows.Forms.CheckBox
    Friend WithEvents txtLang7 As System.Windows.Forms.TextBox
    Friend WithEvents txtLang6Score As System.Windows.Forms.TextBox
    Friend WithEvents txtLang6 As System.Windows.Forms.TextBox
    Friend WithEvents txtLang5Score As System.Windows.Forms.TextBox
    Friend WithEvents txtLang5 As System.Windows.Forms.TextBox
    Friend WithEvents txtLang4Score As System.Windows.Forms.TextBox
    Friend WithEvents txtLang4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLang3Score As System.Windows.Forms.TextBox
    Friend WithEvents txtLang3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLang1Score As System.Windows.Forms.TextBox
    Friend WithEvents txtLang1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLang2Score As System.Windows.Forms.TextBox
    Friend WithEvents txtLang2 As System.Windows.Forms.TextBox
    Friend WithEvents grpLanguages As System.Windows.Forms.GroupBox
    Friend WithEvents cbxLanguages As System.Windows.Forms.CheckBox
    Friend WithEvents cbxSocialSci As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumOfLanguages As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnRandomLanguages As System.Windows.Forms.Button
    Friend WithEvents tabctlTraits As System.Windows.Forms.TabControl
    Friend WithEvents btnGetCharSheet As System.Windows.Forms.Button
    Friend WithEvents cbxPrimary As System.Windows.Forms.CheckBox
    Friend WithEvents cbxNegAOK As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPosAOK As System.Windows.Forms.CheckBox
    Friend WithEvents grpConditions As System.Windows.Forms.GroupBox
    Friend WithEvents tabCharSheet As System.Windows.Forms.TabPage
    Friend WithEvents cbxAgriculture As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAnimalSci As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAnthropology As System.Windows.Forms.CheckBox
    Friend WithEvents cbxArchitecture As System.Windows.Forms.CheckBox
    Friend WithEvents cbxArtsCrafts As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAstronomy As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxBiology As System.Windows.Forms.CheckBox
    Friend WithEvents cbxBotany As System.Windows.Forms.CheckBox
    Friend WithEvents cbxBusiness As System.Windows.Forms.CheckBox
    Friend WithEvents cbxChemistry As System.Windows.Forms.CheckBox
    Friend WithEvents cbxComputer As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEcology As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEconomics As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEducation As System.Windows.Forms.CheckBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cbxEngAero As System.Windows.Forms.CheckBox
    Friend WithEvents cbxMath As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEngCivil As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEngElec As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEngHydr As System.Windows.Forms.CheckBox
    Friend WithEvents cbxReligion As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPsychology As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxPoliSci As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEngIndus As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEngMech As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEngTrans As System.Windows.Forms.CheckBox
    Friend WithEvents cbxFineArts As System.Windows.Forms.CheckBox
    Friend WithEvents cbxGeography As System.Windows.Forms.CheckBox
    Friend WithEvents cbxGeology As System.Windows.Forms.CheckBox
    Friend WithEvents cbxHomeEc As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLaw As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLinguistics As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLiterature As System.Windows.Forms.CheckBox
    Friend WithEvents cbxMedicine As System.Windows.Forms.CheckBox
    Friend WithEvents cbxMetallurgy As System.Windows.Forms.CheckBox
    Friend WithEvents cbxMilitarySci As System.Windows.Forms.CheckBox
    Friend WithEvents cbxNavalSci As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPhilosophy As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPhotography As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPhysEd As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPhysics As System.Windows.Forms.CheckBox

End Class
