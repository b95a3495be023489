<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaintainTables
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnEquipment As System.Windows.Forms.Button
    Friend WithEvents btnWeapons As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMaintainTables))
        Me.btnEquipment = New System.Windows.Forms.Button
        Me.btnWeapons = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnEquipment
        '
        Me.btnEquipment.Location = New System.Drawing.Point(104, 96)
        Me.btnEquipment.Name = "btnEquipment"
        Me.btnEquipment.Size = New System.Drawing.Size(88, 48)
        Me.btnEquipment.TabIndex = 1
        Me.btnEquipment.Text = "&Equipment"
        '
        'btnWeapons
        '
        Me.btnWeapons.Location = New System.Drawing.Point(104, 24)
        Me.btnWeapons.Name = "btnWeapons"
        Me.btnWeapons.Size = New System.Drawing.Size(88, 48)
        Me.btnWeapons.TabIndex = 0
        Me.btnWeapons.Text = "&Weapons"
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(102, 176)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(88, 48)
        Me.btnBack.TabIndex = 2
        Me.btnBack.Text = "&Back"
        '
        'frmMaintainTables
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnEquipment)
        Me.Controls.Add(Me.btnWeapons)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMaintainTables"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Table Maintenance"
        Me.ResumeLayout(False)

    End Sub

End Class
