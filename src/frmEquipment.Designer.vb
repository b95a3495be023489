<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipment
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents rbtnGeneral As System.Windows.Forms.RadioButton
  Friend WithEvents rbtnSpecial As System.Windows.Forms.RadioButton
  Friend WithEvents dgEquipment As System.Windows.Forms.DataGrid
  Friend WithEvents txtName As System.Windows.Forms.TextBox
  Friend WithEvents lblName As System.Windows.Forms.Label
  Friend WithEvents txtPercent As System.Windows.Forms.TextBox
  Friend WithEvents lblPercent As System.Windows.Forms.Label
  Friend WithEvents btnAdd As System.Windows.Forms.Button
  Friend WithEvents btnRemove As System.Windows.Forms.Button
  Friend WithEvents btnBack As System.Windows.Forms.Button
  Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents cboBureau As System.Windows.Forms.ComboBox
  Friend WithEvents btnModify As System.Windows.Forms.Button
  Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
  Friend WithEvents EquipmentName As System.Windows.Forms.DataGridTextBoxColumn
  Friend WithEvents PercentChance As System.Windows.Forms.DataGridTextBoxColumn
  Friend WithEvents Bureau As System.Windows.Forms.DataGridTextBoxColumn

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEquipment))
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.rbtnSpecial = New System.Windows.Forms.RadioButton
    Me.rbtnGeneral = New System.Windows.Forms.RadioButton
    Me.dgEquipment = New System.Windows.Forms.DataGrid
    Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
    Me.EquipmentName = New System.Windows.Forms.DataGridTextBoxColumn
    Me.PercentChance = New System.Windows.Forms.DataGridTextBoxColumn
    Me.Bureau = New System.Windows.Forms.DataGridTextBoxColumn
    Me.txtName = New System.Windows.Forms.TextBox
    Me.lblName = New System.Windows.Forms.Label
    Me.txtPercent = New System.Windows.Forms.TextBox
    Me.lblPercent = New System.Windows.Forms.Label
    Me.btnAdd = New System.Windows.Forms.Button
    Me.btnRemove = New System.Windows.Forms.Button
    Me.btnBack = New System.Windows.Forms.Button
    Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
    Me.Label1 = New System.Windows.Forms.Label
    Me.cboBureau = New System.Windows.Forms.ComboBox
    Me.btnModify = New System.Windows.Forms.Button
    Me.GroupBox1.SuspendLayout()
    CType(Me.dgEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.rbtnSpecial)
    Me.GroupBox1.Controls.Add(Me.rbtnGeneral)
    Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(440, 72)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Equipment Type"
    '
    'rbtnSpecial
    '
    Me.rbtnSpecial.Location = New System.Drawing.Point(224, 24)
    Me.rbtnSpecial.Name = "rbtnSpecial"
    Me.rbtnSpecial.Size = New System.Drawing.Size(120, 32)
    Me.rbtnSpecial.TabIndex = 1
    Me.rbtnSpecial.Text = "Special Equipment"
    '
    'rbtnGeneral
    '
    Me.rbtnGeneral.Checked = True
    Me.rbtnGeneral.Location = New System.Drawing.Point(16, 24)
    Me.rbtnGeneral.Name = "rbtnGeneral"
    Me.rbtnGeneral.Size = New System.Drawing.Size(120, 32)
    Me.rbtnGeneral.TabIndex = 0
    Me.rbtnGeneral.TabStop = True
    Me.rbtnGeneral.Text = "General Equipment"
    '
    'dgEquipment
    '
    Me.dgEquipment.DataMember = ""
    Me.dgEquipment.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.dgEquipment.Location = New System.Drawing.Point(16, 152)
    Me.dgEquipment.Name = "dgEquipment"
    Me.dgEquipment.Size = New System.Drawing.Size(352, 152)
    Me.dgEquipment.TabIndex = 10
    Me.dgEquipment.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
    '
    'DataGridTableStyle1
    '
    Me.DataGridTableStyle1.DataGrid = Me.dgEquipment
    Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.EquipmentName, Me.PercentChance, Me.Bureau})
    Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.DataGridTableStyle1.MappingName = "EquipStyle"
    '
    'EquipmentName
    '
    Me.EquipmentName.Format = ""
    Me.EquipmentName.FormatInfo = Nothing
    Me.EquipmentName.HeaderText = "Name"
    Me.EquipmentName.MappingName = ""
    Me.EquipmentName.Width = 200
    '
    'PercentChance
    '
    Me.PercentChance.Format = ""
    Me.PercentChance.FormatInfo = Nothing
    Me.PercentChance.HeaderText = "Outside Bureau % Chance"
    Me.PercentChance.MappingName = ""
    Me.PercentChance.Width = 150
    '
    'Bureau
    '
    Me.Bureau.Format = ""
    Me.Bureau.FormatInfo = Nothing
    Me.Bureau.MappingName = ""
    Me.Bureau.HeaderText = "Associated Bureau"
    Me.Bureau.Width = 150
    '
    'txtName
    '
    Me.txtName.Location = New System.Drawing.Point(24, 120)
    Me.txtName.Name = "txtName"
    Me.txtName.Size = New System.Drawing.Size(176, 20)
    Me.txtName.TabIndex = 2
    Me.txtName.Text = ""
    '
    'lblName
    '
    Me.lblName.Location = New System.Drawing.Point(24, 104)
    Me.lblName.Name = "lblName"
    Me.lblName.Size = New System.Drawing.Size(144, 16)
    Me.lblName.TabIndex = 1
    Me.lblName.Text = "Equipment Name"
    '
    'txtPercent
    '
    Me.txtPercent.Location = New System.Drawing.Point(216, 120)
    Me.txtPercent.Name = "txtPercent"
    Me.txtPercent.Size = New System.Drawing.Size(48, 20)
    Me.txtPercent.TabIndex = 4
    Me.txtPercent.Text = ""
    '
    'lblPercent
    '
    Me.lblPercent.Location = New System.Drawing.Point(216, 96)
    Me.lblPercent.Name = "lblPercent"
    Me.lblPercent.Size = New System.Drawing.Size(88, 16)
    Me.lblPercent.TabIndex = 3
    Me.lblPercent.Text = "Percent Chance"
    '
    'btnAdd
    '
    Me.btnAdd.Location = New System.Drawing.Point(392, 160)
    Me.btnAdd.Name = "btnAdd"
    Me.btnAdd.Size = New System.Drawing.Size(72, 24)
    Me.btnAdd.TabIndex = 7
    Me.btnAdd.Text = "&Add"
    '
    'btnRemove
    '
    Me.btnRemove.Location = New System.Drawing.Point(392, 200)
    Me.btnRemove.Name = "btnRemove"
    Me.btnRemove.Size = New System.Drawing.Size(72, 24)
    Me.btnRemove.TabIndex = 8
    Me.btnRemove.Text = "&Remove"
    '
    'btnBack
    '
    Me.btnBack.Location = New System.Drawing.Point(392, 280)
    Me.btnBack.Name = "btnBack"
    Me.btnBack.Size = New System.Drawing.Size(72, 24)
    Me.btnBack.TabIndex = 11
    Me.btnBack.Text = "&Back"
    '
    'ErrorProvider1
    '
    Me.ErrorProvider1.ContainerControl = Me
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(344, 96)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(88, 16)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = "Agent Type"
    '
    'cboBureau
    '
    Me.cboBureau.Items.AddRange(New Object() {"Assassin", "Confiscator", "Investigator", "Operative", "Logistics", "Security/Police", "Thug", "All"})
    Me.cboBureau.Location = New System.Drawing.Point(344, 120)
    Me.cboBureau.Name = "cboBureau"
    Me.cboBureau.Size = New System.Drawing.Size(121, 21)
    Me.cboBureau.TabIndex = 6
    '
    'btnModify
    '
    Me.btnModify.Enabled = False
    Me.btnModify.Location = New System.Drawing.Point(392, 240)
    Me.btnModify.Name = "btnModify"
    Me.btnModify.Size = New System.Drawing.Size(72, 24)
    Me.btnModify.TabIndex = 9
    Me.btnModify.Text = "&Modify"
    '
    'frmEquipment
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.LightBlue
    Me.ClientSize = New System.Drawing.Size(480, 310)
    Me.Controls.Add(Me.btnModify)
    Me.Controls.Add(Me.cboBureau)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.btnBack)
    Me.Controls.Add(Me.btnRemove)
    Me.Controls.Add(Me.btnAdd)
    Me.Controls.Add(Me.lblPercent)
    Me.Controls.Add(Me.txtPercent)
    Me.Controls.Add(Me.txtName)
    Me.Controls.Add(Me.lblName)
    Me.Controls.Add(Me.dgEquipment)
    Me.Controls.Add(Me.GroupBox1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmEquipment"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Equipment"
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.dgEquipment, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
