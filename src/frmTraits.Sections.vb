' Builds a non-player character from this form's controls and the shared NPC object, and shows the
' values the NPC object computes. On load, the weapon list and the two equipment lists are read
' from XML files named in the application settings. Weapons are copied row by row from dgWeapons
' into SelectedWeaponTable, but only after cboNumOfWeapons sets NPC.NumberOfWeapons, because that
' setting rebuilds the table's columns. The random buttons ask NPC for values, show them, and
' write the shown text back to NPC. btnGetCharSheet_Click then copies every control back into NPC
' and passes the selections to PrintSheet.
Option Explicit On
Imports System.Configuration

Partial Public Class frmTraits
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only a Yes answer ends the application; No leaves this form open as it was.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim ConfirmExit As DialogResult
        ConfirmExit = MessageBox.Show("Are you sure you wish to Exit the Random Generator?", "Confirm Application Exit", MessageBoxButtons.YesNo)
        If ConfirmExit = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' btnBack_Click only hides this form, which does not raise Closing, so this handler runs only
    ''' when the form is really closed, and that ends the whole application.
    ''' </summary>
    Private Sub frmTraits_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Detached first, since Application.Exit raises Closing on every open form again.
        RemoveHandler Me.Closing, AddressOf frmTraits_Closing
        Application.Exit()
    End Sub

    ''' <summary>
    ''' txtBureau is filled here because btnGetCharSheet_Click later copies its text into
    ''' NPC.Bureau.
    ''' </summary>
    Private Sub frmTraits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtBureau.Text = AGENT_TYPE
        LoadWeaponStats()
        LoadEquipment()

    End Sub

    ''' <summary>
    ''' A new main menu form is created on each click, and this form stays loaded, so its entries
    ''' are still there if it is shown again.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim MainMenu As New frmMain
        MainMenu.Show()
        Me.Hide()
    End Sub

#Region "Weapons Section"

    ''' <summary>
    ''' Only the first table of the file is shown, and its column order matters: selecting a weapon
    ''' copies the first twelve grid columns by position into SelectedWeaponTable.
    ''' </summary>
    Private Sub LoadWeaponStats()
        Dim wpnSet As New DataSet
        wpnSet.ReadXml(ConfigurationSettings.AppSettings("WeaponsFile"))

        dgWeapons.DataSource = wpnSet.Tables(0)
        dgWeapons.Refresh()
    End Sub

    ''' <summary>
    ''' Changing the count discards every weapon already chosen. The columns must be removed too,
    ''' because SetupWeaponsTable adds the same column names again, and adding a duplicate name to a
    ''' DataColumnCollection throws.
    ''' </summary>
    Private Sub cboNumOfWeapons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNumOfWeapons.SelectedIndexChanged
        With SelectedWeaponTable
            .Clear()
            .Columns.Clear()
            .Rows.Clear()
        End With
        NPC.NumberOfWeapons = CShort(cboNumOfWeapons.Text)

        SetupWeaponsTable()
    End Sub

    ''' <summary>
    ''' The twelve columns line up by index with dgWeapons columns 0 to 11, from Weapon at 0 to Decp
    ''' at 11. They are all strings, so any grid cell value can be stored in them.
    ''' </summary>
    Private Sub SetupWeaponsTable()
        ''Add weapon columns
        With SelectedWeaponTable
            .Columns.Add("Weapon", Type.GetType("System.String"))
            .Columns.Add("A", Type.GetType("System.String"))
            .Columns.Add("WS", Type.GetType("System.String"))
            .Columns.Add("WSMod", Type.GetType("System.String"))
            .Columns.Add("BS", Type.GetType("System.String"))
            .Columns.Add("PWV", Type.GetType("System.String"))
            .Columns.Add("BA", Type.GetType("System.String"))
            .Columns.Add("RM", Type.GetType("System.String"))
            .Columns.Add("Rate", Type.GetType("System.String"))
            .Columns.Add("Ammo", Type.GetType("System.String"))
            .Columns.Add("HWV", Type.GetType("System.String"))
            .Columns.Add("Decp", Type.GetType("System.String"))
        End With

    End Sub

    ''' <summary>
    ''' Both guards must pass before a row is copied. A count of 0 means no count has been chosen
    ''' yet. With a count of 2, the first two double-clicks each add a row, and the third shows the
    ''' no-slots message. Before the first add, dgSelectedWeapons has no DataSource, so the slot
    ''' check is skipped.
    ''' </summary>
    Private Sub dgWeapons_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgWeapons.DoubleClick
        If NPC.NumberOfWeapons = 0 Then
            MessageBox.Show("Select the number of weapons for this NPC", "Missing Number of Weapons")
            Exit Sub
        End If

        ' DataSource is typed Object, so .rows.count is resolved at run time against the bound
        ' DataTable.
        If Not dgSelectedWeapons.DataSource Is Nothing AndAlso _
            dgSelectedWeapons.DataSource.rows.count >= NPC.NumberOfWeapons Then
            MessageBox.Show("All weapons have been selected.", "No More Slots Available", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim currRow As DataRow = SelectedWeaponTable.NewRow
        For I As Integer = 0 To 11 '12 columns, so index is 0 to 11
            ' The source row is whichever row holds the grid's current cell, which is the row the
            ' user double-clicked.
            currRow.Item(I) = dgWeapons.Item(dgWeapons.CurrentCell.RowNumber, I)
        Next

        SelectedWeaponTable.Rows.Add(currRow)
        With dgSelectedWeapons
            ' Rebinding after each add makes the first add attach the table to the grid, and later
            ' adds refresh it.
            .DataSource = SelectedWeaponTable
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Works like dgWeapons_DoubleClick, with the same two guards, but the source row index comes
    ''' from the untyped argument, converted to Integer, not from the current cell.
    ''' </summary>
    Private Sub RandomSelectedWeapons(ByVal currRow)
        If NPC.NumberOfWeapons = 0 Then
            MessageBox.Show("Select the number of weapons for this NPC", "Missing Number of Weapons")
            Exit Sub
        End If

        If Not dgSelectedWeapons.DataSource Is Nothing AndAlso _
            dgSelectedWeapons.DataSource.rows.count >= NPC.NumberOfWeapons Then
            MessageBox.Show("All weapons have been selected.", "No More Slots Available", MessageBoxButtons.OK)
            Exit Sub
        End If


        Dim wpnRow As DataRow = SelectedWeaponTable.NewRow
        For I As Integer = 0 To 11 '12 columns, so index is 0 to 11
            wpnRow.Item(I) = dgWeapons.Item(CType(currRow, Integer), I)
        Next

        SelectedWeaponTable.Rows.Add(wpnRow)
        With dgSelectedWeapons
            .DataSource = SelectedWeaponTable
            .Refresh()
        End With

    End Sub

#End Region

#Region "Equipment Section"

    ''' <summary>
    ''' Each list shows only the first column of its file's first table. The items the user selects
    ''' in these lists are passed to PrintSheet.
    ''' </summary>
    Private Sub LoadEquipment()
        Dim gEqpSet As New DataSet
        Dim sEqpSet As New DataSet
        gEqpSet.ReadXml(ConfigurationSettings.AppSettings("EquipmentFile"))
        sEqpSet.ReadXml(ConfigurationSettings.AppSettings("SpecialEquipmentFile"))

        For Each dRow As DataRow In gEqpSet.Tables(0).Rows
            lstGeneralEquipment.Items.Add(dRow.Item(0))
        Next
        For Each drow As DataRow In sEqpSet.Tables(0).Rows
            lstSpecialtyEquipment.Items.Add(drow.Item(0))
        Next
    End Sub

#End Region

#Region "Characteristics Section"

    ''' <summary>
    ''' Every characteristic control is emptied first, so every blank check below is true for this
    ''' run and each field gets a new value.
    ''' </summary>
    Private Sub btnRandomChars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRandomChars.Click
        Dim objCtl As System.Windows.Forms.Control

        'Clear existing values
        ClearRandomChars()

        If cboGender.Text = vbNullString Then
            ' Gender and age are filled before the loop. The loop skips cboGender by name, and
            ' txtAge is already non-blank by the time the loop reaches it.
            RandomUpdate("cboGender")
        End If

        If txtAge.Text = vbNullString Then
            RandomUpdate("txtAge")
        End If

        ' The visit order matters. If cboRace is visited before cboHairColor, the race rule may
        ' already have set a hair colour, and the blank check then keeps it. If cboMilitaryRank
        ' comes first, it also fills cboMilitaryBranch, which is then skipped.
        For Each objCtl In grpCharacteristicSelection.Controls
            If objCtl.Name <> "cboGender" AndAlso objCtl.Text = vbNullString Then
                RandomUpdate(objCtl.Name)
            End If
        Next

        ' cboGlasses is randomized here only if the loop did not already fill it.
        If cboGlasses.Text = vbNullString Then RandomUpdate("cboGlasses")
        ' Physique is computed only once strength, height and weight are all present. Strength
        ' comes from btnRandomTraits_Click, so before traits are rolled this step is skipped.
        If txtPhysicalStrength.Text <> vbNullString AndAlso (mskHeight.CtlText <> vbNullString And mskWeight.CtlText <> vbNullString) Then
            txtPhysique.Text = CType(NPC.updatePhysique, String)
        End If
        txtLevel.Text = CType(NPC.updateLevel, String)
        ' NPC.Level is set from the shown text, so the model and the box agree.
        NPC.Level = CInt(txtLevel.Text)
    End Sub

    ''' <summary>
    ''' Each case asks NPC for a random value, shows it, and stores the shown text back into NPC. A
    ''' name with no case, or with an empty case, does nothing.
    ''' </summary>
    Private Sub RandomUpdate(ByVal charcontrol As String)
        Select Case charcontrol
            Case "cboGender"
                With NPC
                    cboGender.Text = CStr(.UpdateGender())
                    .Gender = cboGender.Text
                End With
            Case "cboHairColor"
                With NPC
                    cboHairColor.Text = CStr(.UpdateHairColor())
                    .HairColor = cboHairColor.Text
                End With
            Case "cboHandedness"
                With NPC
                    cboHandedness.Text = CStr(.UpdateHandedness())
                    .Handedness = cboHandedness.Text
                End With
            Case "cboRace"
                With NPC
                    cboRace.Text = CStr(.updateRace())
                    .Race = cboRace.Text
                    ' Race can override a hair colour already chosen. For example, Asian with
                    ' Blonde becomes Black, but Gray is always kept.
                    If (.Race = "Middle Eastern" Or .Race = "Black") AndAlso .HairColor <> "Gray" Then
                        .HairColor = "Brown/Brunette"
                        cboHairColor.Text = "Brown/Brunette"
                    End If
                    If (.Race = "Native American" Or .Race = "Asian") AndAlso .HairColor <> "Gray" Then
                        .HairColor = "Black"
                        cboHairColor.Text = "Black"
                    End If
                End With
            Case "mskHeight"
                With NPC
                    ' SelText inserts at the mask box's selection rather than replacing the text.
                    ' This relies on ClearRandomChars having emptied the box first.
                    mskHeight.SelText = CStr(.updateHeight())
                    .Height = mskHeight.SelText
                End With
            Case "mskWeight"
                With NPC
                    mskWeight.SelText = CStr(.updateWeight())
                    .Weight = mskWeight.SelText
                End With
            Case "txtAge"
                With NPC
                    txtAge.Text = CStr(.updateAge())
                    .Age = txtAge.Text
                End With
            ' Left empty here: physique is computed from strength, height and weight by the two
            ' random buttons.
            Case "txtPhysique"

            ' Empty on purpose: the branch is chosen together with the rank in the next case, so
            ' the rank can follow the branch.
            Case "cboMilitaryBranch"

            Case "cboMilitaryRank"
                With NPC
                    cboMilitaryBranch.Text = CStr(.updateMilitaryBranch())
                    .MilitaryBranch = cboMilitaryBranch.Text
                    cboMilitaryRank.Text = CStr(.updateMilitaryRank())
                    .MilitaryRank = cboMilitaryRank.Text
                End With
            Case "cboGlasses"
                ' Subtracting 1 turns the roll into a zero-based list index, so a result of 1
                ' selects the first item.
                cboGlasses.SelectedIndex = NPC.DieRoll(4) - 1
                Call updateGlasses()
        End Select
    End Sub

    ''' <summary>
    ''' The d40 roll is made on every call but used only for glasses indices 0 and 1. For example, a
    ''' roll of 17 shows "17%" in an editable box; any other index shows a read-only "N/A".
    ''' NPC.Glasses holds the index here; btnGetCharSheet_Click later replaces it with the combo's
    ''' text.
    ''' </summary>
    Private Sub updateGlasses()
        Dim currRoll As Short = CShort(NPC.DieRoll(40))
        NPC.Glasses = cboGlasses.Items.IndexOf(cboGlasses.Text)
        If CDbl(NPC.Glasses) = 0 Or CDbl(NPC.Glasses) = 1 Then 'These correspond with index numbers of the listbox
            With txtPercentLoss
                .ReadOnly = False
                .Text = CStr(currRoll) & "%"
            End With
        Else
            With txtPercentLoss
                .Text = "N/A"
                .ReadOnly = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' Only the form's controls are emptied; values already stored in NPC stay until they are
    ''' rolled again or copied back.
    ''' </summary>
    Private Sub ClearRandomChars()
        Dim objCtl As System.Windows.Forms.Control
        Dim objMsk As AxMSMask.AxMaskEdBox
        Dim tempMask As String
        Dim objCbo As ComboBox

        For Each objCtl In grpCharacteristicSelection.Controls
            If TypeOf objCtl Is System.Windows.Forms.TextBox Then objCtl.Text = ""
            If TypeOf objCtl Is AxMSMask.AxMaskEdBox Then
                objMsk = CType(objCtl, AxMSMask.AxMaskEdBox)
                tempMask = objMsk.Mask
                With objMsk
                    ' The mask is removed while the text is cleared, so the empty text is not
                    ' checked against the mask, and then the saved mask is restored.
                    .Mask = ""
                    .CtlText = ""
                    .Mask = tempMask
                End With
            End If
            If TypeOf objCtl Is System.Windows.Forms.ComboBox Then
                objCbo = CType(objCtl, System.Windows.Forms.ComboBox)
                With objCbo
                    .SelectedIndex = -1
                    .Text = ""
                End With
            End If
        Next
        ' cboGlasses and txtPercentLoss are cleared here by name, apart from the group loop.
        With cboGlasses
            .SelectedIndex = -1
            .Text = ""
        End With
        txtPercentLoss.Text = ""
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call ClearRandomChars()
    End Sub

#End Region

#Region "Traits Section"

    ''' <summary>
    ''' The primary traits are shown before CalculateTraits runs, and the secondary and tertiary
    ''' arrays are shown after it. Physique is refreshed because strength has only now been filled.
    ''' </summary>
    Private Sub btnRandomTraits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRandomTraits.Click
        With NPC
            .GetTraits()
            DisplayPrimaryTraits()
            .CalculateTraits()
            DisplayNonPrimaryTraits()
            If txtPhysicalStrength.Text <> vbNullString AndAlso (mskHeight.CtlText <> vbNullString And mskWeight.CtlText <> vbNullString) Then
                txtPhysique.Text = CType(.updatePhysique, String)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Array index to box: 0 strength, 1 charm, 2 willpower, 3 courage, 4 knowledge, 5
    ''' coordination.
    ''' </summary>
    Private Sub DisplayPrimaryTraits()
        With NPC
            txtPhysicalStrength.Text = .primaryTraits(0).ToString
            txtCharm.Text = .primaryTraits(1).ToString
            txtWillpower.Text = .primaryTraits(2).ToString
            txtCourage.Text = .primaryTraits(3).ToString
            txtKnowledge.Text = .primaryTraits(4).ToString
            txtCoordination.Text = .primaryTraits(5).ToString
        End With
    End Sub

    ''' <summary>
    ''' The argument is untyped, so .name is resolved at run time and the argument must have a Name
    ''' property. Only strength turns blank text into 0; the other cases pass the text straight to
    ''' CInt.
    ''' </summary>
    Private Sub SetPrimaryTraits(ByVal traitToChange)
        Select Case traitToChange.name
            Case Is = "txtPhysicalStrength"
                NPC.primaryTraits(0) = CInt(IIf(txtPhysicalStrength.Text = "", 0, txtPhysicalStrength.Text))
            Case Is = "txtCharm"
                NPC.primaryTraits(1) = CInt(txtCharm.Text)
            Case Is = "txtWillpower"
                NPC.primaryTraits(2) = CInt(txtWillpower.Text)
            Case Is = "txtCourage"
                NPC.primaryTraits(3) = CInt(txtCourage.Text)
            Case Is = "txtKnowledge"
                NPC.primaryTraits(4) = CInt(txtKnowledge.Text)
            Case Is = "txtCoordination"
                NPC.primaryTraits(5) = CInt(txtCoordination.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Secondary indices 0 to 10 and tertiary indices 0 to 2 map to the boxes in the order listed.
    ''' </summary>
    Private Sub DisplayNonPrimaryTraits()
        With NPC
            txtOffense.Text = .secondaryTraits(0).ToString
            txtDeception.Text = .secondaryTraits(1).ToString
            txtEvasion.Text = .secondaryTraits(2).ToString
            txtDeactivation.Text = .secondaryTraits(3).ToString
            txtObservation.Text = .secondaryTraits(4).ToString
            txtShockResistance.Text = .secondaryTraits(5).ToString
            txtGamblingValue.Text = .secondaryTraits(6).ToString
            txtMovementValue.Text = .secondaryTraits(7).ToString
            txtLifeLevel.Text = .secondaryTraits(8).ToString
            txtWellness.Text = .secondaryTraits(9).ToString
            txtBalance.Text = .secondaryTraits(10).ToString

            txtPerception.Text = .tertiaryTraits(0).ToString
            txtHandToHand.Text = .tertiaryTraits(1).ToString
            txtSurpriseValue.Text = .tertiaryTraits(2).ToString
        End With
    End Sub

    ''' <summary>
    ''' Only the shown text is reset; NPC's trait arrays keep their last values.
    ''' </summary>
    Private Sub btnClearTraits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearTraits.Click
        Dim objCtl As System.Windows.Forms.Control

        For Each objCtl In grpPrimary.Controls
            If TypeOf objCtl Is System.Windows.Forms.TextBox Or _
               TypeOf objCtl Is System.Windows.Forms.ComboBox Then
                objCtl.ResetText()
            End If
        Next
        For Each objCtl In grpSecondary.Controls
            If TypeOf objCtl Is System.Windows.Forms.TextBox Or _
               TypeOf objCtl Is System.Windows.Forms.ComboBox Then
                objCtl.ResetText()
            End If
        Next
        For Each objCtl In grpTertiary.Controls
            If TypeOf objCtl Is System.Windows.Forms.TextBox Or _
               TypeOf objCtl Is System.Windows.Forms.ComboBox Then
                objCtl.ResetText()
            End If
        Next
        txtPhysique.Text = ""
    End Sub

#End Region

    ''' <summary>
    ''' NPC.Level is zeroed first, so any rejected entry leaves it at 0. For example, "25" is
    ''' cleared with the range error, and "abc" is cleared with "Integers only". Since e.Cancel is
    ''' never set, focus can still leave the box.
    ''' </summary>
    Private Sub txtLevel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLevel.Validating
        Dim myLevel As Integer

        NPC.Level = 0
        ErrorProvider1.SetError(txtLevel, "") ' Clear existing error first

        If IsNumeric(txtLevel.Text) = True Then
            myLevel = CInt(txtLevel.Text)
            ' IsNumeric accepts decimals, and CInt rounds them: "3.7" becomes level 4.
            If myLevel > 0 And myLevel <= 20 Then
                NPC.Level = CInt(txtLevel.Text)
            Else
                txtLevel.Text = ""
                ErrorProvider1.SetError(txtLevel, "Valid levels are 1 through 20")
            End If
        Else
            txtLevel.Text = ""
            ErrorProvider1.SetError(txtLevel, "Integers only")
        End If
    End Sub

    Private Sub btnGetCharSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCharSheet.Click
        Me.Cursor = Cursors.WaitCursor
        ' A primary strength of 0 is taken to mean the traits were never rolled.
        If NPC.primaryTraits(0) = 0 Then
            MessageBox.Show("You must generate the character's traits before printing.", "Incomplete Generation")
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            ' A missing height or weight only sets an error icon; printing still goes ahead.
            If mskHeight.CtlText = vbNullString Then
                ErrorProvider1.SetError(mskHeight, "Height is required to determine Physique")
            Else
                ErrorProvider1.SetError(mskHeight, "")
            End If

            If mskWeight.CtlText = vbNullString Then
                ErrorProvider1.SetError(mskWeight, "Weight is required to determine Physique")
            Else
                ErrorProvider1.SetError(mskWeight, "")
            End If

            With NPC
                .Name = txtName.Text
                .Bureau = txtBureau.Text
                ' A blank level is stored as 0. Every trait box must hold a number from here on,
                ' since CInt raises an error on blank text.
                .Level = CInt(IIf(txtLevel.Text <> "", txtLevel.Text, 0))
                .Gender = cboGender.Text
                .HairColor = cboHairColor.Text
                .Race = cboRace.Text
                .Height = mskHeight.CtlText
                .Weight = mskWeight.CtlText
                .MilitaryBranch = cboMilitaryBranch.Text
                .MilitaryRank = cboMilitaryRank.Text
                .Glasses = cboGlasses.Text
                .PercentLossGlasses = txtPercentLoss.Text
                .Age = txtAge.Text
                .Handedness = cboHandedness.Text

                .Physique = txtPhysique.Text

                .primaryTraits(0) = CInt(txtPhysicalStrength.Text)
                .primaryTraits(1) = CInt(txtCharm.Text)
                .primaryTraits(2) = CInt(txtWillpower.Text)
                .primaryTraits(3) = CInt(txtCourage.Text)
                .primaryTraits(4) = CInt(txtKnowledge.Text)
                .primaryTraits(5) = CInt(txtCoordination.Text)

                .secondaryTraits(0) = CInt(txtOffense.Text)
                .secondaryTraits(1) = CInt(txtDeception.Text)
                .secondaryTraits(2) = CInt(txtEvasion.Text)
                .secondaryTraits(3) = CInt(txtDeactivation.Text)
                .secondaryTraits(4) = CInt(txtObservation.Text)
                .secondaryTraits(5) = CInt(txtShockResistance.Text)
                .secondaryTraits(6) = CInt(txtGamblingValue.Text)
                .secondaryTraits(7) = CInt(txtMovementValue.Text)
                .secondaryTraits(8) = CInt(txtLifeLevel.Text)
                .secondaryTraits(9) = CInt(txtWellness.Text)
                .secondaryTraits(10) = CInt(txtBalance.Text)

                .tertiaryTraits(0) = CInt(txtPerception.Text)
                .tertiaryTraits(1) = CInt(txtHandToHand.Text)
                .tertiaryTraits(2) = CInt(txtSurpriseValue.Text)

                ' A blank weapon count is stored as 0, like the level above.
                .NumberOfWeapons = CShort(IIf(cboNumOfWeapons.Text <> "", cboNumOfWeapons.Text, 0))
                ' If no weapon was ever added, the grid has no DataSource, and the table argument
                ' is Nothing.
                .PrintSheet(CType(dgSelectedWeapons.DataSource, DataTable), _
                            lstGeneralEquipment.SelectedItems, _
                            lstSpecialtyEquipment.SelectedItems, _
                            grpAOKs.Controls)
            End With
        End If
        ' The wait cursor set at the start is restored here on the normal path, and before Exit
        ' Sub on the early return.
        Me.Cursor = Cursors.Default
    End Sub

End Class
