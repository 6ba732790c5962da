' A partial Windows Forms class that sets up the main form when it loads and handles the text
' output file. On load it sets the window title and flags, applies input masks, fills the compass
' combo boxes, labels the Omega fields, reads stored preferences and then calls Initiate.
' FormFileOpen asks for a file path, opens that file under a free file number kept in
' varsCO2App.fnSaveFile, writes a comma-separated header and sets the point count Pts back to
' zero. FormFileClose and the FormClosing handler close every file opened with FileOpen, and the
' shared state lives in varsCO2App.
Option Strict Off
Option Explicit On
Partial Friend Class CO2calcMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents txtdatac5 As System.Windows.Forms.TextBox
    Public WithEvents txtdatac4 As System.Windows.Forms.TextBox
    Public WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents cmdBStart As System.Windows.Forms.Button
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents txtBFileIn As System.Windows.Forms.TextBox
    Public WithEvents cmdBFileIn As System.Windows.Forms.Button
    Public WithEvents txtBFileOut As System.Windows.Forms.TextBox
    Public WithEvents cmdBFileOut As System.Windows.Forms.Button
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents cmdGetNow As System.Windows.Forms.Button
    Public WithEvents cboNorthSouth As System.Windows.Forms.ComboBox
    Public WithEvents cboEastWest As System.Windows.Forms.ComboBox
    Private WithEvents txtComment As System.Windows.Forms.TextBox
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Public WithEvents txtTime As System.Windows.Forms.MaskedTextBox
    Public WithEvents txtDate As System.Windows.Forms.MaskedTextBox
    Public WithEvents txtLongitude As System.Windows.Forms.MaskedTextBox
    Public WithEvents txtLatitude As System.Windows.Forms.MaskedTextBox
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Parameters As System.Windows.Forms.GroupBox
    Public WithEvents lblFlux As System.Windows.Forms.Label
    Public WithEvents lblpHScale As System.Windows.Forms.Label
    Public WithEvents lblKHSO4 As System.Windows.Forms.Label
    Public WithEvents lblConstants As System.Windows.Forms.Label
    Public WithEvents lblFileName As System.Windows.Forms.Label
    Public WithEvents lblBoron As System.Windows.Forms.Label
#End Region

#Region "Main Application Program"

