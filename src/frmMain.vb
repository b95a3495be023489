Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub rbtnCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnAssassin.CheckedChanged, rbtnConfiscator.CheckedChanged, rbtnInvestigator.CheckedChanged, rbtnOperative.CheckedChanged, rbtnLogistics.CheckedChanged, rbtnThug.CheckedChanged, rbtnSecurity.CheckedChanged, rbtnCitizen.CheckedChanged
        ' Also raised for the button being unchecked; only the newly checked one opens a generator.
        If Not sender.Checked Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Call GetAgent()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GetAgent()
        Dim traitsForm As frmTraits

        AGENT_COUNT += 1

        NPC = New NonPlayerCharacter

        ' The first checked button wins; if none is checked, AGENT_TYPE keeps its previous value.
        Select Case True
            Case rbtnAssassin.Checked
                ' Strip the mnemonic ampersand, e.g. "&Security/Police" becomes "Security/Police".
                AGENT_TYPE = rbtnAssassin.Text.Replace("&", "")
            Case rbtnConfiscator.Checked
                AGENT_TYPE = rbtnConfiscator.Text.Replace("&", "")
            Case rbtnInvestigator.Checked
                AGENT_TYPE = rbtnInvestigator.Text.Replace("&", "")
            Case rbtnOperative.Checked
                AGENT_TYPE = rbtnOperative.Text.Replace("&", "")
            Case rbtnLogistics.Checked
                AGENT_TYPE = rbtnLogistics.Text.Replace("&", "")
            Case rbtnThug.Checked
                AGENT_TYPE = rbtnThug.Text.Replace("&", "")
            Case rbtnSecurity.Checked
                AGENT_TYPE = rbtnSecurity.Text.Replace("&", "")
            Case rbtnCitizen.Checked
                AGENT_TYPE = rbtnCitizen.Text.Replace("&", "")
        End Select


        traitsForm = New frmTraits
        ' Hide rather than close, because closing this form exits the whole application.
        Me.Hide()
        traitsForm.Owner = Me
        traitsForm.Show()
    End Sub

    ''' <summary>
    ''' Every category starts unchecked, so the first click changes only one button and opens a
    ''' single trait screen.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ctlR As Control
        For Each ctlR In grpAgentTypes.Controls
            If TypeOf ctlR Is RadioButton Then
                Dim rbtn As RadioButton = ctlR
                rbtn.Checked = False
            End If
        Next
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Ends the application even while other forms are still open. The handler detaches itself
        ' first, since Application.Exit raises Closing on every open form again.
        RemoveHandler Me.Closing, AddressOf frmMain_Closing
        Application.Exit()
    End Sub

    Private Sub btnMaintain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMaintain.Click
        Dim maintainForm As New frmMaintainTables
        maintainForm.Show()
    End Sub

End Class
