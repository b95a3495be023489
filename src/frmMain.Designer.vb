Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnMaintain As System.Windows.Forms.Button
    Friend WithEvents grpAgentTypes As System.Windows.Forms.GroupBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtnCitizen As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnSecurity As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnThug As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnLogistics As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnOperative As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnInvestigator As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnConfiscator As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnAssassin As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.btnMaintain = New System.Windows.Forms.Button
        Me.grpAgentTypes = New System.Windows.Forms.GroupBox
        Me.rbtnCitizen = New System.Windows.Forms.RadioButton
        Me.rbtnSecurity = New System.Windows.Forms.RadioButton
        Me.rbtnThug = New System.Windows.Forms.RadioButton
        Me.rbtnLogistics = New System.Windows.Forms.RadioButton
        Me.rbtnOperative = New System.Windows.Forms.RadioButton
        Me.rbtnInvestigator = New System.Windows.Forms.RadioButton
        Me.rbtnConfiscator = New System.Windows.Forms.RadioButton
        Me.rbtnAssassin = New System.Windows.Forms.RadioButton
        Me.label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpAgentTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnMaintain
        '
        Me.btnMaintain.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaintain.Location = New System.Drawing.Point(144, 264)
        Me.btnMaintain.Name = "btnMaintain"
        Me.btnMaintain.Size = New System.Drawing.Size(176, 32)
        Me.btnMaintain.TabIndex = 3
        Me.btnMaintain.Text = "&Maintain Data Tables"
        '
        'grpAgentTypes
        '
        Me.grpAgentTypes.Controls.Add(Me.rbtnCitizen)
        Me.grpAgentTypes.Controls.Add(Me.rbtnSecurity)
        Me.grpAgentTypes.Controls.Add(Me.rbtnThug)
        Me.grpAgentTypes.Controls.Add(Me.rbtnLogistics)
        Me.grpAgentTypes.Controls.Add(Me.rbtnOperative)
        Me.grpAgentTypes.Controls.Add(Me.rbtnInvestigator)
        Me.grpAgentTypes.Controls.Add(Me.rbtnConfiscator)
        Me.grpAgentTypes.Controls.Add(Me.rbtnAssassin)
        Me.grpAgentTypes.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAgentTypes.Location = New System.Drawing.Point(32, 112)
        Me.grpAgentTypes.Name = "grpAgentTypes"
        Me.grpAgentTypes.Size = New System.Drawing.Size(400, 136)
        Me.grpAgentTypes.TabIndex = 2
        Me.grpAgentTypes.TabStop = False
        Me.grpAgentTypes.Text = "Agent Types"
        '
        'rbtnCitizen
        '
        Me.rbtnCitizen.Location = New System.Drawing.Point(200, 104)
        Me.rbtnCitizen.Name = "rbtnCitizen"
        Me.rbtnCitizen.Size = New System.Drawing.Size(136, 16)
        Me.rbtnCitizen.TabIndex = 7
        Me.rbtnCitizen.Text = "&Citizen"
        '
        'rbtnSecurity
        '
        Me.rbtnSecurity.Location = New System.Drawing.Point(200, 80)
        Me.rbtnSecurity.Name = "rbtnSecurity"
        Me.rbtnSecurity.Size = New System.Drawing.Size(144, 16)
        Me.rbtnSecurity.TabIndex = 6
        Me.rbtnSecurity.Text = "&Security/Police"
        '
        'rbtnThug
        '
        Me.rbtnThug.Location = New System.Drawing.Point(200, 56)
        Me.rbtnThug.Name = "rbtnThug"
        Me.rbtnThug.Size = New System.Drawing.Size(152, 16)
        Me.rbtnThug.TabIndex = 5
        Me.rbtnThug.Text = "&Thug"
        '
        'rbtnLogistics
        '
        Me.rbtnLogistics.Location = New System.Drawing.Point(200, 32)
        Me.rbtnLogistics.Name = "rbtnLogistics"
        Me.rbtnLogistics.Size = New System.Drawing.Size(152, 16)
        Me.rbtnLogistics.TabIndex = 4
        Me.rbtnLogistics.Text = "&Logistics"
        '
        'rbtnOperative
        '
        Me.rbtnOperative.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnOperative.Location = New System.Drawing.Point(24, 104)
        Me.rbtnOperative.Name = "rbtnOperative"
        Me.rbtnOperative.Size = New System.Drawing.Size(144, 16)
        Me.rbtnOperative.TabIndex = 3
        Me.rbtnOperative.Text = "&Operative"
        '
        'rbtnInvestigator
        '
        Me.rbtnInvestigator.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnInvestigator.Location = New System.Drawing.Point(24, 80)
        Me.rbtnInvestigator.Name = "rbtnInvestigator"
        Me.rbtnInvestigator.Size = New System.Drawing.Size(144, 16)
        Me.rbtnInvestigator.TabIndex = 2
        Me.rbtnInvestigator.Text = "&Investigator"
        '
        'rbtnConfiscator
        '
        Me.rbtnConfiscator.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnConfiscator.Location = New System.Drawing.Point(24, 56)
        Me.rbtnConfiscator.Name = "rbtnConfiscator"
        Me.rbtnConfiscator.Size = New System.Drawing.Size(144, 16)
        Me.rbtnConfiscator.TabIndex = 1
        Me.rbtnConfiscator.Text = "&Confiscator"
        '
        'rbtnAssassin
        '
        Me.rbtnAssassin.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnAssassin.Location = New System.Drawing.Point(24, 32)
        Me.rbtnAssassin.Name = "rbtnAssassin"
        Me.rbtnAssassin.Size = New System.Drawing.Size(144, 16)
        Me.rbtnAssassin.TabIndex = 0
        Me.rbtnAssassin.Text = "&Assassin"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(32, 64)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(416, 32)
        Me.label2.TabIndex = 1
        Me.label2.Text = "What type of Character should I generate?"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(80, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(328, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Top Secret NPC Generator"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(464, 334)
        Me.Controls.Add(Me.btnMaintain)
        Me.Controls.Add(Me.grpAgentTypes)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Top Secret NPC Generator"
        Me.grpAgentTypes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
