Public Class ExitAndBureauTests
    Inherits FormTest

    <Fact>
    Public Sub ClosingTheGeneratorWhileAMainWindowIsOpenEndsTheProgram()
        Dim generator As frmTraits = OpenGenerator("rbtnThug")
        Dim main As New frmMain
        Dim closer As New Timer With {.Interval = 10}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    generator.Close()
                                End Sub
        closer.Start()

        ' Returns only once the program has ended its message loop.
        Application.Run(main)

        Assert.True(generator.IsDisposed)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub EquipmentKeptForTheOperativeBureauIsRolledForAnOperative()
        OpenMaintenance().btnEquipment.PerformClick()
        Dim equipment As frmEquipment = Application.OpenForms.OfType(Of frmEquipment)().Single()
        equipment.txtName.Text = "Field Radio"
        ' Above 100, so every roll is under it.
        equipment.txtPercent.Text = "101"
        ' The list's entry for the fourth agent type, Operative on the main window.
        equipment.cboBureau.SelectedIndex = 3
        equipment.btnAdd.PerformClick()

        Dim generator As frmTraits = OpenGenerator("rbtnOperative")
        generator.tabctlTraits.SelectedTab = generator.tabEquipment
        generator.btnRandomEquip.PerformClick()

        Assert.Contains("Field Radio", generator.lstGeneralEquipment.SelectedItems.Cast(Of String)())
    End Sub

End Class
