Imports System.IO
Imports System.Reflection

''' <summary>
''' Base of every test: works on copies of the shipped data files in a new temporary folder,
''' which becomes the working folder so App.config's relative paths point at the copies, and
''' answers any message box or dialog the program raises (its caption is kept in Messages).
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Private ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "npcgen-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Messages As New List(Of String)
    ' The button pressed on the next message box.
    Protected Answer As String = "OK"
    Private WithEvents messageWatch As New Timer With {.Interval = 50}

    Protected Sub New()
        Directory.CreateDirectory(DataFolder)
        For Each name As String In New String() {"Weapons.xml", "Equipment.xml", "SpecialEquipment.xml"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(DataFolder, name))
        Next
        Environment.CurrentDirectory = DataFolder
        messageWatch.Start()
    End Sub

    ' Ticks only inside a modal loop, that is while a message box or dialog waits.
    Private Sub messageWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles messageWatch.Tick
        For Each box As Form In Application.OpenForms
            If box.Modal Then
                Messages.Add(box.Text)
                For Each ctl As Control In box.Controls
                    If ctl.Text.Replace("&", "") = Answer Then CType(ctl, Button).PerformClick()
                Next
                Exit For
            End If
        Next
    End Sub

    ' Chooses an agent type on a new main window, as a user clicks it, and returns the
    ' generator it opens.
    Protected Function OpenGenerator(ByVal agentButton As String) As frmTraits
        Dim main As New frmMain
        main.Show()
        CType(main.grpAgentTypes.Controls(agentButton), RadioButton).PerformClick()
        Return Application.OpenForms.OfType(Of frmTraits)().Last()
    End Function

    ' Opens the table screen from a new main window.
    Protected Function OpenMaintenance() As frmMaintainTables
        Dim main As New frmMain
        main.Show()
        main.btnMaintain.PerformClick()
        Return Application.OpenForms.OfType(Of frmMaintainTables)().Single()
    End Function

    ' Raises a protected On... method of a control, as Windows Forms does for the user's action
    ' (a double-click, leaving a box, a repaint).
    Protected Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    ' Types a level and leaves the box, which runs its check.
    Protected Shared Sub TypeLevel(ByVal generator As frmTraits, ByVal level As String)
        generator.txtLevel.Text = level
        Raise(generator.txtLevel, "OnValidating", New System.ComponentModel.CancelEventArgs)
    End Sub

    ' Shows a tab of the generator and repaints it, which runs its Paint handler.
    Protected Shared Sub ShowTab(ByVal generator As frmTraits, ByVal tab As TabPage)
        generator.tabctlTraits.SelectedTab = tab
        Raise(tab, "OnPaint", New PaintEventArgs(tab.CreateGraphics(), tab.ClientRectangle))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        messageWatch.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Directory.Delete(DataFolder, True)
    End Sub
End Class
