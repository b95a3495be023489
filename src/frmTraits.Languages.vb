Imports System.Configuration

Partial Public Class frmTraits
    Inherits System.Windows.Forms.Form

    Private Sub txtKnowledge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKnowledge.TextChanged
        ErrorProvider1.SetError(sender, "")
        ' Try to convert value into a primary trait
        If sender.text <> "" Then
            ' Make sure it is numeric
            If IsNumeric(sender.text) = False Then
                ' The previous knowledge value stays in NPC until the text is numeric again; focus
                ' returns to the box so it can be corrected.
                ErrorProvider1.SetError(sender, "Must be numeric")
                sender.focus()
                Exit Sub
            End If
            NPC.primaryTraits(4) = txtKnowledge.Text
            NPC.CalculateTraits()
            DisplayNonPrimaryTraits()
            CheckAvailableAOKs()
            ' This runs last because the language count is derived from the knowledge value stored
            ' above.
            GetNumberOfLanguages()        ' knowledge can affect # of languages
        Else
            ' Make sure it doesn't still have a value
            NPC.primaryTraits(4) = Nothing
        End If

    End Sub

    Private Sub tabLanguages_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tabLanguages.Paint
        ' Make sure that the # of languages is correct
        GetNumberOfLanguages()
        ' The count is refreshed first so that hiding and showing use the current number of
        ' languages.
        ClearUnusedBoxes()
        txtNumOfLanguages.Text = NPC.NumOfLanguages

        ' Show available language boxes
        Dim myControl As Control
        For Each myControl In grpLanguages.Controls
            If TypeOf myControl Is TextBox Then
                ' Name boxes carry whole-number tags and score boxes carry n.1, so the +0.1 keeps
                ' score box n with name box n. For example, with 3 languages, tags up to 3.1 are
                ' shown.
                If ((myControl.Tag >= 1) And (myControl.Tag <= NPC.NumOfLanguages + 0.1)) Then
                    myControl.Visible = True
                End If
            End If
        Next
    End Sub

    Private Sub GetNumberOfLanguages()
        ' The count is knowledge divided by 25, rounded up. For example, 60 gives 2 with remainder
        ' 10, so 3 languages, while 75 gives exactly 3.
        NPC.NumOfLanguages = NPC.primaryTraits(4) \ 25   ' 1/25 of knowledge
        If NPC.primaryTraits(4) Mod 25 <> 0 Then     ' handle remainder
            NPC.NumOfLanguages += 1
        End If
        ' Adjust arrays so that they fit the # of languages
        ReDim Preserve NPC.languages(NPC.NumOfLanguages)        ' Preserves while copying existing data
        ReDim Preserve NPC.languageScores(NPC.NumOfLanguages)
    End Sub

    Private Sub ClearUnusedBoxes()
        ' Clear unavailable LanguageBoxes
        Dim myControl As Control
        For Each myControl In grpLanguages.Controls
            ' This uses the same n.1 threshold as the paint handler, so boxes for languages beyond
            ' the count are hidden.
            If (myControl.Tag > NPC.NumOfLanguages + 0.1) Then
                myControl.Visible = False
            End If
        Next
    End Sub

    Private Sub btnRandomLanguages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRandomLanguages.Click
        ' With no knowledge there are no language boxes to fill.
        If NPC.NumOfLanguages = 0 Then Exit Sub
        ' Need to make sure that the primary language shows up first
        Dim languagesKnown() As Boolean = NPC.GetLanguages()       ' List of languages that can be spoken
        ' Slot 0 is kept for the primary language, which is why the counter starts at 1.
        Dim knownLanguages(NPC.NumOfLanguages - 1) As String        ' Selected languages (after randomizing)
        Dim chosenLanguages As Integer = 1                      ' counter for selecting languages
        ' loop through all known languages looking for first NumOfLanguages and primary
        For count As Integer = 0 To languagesKnown.GetUpperBound(0)
            If languagesKnown(count) = True Then
                If count = NPC.PrimaryLanguage Then
                    knownLanguages(0) = NPC.languageChoices(count)   ' put primary at top
                Else
                    ' Limit number of languages chosen
                    If chosenLanguages < NPC.NumOfLanguages Then
                        knownLanguages(chosenLanguages) = NPC.languageChoices(count)
                        chosenLanguages += 1
                    End If
                End If
            End If
            ' The loop stops early only once the other slots are full and the primary has been
            ' found. Otherwise it scans the whole list.
            If ((chosenLanguages >= NPC.NumOfLanguages) And (Not knownLanguages(0) Is Nothing)) Then Exit For
        Next

        ' The primary score is seventy plus three DieRoll(10) results. The other scores are capped
        ' against it.
        txtLang1Score.Text = 70 + NPC.DieRoll(10) + NPC.DieRoll(10) + NPC.DieRoll(10)     ' Score for primary language

        Dim myCtrl As Control
        For Each myCtrl In grpLanguages.Controls
            If myCtrl.Tag <= NPC.NumOfLanguages + 0.1 Then      ' only get languages spoken
                If TypeOf myCtrl Is TextBox Then
                    ' Set languageText boxes
                    ' Enter language name
                    ' Enter language score
                    If myCtrl.Tag Mod 1 = 0 Then        ' text boxes are integers, scores are 1.1 minimum
                        myCtrl.Text = knownLanguages(myCtrl.Tag - 1)
                    ElseIf myCtrl.Tag <> 1.1 Then
                        ' Assign a score to the language. Note: cannot be higher than listed for primary
                        myCtrl.Text = NPC.DieRoll(100)       ' score
                        ' The cap to the primary score is applied before the floor of 40.
                        If CDbl(myCtrl.Text) > CDbl(txtLang1Score.Text) Then
                            myCtrl.Text = txtLang1Score.Text
                        End If
                        If CDbl(myCtrl.Text) < 40 Then
                            myCtrl.Text = 40        ' Minimum is 40 percent
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub LanguageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLang1.TextChanged, _
                                                                                      txtLang2.TextChanged, _
                                                                                      txtLang3.TextChanged, _
                                                                                      txtLang4.TextChanged, _
                                                                                      txtLang5.TextChanged, _
                                                                                      txtLang6.TextChanged, _
                                                                                      txtLang7.TextChanged, _
                                                                                      txtLang8.TextChanged
        ' The name box tag is used directly as the array index.
        NPC.languages(sender.tag) = sender.text
    End Sub

    Private Sub LanguageScoreChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLang1Score.TextChanged, _
                                                                                                 txtLang2Score.TextChanged, _
                                                                                                 txtLang3Score.TextChanged, _
                                                                                                 txtLang4Score.TextChanged, _
                                                                                                 txtLang5Score.TextChanged, _
                                                                                                 txtLang6Score.TextChanged, _
                                                                                                 txtLang7Score.TextChanged, _
                                                                                                 txtLang8Score.TextChanged
        ' Int drops the .1, so score box n.1 writes to the same slot as name box n.
        NPC.languageScores(Int(sender.tag)) = sender.text
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim frmSplash As New Splash()
        frmSplash.ShowDialog()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' The help file path is read from the HelpFile app setting and opened with its associated
        ' program.
        System.Diagnostics.Process.Start(ConfigurationSettings.AppSettings("HelpFile"))
    End Sub

    Private Sub cboMilitaryBranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMilitaryBranch.SelectedIndexChanged

        ' The rank selection and list are cleared so that no rank from the previous branch
        ' remains. An empty branch leaves the list empty.
        cboMilitaryRank.SelectedIndex = -1
        cboMilitaryRank.SelectedText = ""
        cboMilitaryRank.Items.Clear()
        Select Case cboMilitaryBranch.Text
            Case "N/A"
                cboMilitaryRank.Items.Add("N/A")
                cboMilitaryRank.SelectedItem = cboMilitaryRank.Items(0)
            Case ""
            Case Else
                Dim ranks() As String = NPC.LoadMilitaryRanks(cboMilitaryBranch.Text)
                For count As Integer = 0 To ranks.GetUpperBound(0)
                    cboMilitaryRank.Items.Add(ranks(count))
                Next
        End Select
    End Sub

End Class
