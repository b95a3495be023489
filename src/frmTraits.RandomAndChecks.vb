' Fills in and checks parts of an NPC on the traits form: a random weapon count and weapon picks,
' random equipment from XML tables, random AOK choices, and the checks that decide whether a
' character sheet can be produced. Everything reads and writes the shared NPC object and the
' AGENT_TYPE value, so a level and the primary traits must be set before the random buttons give
' meaningful results. The text of txtAvailableAOKs works as a running counter: CheckAvailableAOKs
' rebuilds it from the knowledge trait and the checked boxes, and the shared CheckedChanged
' handler moves it by one on every tick or untick. The character sheet tab's paint handler runs
' the full set of checks and disables btnGetCharSheet when any of them fails.
Imports System
Imports System.Configuration
Imports System.Data
Imports System.Collections
Imports System.ComponentModel
Partial Public Class frmTraits
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Picks random weapons for the NPC. When the weapon count is still "0", it first takes a count
    ''' from fixed tables keyed on AGENT_TYPE and NPC.Level, then asks NPC.SelectRandomWeapons for
    ''' that many rolls and passes each roll to RandomSelectedWeapons.
    ''' </summary>
    Private Sub btnRandom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRandom.Click


        ' Gives the combo a selection so the comparisons below never meet Nothing; "0" means the
        ' count is to be worked out here.
        If cboNumOfWeapons.SelectedItem Is Nothing Then
            cboNumOfWeapons.SelectedItem = "0"
        End If
        ' Runs the combo's change handler directly so its work for the current selection is done
        ' before any new count is chosen; the null arguments mean that handler cannot rely on
        ' sender or e.
        cboNumOfWeapons_SelectedIndexChanged(Nothing, Nothing)

        ' A level still at its default compares equal to Nothing, so the whole routine is skipped
        ' and the user is told to generate a level first.
        If NPC.Level <> Nothing Then
            ' The string item is compared with 0 under loose conversion, so only a count of "0" is
            ' replaced; a nonzero count chosen by hand is kept.
            If cboNumOfWeapons.SelectedItem = 0 Then
                ' Each agent type has its own level bands; for example a Thug at level 10 falls in
                ' 8 To 11 and gets "2", while an Assassin at the same level falls in 9 To 10 and
                ' gets "3". A level outside 1 to 20 matches no band and leaves the selection at
                ' "0".
                Select Case AGENT_TYPE
                    Case "Assassin"
                        Select Case NPC.Level
                            Case 1 To 3
                                cboNumOfWeapons.SelectedItem = "1"
                            Case 4 To 8
                                cboNumOfWeapons.SelectedItem = "2"
                            Case 9 To 10
                                cboNumOfWeapons.SelectedItem = "3"
                            Case 11 To 13
                                cboNumOfWeapons.SelectedItem = "4"
                            Case 14 To 15
                                cboNumOfWeapons.SelectedItem = "5"
                            Case 16 To 17
                                cboNumOfWeapons.SelectedItem = "6"
                            Case 18 To 19
                                cboNumOfWeapons.SelectedItem = "7"
                            Case 20
                                cboNumOfWeapons.SelectedItem = "8"
                        End Select
                    Case "Thug"
                        Select Case NPC.Level
                            Case 1 To 7
                                cboNumOfWeapons.SelectedItem = "1"
                            Case 8 To 11
                                cboNumOfWeapons.SelectedItem = "2"
                            Case 12 To 15
                                cboNumOfWeapons.SelectedItem = "3"
                            Case 16 To 19
                                cboNumOfWeapons.SelectedItem = "4"
                            Case 20
                                cboNumOfWeapons.SelectedItem = "5"
                        End Select
                    Case "Security/Police"
                        Select Case NPC.Level
                            Case 1 To 3
                                cboNumOfWeapons.SelectedItem = "1"
                            Case 4 To 8
                                cboNumOfWeapons.SelectedItem = "2"
                            Case 9 To 12
                                cboNumOfWeapons.SelectedItem = "3"
                            Case 13 To 16
                                cboNumOfWeapons.SelectedItem = "4"
                            Case 17 To 19
                                cboNumOfWeapons.SelectedItem = "5"
                            Case 20
                                cboNumOfWeapons.SelectedItem = "6"
                        End Select
                    Case "Investigator"
                        Select Case NPC.Level
                            Case 1 To 5
                                cboNumOfWeapons.SelectedItem = "1"
                            Case 6 To 9
                                cboNumOfWeapons.SelectedItem = "2"
                            Case 10 To 12
                                cboNumOfWeapons.SelectedItem = "3"
                            Case 13 To 15
                                cboNumOfWeapons.SelectedItem = "4"
                            Case 16 To 20
                                cboNumOfWeapons.SelectedItem = "5"
                        End Select
                    Case "Operative"
                        Select Case NPC.Level
                            Case 1 To 3
                                cboNumOfWeapons.SelectedItem = "1"
                            Case 4 To 8
                                cboNumOfWeapons.SelectedItem = "2"
                            Case 9 To 12
                                cboNumOfWeapons.SelectedItem = "3"
                            Case 13 To 16
                                cboNumOfWeapons.SelectedItem = "4"
                            Case 17 To 19
                                cboNumOfWeapons.SelectedItem = "5"
                            Case 20
                                cboNumOfWeapons.SelectedItem = "6"
                        End Select
                    ' Confiscator and Logistics use the same bands and, unlike the other named
                    ' types, give no weapons at levels 1 and 2.
                    Case "Confiscator"
                        Select Case NPC.Level
                            Case 1 To 2
                                cboNumOfWeapons.SelectedItem = "0"
                            Case 3 To 7
                                cboNumOfWeapons.SelectedItem = "1"
                            Case 8 To 13
                                cboNumOfWeapons.SelectedItem = "2"
                            Case 14 To 19
                                cboNumOfWeapons.SelectedItem = "3"
                            Case 20
                                cboNumOfWeapons.SelectedItem = "4"
                        End Select
                    Case "Logistics"
                        Select Case NPC.Level
                            Case 1 To 2
                                cboNumOfWeapons.SelectedItem = "0"
                            Case 3 To 7
                                cboNumOfWeapons.SelectedItem = "1"
                            Case 8 To 13
                                cboNumOfWeapons.SelectedItem = "2"
                            Case 14 To 19
                                cboNumOfWeapons.SelectedItem = "3"
                            Case 20
                                cboNumOfWeapons.SelectedItem = "4"
                        End Select
                    ' Any agent type not named above gets no weapons.
                    Case Else
                        cboNumOfWeapons.SelectedItem = "0"
                End Select
            End If

            ' A count of "0" skips the rolls, which also covers the low-level Confiscator and
            ' Logistics cases.
            If cboNumOfWeapons.SelectedItem <> "0" Then
                Dim WeaponRolls() As Integer
                ' The selected count string is converted to the method's parameter; the returned
                ' array holds one roll per weapon.
                WeaponRolls = NPC.SelectRandomWeapons(cboNumOfWeapons.SelectedItem)
                Dim i As Integer
                For i = LBound(WeaponRolls) To UBound(WeaponRolls)
                    ' Each roll is reduced by one before it is passed on, so a roll of 1 reaches
                    ' RandomSelectedWeapons as 0.
                    RandomSelectedWeapons(WeaponRolls(i) - 1)
                Next
            End If
        Else
            MessageBox.Show("You must generate a level to continue", "Undetermined NPC Level")
        End If
    End Sub

    ''' <summary>
    ''' Clears both equipment lists and reselects items at random from two XML tables named in the
    ''' application settings. Each table row stands for one list item in the same order, with column
    ''' 1 the percentage threshold and column 2 the agent type the item is for, or "All".
    ''' </summary>
    Private Sub btnRandomEquip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRandomEquip.Click
        Dim i As Integer
        Dim j As Integer
        ' Old selections are removed first so each press gives a fresh set rather than adding to
        ' the previous one.
        For i = 0 To lstGeneralEquipment.Items.Count - 1
            lstGeneralEquipment.SetSelected(i, False)
        Next
        For j = 0 To lstSpecialtyEquipment.Items.Count - 1
            lstSpecialtyEquipment.SetSelected(j, False)
        Next

        Dim LevelMod As Integer
        'determine the bonus multiplier for the specialized equipment set
        If NPC.Level <> 1 Then
            ' Each level above 1 lowers the specialty rolls by 3; at level 5 the modifier is 12.
            ' The formula would also give 0 at level 1.
            LevelMod = (NPC.Level - 1) * 3
        Else
            LevelMod = 0
        End If

        Dim EquipData As New DataSet
        ' Reads the general equipment file whose path is stored under the EquipmentFile app
        ' setting; only its first table is used.
        EquipData.ReadXml(System.Configuration.ConfigurationSettings.AppSettings("EquipmentFile"))

        ' x follows the row position so the matching list item can be selected, which needs the
        ' list to be filled from the same file in the same row order.
        Dim x As Integer = 0
        For Each dr As DataRow In EquipData.Tables(0).Rows
            ' A roll is made for every row, including rows for other agent types, before the type
            ' test.
            Dim intRoll As Integer = NPC.DieRoll(100)
            If AGENT_TYPE = dr(2) Or dr(2) = "All" Then
                ' The item is taken when the roll is below the row's threshold; with a threshold
                ' of 30, rolls up to 29 select it.
                If intRoll < dr(1) Then
                    lstGeneralEquipment.SetSelected(x, True)
                End If
            End If
            x += 1
        Next

        Dim SpecialEquipData As New DataSet
        SpecialEquipData.ReadXml(System.Configuration.ConfigurationSettings.AppSettings("SpecialEquipmentFile"))

        ' Reset so the index counts rows of the specialty table from its first row.
        x = 0
        For Each dr As DataRow In SpecialEquipData.Tables(0).Rows
            ' The level modifier lowers the roll, which makes specialty items likelier at higher
            ' levels; at level 5 a roll of 50 becomes 38 and passes a threshold of 40. At high
            ' levels the roll can drop to zero or below and pass any positive threshold.
            Dim SpecIntRoll As Integer = NPC.DieRoll(100) - LevelMod
            If AGENT_TYPE = dr(2) Or dr(2) = "All" Then
                If SpecIntRoll < dr(1) Then
                    lstSpecialtyEquipment.SetSelected(x, True)
                End If
            End If
            x += 1
        Next
        lstGeneralEquipment.Refresh()
    End Sub

    ''' <summary>
    ''' Unchecks every AOK box, then checks random boxes until the number read from txtAvailableAOKs
    ''' has been spent. Each tick and untick also runs the shared CheckedChanged handler, which
    ''' keeps the counter text in step.
    ''' </summary>
    Private Sub btnRandomAOKs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRandomAOKs.Click
        Dim Cont As Control
        Dim cbx As CheckBox
        ' Unchecking raises CheckedChanged for each box that was checked, which adds one back to
        ' the counter per box, so the count read below includes the points freed here.
        For Each Cont In grpAOKs.Controls

            If TypeOf Cont Is CheckBox Then
                cbx = Cont
                cbx.Checked = False
            End If
        Next
        Dim maxNumOfAOKs As Object
        Dim x As Integer
        ' The bound is read once here, and a For loop does not re-read it, so the counter text
        ' dropping as boxes are checked does not shorten the loop.
        maxNumOfAOKs = Int(Me.txtAvailableAOKs.Text)

        ' When a roll lands on a box that is already checked, x is stepped back so the pass is
        ' repeated; the loop ends only after that many distinct boxes have been checked.
        For x = 1 To maxNumOfAOKs
            ' Each box covers two consecutive roll values, from 1 and 2 for Agriculture up to 83
            ' and 84 for World History, so the roll range must be 1 to 84 for every box to be
            ' reachable.
            Select Case CInt(NPC.DieRoll(84))
                Case 1, 2 'Agriculture
                    If cbxAgriculture.Checked = True Then
                        x = x - 1
                    Else
                        cbxAgriculture.Checked = True
                    End If
                Case 3, 4 'Animal Science
                    If cbxAnimalSci.Checked = True Then
                        x = x - 1
                    Else
                        cbxAnimalSci.Checked = True
                    End If
                Case 5, 6 'Anthropology
                    If cbxAnthropology.Checked = True Then
                        x = x - 1
                    Else
                        cbxAnthropology.Checked = True
                    End If
                Case 7, 8 'Architecture
                    If cbxArchitecture.Checked = True Then
                        x = x - 1
                    Else
                        cbxArchitecture.Checked = True
                    End If
                Case 9, 10 'Arts & Crafts
                    If cbxArtsCrafts.Checked = True Then
                        x = x - 1
                    Else
                        cbxArtsCrafts.Checked = True
                    End If
                Case 11, 12 'Astronomy
                    If cbxAstronomy.Checked = True Then
                        x = x - 1
                    Else
                        cbxAstronomy.Checked = True
                    End If
                Case 13, 14 'Biology
                    If cbxBiology.Checked = True Then
                        x = x - 1
                    Else
                        cbxBiology.Checked = True
                    End If
                Case 15, 16 'Botany
                    If cbxBotany.Checked = True Then
                        x = x - 1
                    Else
                        cbxBotany.Checked = True
                    End If
                Case 17, 18 'Business
                    If cbxBusiness.Checked = True Then
                        x = x - 1
                    Else
                        cbxBusiness.Checked = True
                    End If
                Case 19, 20 'Chemistry
                    If cbxChemistry.Checked = True Then
                        x = x - 1
                    Else
                        cbxChemistry.Checked = True
                    End If
                Case 21, 22 'Computer
                    If cbxComputer.Checked = True Then
                        x = x - 1
                    Else
                        cbxComputer.Checked = True
                    End If
                Case 23, 24 'Ecology
                    If cbxEcology.Checked = True Then
                        x = x - 1
                    Else
                        cbxEcology.Checked = True
                    End If
                Case 25, 26 'Economics
                    If cbxEconomics.Checked = True Then
                        x = x - 1
                    Else
                        cbxEconomics.Checked = True
                    End If
                Case 27, 28 'Education
                    If cbxEducation.Checked = True Then
                        x = x - 1
                    Else
                        cbxEducation.Checked = True
                    End If
                ' Values 29 to 42 cover the engineering boxes in the same two-values-per-box
                ' pattern.
                Case 29, 30
                    If cbxEngAero.Checked = True Then
                        x = x - 1
                    Else
                        cbxEngAero.Checked = True
                    End If
                Case 31, 32
                    If cbxEngCivil.Checked = True Then
                        x = x - 1
                    Else
                        cbxEngCivil.Checked = True
                    End If
                Case 33, 34
                    If cbxEngElec.Checked = True Then
                        x = x - 1
                    Else
                        cbxEngElec.Checked = True
                    End If
                Case 35, 36
                    If cbxEngHydr.Checked = True Then
                        x = x - 1
                    Else
                        cbxEngHydr.Checked = True
                    End If
                Case 37, 38
                    If cbxEngIndus.Checked = True Then
                        x = x - 1
                    Else
                        cbxEngIndus.Checked = True
                    End If
                Case 39, 40
                    If cbxEngMech.Checked = True Then
                        x = x - 1
                    Else
                        cbxEngMech.Checked = True
                    End If
                Case 41, 42
                    If cbxEngTrans.Checked = True Then
                        x = x - 1
                    Else
                        cbxEngTrans.Checked = True
                    End If
                Case 43, 44 'Fine Arts
                    If cbxFineArts.Checked = True Then
                        x = x - 1
                    Else
                        cbxFineArts.Checked = True
                    End If
                Case 45, 46 'Geography
                    If cbxGeography.Checked = True Then
                        x = x - 1
                    Else
                        cbxGeography.Checked = True
                    End If
                Case 47, 48 'Geology
                    If cbxGeology.Checked = True Then
                        x = x - 1
                    Else
                        cbxGeology.Checked = True
                    End If
                Case 49, 50 'Home Economics
                    If cbxHomeEc.Checked = True Then
                        x = x - 1
                    Else
                        cbxHomeEc.Checked = True
                    End If
                Case 51, 52 'Law
                    If cbxLaw.Checked = True Then
                        x = x - 1
                    Else
                        cbxLaw.Checked = True
                    End If
                Case 53, 54 'Linguistics
                    If cbxLinguistics.Checked = True Then
                        x = x - 1
                    Else
                        cbxLinguistics.Checked = True
                    End If
                Case 55, 56 'Literature
                    If cbxLiterature.Checked = True Then
                        x = x - 1
                    Else
                        cbxLiterature.Checked = True
                    End If
                Case 57, 58 'Math
                    If cbxMath.Checked = True Then
                        x = x - 1
                    Else
                        cbxMath.Checked = True
                    End If

                Case 59, 60 'Medicine
                    If cbxMedicine.Checked = True Then
                        x = x - 1
                    Else
                        cbxMedicine.Checked = True
                    End If
                Case 61, 62 'Metallurgy
                    If cbxMetallurgy.Checked = True Then
                        x = x - 1
                    Else
                        cbxMetallurgy.Checked = True
                    End If
                Case 63, 64 'Military Science
                    If cbxMilitarySci.Checked = True Then
                        x = x - 1
                    Else
                        cbxMilitarySci.Checked = True
                    End If
                Case 65, 66 'Naval Science
                    If cbxNavalSci.Checked = True Then
                        x = x - 1
                    Else
                        cbxNavalSci.Checked = True
                    End If
                Case 67, 68 'Philosophy
                    If cbxPhilosophy.Checked = True Then
                        x = x - 1
                    Else
                        cbxPhilosophy.Checked = True
                    End If
                Case 69, 70 'Photography
                    If cbxPhotography.Checked = True Then
                        x = x - 1
                    Else
                        cbxPhotography.Checked = True
                    End If
                Case 71, 72 'Physical Education
                    If cbxPhysEd.Checked = True Then
                        x = x - 1
                    Else
                        cbxPhysEd.Checked = True
                    End If
                Case 73, 74 'Physics
                    If cbxPhysics.Checked = True Then
                        x = x - 1
                    Else
                        cbxPhysics.Checked = True
                    End If
                Case 75, 76 'Political Science
                    If cbxPoliSci.Checked = True Then
                        x = x - 1
                    Else
                        cbxPoliSci.Checked = True
                    End If
                Case 77, 78 'Psychology
                    If cbxPsychology.Checked = True Then
                        x = x - 1
                    Else
                        cbxPsychology.Checked = True
                    End If
                Case 79, 80 'Religion
                    If cbxReligion.Checked = True Then
                        x = x - 1
                    Else
                        cbxReligion.Checked = True
                    End If
                Case 81, 82 'Social Sciences
                    If cbxSocialSci.Checked = True Then
                        x = x - 1
                    Else
                        cbxSocialSci.Checked = True
                    End If
                Case 83, 84 'World History
                    If cbxWorldHist.Checked = True Then
                        x = x - 1
                    Else
                        cbxWorldHist.Checked = True
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Recounts the available points whenever the AOK tab repaints, so the counter reflects the
    ''' current knowledge trait and checked boxes without a separate refresh.
    ''' </summary>
    Private Sub tabAOK_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tabAOK.Paint
        CheckAvailableAOKs()
    End Sub

    ''' <summary>
    ''' Rebuilds the counter from scratch: the total is knowledge divided by 10, rounded up, minus
    ''' one per checked box. With knowledge 23 the total is 3, and two checked boxes leave 1. The
    ''' result overwrites any drift from the per-click updates.
    ''' </summary>
    Private Sub CheckAvailableAOKs()
        'determine the number of available AOK points
        txtAvailableAOKs.Text = Math.Ceiling((NPC.primaryTraits(4) / 10))
        'actualize the number of AOKs the NPC has received
        NPC.NumOfAOKs = txtAvailableAOKs.Text
        'loop through each AOK 
        Dim cbx As CheckBox
        ' Every control in grpAOKs is treated as a CheckBox here, so the group must hold only
        ' check boxes. Because NumOfAOKs is set before this loop, it stores the total rather than
        ' what remains.
        For Each cbx In grpAOKs.Controls
            'if an Aok has been bought, decrement the available points by one
            If cbx.Checked = True Then
                ' The text is converted to a number, reduced by one and stored back as text.
                txtAvailableAOKs.Text -= 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs before the box loses focus; any text that is not numeric, empty text included, is wiped
    ''' and flagged on the error provider.
    ''' </summary>
    Private Sub txtAvailableAOKs_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAvailableAOKs.Validating
        'this gets called before the leave routine is called. Any errors should start here
        ErrorProvider1.SetError(txtAvailableAOKs, "")
        'make sure all entered values are numeric. If not, then clear the textbox

        If Not IsNumeric(txtAvailableAOKs.Text) Then
            txtAvailableAOKs.Text = ""
            ErrorProvider1.SetError(txtAvailableAOKs, "Must be an integer")
        End If
    End Sub

    ''' <summary>
    ''' Shared by all AOK boxes: ticking spends one point and unticking returns one, using whichever
    ''' box raised the event. It also fires when code sets Checked, as btnRandomAOKs does, and the
    ''' counter can fall below zero, which the character sheet check reports.
    ''' </summary>
    Private Sub cbxAgriculture_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles cbxAgriculture.CheckedChanged, cbxAnimalSci.CheckedChanged, cbxAnthropology.CheckedChanged, _
        cbxArchitecture.CheckedChanged, cbxArtsCrafts.CheckedChanged, cbxAstronomy.CheckedChanged, _
        cbxBiology.CheckedChanged, cbxBotany.CheckedChanged, cbxBusiness.CheckedChanged, _
        cbxChemistry.CheckedChanged, cbxComputer.CheckedChanged, cbxEcology.CheckedChanged, _
        cbxEconomics.CheckedChanged, cbxEducation.CheckedChanged, cbxEngAero.CheckedChanged, _
        cbxMath.CheckedChanged, cbxEngCivil.CheckedChanged, cbxEngElec.CheckedChanged, _
        cbxEngHydr.CheckedChanged, cbxEngIndus.CheckedChanged, cbxEngMech.CheckedChanged, _
        cbxEngTrans.CheckedChanged, cbxFineArts.CheckedChanged, cbxGeography.CheckedChanged, _
        cbxGeology.CheckedChanged, cbxHomeEc.CheckedChanged, cbxLaw.CheckedChanged, _
        cbxLinguistics.CheckedChanged, cbxLiterature.CheckedChanged, cbxMedicine.CheckedChanged, _
        cbxMetallurgy.CheckedChanged, cbxMilitarySci.CheckedChanged, cbxNavalSci.CheckedChanged, _
        cbxPhilosophy.CheckedChanged, cbxPhotography.CheckedChanged, cbxPhysEd.CheckedChanged, _
        cbxPhysics.CheckedChanged, cbxPoliSci.CheckedChanged, cbxPsychology.CheckedChanged, _
        cbxReligion.CheckedChanged, cbxSocialSci.CheckedChanged, cbxWorldHist.CheckedChanged
        ' The cast relies on sender being one of the boxes listed in Handles.
        Dim cbx As CheckBox = sender
        If cbx.Checked = True Then
            txtAvailableAOKs.Text -= 1
        Else
            txtAvailableAOKs.Text += 1
        End If
    End Sub


    ''' <summary>
    ''' Rechecks whether the NPC is complete each time the character sheet tab paints. The button
    ''' starts enabled and each failed check ticks its own condition box and disables the button, so
    ''' any single failure blocks the sheet.
    ''' </summary>
    Private Sub tabCharSheet_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tabCharSheet.Paint
        btnGetCharSheet.Enabled = True
        Dim cbx As CheckBox
        ' Clears all condition boxes so only problems found in this pass stay ticked; this needs
        ' grpConditions to hold only check boxes.
        For Each cbx In grpConditions.Controls
            cbx.Checked = False
        Next
        'look for incomplete primary traits
        If NPC.primaryTraits(0) = 0 Or NPC.primaryTraits(5) = 0 Or NPC.primaryTraits(1) = 0 Or NPC.primaryTraits(3) = 0 Or NPC.primaryTraits(4) = 0 Or NPC.primaryTraits(2) = 0 Then
            ' A zero in any of the six primary traits counts as missing, since primaryTraitChange
            ' stores 0 for an emptied box.
            cbxPrimary.Checked = True
            btnGetCharSheet.Enabled = False
        End If
        'look for remaining AOKs
        CheckAvailableAOKs()
        ' Below zero means more AOKs are checked than the knowledge trait allows; the later test
        ' for above zero catches unspent points, so only a counter of exactly zero passes both.
        If Me.txtAvailableAOKs.Text < 0 Then
            cbxNegAOK.Checked = True
            btnGetCharSheet.Enabled = False
        End If
        'Look for level
        If NPC.Level = Nothing Or NPC.Level > 20 Then
            ' A level still at its default or above 20 fails; the weapon tables also stop at 20.
            cbxLevel.Checked = True
            btnGetCharSheet.Enabled = False
        End If
        If txtAvailableAOKs.Text > 0 Then
            ' Unspent AOK points also block the sheet.
            cbxPosAOK.Checked = True
            btnGetCharSheet.Enabled = False
        End If
        'look for unentered languages (required languages)
        Dim txt As Control
        ' Language text boxes are matched by name: stripping "txtLang" and "Score" leaves the slot
        ' number, so txtLang2Score gives 2. With NumOfLanguages at 3, any empty box in slots 1 to
        ' 3 fails the check, and boxes for higher slots are ignored.
        For Each txt In grpLanguages.Controls
            If TypeOf txt Is TextBox Then
                ' The stripped name is compared numerically under loose conversion, so every
                ' TextBox in the group must be named so that it reduces to a number.
                If txt.Name.Replace("txtLang", "").Replace("Score", "") <= NPC.NumOfLanguages And txt.Text = "" Then
                    cbxLanguages.Checked = True
                    btnGetCharSheet.Enabled = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stores a primary trait typed into one of the trait boxes in NPC.primaryTraits and
    ''' recalculates the derived traits. The array index is fixed per box: 0 strength, 1 charm, 2
    ''' willpower, 3 courage, 4 knowledge, 5 coordination.
    ''' </summary>
    Private Sub primaryTraitChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhysicalStrength.TextChanged, txtCharm.TextChanged, txtWillpower.TextChanged, txtCourage.TextChanged, txtCoordination.TextChanged
        ' Clears any earlier error on the edited box before it is rechecked.
        For Each ctrl As Control In grpPrimary.Controls
            If TypeOf ctrl Is TextBox Then
                ErrorProvider1.SetError(sender, "")
            End If
        Next
        If sender.text <> "" Then
            ' A non-numeric entry is flagged, focus stays on the box, and the NPC keeps its
            ' previous value for that trait.
            If Not IsNumeric(sender.text) Then
                ErrorProvider1.SetError(sender, "Must be numeric")
                sender.focus()
                Exit Sub
            End If
            ' The box is picked by its control name, and the text is converted to the trait's
            ' numeric type on assignment.
            Select Case sender.name
                Case "txtPhysicalStrength"
                    NPC.primaryTraits(0) = IIf(txtPhysicalStrength.Text = "", 0, txtPhysicalStrength.Text)
                Case "txtCharm"
                    NPC.primaryTraits(1) = txtCharm.Text
                Case "txtWillpower"
                    NPC.primaryTraits(2) = txtWillpower.Text
                Case "txtCourage"
                    NPC.primaryTraits(3) = txtCourage.Text
                Case "txtKnowledge"
                    ' Index 4 also sets the AOK total that CheckAvailableAOKs works from.
                    NPC.primaryTraits(4) = txtKnowledge.Text
                Case "txtCoordination"
                    NPC.primaryTraits(5) = txtCoordination.Text
            End Select
            ' Derived traits are recalculated and redisplayed only after a valid numeric entry.
            NPC.CalculateTraits()
            DisplayNonPrimaryTraits()
        Else
            ' Clearing a box stores 0, which the character sheet check reads as a missing trait;
            ' derived traits are not recalculated in this branch.
            Select Case sender.name
                Case "txtPhysicalStrength"
                    NPC.primaryTraits(0) = 0
                Case "txtCharm"
                    NPC.primaryTraits(1) = 0
                Case "txtWillpower"
                    NPC.primaryTraits(2) = 0
                Case "txtCourage"
                    NPC.primaryTraits(3) = 0
                Case "txtKnowledge"
                    NPC.primaryTraits(4) = 0
                Case "txtCoordination"
                    NPC.primaryTraits(5) = 0
            End Select
        End If
    End Sub
End Class
