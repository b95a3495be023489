Imports System.IO

Public Class PrintTests
    Inherits FormTest

    <Fact>
    Public Sub GetCharacterWritesTheSheetWithTheGeneratedValues()
        ' Every tab is filled by its random button, with each tab painted first, before the sheet
        ' is written to the file named by NPC.charfileName.
        Dim generator As frmTraits = OpenGenerator("rbtnAssassin")
        With generator
            .btnRandomChars.PerformClick()
            ShowTab(generator, .tabTraits)
            .btnRandomTraits.PerformClick()
            ShowTab(generator, .tabAOK)
            .btnRandomAOKs.PerformClick()
            ShowTab(generator, .tabLanguages)
            .btnRandomLanguages.PerformClick()
            ShowTab(generator, .tabCharSheet)
            .btnGetCharSheet.PerformClick()

            Dim sheet As String = File.ReadAllText(NPC.charfileName)
            Assert.Contains("Agent Type: Assassin", sheet)
            ' Values checked up to the end of their line include the newline, so that, for
            ' example, a level of 1 cannot match the start of a level of 12.
            Assert.Contains("Level: " & .txtLevel.Text & Environment.NewLine, sheet)
            Assert.Contains("Gender: " & .cboGender.Text, sheet)
            Assert.Contains("Height: " & .mskHeight.CtlText, sheet)
            Assert.Contains("Weight: " & .mskWeight.CtlText, sheet)
            Assert.Contains("Military Rank: " & .cboMilitaryRank.Text, sheet)
            Assert.Contains("Physical Strength: " & .txtPhysicalStrength.Text & Environment.NewLine, sheet)
            Assert.Contains("Balance: " & .txtBalance.Text & Environment.NewLine, sheet)
            Assert.Contains("Surprise Value: " & .txtSurpriseValue.Text & Environment.NewLine, sheet)
            ' The first language is written with its score and a Native marker.
            Assert.Contains(.txtLang1.Text & ": " & .txtLang1Score.Text & " (Native)", sheet)
            Dim checkedAOKs = .grpAOKs.Controls.OfType(Of CheckBox)().Where(Function(cbx) cbx.Checked)
            Assert.NotEmpty(checkedAOKs)
            ' Each checked area of knowledge appears indented by two spaces, under the name in its
            ' Tag, followed by a colon.
            For Each cbx As CheckBox In checkedAOKs
                Assert.Contains("  " & CStr(cbx.Tag) & ": ", sheet)
            Next
        End With
    End Sub

    <Fact>
    Public Sub PrintTabFlagsEachMissingPartAndEnablesGetCharacterOnlyWhenNoneIsLeft()
        Dim generator As frmTraits = OpenGenerator("rbtnThug")
        With generator
            ' Gives the names of the condition boxes checked on the print tab, sorted so the
            ' comparison does not depend on control order. The tab is repainted before each call
            ' so these boxes are checked again.
            Dim flagged = Function() .grpConditions.Controls.OfType(Of CheckBox)().Where(Function(cbx) cbx.Checked).Select(Function(cbx) cbx.Name).OrderBy(Function(name) name)

            ShowTab(generator, .tabCharSheet)
            ' A new generator is flagged only for its missing level and primary traits.
            Assert.Equal(New String() {"cbxLevel", "cbxPrimary"}, flagged())
            Assert.False(.btnGetCharSheet.Enabled)

            ' Knowledge 35 gives four areas of knowledge and two languages.
            .txtPhysicalStrength.Text = "70"
            .txtCharm.Text = "61"
            .txtWillpower.Text = "80"
            .txtCourage.Text = "50"
            .txtKnowledge.Text = "35"
            .txtCoordination.Text = "59"
            TypeLevel(generator, "3")
            ShowTab(generator, .tabCharSheet)
            ' With traits and level set, four areas and two languages are owed, so both areas and
            ' languages are flagged as short.
            Assert.Equal(New String() {"cbxLanguages", "cbxPosAOK"}, flagged())
            Assert.False(.btnGetCharSheet.Enabled)

            For Each cbx As CheckBox In New CheckBox() {.cbxLaw, .cbxBotany, .cbxPhysics, .cbxReligion, .cbxGeology}
                cbx.Checked = True
            Next
            .txtLang1.Text = "Greek"
            .txtLang1Score.Text = "90"
            .txtLang2.Text = "Dutch"
            ShowTab(generator, .tabCharSheet)
            ' Five areas is one too many and is flagged as the negative area condition, and the
            ' second language still lacks its score.
            Assert.Equal(New String() {"cbxLanguages", "cbxNegAOK"}, flagged())
            Assert.False(.btnGetCharSheet.Enabled)

            .cbxGeology.Checked = False
            .txtLang2Score.Text = "55"
            ShowTab(generator, .tabCharSheet)
            ' With four areas and both languages scored, nothing is flagged and Get Character is
            ' enabled.
            Assert.Empty(flagged())
            Assert.True(.btnGetCharSheet.Enabled)

            ' A level refused after the tab was checked still lets the sheet be written.
            TypeLevel(generator, "25")
            .btnGetCharSheet.PerformClick()
            Assert.True(File.Exists(NPC.charfileName))
            ' After the sheet is written, the window's cursor is back to the default.
            Assert.Equal(Cursors.Default, .Cursor)
        End With
    End Sub

End Class
