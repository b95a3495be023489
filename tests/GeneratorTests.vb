Imports System.ComponentModel

''' <summary>
''' Each test starts from a fresh main window and drives the generator through its controls as a
''' user would, then checks both what the window shows and what the shared NPC object stored.
''' </summary>
Public Class GeneratorTests
    Inherits FormTest

    <Fact>
    Public Sub RandomCharacteristicsFillEveryBoxAndClearEmptiesThem()
        Dim generator As frmTraits = OpenGenerator("rbtnInvestigator")
        With generator
            .btnRandomChars.PerformClick()

            Assert.Contains(.cboGender.Text, New String() {"Male", "Female"})
            Assert.NotEqual("", .cboHairColor.Text)
            Assert.Contains(.cboHandedness.Text, New String() {"Right", "Left", "Ambidextrous"})
            Assert.NotEqual("", .cboRace.Text)
            ' The height mask text is one digit of feet, an apostrophe, two digits of inches and a
            ' double quote, for example 5'07".
            Assert.Matches("^\d'\d\d""$", .mskHeight.CtlText)
            Assert.InRange(CInt(.mskWeight.CtlText), 100, 210)
            Assert.InRange(CInt(.txtAge.Text), 22, 42)
            ' The rank depends on the branch. With no branch the rank box must also read N/A;
            ' otherwise the rank must be one that the branch put into the rank list.
            If .cboMilitaryBranch.Text = "N/A" Then
                Assert.Equal("N/A", .cboMilitaryRank.Text)
            Else
                Assert.Contains(.cboMilitaryRank.Text, .cboMilitaryRank.Items.Cast(Of String)())
            End If
            Assert.Contains(.cboGlasses.Text, .cboGlasses.Items.Cast(Of String)())
            Assert.Matches("^(N/A|\d+%)$", .txtPercentLoss.Text)
            Assert.InRange(CInt(.txtLevel.Text), 1, 20)
            ' The level box and the shared NPC must agree, so the random level is stored as well
            ' as shown.
            Assert.Equal(CInt(.txtLevel.Text), NPC.Level)

            .btnClear.PerformClick()

            ' Clear must empty every input in the characteristics group. Labels are skipped
            ' because their captions stay.
            For Each box As Control In .grpCharacteristicSelection.Controls
                If Not TypeOf box Is Label Then Assert.Equal("", box.Text)
            Next
            Assert.Equal("", .cboGlasses.Text)
            Assert.Equal("", .txtPercentLoss.Text)
        End With
    End Sub

    <Fact>
    Public Sub LevelBoxTakesOneToTwentyAndClearsAnythingElseWithItsError()
        Dim generator As frmTraits = OpenGenerator("rbtnThug")

        ' Each TypeLevel call fires the box's Validating handler, so the value is checked and
        ' stored as it would be when the user leaves the box.
        TypeLevel(generator, "20")
        Assert.Equal(20, NPC.Level)
        Assert.Equal("", generator.ErrorProvider1.GetError(generator.txtLevel))

        ' An out-of-range level resets NPC.Level to 0 and empties the box instead of keeping the
        ' typed text.
        TypeLevel(generator, "25")
        Assert.Equal(0, NPC.Level)
        Assert.Equal("", generator.txtLevel.Text)
        Assert.Equal("Valid levels are 1 through 20", generator.ErrorProvider1.GetError(generator.txtLevel))

        ' Text that is not a number gets a different error message from a number that is out of
        ' range.
        TypeLevel(generator, "abc")
        Assert.Equal("", generator.txtLevel.Text)
        Assert.Equal("Integers only", generator.ErrorProvider1.GetError(generator.txtLevel))
    End Sub

    <Fact>
    Public Sub ChoosingAMilitaryBranchListsItsRanks()
        Dim generator As frmTraits = OpenGenerator("rbtnLogistics")
        With generator
            ' Selecting a branch refills the rank list. The Navy list holds 16 ranks, ordered from
            ' the highest, Admiral, to the lowest, Sea. Recruit.
            .cboMilitaryBranch.SelectedItem = "Navy"
            Assert.Equal(16, .cboMilitaryRank.Items.Count)
            Assert.Equal("Admiral", .cboMilitaryRank.Items(0))
            Assert.Equal("Sea. Recruit", .cboMilitaryRank.Items(15))

            ' Choosing N/A leaves a list with a single item and selects it.
            .cboMilitaryBranch.SelectedItem = "N/A"
            Assert.Equal(New Object() {"N/A"}, .cboMilitaryRank.Items.Cast(Of Object)())
            Assert.Equal("N/A", .cboMilitaryRank.Text)
        End With
    End Sub

    <Fact>
    Public Sub RandomTraitsAddTheLevelAllowanceAndDeriveTheOtherTraits()
        Dim generator As frmTraits = OpenGenerator("rbtnCitizen")
        With generator
            ' Level 10 is typed first because the allowance added to each rolled trait depends on
            ' the level.
            TypeLevel(generator, "10")
            ' Painting the tab runs its Paint handler before the button is pressed, as happens
            ' when a tab is shown to the user.
            ShowTab(generator, .tabTraits)
            .btnRandomTraits.PerformClick()

            Dim primaries() As TextBox = {.txtPhysicalStrength, .txtCharm, .txtWillpower, .txtCourage, .txtKnowledge, .txtCoordination}
            For Each box As TextBox In primaries
                ' At least 40 rolled, plus 33 for level 10.
                Assert.InRange(CInt(box.Text), 73, 133)
            Next
            ' Worked check: strength 80, willpower 70 and coordination 90 must give a movement
            ' value of 240, the sum of the three.
            Assert.Equal(CInt(.txtPhysicalStrength.Text) + CInt(.txtWillpower.Text) + CInt(.txtCoordination.Text), CInt(.txtMovementValue.Text))
            Assert.Equal(CInt(.txtEvasion.Text) + CInt(.txtPhysicalStrength.Text), CInt(.txtHandToHand.Text))
            Assert.Equal(CInt(.txtDeception.Text) + CInt(.txtEvasion.Text), CInt(.txtSurpriseValue.Text))
        End With
    End Sub

    <Fact>
    Public Sub TypedTraitsAreRecalculatedCheckedAndCleared()
        Dim generator As frmTraits = OpenGenerator("rbtnCitizen")
        With generator
            ShowTab(generator, .tabTraits)
            ' Typing each primary trait updates the derived boxes at once, with no button press.
            .txtPhysicalStrength.Text = "70"
            .txtCharm.Text = "61"
            .txtWillpower.Text = "80"
            .txtCourage.Text = "50"
            .txtKnowledge.Text = "40"
            .txtCoordination.Text = "59"

            ' Halves round to even: 54.5 gives 54, 55.5 gives 56, 49.5 and 69.5 give 50 and 70.
            Dim derived() As TextBox = {.txtOffense, .txtDeception, .txtEvasion, .txtDeactivation, .txtObservation, .txtShockResistance, _
                                        .txtGamblingValue, .txtMovementValue, .txtLifeLevel, .txtWellness, .txtBalance, _
                                        .txtPerception, .txtHandToHand, .txtSurpriseValue}
            ' Movement 209 is 70 + 80 + 59. Hand to hand 130 is evasion 60 plus strength 70.
            ' Surprise value 116 is deception 56 plus evasion 60.
            Assert.Equal(New String() {"54", "56", "60", "50", "60", "65", "58", "209", "15", "70", "75", "60", "130", "116"}, _
                         derived.Select(Function(box) box.Text))

            ' A non-numeric entry shows an error and leaves both the stored charm (index 1 of
            ' primaryTraits) and the derived deception at their last valid values.
            .txtCharm.Text = "6x"
            Assert.Equal("Must be numeric", .ErrorProvider1.GetError(.txtCharm))
            Assert.Equal(61, NPC.primaryTraits(1))
            Assert.Equal("56", .txtDeception.Text)

            ' Clear Traits empties all three trait groups and also the physique box.
            .btnClearTraits.PerformClick()
            For Each group As GroupBox In New GroupBox() {.grpPrimary, .grpSecondary, .grpTertiary}
                Assert.All(group.Controls.OfType(Of TextBox)(), Sub(box) Assert.Equal("", box.Text))
            Next
            Assert.Equal("", .txtPhysique.Text)
        End With
    End Sub

    <Fact>
    Public Sub DoubleClickedWeaponsAreAddedUntilTheCountIsReached()
        Dim generator As frmTraits = OpenGenerator("rbtnAssassin")
        With generator
            ShowTab(generator, .TabWeapons)
            ' Double-clicking before a weapon count is chosen only raises a message box, whose
            ' caption the base class's watcher records.
            Raise(.dgWeapons, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal(New String() {"Missing Number of Weapons"}, Messages)

            ' With a count of 2, the third double-click (row 1) is refused with a message and its
            ' weapon is not added.
            .cboNumOfWeapons.SelectedItem = "2"
            For Each row As Integer In New Integer() {4, 7, 1}
                .dgWeapons.CurrentCell = New DataGridCell(row, 0)
                Raise(.dgWeapons, "OnDoubleClick", EventArgs.Empty)
            Next

            Assert.Equal("No More Slots Available", Messages.Last())
            Dim picked As DataTable = .dgSelectedWeapons.DataSource
            ' The selected grid keeps the order of picking, row 4 then row 7, and copies the whole
            ' row, including column 11.
            Assert.Equal(New Object() {.dgWeapons(4, 0), .dgWeapons(7, 0)}, picked.Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
            Assert.Equal(.dgWeapons(7, 11), picked.Rows(1)(11))
        End With
    End Sub

    <Fact>
    Public Sub RandomWeaponsNeedALevelAndDrawDistinctWeaponsForTheAgentTypeAndLevel()
        Dim generator As frmTraits = OpenGenerator("rbtnAssassin")
        With generator
            ShowTab(generator, .TabWeapons)
            ' Without a level, the random button raises a message and draws nothing.
            .btnRandom.PerformClick()
            Assert.Equal(New String() {"Undetermined NPC Level"}, Messages)

            TypeLevel(generator, "9")
            .btnRandom.PerformClick()

            ' An Assassin at level 9 gets three weapons. The button sets the count box itself, and
            ' the three drawn names must all differ.
            Assert.Equal("3", .cboNumOfWeapons.Text)
            Dim picked As DataTable = .dgSelectedWeapons.DataSource
            Assert.Equal(3, picked.Rows.Cast(Of DataRow)().Select(Function(r) r(0)).Distinct().Count())
        End With
    End Sub

    <Fact>
    Public Sub RandomEquipmentPicksOnlyItemsOfTheAgentsBureauOrAllUnderTheirPercent()
        ' Setting every item's percent to 200 in the copied files makes each percent roll pass, so
        ' the expected lists below reflect the bureau filter alone.
        For Each file As String In New String() {"Equipment.xml", "SpecialEquipment.xml"}
            Dim data As New DataSet
            data.ReadXml(file)
            For Each row As DataRow In data.Tables(0).Rows
                row("Percent") = "200"
            Next
            data.WriteXml(file)
        Next
        Dim generator As frmTraits = OpenGenerator("rbtnInvestigator")
        With generator
            ShowTab(generator, .tabEquipment)
            .btnRandomEquip.PerformClick()

            Assert.Equal(New String() {"Wristwatch", "Pocket Flashlight", "Binoculars", "Lock Picks", "Camera", "Lighter"}, _
                         .lstGeneralEquipment.SelectedItems.Cast(Of String)())
            Assert.Equal(New String() {"Bug Detector", "Disguise Kit", "Night Vision Goggles"}, _
                         .lstSpecialtyEquipment.SelectedItems.Cast(Of String)())
        End With
    End Sub

    <Fact>
    Public Sub KnowledgeBuysAreasOfKnowledgeAndRandomAOKsSpendThemAll()
        Dim generator As frmTraits = OpenGenerator("rbtnOperative")
        With generator
            ' Knowledge 35 gives four areas of knowledge to spend. Each checked box uses one, and
            ' unchecking it returns it.
            .txtKnowledge.Text = "35"
            ShowTab(generator, .tabAOK)
            Assert.Equal("4", .txtAvailableAOKs.Text)

            .cbxLaw.Checked = True
            Assert.Equal("3", .txtAvailableAOKs.Text)
            .cbxLaw.Checked = False
            Assert.Equal("4", .txtAvailableAOKs.Text)

            ' Botany is checked by hand first, and the random button spends only what remains:
            ' four boxes checked in total and none left.
            .cbxBotany.Checked = True
            .btnRandomAOKs.PerformClick()
            Assert.Equal(4, .grpAOKs.Controls.OfType(Of CheckBox)().Count(Function(cbx) cbx.Checked))
            Assert.Equal("0", .txtAvailableAOKs.Text)
        End With
    End Sub

    <Fact>
    Public Sub KnowledgeSetsTheLanguagesAndRandomLanguagesScoreThemUnderTheNativeOne()
        Dim generator As frmTraits = OpenGenerator("rbtnConfiscator")
        With generator
            ' With no knowledge there is no language to roll; the native box shows once knowledge is typed.
            ShowTab(generator, .tabLanguages)
            ' With knowledge empty, the random button leaves the first language blank.
            .btnRandomLanguages.PerformClick()
            Assert.Equal("", .txtLang1.Text)

            ' Knowledge 60 gives three languages, so language boxes 1 to 3 and their scores show
            ' and box 4 stays hidden. The tab is repainted so that it reflects the new knowledge.
            .txtKnowledge.Text = "60"
            ShowTab(generator, .tabLanguages)
            Assert.Equal("3", .txtNumOfLanguages.Text)
            Assert.True(.txtLang1.Visible AndAlso .txtLang3.Visible AndAlso .txtLang3Score.Visible)
            Assert.False(.txtLang4.Visible OrElse .txtLang4Score.Visible)

            ' Often enough to see the cap at the native score and the floor of 40 at work.
            For i As Integer = 1 To 30
                .btnRandomLanguages.PerformClick()
                Dim names() As String = {.txtLang1.Text, .txtLang2.Text, .txtLang3.Text}
                Assert.DoesNotContain("", names)
                ' The three languages drawn must have different names.
                Assert.Equal(3, names.Distinct().Count())
                Dim native As Integer = CInt(.txtLang1Score.Text)
                Assert.InRange(native, 73, 100)
                ' Each non-native language scores from 40 up to the native score, inclusive.
                Assert.InRange(CInt(.txtLang2Score.Text), 40, native)
                Assert.InRange(CInt(.txtLang3Score.Text), 40, native)
                ' Drawn names and scores are stored on NPC at indexes starting from 1, matching
                ' the box numbers.
                Assert.Equal(.txtLang3.Text, NPC.languages(3))
                Assert.Equal(native, NPC.languageScores(1))
            Next
        End With
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBox()
        Dim generator As frmTraits = OpenGenerator("rbtnThug")
        ' MenuItem2 opens a modal form captioned About, which the watcher records.
        generator.MenuItem2.PerformClick()
        Assert.Equal(New String() {"About"}, Messages)
    End Sub

    <Fact>
    Public Sub GenerateAnotherHidesTheGeneratorAndExitAsksFirst()
        Dim generator As frmTraits = OpenGenerator("rbtnThug")
        ' Generate Another hides this generator and shows the main window again.
        generator.btnBack.PerformClick()
        Assert.False(generator.Visible)
        Assert.True(Application.OpenForms.OfType(Of frmMain)().Last().Visible)

        generator = OpenGenerator("rbtnAssassin")
        ' The watcher answers No to the next message box, so the exit confirmation is declined and
        ' the generator stays open.
        Answer = "No"
        generator.btnExit.PerformClick()
        Assert.Equal(New String() {"Confirm Application Exit"}, Messages)
        Assert.True(generator.Visible)
    End Sub

End Class
