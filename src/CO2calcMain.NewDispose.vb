' Declares the main form's menu items, cancel button, help provider and a communication manager.
' Its constructor builds the form through InitializeComponent, and Dispose releases the component
' container before handing off to the base Form.
Imports System.Windows.Forms
Partial Friend Class CO2calcMain
    Inherits System.Windows.Forms.Form
    Public WithEvents mnu0Quit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu0File As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu5Form As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu5Batch As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu5Constants As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu50View As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2Knots As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2msec As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2WindFormat As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2DMS As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2DD As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2CoordFormat As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2GPSSetup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu2Prep As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public comm As New CommManager
    'It is required by the Component Designer
    Public WithEvents hpAdvancedCHM As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form constructor runs first. VB then runs field initializers such as the one
        ' for comm, so comm already exists when InitializeComponent runs.
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, where Disposing is True, and
        ' not during finalization.
        If Disposing Then
            ' The check skips disposal when components is Nothing.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the value of Disposing, so Form still releases its own
        ' resources.
        MyBase.Dispose(Disposing)
    End Sub

End Class
