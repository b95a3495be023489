''' <summary>
''' Opens the weapons or equipment form as an owned child, then hides itself, while Back disposes
''' this form outright.
''' </summary>
Public Class frmMaintainTables
    Inherits System.Windows.Forms.Form

    Private Sub btnWeapons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeapons.Click
        Dim weaponsForm As New frmWeapons()     ' frmWeapons
        ' The owner is set before hiding, so the new form keeps a reference to this hidden form.
        weaponsForm.Owner = Me
        weaponsForm.Show()
        Me.Hide()       ' Hide main form
    End Sub

    Private Sub btnEquipment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipment.Click
        Dim eqForm As New frmEquipment()
        eqForm.Owner = Me
        eqForm.Show()
        Me.Hide()       ' Hide main form
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Disposing releases this form instead of hiding it, so reopening it needs a new instance.
        Me.Dispose()    ' go back to main form
    End Sub

End Class
