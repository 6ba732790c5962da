' Declares the controls, file dialogs and private state fields of a partial Windows Forms form,
' and the WithEvents fields let any Handles clause in the class bind to their controls' events.
Imports System.Math
Imports ComponentAce.Compression.ZipForge
Imports System.IO.Ports
Imports NationalInstruments.UI
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class CO2calcMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These public fields are declared without WithEvents, so no Handles clause can attach to
    ''' their events, and any handler would need AddHandler.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public CDFormatOpen As System.Windows.Forms.OpenFileDialog
    Public CDKMLOpen As System.Windows.Forms.OpenFileDialog
    Public CDInOpen As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' WithEvents moves Handles-bound handlers to the new control automatically whenever one of
    ''' these fields is assigned.
    ''' </summary>
    Friend WithEvents butSelectParams As System.Windows.Forms.Button
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CBGPSOnOff As System.Windows.Forms.CheckBox
    Friend WithEvents butClear As System.Windows.Forms.Button
    Friend WithEvents mnu2Constants As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents chkRecord As System.Windows.Forms.CheckBox
    Friend WithEvents butGetTime As System.Windows.Forms.Button
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents lblWSUnits As System.Windows.Forms.Label
    Friend WithEvents CBFormatChecker As System.Windows.Forms.CheckBox
    Friend WithEvents mnu5Plots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbarInput As System.Windows.Forms.ProgressBar
    Friend WithEvents Label73 As System.Windows.Forms.Label

    ''' <summary>
    ''' Until assigned, frmM and GGAs hold Nothing and both Boolean flags hold False, so code
    ''' reading them must allow for those defaults.
    ''' </summary>
    Private frmM As frmMain
    Private bDMS As Boolean
    Private BtPAdjust As Boolean
    Private GGAs As String
End Class
