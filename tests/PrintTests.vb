Imports System.IO

Public Class PrintTests
    Inherits FormTest

    <Fact>
    Public Sub GetCharacterWritesTheSheetWithTheGeneratedValues()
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
            Assert.Contains("Level: " & .txtLevel.Text & vbLf, sheet)
            Assert.Contains("Gender: " & .cboGender.Text, sheet)
            Assert.Contains("Height: " & .mskHeight.CtlText, sheet)
            Assert.Contains("Weight: " & .mskWeight.CtlText, sheet)
            Assert.Contains("Military Rank: " & .cboMilitaryRank.Text, sheet)
            Assert.Contains("Physical Strength: " & .txtPhysicalStrength.Text & vbLf, sheet)
            Assert.Contains("Balance: " & .txtBalance.Text & vbLf, sheet)
            Assert.Contains("Surprise Value: " & .txtSurpriseValue.Text & vbLf, sheet)
            Assert.Contains(.txtLang1.Text & ": " & .txtLang1Score.Text & " (Native)", sheet)
            Dim checkedAOKs = .grpAOKs.Controls.OfType(Of CheckBox)().Where(Function(cbx) cbx.Checked)
            Assert.NotEmpty(checkedAOKs)
            For Each cbx As CheckBox In checkedAOKs
                Assert.Contains("  " & CStr(cbx.Tag) & ": ", sheet)
            Next
        End With
    End Sub

End Class
