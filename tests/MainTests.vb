Imports System.IO

Public Class MainTests
    Inherits FormTest

    ''' <summary>
    ''' Reads an item file's ItemName column in row order, so the list boxes are compared item by
    ''' item and in the same order.
    ''' </summary>
    Private Shared Function ItemNames(ByVal file As String) As String()
        Dim data As New DataSet
        data.ReadXml(file)
        Return data.Tables(0).Rows.Cast(Of DataRow)().Select(Function(row) CStr(row("ItemName"))).ToArray()
    End Function

    <Fact>
    Public Sub MainWindowOffersTheEightAgentTypesAndTableMaintenance()
        Dim main As New frmMain
        main.Show()

        ' The names are sorted before comparing, so the check does not depend on the order of the
        ' group's Controls. Ampersands marking access keys are removed.
        Dim types = main.grpAgentTypes.Controls.OfType(Of RadioButton)()
        Assert.Equal(New String() {"Assassin", "Citizen", "Confiscator", "Investigator", "Logistics", "Operative", "Security/Police", "Thug"}, _
                     types.Select(Function(r) r.Text.Replace("&", "")).OrderBy(Function(t) t))
        Assert.DoesNotContain(types, Function(r) r.Checked)
        Assert.True(main.btnMaintain.Visible)
    End Sub

    <Fact>
    Public Sub ChoosingAnAgentTypeOpensTheGeneratorWithTheTablesFromTheFiles()
        ' Opening a generator hides the main window that owns it and fills its grids and lists
        ' from the copied data files.
        Dim generator As frmTraits = OpenGenerator("rbtnSecurity")

        Assert.True(generator.Visible)
        Assert.False(generator.Owner.Visible)
        Assert.Equal("Security/Police", generator.txtBureau.Text)
        Dim weapons As New DataSet
        weapons.ReadXml("Weapons.xml")
        Assert.Equal(weapons.Tables(0).Rows.Count, CType(generator.dgWeapons.DataSource, DataTable).Rows.Count)
        Assert.Equal(weapons.Tables(0).Rows(0)("WeaponName"), generator.dgWeapons(0, 0))
        Assert.Equal(ItemNames("Equipment.xml"), generator.lstGeneralEquipment.Items.Cast(Of String)())
        Assert.Equal(ItemNames("SpecialEquipment.xml"), generator.lstSpecialtyEquipment.Items.Cast(Of String)())

        ' Another type on the same window unchecks the first: one more generator, not two.
        Dim count As Integer = AGENT_COUNT
        ' The main window is hidden, but its Thug button still works when clicked in code.
        CType(generator.Owner, frmMain).rbtnThug.PerformClick()
        Assert.Equal(2, Application.OpenForms.OfType(Of frmTraits)().Count())
        ' AGENT_COUNT rises by one for the one generator opened, and AGENT_TYPE holds the text of
        ' the chosen type.
        Assert.Equal(count + 1, AGENT_COUNT)
        Assert.Equal("Thug", AGENT_TYPE)
    End Sub

End Class
