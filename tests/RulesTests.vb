Imports System.Reflection

Public Class RulesTests
    Inherits FormTest

    <Fact>
    Public Sub LevelAllowanceFollowsTheTableThenTheFormulaAndIsZeroOutsideOneToTwenty()
        ' A fresh NonPlayerCharacter is assigned to the shared NPC, so no state from another test
        ' carries over.
        NPC = New NonPlayerCharacter
        ' levelAllowance is a private instance method, so it is reached through reflection.
        Dim allowance As MethodInfo = GetType(NonPlayerCharacter).GetMethod("levelAllowance", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' These are pairs of level and expected allowance. From 11 to 20 the samples rise by 3 per
        ' level: 36 at 11, 48 at 15 and 63 at 20. Level 21 is outside 1 to 20 and gives 0.
        For Each levelAndAllowance As Integer() In New Integer()() {New Integer() {1, 0}, New Integer() {2, 2}, New Integer() {10, 33}, _
                                                                     New Integer() {11, 36}, New Integer() {15, 48}, New Integer() {20, 63}, New Integer() {21, 0}}
            NPC.Level = levelAndAllowance(0)
            Assert.Equal(levelAndAllowance(1), CInt(allowance.Invoke(NPC, Nothing)))
        Next
    End Sub

    <Fact>
    Public Sub PhysiqueComesFromTheHeightWeightAndStrengthLetters()
        NPC = New NonPlayerCharacter
        ' Strength over 90 is U, 75 to 90 S, 50 to 74 A and below 50 W.
        For Each c As Object() In New Object()() {New Object() {"T", "A", 80, "Mesomorphic"}, New Object() {"A", "A", 91, "Mesomorphic"}, _
                                                  New Object() {"S", "L", 49, "Average"}, New Object() {"A", "A", 50, "Average"}, _
                                                  New Object() {"T", "L", 74, "Ectomorphic"}, New Object() {"S", "A", 40, "Endomorphic"}, _
                                                  New Object() {"T", "H", 90, "Average"}, New Object() {"T", "H", 75, "Average"}, _
                                                  New Object() {"A", "L", 60, "Average"}}
            ' Each case is a height letter, a weight letter, a strength and the expected physique.
            ' The strengths sit on both sides of each boundary: 91 and 90, 75 and 74, 50 and 49.
            NPC.PhysiqueHeight = c(0)
            NPC.PhysiqueWeight = c(1)
            NPC.primaryTraits(0) = c(2)
            ' updatePhysique both returns the result and stores it in Physique.
            Assert.Equal(c(3), NPC.updatePhysique())
            Assert.Equal(c(3), NPC.Physique)
        Next
    End Sub

    <Fact>
    Public Sub TheLowestAgeRollGivesTheLowestMilitaryRank()
        NPC = New NonPlayerCharacter
        ' Age 16 always rolls 1 on a d1, which halves to 0: no rank die, so the lowest rank.
        NPC.Age = "16"
        NPC.MilitaryBranch = "Navy"
        ' The check is repeated because the roll is random, and every repeat must give the lowest
        ' rank.
        For i As Integer = 1 To 30
            Assert.Equal("Sea. Recruit", NPC.updateMilitaryRank())
        Next
    End Sub

    <Fact>
    Public Sub HeightIsFeetAndTwoDigitInchesAndSetsTheHeightLetter()
        NPC = New NonPlayerCharacter
        ' Tall above 68 inches for a woman and 72 for a man, short below 63 and 68.
        For Each genderAndLimits As Object() In New Object()() {New Object() {"Female", 63, 68}, New Object() {"Male", 68, 72}}
            NPC.Gender = genderAndLimits(0)
            ' 300 heights are drawn per gender to cover the random range.
            For i As Integer = 1 To 300
                Dim height As String = NPC.updateHeight()
                Assert.Matches("^\d'\d\d""$", height)
                ' Worked example: 5'09" is 5 * 12 + 9 = 69 inches. That is T for a woman, being
                ' above 68, and A for a man, being within 68 to 72.
                Dim inches As Integer = CInt(height.Substring(0, 1)) * 12 + CInt(height.Substring(2, 2))
                Dim expected As Char = IIf(inches > genderAndLimits(2), "T"c, IIf(inches < genderAndLimits(1), "S"c, "A"c))
                Assert.Equal(expected, NPC.PhysiqueHeight)
            Next
        Next
    End Sub

    <Fact>
    Public Sub WeaponCountFollowsTheAgentTypeAndLevel()
        ' Each case is an agent type, a level and the expected weapon count. Confiscator and
        ' Citizen draw no weapons at the levels tested.
        For Each c As Object() In New Object()() {New Object() {"rbtnAssassin", "9", "3"}, New Object() {"rbtnAssassin", "20", "8"}, _
                                                  New Object() {"rbtnThug", "8", "2"}, New Object() {"rbtnSecurity", "13", "4"}, _
                                                  New Object() {"rbtnInvestigator", "16", "5"}, New Object() {"rbtnOperative", "20", "6"}, _
                                                  New Object() {"rbtnConfiscator", "2", "0"}, New Object() {"rbtnLogistics", "14", "3"}, _
                                                  New Object() {"rbtnCitizen", "10", "0"}}
            Dim generator As frmTraits = OpenGenerator(c(0))
            TypeLevel(generator, c(1))
            ShowTab(generator, generator.TabWeapons)
            generator.btnRandom.PerformClick()

            Assert.Equal(c(2), generator.cboNumOfWeapons.Text)
            ' The selected-weapons grid stays unbound when no weapon is drawn.
            Dim picked As DataTable = generator.dgSelectedWeapons.DataSource
            Assert.Equal(CInt(c(2)), If(picked Is Nothing, 0, picked.Rows.Count))
            ' Each generator is disposed before the next case. The base class's Dispose closes the
            ' forms that remain.
            generator.Dispose()
        Next
        ' No case raised a message box, because the level is always typed before the random button
        ' is pressed.
        Assert.Empty(Messages)
    End Sub

End Class
