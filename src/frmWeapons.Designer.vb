<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeapons
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWeapons))
        Me.dgWeapons = New System.Windows.Forms.DataGrid
        Me.lblDeception = New System.Windows.Forms.Label
        Me.lblHWV = New System.Windows.Forms.Label
        Me.lblAmmo = New System.Windows.Forms.Label
        Me.lblRate = New System.Windows.Forms.Label
        Me.lblPWV = New System.Windows.Forms.Label
        Me.lblWS = New System.Windows.Forms.Label
        Me.lblA = New System.Windows.Forms.Label
        Me.txtDeception = New System.Windows.Forms.TextBox
        Me.txtHWV = New System.Windows.Forms.TextBox
        Me.txtAmmo = New System.Windows.Forms.TextBox
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.txtPWV = New System.Windows.Forms.TextBox
        Me.txtA = New System.Windows.Forms.TextBox
        Me.lblWeaponName = New System.Windows.Forms.Label
        Me.txtWeaponName = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLong = New System.Windows.Forms.TextBox
        Me.txtMed = New System.Windows.Forms.TextBox
        Me.txtShort = New System.Windows.Forms.TextBox
        Me.txtPB = New System.Windows.Forms.TextBox
        Me.cboWS = New System.Windows.Forms.ComboBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnModify = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.dgWeapons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgWeapons
        '
        Me.dgWeapons.DataMember = ""
        Me.dgWeapons.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgWeapons.Location = New System.Drawing.Point(24, 128)
        Me.dgWeapons.Name = "dgWeapons"
        Me.dgWeapons.Size = New System.Drawing.Size(640, 192)
        Me.dgWeapons.TabIndex = 17
        '
        'lblDeception
        '
        Me.lblDeception.Location = New System.Drawing.Point(584, 64)
        Me.lblDeception.Name = "lblDeception"
        Me.lblDeception.Size = New System.Drawing.Size(56, 16)
        Me.lblDeception.TabIndex = 15
        Me.lblDeception.Text = "Deception"
        '
        'lblHWV
        '
        Me.lblHWV.Location = New System.Drawing.Point(536, 64)
        Me.lblHWV.Name = "lblHWV"
        Me.lblHWV.Size = New System.Drawing.Size(32, 16)
        Me.lblHWV.TabIndex = 13
        Me.lblHWV.Text = "HWV"
        '
        'lblAmmo
        '
        Me.lblAmmo.Location = New System.Drawing.Point(480, 64)
        Me.lblAmmo.Name = "lblAmmo"
        Me.lblAmmo.Size = New System.Drawing.Size(40, 16)
        Me.lblAmmo.TabIndex = 11
        Me.lblAmmo.Text = "Ammo"
        '
        'lblRate
        '
        Me.lblRate.Location = New System.Drawing.Point(432, 64)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(32, 16)
        Me.lblRate.TabIndex = 9
        Me.lblRate.Text = "Rate"
        '
        'lblPWV
        '
        Me.lblPWV.Location = New System.Drawing.Point(168, 64)
        Me.lblPWV.Name = "lblPWV"
        Me.lblPWV.Size = New System.Drawing.Size(32, 16)
        Me.lblPWV.TabIndex = 6
        Me.lblPWV.Text = "PWV"
        '
        'lblWS
        '
        Me.lblWS.Location = New System.Drawing.Point(112, 64)
        Me.lblWS.Name = "lblWS"
        Me.lblWS.Size = New System.Drawing.Size(32, 16)
        Me.lblWS.TabIndex = 4
        Me.lblWS.Text = "WS"
        '
        'lblA
        '
        Me.lblA.Location = New System.Drawing.Point(64, 64)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(16, 16)
        Me.lblA.TabIndex = 2
        Me.lblA.Text = "A"
        '
        'txtDeception
        '
        Me.txtDeception.Location = New System.Drawing.Point(584, 88)
        Me.txtDeception.Name = "txtDeception"
        Me.txtDeception.Size = New System.Drawing.Size(48, 20)
        Me.txtDeception.TabIndex = 16
        Me.txtDeception.Text = ""
        '
        'txtHWV
        '
        Me.txtHWV.Location = New System.Drawing.Point(536, 88)
        Me.txtHWV.Name = "txtHWV"
        Me.txtHWV.Size = New System.Drawing.Size(32, 20)
        Me.txtHWV.TabIndex = 14
        Me.txtHWV.Text = ""
        '
        'txtAmmo
        '
        Me.txtAmmo.Location = New System.Drawing.Point(480, 88)
        Me.txtAmmo.Name = "txtAmmo"
        Me.txtAmmo.Size = New System.Drawing.Size(32, 20)
        Me.txtAmmo.TabIndex = 12
        Me.txtAmmo.Text = ""
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(432, 88)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(32, 20)
        Me.txtRate.TabIndex = 10
        Me.txtRate.Text = ""
        '
        'txtPWV
        '
        Me.txtPWV.Location = New System.Drawing.Point(168, 88)
        Me.txtPWV.Name = "txtPWV"
        Me.txtPWV.Size = New System.Drawing.Size(32, 20)
        Me.txtPWV.TabIndex = 7
        Me.txtPWV.Text = ""
        '
        'txtA
        '
        Me.txtA.Location = New System.Drawing.Point(56, 88)
        Me.txtA.Name = "txtA"
        Me.txtA.Size = New System.Drawing.Size(32, 20)
        Me.txtA.TabIndex = 3
        Me.txtA.Text = ""
        '
        'lblWeaponName
        '
        Me.lblWeaponName.Location = New System.Drawing.Point(16, 24)
        Me.lblWeaponName.Name = "lblWeaponName"
        Me.lblWeaponName.Size = New System.Drawing.Size(96, 16)
        Me.lblWeaponName.TabIndex = 0
        Me.lblWeaponName.Text = "Weapon Name"
        '
        'txtWeaponName
        '
        Me.txtWeaponName.Location = New System.Drawing.Point(120, 24)
        Me.txtWeaponName.Name = "txtWeaponName"
        Me.txtWeaponName.Size = New System.Drawing.Size(120, 20)
        Me.txtWeaponName.TabIndex = 1
        Me.txtWeaponName.Text = ""
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(24, 336)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(112, 40)
        Me.btnAdd.TabIndex = 18
        Me.btnAdd.Text = "&Add Weapon"
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(408, 336)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(120, 40)
        Me.btnBack.TabIndex = 21
        Me.btnBack.Text = "&Back"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(152, 336)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(112, 40)
        Me.btnRemove.TabIndex = 19
        Me.btnRemove.Text = "&Remove Weapon"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.txtLong, Me.txtMed, Me.txtShort, Me.txtPB})
        Me.GroupBox1.Location = New System.Drawing.Point(216, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(208, 72)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modifiers"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(160, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Long"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(112, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Med"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(64, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Short"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PB"
        '
        'txtLong
        '
        Me.txtLong.Location = New System.Drawing.Point(160, 40)
        Me.txtLong.Name = "txtLong"
        Me.txtLong.Size = New System.Drawing.Size(40, 20)
        Me.txtLong.TabIndex = 7
        Me.txtLong.Text = ""
        '
        'txtMed
        '
        Me.txtMed.Location = New System.Drawing.Point(112, 40)
        Me.txtMed.Name = "txtMed"
        Me.txtMed.Size = New System.Drawing.Size(40, 20)
        Me.txtMed.TabIndex = 5
        Me.txtMed.Text = ""
        '
        'txtShort
        '
        Me.txtShort.Location = New System.Drawing.Point(64, 40)
        Me.txtShort.Name = "txtShort"
        Me.txtShort.Size = New System.Drawing.Size(40, 20)
        Me.txtShort.TabIndex = 3
        Me.txtShort.Text = ""
        '
        'txtPB
        '
        Me.txtPB.Location = New System.Drawing.Point(16, 40)
        Me.txtPB.Name = "txtPB"
        Me.txtPB.Size = New System.Drawing.Size(40, 20)
        Me.txtPB.TabIndex = 1
        Me.txtPB.Text = ""
        '
        'cboWS
        '
        Me.cboWS.Items.AddRange(New Object() {"A", "BA", "F", "S", "VF", "XS"})
        Me.cboWS.Location = New System.Drawing.Point(104, 88)
        Me.cboWS.Name = "cboWS"
        Me.cboWS.Size = New System.Drawing.Size(48, 21)
        Me.cboWS.TabIndex = 5
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(544, 336)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(120, 40)
        Me.btnClear.TabIndex = 22
        Me.btnClear.Text = "&Clear Screen"
        '
        'btnModify
        '
        Me.btnModify.Enabled = False
        Me.btnModify.Location = New System.Drawing.Point(280, 336)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(112, 40)
        Me.btnModify.TabIndex = 20
        Me.btnModify.Text = "&Modify Weapon"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(136, 400)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(464, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Note: Weapon name may not be modified. It must be removed and re-added."
        '
        'frmWeapons
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(704, 430)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.btnModify, Me.btnClear, Me.cboWS, Me.GroupBox1, Me.btnRemove, Me.btnBack, Me.btnAdd, Me.dgWeapons, Me.lblDeception, Me.lblHWV, Me.lblAmmo, Me.lblRate, Me.lblPWV, Me.lblWS, Me.lblA, Me.txtDeception, Me.txtHWV, Me.txtAmmo, Me.txtRate, Me.txtPWV, Me.txtA, Me.txtWeaponName, Me.lblWeaponName})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWeapons"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Weapons"
        CType(Me.dgWeapons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDeception As System.Windows.Forms.Label
    Friend WithEvents lblHWV As System.Windows.Forms.Label
    Friend WithEvents lblAmmo As System.Windows.Forms.Label
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents lblPWV As System.Windows.Forms.Label
    Friend WithEvents lblWS As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents txtDeception As System.Windows.Forms.TextBox
    Friend WithEvents txtHWV As System.Windows.Forms.TextBox
    Friend WithEvents txtAmmo As System.Windows.Forms.TextBox
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents txtPWV As System.Windows.Forms.TextBox
    Friend WithEvents txtA As System.Windows.Forms.TextBox
    Friend WithEvents lblWeaponName As System.Windows.Forms.Label
    Friend WithEvents txtWeaponName As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents dgWeapons As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboWS As System.Windows.Forms.ComboBox
    Friend WithEvents txtLong As System.Windows.Forms.TextBox
    Friend WithEvents txtMed As System.Windows.Forms.TextBox
    Friend WithEvents txtShort As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
#End Region

End Class
