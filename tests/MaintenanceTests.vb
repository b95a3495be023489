Imports System.ComponentModel

Public Class MaintenanceTests
    Inherits FormTest

    ''' <summary>
    ''' Reads the file afresh on each call, so assertions see what the screen wrote to disk. The
    ''' name is quoted as a string in the DataTable filter expression.
    ''' </summary>
    Private Shared Function FileRows(ByVal file As String, ByVal nameColumn As String, ByVal name As String) As DataRow()
        Dim data As New DataSet
        data.ReadXml(file)
        Return data.Tables(0).Select(nameColumn & " = '" & name & "'")
    End Function

    <Fact>
    Public Sub TableScreenOpensWeaponsAndEquipmentAndBackReturns()
        ' Each table screen hides the maintenance screen while it is open. Its Back button
        ' disposes it and shows maintenance again, and maintenance's own Back button disposes
        ' maintenance.
        Dim maintain As frmMaintainTables = OpenMaintenance()
        Assert.True(maintain.Visible)

        maintain.btnWeapons.PerformClick()
        Dim weapons As frmWeapons = Application.OpenForms.OfType(Of frmWeapons)().Single()
        Assert.True(weapons.Visible)
        Assert.False(maintain.Visible)
        weapons.btnBack.PerformClick()
        Assert.True(weapons.IsDisposed)
        Assert.True(maintain.Visible)

        maintain.btnEquipment.PerformClick()
        Dim equipment As frmEquipment = Application.OpenForms.OfType(Of frmEquipment)().Single()
        Assert.True(equipment.Visible)
        Assert.False(maintain.Visible)
        equipment.btnBack.PerformClick()
        Assert.True(equipment.IsDisposed)
        Assert.True(maintain.Visible)

        maintain.btnBack.PerformClick()
        Assert.True(maintain.IsDisposed)
    End Sub

    <Fact>
    Public Sub WeaponsAreAddedLoadedModifiedAndRemovedInTheFile()
        ' The first weapon's RM value is removed in the file before the screen opens, so the
        ' screen loads the changed data.
        Dim data As New DataSet
        data.ReadXml("Weapons.xml")
        data.Tables(0).Rows(0)("RM") = DBNull.Value
        data.WriteXml("Weapons.xml")
        OpenMaintenance().btnWeapons.PerformClick()
        Dim weapons As frmWeapons = Application.OpenForms.OfType(Of frmWeapons)().Single()
        With weapons
            ' A row with no range modifiers loads with those boxes empty.
            .dgWeapons.Select(0)
            ' Double-clicking the grid copies the selected row into the edit boxes.
            Raise(.dgWeapons, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal(data.Tables(0).Rows(0)("WeaponName"), .txtWeaponName.Text)
            Assert.Equal("", .txtLong.Text)
            .btnClear.PerformClick()

            .txtWeaponName.Text = "Dart Gun"
            .txtA.Text = "5"
            .cboWS.Text = "F"
            .txtPWV.Text = "9"
            .txtPB.Text = "1"
            .txtShort.Text = "0"
            .txtMed.Text = "-2"
            .txtLong.Text = "-4"
            .txtRate.Text = "1"
            .txtAmmo.Text = "1"
            .txtHWV.Text = "3"
            .txtDeception.Text = "10"
            .btnAdd.PerformClick()

            Dim added As DataRow = FileRows("Weapons.xml", "WeaponName", "Dart Gun").Single()
            ' The four range modifiers are stored together in one column, joined by slashes (here
            ' 1/0/-2/-4). Columns not filled on the screen are stored as empty strings.
            Assert.Equal(New Object() {"Dart Gun", "5", "F", "", "", "9", "", "1/0/-2/-4", "1", "1", "3", "10"}, added.ItemArray)
            ' A successful Add clears the edit boxes.
            Assert.Equal("", .txtWeaponName.Text)
            Assert.Equal("", .txtPB.Text)

            Dim grid As DataTable = .dgWeapons.DataSource
            ' The new weapon is the last row of the grid, so it is selected and loaded back.
            .dgWeapons.Select(grid.Rows.Count - 1)
            Raise(.dgWeapons, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("Dart Gun", .txtWeaponName.Text)
            Assert.Equal("F", .cboWS.Text)
            ' Loading splits the slash-joined column back into the four modifier boxes.
            Assert.Equal(New String() {"1", "0", "-2", "-4"}, New String() {.txtPB.Text, .txtShort.Text, .txtMed.Text, .txtLong.Text})
            Assert.Equal("10", .txtDeception.Text)
            ' While a loaded row is being edited, Add is disabled. Modify writes the change and
            ' enables Add again.
            Assert.False(.btnAdd.Enabled)

            .txtAmmo.Text = "6"
            .btnModify.PerformClick()
            Assert.Equal("6", FileRows("Weapons.xml", "WeaponName", "Dart Gun").Single()("Ammo"))
            Assert.True(.btnAdd.Enabled)

            ' Remove finds the row by the name in its box, so the name is typed in again before
            ' removing.
            .txtWeaponName.Text = "Dart Gun"
            .btnRemove.PerformClick()
            Assert.Empty(FileRows("Weapons.xml", "WeaponName", "Dart Gun"))

            .txtRate.Text = "2"
            .txtMed.Text = "-1"
            .btnClear.PerformClick()
            Assert.Equal("", .txtRate.Text)
            Assert.Equal("", .txtMed.Text)
            ' The modifier labels beside those boxes keep their text.
            Assert.Equal("PB", .Label1.Text)
        End With
    End Sub

    <Fact>
    Public Sub EquipmentIsKeptInTheGeneralOrSpecialFileAndItsPercentChecked()
        OpenMaintenance().btnEquipment.PerformClick()
        Dim equipment As frmEquipment = Application.OpenForms.OfType(Of frmEquipment)().Single()
        With equipment
            ' Reads the grid's table on each call, so the result reflects whichever file the radio
            ' buttons have chosen.
            Dim shown = Function() CType(.dgEquipment.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ItemName"))).ToArray()
            Assert.Contains("Wristwatch", shown())
            ' The Special button switches the grid to the special-equipment file, which has
            ' Silencer and not Wristwatch.
            .rbtnSpecial.PerformClick()
            Assert.Contains("Silencer", shown())
            Assert.DoesNotContain("Wristwatch", shown())

            ' A blank percent is stored as 100.
            .txtName.Text = "Compass"
            .cboBureau.SelectedItem = "All"
            .btnAdd.PerformClick()
            ' With Special chosen, the new item goes to SpecialEquipment.xml only. Its three
            ' columns are name, percent and bureau.
            Dim added As DataRow = FileRows("SpecialEquipment.xml", "ItemName", "Compass").Single()
            Assert.Equal(New Object() {"Compass", "100", "All"}, added.ItemArray)
            Assert.Empty(FileRows("Equipment.xml", "ItemName", "Compass"))

            ' The new item is the last row shown, so it is loaded and changed in place.
            .dgEquipment.Select(shown().Length - 1)
            Raise(.dgEquipment, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("Compass", .txtName.Text)
            .txtPercent.Text = "55"
            .cboBureau.SelectedItem = "Thug"
            .btnModify.PerformClick()
            Assert.Equal(New Object() {"Compass", "55", "Thug"}, FileRows("SpecialEquipment.xml", "ItemName", "Compass").Single().ItemArray)

            ' Two rows of one name: neither is removed.
            .txtName.Text = "Compass"
            ' Adding Compass again leaves two rows of that name, so a Remove by that name has two
            ' matches.
            .btnAdd.PerformClick()
            .txtName.Text = "Compass"
            .btnRemove.PerformClick()
            Assert.Equal(2, FileRows("SpecialEquipment.xml", "ItemName", "Compass").Length)
            ' A name that has a single row is removed from the file.
            .txtName.Text = "Silencer"
            .btnRemove.PerformClick()
            Assert.Empty(FileRows("SpecialEquipment.xml", "ItemName", "Silencer"))

            ' Zero, 101 and text are each refused when the box is left: the box is emptied and the
            ' error is set.
            For Each refused As String In New String() {"0", "101", "lots"}
                .txtPercent.Text = refused
                Raise(.txtPercent, "OnValidating", New CancelEventArgs)
                Assert.Equal("", .txtPercent.Text)
                Assert.Equal("Enter percent from 1 to 100", .ErrorProvider1.GetError(.txtPercent))
            Next
            ' A trailing percent sign is dropped, 40 is accepted, and the error is cleared.
            .txtPercent.Text = "40%"
            Raise(.txtPercent, "OnValidating", New CancelEventArgs)
            Assert.Equal("40", .txtPercent.Text)
            Assert.Equal("", .ErrorProvider1.GetError(.txtPercent))
        End With
    End Sub

End Class
