' Keeps a list of weapons in an XML file whose path comes from the WeaponsFile app setting, and
' shows that list in a data grid. Add, Remove and Modify each read the whole file into a new
' DataSet, change one row of its first table, write the file back, rebind the grid and clear the
' inputs. Double-clicking a grid row copies its columns into the input boxes and switches the
' buttons from adding to modifying; clearing switches them back. Rows are matched by the
' WeaponName text, and the four range modifiers share one slash-separated column.
Imports System.Configuration

Public Class frmWeapons
    Inherits System.Windows.Forms.Form


    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim ds As DataSet = New DataSet
        Dim dt As DataTable
        Dim dr As DataRow

        ' The file is read again on every click, so the grid's own copy of the data is never the
        ' one saved.
        ds.ReadXml(ConfigurationSettings.AppSettings("WeaponsFile"))
        dt = ds.Tables(0)

        ' add line to dataset
        dr = dt.NewRow

        ' Columns are fixed by position: 3, 4 and 6 are always stored empty, and Modify and the
        ' double-click handler use this same layout.
        dr(0) = txtWeaponName.Text
        dr(1) = txtA.Text
        dr(2) = cboWS.Text
        dr(3) = ""
        dr(4) = ""
        dr(5) = txtPWV.Text
        dr(6) = ""
        ' The four range boxes are joined in PB/Short/Med/Long order, e.g. 1, 0, -1 and -2 become
        ' "1/0/-1/-2".
        dr(7) = txtPB.Text & "/" & txtShort.Text & "/" & txtMed.Text & "/" & txtLong.Text
        dr(8) = txtRate.Text
        dr(9) = txtAmmo.Text
        dr(10) = txtHWV.Text
        dr(11) = txtDeception.Text

        dt.Rows.Add(dr)
        ds.AcceptChanges()
        ds.WriteXml(ConfigurationSettings.AppSettings("WeaponsFile"))

        ' populate datagrid
        dgWeapons.DataSource = ds.Tables(0)
        dgWeapons.Refresh()

        ClearDataFields()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim ds As DataSet = New DataSet
        Dim dt As DataTable
        Dim dv As DataView

        ds.ReadXml(ConfigurationSettings.AppSettings("WeaponsFile"))
        dt = ds.Tables(0)

        dv = New DataView(dt)

        ' use filter of WeaponName
        dv.RowFilter = "WeaponName='" & txtWeaponName.Text.Replace("'", "''") & "'"

        ' Only the first match is deleted, so other rows with the same name remain. With no match,
        ' the file is written back unchanged.
        If dv.Count > 0 Then
            dv.Delete(0)
        End If

        ' Accepting the delete drops the row from the table, so WriteXml leaves it out.
        dt.AcceptChanges()
        ds.WriteXml(ConfigurationSettings.AppSettings("WeaponsFile"))

        ' populate datagrid
        dgWeapons.DataSource = ds.Tables(0)
        dgWeapons.Refresh()

        ClearDataFields()

    End Sub

    Private Sub frmWeapons_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataSet = New DataSet

        ds.ReadXml(ConfigurationSettings.AppSettings("WeaponsFile"))

        dgWeapons.DataSource = ds.Tables(0)

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        ' This assumes the form was shown with an owner. The form is disposed rather than hidden.
        Me.Owner.Show()
        Me.Dispose()

    End Sub

    Private Sub dgWeapons_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgWeapons.DoubleClick
        ' The grid is always bound to a DataTable by the load or button handlers.
        Dim dt As DataTable = dgWeapons.DataSource
        Dim mods() As String
        Dim sMods As String

        For iRowNum As Integer = 0 To dt.Rows.Count - 1
            With dgWeapons
                ' Every selected row is copied in turn, so when several rows are selected the last
                ' one wins.
                If .IsSelected(iRowNum) Then
                    txtWeaponName.Text = IIf(IsDBNull(.Item(iRowNum, 0)), "", .Item(iRowNum, 0))
                    txtA.Text = IIf(IsDBNull(.Item(iRowNum, 1)), "", .Item(iRowNum, 1))
                    cboWS.Text = IIf(IsDBNull(.Item(iRowNum, 2)), "", .Item(iRowNum, 2))
                    txtPWV.Text = IIf(IsDBNull(.Item(iRowNum, 5)), "", .Item(iRowNum, 5))

                    sMods = IIf(IsDBNull(.Item(iRowNum, 7)), "", .Item(iRowNum, 7))
                    ' Split order must match the order the modifiers are joined in on save. Missing
                    ' parts, as in an empty column, leave their boxes empty.
                    mods = sMods.Split("/")
                    ' Pads the array to four entries, e.g. "2/1" fills PB and Short and leaves Med
                    ' and Long empty. Any parts past the fourth are dropped.
                    ReDim Preserve mods(3)

                    txtPB.Text = mods(0)
                    txtShort.Text = mods(1)
                    txtMed.Text = mods(2)
                    txtLong.Text = mods(3)

                    txtRate.Text = IIf(IsDBNull(.Item(iRowNum, 8)), "", .Item(iRowNum, 8))

                    txtAmmo.Text = IIf(IsDBNull(.Item(iRowNum, 9)), "", .Item(iRowNum, 9))
                    txtHWV.Text = IIf(IsDBNull(.Item(iRowNum, 10)), "", .Item(iRowNum, 10))
                    txtDeception.Text = IIf(IsDBNull(.Item(iRowNum, 11)), "", .Item(iRowNum, 11))

                End If
            End With
        Next

        ' From here Modify finds the row by the name shown in the box.
        btnAdd.Enabled = False
        btnModify.Enabled = True

    End Sub

    Private Sub ClearDataFields()
        ' This will clear all entries in the data fields
        Dim c As Control
        Dim ctl As Control

        ' Only top-level controls are cleared, plus text boxes directly inside group boxes.
        For Each c In Me.Controls
            ' Textboxes
            If TypeOf c Is TextBox Then
                c.Text = ""
            End If

            ' Combo boxes
            If TypeOf c Is ComboBox Then
                Dim cbo As ComboBox = c
                cbo.SelectedIndex = -1
                cbo.SelectedItem = ""
            End If

            ' Group Boxes
            If TypeOf c Is GroupBox Then
                For Each ctl In c.Controls
                    If TypeOf ctl Is TextBox Then ctl.Text = ""
                Next
            End If

        Next

        ' Returns the form to adding a new row.
        btnAdd.Enabled = True
        btnModify.Enabled = False

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearDataFields()
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Dim ds As DataSet = New DataSet
        Dim dt As DataTable
        Dim dv As DataView
        Dim drv As DataRowView

        ds.ReadXml(ConfigurationSettings.AppSettings("WeaponsFile"))
        dt = ds.Tables(0)

        dv = New DataView(dt)

        ' use filter of WeaponName
        dv.RowFilter = "WeaponName='" & txtWeaponName.Text.Replace("'", "''") & "'"

        If dv.Count > 0 Then
            drv = dv(0)

            ' This uses the same column layout as btnAdd_Click, so a modified row reads back the
            ' same way.
            drv(0) = txtWeaponName.Text
            drv(1) = txtA.Text
            drv(2) = cboWS.Text
            drv(3) = ""
            drv(4) = ""
            drv(5) = txtPWV.Text
            drv(6) = ""
            drv(7) = txtPB.Text & "/" & txtShort.Text & "/" & txtMed.Text & "/" & txtLong.Text
            drv(8) = txtRate.Text
            drv(9) = txtAmmo.Text
            drv(10) = txtHWV.Text
            drv(11) = txtDeception.Text

        End If

        dt.AcceptChanges()
        ds.WriteXml(ConfigurationSettings.AppSettings("WeaponsFile"))

        ' populate datagrid
        dgWeapons.DataSource = ds.Tables(0)
        dgWeapons.Refresh()

        ClearDataFields()

    End Sub

End Class