#Region "CO2AppMain Events"

    Private Sub CO2AppMain_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Try
            callingWS()

            'set initial conditions

            Text = "CO2calc " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision()
            bDMS = True

            varsCO2App.bRecord = False
            varsCO2App.bLogGPS = False

            BtPAdjust = True

            ' The first results tab is selected, and the page at index 1 is disabled so its
            ' controls take no input.
            tabResults.SelectTab(0)

            tabResults.TabPages.Item(1).Enabled = False

            ' Latitude gets two degree digits (up to 90) and longitude three (up to 180), giving a
            ' mask such as ##°##'##.####".
            txtLatitude.Mask = "##" & degreeSym & "##'##.####" & ControlChars.Quote
            txtLongitude.Mask = "###" & degreeSym & "##'##.####" & ControlChars.Quote
            txtDate.Mask = "##/##/####"
            txtTime.Mask = "##:##:##"
            ' Under Mono, setting Mask makes a new mask provider without the designer's ResetOnPrompt,
            ' so it is set again after each mask (here and in mnu2DD_Click and mnu2DMS_Click): a 0,
            ' the prompt character, then stays a 0.
            txtLatitude.ResetOnPrompt = False
            txtLongitude.ResetOnPrompt = False
            txtDate.ResetOnPrompt = False
            txtTime.ResetOnPrompt = False

            cboEastWest.Items.Add("W")
            cboEastWest.Items.Add("E")
            ' The order of the Add calls fixes what each index means, so index 0 makes W the
            ' starting choice here and N the starting choice below.
            cboEastWest.SelectedIndex = 0

            cboNorthSouth.Items.Add("N")
            cboNorthSouth.Items.Add("S")
            cboNorthSouth.SelectedIndex = 0

            Label53.Text = varsCO2App.Omega & " Ca"
            Label21.Text = varsCO2App.Omega & " Ar"
            Label43.Text = varsCO2App.Omega & " Ca"
            Label44.Text = varsCO2App.Omega & " Ar"

            'Retrieve settings
            varsCO2App.WhichKs = Val(GetSetting("MyApp", "Preferences", "WhichKs", "4"))
            ' GetSetting returns the string default when a key is not stored, and Val turns it
            ' into a number, so a first run gives WhichKs 4 and pHScale 2. Val gives 0 for text
            ' that does not start with a number. The registry key names are read exactly as
            ' written, so a changed key name would stop reading values saved under the old name.
            varsCO2App.WhoseKSO4 = Val(GetSetting("MyApp", "Preferences", "WhichKSO4", "1"))
            varsCO2App.pHScale = Val(GetSetting("MyApp", "Preferences", "pHScale", "2"))
            varsCO2App.whichB = Val(GetSetting("MyApp", "Preferences", "WhickB", "1"))
            varsCO2App.WhoseFlux = Val(GetSetting("MyApp", "Preferences", "WhoseFlux", "1"))
            varsCO2App.WhichWSUnits = Val(GetSetting("MyApp", "Preferences", "WhichWSUnits", "1"))

            ' Initiate is called only after every preference above has been loaded.
            Initiate()

        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown, so the form still opens after a
            ' failed setup step.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "CO2calc Main")
        End Try
    End Sub

    Private Sub cmdGetNow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetNow.Click
        ' Only the date box is filled; the time box keeps its text.
        Dim dt As Date = Now
        ' "MM/dd/yyyy" pads the month and day to two digits so the text fills the ##/##/#### mask
        ' exactly.
        txtDate.Text = Format(dt, "MM/dd/yyyy")
    End Sub

    Private Sub FormFileOpen()
        On Error GoTo ErrorHandler

        ' FormFileIn is cleared first, so a cancelled dialog leaves it empty and no file is
        ' opened.
        varsCO2App.FormFileIn = ""
        Dim PrintString As String

        With SaveFileDlg
            .Title = "Output CO2App File"
            .Filter = "Text File (*.txt)|*.txt"
            .FilterIndex = 1
            ' A cancelled dialog opens no file.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub

            varsCO2App.FormFileIn = .FileName
        End With

        ' FreeFile returns a file number that is not in use. It is stored in varsCO2App so later
        ' writes go to this file.
        varsCO2App.fnSaveFile = FreeFile()
        ' OpenMode.Output creates the file, or empties it if it already exists.
        FileOpen(varsCO2App.fnSaveFile, varsCO2App.FormFileIn, OpenMode.Output)

        ' The header is one comma-separated line: site fields first, then the input-condition
        ' results, then the output-condition results, with Comment last.
        PrintString = "ID,Name,Time,Date,Lat,Lat Dir,Lon,Lon Dir,Salinity (ppt),t(C) in,P (dbars) in," _
                & "Total P (µmol/kgSW),Total Si (µmol/kgSW),TA in (µmol/kgSW),TCO2 in (µmol/kgSW),pH in," _
                & "fCO2 in (µatm),pCO2 in (µatm),HCO3 in (µmol/kgSW),CO3 in (µmol/kgSW),CO2 in (µmol/kgSW)," _
                & "B Alk in (µmol/kgSW),OH in (µmol/kgSW),P Alk in (µmol/kgSW),Si Alk in (µmol/kgSW)," _
                & "Revelle in,Ω Ca,Ω Ar in,xCO2 in (dry at 1 atm) (ppm),Density in, CO2Flux in," _
                & "t(C) out,P (dbars) out,pH out,fCO2 out (µatm),pCO2 out (µatm),HCO3 out (µmol/kgSW)," _
                & "CO3 out (µmol/kgSW),CO2 out (µmol/kgSW),B Alk out (µmol/kgSW),OH out (µmol/kgSW)," _
                & "P Alk out (µmol/kgSW),Si Alk out (µmol/kgSW) ,Revelle out,Ω Ca out,Ω Ar out," _
                & "xCO2 out (dry at 1 atm) (ppm),Density out, CO2Flux out," _
                & "Comment"
        PrintLine(varsCO2App.fnSaveFile, PrintString)

        ' Pts is reset only after the header has been written successfully.
        varsCO2App.Pts = 0
        Exit Sub
' If the dialog, the open or the header write fails, the message is shown and Pts keeps its
' earlier value.
ErrorHandler:    'General error handler for this sub
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Output CO2App File")
    End Sub

    Private Sub FormFileClose()

        ' bRecord is cleared before the files are closed. FileClose with no arguments closes every
        ' file opened with FileOpen.
        varsCO2App.bRecord = False
        FileClose()

    End Sub

    Private Sub CO2AppMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        ' Closing all files when the form closes ensures the output file is flushed and released
        ' even if FormFileClose was never called.
        FileClose()
    End Sub


#End Region

#End Region

End Class
