' Edits one of two equipment lists kept as XML files, whose paths come from the "EquipmentFile"
' and "SpecialEquipmentFile" app settings, with the file chosen by the two radio buttons. Each
' add, modify and remove rereads the chosen file into a new DataSet, changes its first table,
' writes the file back and rebinds the grid, so no data is kept between clicks. Columns are used
' by position: name, percent, bureau. Double-clicking a grid row loads it into the entry fields
' and switches to modify mode, and ClearDataFields returns the form to add mode.
Option Explicit On 


Public Class frmEquipment
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

#End Region

  Private Sub rbtnGeneral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnGeneral.CheckedChanged
    Dim equipds As New DataSet
    equipds.ReadXml(System.Configuration.ConfigurationSettings.AppSettings("EquipmentFile"))
    dgEquipment.DataSource = equipds.Tables.Item(0)
    ClearDataFields()
  End Sub

  Private Sub rbtnSpecial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnSpecial.CheckedChanged
    Dim equipds As New DataSet
    equipds.ReadXml(System.Configuration.ConfigurationSettings.AppSettings("SpecialEquipmentFile"))
    With dgEquipment
      .DataSource = equipds.Tables.Item(0)
    End With
  End Sub

  Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
    Dim equipds As New DataSet
    Dim equiptable As DataTable
    Dim equiprow As DataRow
    Dim strfile As String

    Select Case True
      Case rbtnGeneral.Checked
        strfile = "EquipmentFile"
      Case rbtnSpecial.Checked
        strfile = "SpecialEquipmentFile"
    End Select
    equipds.ReadXml(System.Configuration.ConfigurationSettings.AppSettings(strfile))
    equiptable = equipds.Tables.Item(0)
    equiprow = equiptable.NewRow
    equiprow.Item(0) = txtName.Text
    ' A blank percent is stored as 100. Otherwise the text is stored as typed, after
    ' txtPercent_Validating has removed any "%" sign.
    equiprow.Item(1) = IIf(txtPercent.Text = "", 100, txtPercent.Text)
    equiprow.Item(2) = cboBureau.Text
    equiptable.Rows.Add(equiprow)
    ' Commits the new row so the table holds it as an ordinary current row when it is written out
    ' and rebound.
    equipds.AcceptChanges()
    equipds.WriteXml(System.Configuration.ConfigurationSettings.AppSettings(strfile))
    dgEquipment.DataSource = equipds.Tables.Item(0)
    ClearDataFields()
  End Sub

  Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
    Dim equipds As New DataSet
    Dim equiptable As DataTable
    Dim equipview As DataView
    Dim strfile As String

    Select Case True
      Case rbtnGeneral.Checked
        strfile = "EquipmentFile"
      Case rbtnSpecial.Checked
        strfile = "SpecialEquipmentFile"
    End Select
    equipds.ReadXml(System.Configuration.ConfigurationSettings.AppSettings(strfile))
    equiptable = equipds.Tables.Item(0)
    equipview = New DataView(equiptable)
    ' Doubling single quotes keeps the filter literal valid, so O'Neil becomes 'O''Neil'.
    equipview.RowFilter = "ItemName='" & txtName.Text.Replace("'", "''") & "'"
    ' A row is deleted only when exactly one row matches. With zero or duplicate matches, the file
    ' is still rewritten but its rows are unchanged.
    If equipview.Count = 1 Then
      equipview.Delete(0)
    End If
    ' Accepting changes removes the deleted row from the table, so WriteXml leaves it out.
    equiptable.AcceptChanges()
    equipds.WriteXml(System.Configuration.ConfigurationSettings.AppSettings(strfile))
    dgEquipment.DataSource = equipds.Tables.Item(0)
    ClearDataFields()
  End Sub

  Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
    ' This relies on the opening form having set Owner. Dispose closes this form for good rather
    ' than hiding it.
    Owner.Show()
    Dispose()
  End Sub

  Private Sub dgEquipment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEquipment.DoubleClick
    Dim dt As DataTable
    Dim i As Integer

    dt = dgEquipment.DataSource
    ' Every row is checked. If several rows are selected, the last one wins.
    For i = 0 To dt.Rows.Count - 1
      With dgEquipment
        If .IsSelected(i) Then
          ' DBNull cells become empty strings so the text boxes can take them.
          txtName.Text = IIf(IsDBNull(.Item(i, 0)), "", .Item(i, 0))
          txtPercent.Text = IIf(IsDBNull(.Item(i, 1)), "", .Item(i, 1))
          cboBureau.SelectedItem = IIf(IsDBNull(.Item(i, 2)), "", .Item(i, 2))
        End If
      End With
    Next
    btnAdd.Enabled = False
    btnModify.Enabled = True
  End Sub

  Private Sub ClearDataFields()
    Dim ctl As Control
    Dim combo As ComboBox

    ' Only controls placed directly on the form are cleared. Controls inside containers keep their
    ' values.
    For Each ctl In Controls
      If TypeOf ctl Is TextBox Then
        ctl.Text = ""
      End If
      If TypeOf ctl Is ComboBox Then
        combo = ctl
        combo.SelectedIndex = -1
      End If
    Next

    btnAdd.Enabled = True
    btnModify.Enabled = False
  End Sub

  Private Sub txtPercent_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPercent.Validating
    ErrorProvider1.SetError(txtPercent, "")
    ' Removing "%" lets "50%" pass as 50. A blank entry is accepted here and later saved as 100.
    txtPercent.Text = txtPercent.Text.Replace("%", "")
    If txtPercent.Text = "" Then
      Exit Sub
    End If
    If Not IsNumeric(txtPercent.Text) Then
      ErrorProvider1.SetError(txtPercent, "Enter percent from 1 to 100")
      txtPercent.Text = ""
    ElseIf Int(txtPercent.Text) < 1 Or Int(txtPercent.Text) > 100 Then
      ErrorProvider1.SetError(txtPercent, "Enter percent from 1 to 100")
      txtPercent.Text = ""
    End If
  End Sub

  Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
    Dim equipds As New DataSet
    Dim equiptable As DataTable
    Dim equipview As DataView
    Dim strfile As String

    Select Case True
      Case rbtnGeneral.Checked
        strfile = "EquipmentFile"
      Case rbtnSpecial.Checked
        strfile = "SpecialEquipmentFile"
    End Select
    equipds.ReadXml(System.Configuration.ConfigurationSettings.AppSettings(strfile))
    equiptable = equipds.Tables.Item(0)
    equipview = New DataView(equiptable)
    equipview.RowFilter = "ItemName='" & txtName.Text.Replace("'", "''") & "'"
    ' The row is found by the name currently in txtName. If the name was edited after loading, the
    ' old row is not matched, and only the first match is updated.
    If equipview.Count > 0 Then
      equipview.Item(0).Item(0) = txtName.Text
      equipview.Item(0).Item(1) = IIf(txtPercent.Text = "", 100, txtPercent.Text)
      equipview.Item(0).Item(2) = cboBureau.Text
    End If
    equiptable.AcceptChanges()
    equipds.WriteXml(System.Configuration.ConfigurationSettings.AppSettings(strfile))
    dgEquipment.DataSource = equipds.Tables.Item(0)
    dgEquipment.Refresh()
    ClearDataFields()
  End Sub
End Class
