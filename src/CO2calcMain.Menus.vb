' Handles the main window's menu, button and check-box events: switching tabs and wind-speed
' units, choosing decimal-degree or degree-minute-second coordinate entry, logging position from a
' serial GPS, reading saved export settings and converting a processed text file into a KMZ
' placemark file. Form input reaches the calculation through shared sample fields. GetDateLL
' copies date, time, position, name and comment from the text boxes into them, and the form
' command calls it before ComputeMain. The bDMS flag, set by the coordinate menus, decides how
' GetDateLL reads the position boxes. The GPS check box hands each GGA sentence to ParseGGA, which
' writes the position into the same sample fields.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.IO.Ports
Partial Class CO2calcMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills SampDate, SampTime, SampLat/SampLatDir, SampLon/SampLonDir, SampName and SampComment
    ''' from the form. Positions are stored as decimal-degree text whichever entry format is active,
    ''' and the hemisphere comes from the selected combo item.
    ''' </summary>
    Sub GetDateLL()

        On Error GoTo GetDateLLErr
        Dim DDeg As Integer
        Dim MinDeg As Short
        Dim SecDeg As Single
        'Get date and date and time
        If txtDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
            ' When nothing was typed into the date box, today's date is used and shown so the
            ' sample always gets a date; a typed date is kept.
            SampDate = Format(Now, "Short Date")
            txtDate.Text = SampDate
        Else
            SampDate = txtDate.Text
        End If
        If txtTime.MaskedTextProvider.AssignedEditPositionCount = 0 Then
            SampTime = Format(Now, "HH:mm:ss")
            txtTime.Text = SampTime
        Else
            SampTime = txtTime.Text
        End If

        ' Reads fixed character positions of the DMS mask, literals included. For example,
        ' 12°34'56.7890" gives 12, 34 and 56.789, so 12 + 34/60 + 56.789/3600 = 12.58244.
        ' Longitude has a three-digit degree field, so every slice starts one place later.
        If bDMS = True Then
            DDeg = Val(Mid(txtLatitude.Text, 1, 2))
            MinDeg = Val(Mid(txtLatitude.Text, 4, 2))
            SecDeg = Val(Mid(txtLatitude.Text, 7, 7))
            SampLat = CStr(DDeg + MinDeg * (1 / 60) + SecDeg * (1 / 3600))
            SampLatDir = CStr(cboNorthSouth.Items(cboNorthSouth.SelectedIndex))

            DDeg = Val(Mid(txtLongitude.Text, 1, 3))
            MinDeg = Val(Mid(txtLongitude.Text, 5, 2))
            SecDeg = Val(Mid(txtLongitude.Text, 8, 7))
            SampLon = CStr(DDeg + MinDeg * (1 / 60) + SecDeg * (1 / 3600))
            SampLonDir = CStr(cboEastWest.Items(cboEastWest.SelectedIndex))
        Else
            ' In decimal mode Val takes the leading number of the box text. A blank box yields 0.
            SampLat = CStr(Val(txtLatitude.Text))
            SampLatDir = CStr(cboNorthSouth.Items(cboNorthSouth.SelectedIndex))
            SampLon = CStr(Val(txtLongitude.Text))
            SampLonDir = CStr(cboEastWest.Items(cboEastWest.SelectedIndex))
        End If

        ' Only the first six characters of the name are kept.
        SampName = Microsoft.VisualBasic.Left(txtName.Text, 6)
        SampComment = txtComment.Text
        Exit Sub
GetDateLLErr:
        ' Any runtime error above, such as no hemisphere being selected (SelectedIndex -1), jumps
        ' here. The sample fields already assigned keep their new values.
        If Err.Number Then MsgBox(Err.Description, MsgBoxStyle.Critical, "GetDateLL")
        Exit Sub


    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' FileClose with no arguments closes every file opened with FileOpen before End stops the
        ' program.
        FileClose()
        Me.Close()
        End
    End Sub
    Public Sub mnu0Quit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu0Quit.Click
        FileClose()
        End
    End Sub
    Public Sub mnu1Constants_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Me.tabIO.SelectedIndex = 2

    End Sub
    Public Sub mnu1Form_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' GetDateLL must run first so the sample fields match the form when ComputeMain is called
        ' with two empty strings.
        Call GetDateLL()
        Call ComputeMain("", "")

    End Sub
    Public Sub mnu2About_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
        frmAbout.Show()
    End Sub
    Public Sub mnu2DD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu2DD.Click
        ' bDMS selects the decimal branch in GetDateLL. The masks give latitude two integer digits
        ' and longitude three, each with eight decimals, and the two menu checks are kept mutually
        ' exclusive.
        bDMS = False
        Me.txtLatitude.Mask = "##.########"
        Me.txtLongitude.Mask = "###.########"
        Me.txtLatitude.ResetOnPrompt = False
        Me.txtLongitude.ResetOnPrompt = False
        Me.mnu2DD.Checked = True
        Me.mnu2DMS.Checked = False
        Application.DoEvents()
    End Sub
    Public Sub mnu2DMS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu2DMS.Click
        bDMS = True
        ' The degree symbol, apostrophe and closing quote are mask literals, which places the
        ' minutes and seconds at the offsets GetDateLL slices.
        Me.txtLatitude.Mask = "##" + degreeSym + "##'##.####" & ControlChars.Quote
        Me.txtLongitude.Mask = "###" + degreeSym + "##'##.####" & ControlChars.Quote
        Me.txtLatitude.ResetOnPrompt = False
        Me.txtLongitude.ResetOnPrompt = False
        Me.mnu2DMS.Checked = True
        Me.mnu2DD.Checked = False
        Application.DoEvents()
    End Sub
    Public Sub mnu2GPSSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu2GPSSetup.Click
        frmM = New frmMain
        frmM.Show()
    End Sub
    ''' <summary>
    ''' Same mask and flag change as the menu items, without updating menu checks or ResetOnPrompt.
    ''' </summary>
    Private Sub optDD_Click()
        bDMS = False
        Me.txtLatitude.Mask = "##.########"
        Me.txtLongitude.Mask = "###.########"
    End Sub
    Private Sub optDMS_Click()
        bDMS = True
        Me.txtLatitude.Mask = "##" + degreeSym + "##'##.####" & ControlChars.Quote
        Me.txtLongitude.Mask = "###" + degreeSym + "##'##.####" & ControlChars.Quote
    End Sub
    Public Sub mnu2Knots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu2Knots.Click
        ' WhichWSUnits 2 means knots and 1 means m/sec, and both labels are changed to match.
        WhichWSUnits = 2
        Me.mnu2Knots.Checked = True
        Me.mnu2msec.Checked = False
        Me.LabelWindSpeed.Text = "Windspeed (knots)"
        Me.lblWSUnits.Text = "knots"
        Application.DoEvents()
    End Sub
    Public Sub mnu2msec_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu2msec.Click
        WhichWSUnits = 1
        Me.mnu2msec.Checked = True
        Me.mnu2Knots.Checked = False
        Me.LabelWindSpeed.Text = "Windspeed (m/sec)"
        Me.lblWSUnits.Text = "m/sec"
        Application.DoEvents()
    End Sub
    Private Sub mnu5Form_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu5Form.Click
        Me.tabMode.SelectedIndex = 0
    End Sub

    Private Sub mnu5Batch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu5Batch.Click
        Me.tabMode.SelectedIndex = 1
    End Sub

    Private Sub mnu5Constants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu5Constants.Click
        dlgPreferences.Show()
    End Sub
	
	''' <summary>
	''' Restores input and output values from the saved "ExportString" setting, which holds twelve
	''' "|"-separated fields in this order: Salinity, TempIn, PressureIn, TotalP, TotalSi, TA, TCO2,
	''' pH, fCO2, pCO2, TempOut, PressureOut. When the setting is missing, it returns with every
	''' value unchanged.
	''' </summary>
	Public Sub ParseExportOptions()
		On Error GoTo ParseExportOptionsErr
		Dim pos As Short
		Dim sTemp As String
		Dim lastpos As Short
		sTemp = GetSetting(My.Application.Info.Title, "Settings", "ExportString", "")
		If sTemp = "" Then Exit Sub
		
		lastpos = 1
		pos = InStr(lastpos, sTemp, "|")
		' Each step slices from lastpos up to the next "|" and then moves lastpos past it. For
		' "35|25|0|...", Salinity gets 35, TempIn 25 and PressureIn 0.
		Salinity = Val(Mid(sTemp, lastpos, pos - lastpos))
		lastpos = pos + 1
		pos = InStr(lastpos, sTemp, "|")
		TempIn = Val(Mid(sTemp, lastpos, pos - lastpos))
		lastpos = pos + 1
		pos = InStr(lastpos, sTemp, "|")
		PressureIn = Val(Mid(sTemp, lastpos, pos - lastpos))
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		' Unlike Val, CSng raises an error on non-numeric text. That jumps to the handler and
		' leaves this and all later fields unchanged.
		TotalP = CSng(Mid(sTemp, lastpos, pos - lastpos))
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		TotalSi = Val(Mid(sTemp, lastpos, pos - lastpos))
		
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		TA = Val(Mid(sTemp, lastpos, pos - lastpos))
		
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		TCO2 = Val(Mid(sTemp, lastpos, pos - lastpos))
		
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		pH = Val(Mid(sTemp, lastpos, pos - lastpos))
		
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		fCO2 = Val(Mid(sTemp, lastpos, pos - lastpos))
		
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		pCO2 = Val(Mid(sTemp, lastpos, pos - lastpos))
		
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		TempOut = Val(Mid(sTemp, lastpos, pos - lastpos))
		
		lastpos = pos + 1
		pos = InStr(lastpos + 1, sTemp, "|")
		' The last field has no closing separator, so everything after the final "|" is read.
		PressureOut = Val(Mid(sTemp, lastpos))
		
		Exit Sub
' Errors end the parse without a message. Fields already read keep their new values.
ParseExportOptionsErr: 
		
	End Sub
	Private Sub mnu2GPSStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets the GPS logging flag and opens frmMain's port at fixed settings: COM1, 4800 baud, 8
        ' data bits, no parity and one stop bit, which is the usual NMEA 0183 line format.
        bLogGPS = True
        frmMain.comm.PortName = "COM1"
        frmMain.comm.Parity = Parity.None
        frmMain.comm.StopBits = StopBits.One
        frmMain.comm.DataBits = 8
        frmMain.comm.BaudRate = 4800
        frmMain.comm.OpenPort()
    End Sub

    Private Sub ToolStripFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormFileOpen()
    End Sub

    Private Sub ToolStripFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormFileClose()
    End Sub

    Private Sub RBGPSOnOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' While the box is checked, reads lines from the configured serial port on the UI thread until
    ''' the box is cleared. Clearing it raises this handler again through DoEvents, which runs the
    ''' off branch, and then the read loop sees the box unchecked and exits.
    ''' </summary>
    Private Sub CBGPSOnOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Turns GPS logger on and off


        If CBGPSOnOff.Checked Then

            'turn GPS on
            Dim ParseReturn As String
            Dim parity As Byte
            Dim datbits As Byte
            Dim stpbits As Byte
            Dim GPSTime, GPSX, GPSY, Elev As Double
            parity = COMParams.Parity
            datbits = COMParams.DataBits
            stpbits = COMParams.StopBits
            ' The stored parity and stop-bit bytes are cast straight to the SerialPort enums, so
            ' they must hold those enums' numeric values.
            Dim comPort As IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort(COMParams.Port, CInt(Val(COMParams.Baud)), CType(parity, IO.Ports.Parity), CInt(datbits), CType(stpbits, IO.Ports.StopBits))
            Try
                ' Position starts at zero, so a stale position is not kept until the first GGA
                ' sentence arrives.
                SampLat = CStr(0.0)
                SampLon = CStr(0.0)
                CBGPSOnOff.Text = "GPS On"
                CBGPSOnOff.ForeColor = Color.Green
                Dim Line As String = ""
                Dim InstLine As String
                Do
                    ' ReadLine blocks until a full line arrives, so the window does not respond
                    ' while the receiver is silent.
                    InstLine = comPort.ReadLine
                    If InstLine Is Nothing Then Exit Do
                    ParseReturn = "" 'creates empty string ParseReturn
                    If InStr(1, InstLine, "GGA", CompareMethod.Binary) Then
                        Dim nGGAStart As Integer
                        Dim nGGAend As Integer
                        ' The sentence is cut from "GGA" up to the carriage return. With
                        ' $GPGGA,..., this drops the "$GP" prefix, which ParseGGA does not need.
                        nGGAStart = InStr(1, InstLine, "GGA", CompareMethod.Binary)
                        nGGAend = InStr(nGGAStart, InstLine, ControlChars.Cr, CompareMethod.Binary)
                        ParseReturn = Mid(InstLine, nGGAStart, nGGAend - nGGAStart)

                        GGAs = ParseReturn

                        Call ParseGGA(ParseReturn, SampLat, SampLatDir, SampLon, SampLonDir, GPSTime, GPSX, GPSY, Elev)
                    End If
                    ' DoEvents lets the check box be cleared while the loop runs. The next test
                    ' then ends the loop.
                    Application.DoEvents()
                    If Not CBGPSOnOff.Checked Then Exit Do
                Loop
                Application.DoEvents()
            Finally
                ' The Finally block releases the port on a normal exit and when reading fails.
                If Not comPort Is Nothing Then comPort.Dispose()
            End Try
        Else
            'turn GPS off
            CBGPSOnOff.Text = "GPS Off"
            CBGPSOnOff.ForeColor = Color.Red
            If comm.comPort.IsOpen Then
                comm.ClosePort()
                Timer1.Start()
                Timer1.Interval = 200
                Application.DoEvents()
                Timer1.Stop()
            End If
            Application.DoEvents()
        End If
    End Sub

    Private Sub mnuHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpContents.Click
        Help.ShowHelp(Me, "co2calchelp.chm", HelpNavigator.TableOfContents)
    End Sub

    Private Sub mnuHelpSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpSearch.Click
        Help.ShowHelp(Me, "co2calchelp.chm", HelpNavigator.Find, "")
    End Sub

    Private Sub mnuHelpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpIndex.Click
        Help.ShowHelp(Me, "co2calchelp.chm", HelpNavigator.Index)
    End Sub

    ''' <summary>
    ''' Walks the comma-separated GGA fields in order: time, latitude, N/S, longitude, E/W, three
    ''' skipped fields, then altitude. Latitude and longitude are converted from degrees-and-minutes
    ''' to decimal degrees. Any exception is caught here, so a malformed sentence returns with
    ''' whatever outputs were set before the failure.
    ''' </summary>
    Private Sub ParseGGA(ByVal InString As String, ByRef Lat As Double, ByRef LatDir As String, ByRef Lon As Double, ByRef LonDir As String, ByRef GTime As Double, ByRef gpsx As Double, ByRef gpsy As Double, ByRef Elev As Double)
        Dim InStrStart As Short
        Dim InstrEnd As Short
        Dim SubString As String
        Try

            InstrEnd = InStr(1, InString, ",")
            InStrStart = InStr(InstrEnd + 1, InString, ",")
            ' InstrEnd and InStrStart always bracket one field, and each step moves the pair one
            ' comma to the right.
            GTime = Mid$(InString, InstrEnd + 1, InStrStart - InstrEnd - 1)

            InstrEnd = InStrStart
            InStrStart = InStr(InstrEnd + 1, InString, ",")
            SubString = Mid$(InString, InstrEnd + 1, InStrStart - InstrEnd - 1)
            ' The first two characters are degrees and the rest are minutes. For example, 4807.038
            ' gives 48 + 7.038/60 = 48.1173.
            Lat = Val(Microsoft.VisualBasic.Left(SubString, 2)) + _
            CDbl(Mid$(SubString, 3)) / 60
            InstrEnd = InStrStart
            InStrStart = InStr(InstrEnd + 1, InString, ",")
            LatDir = Mid$(InString, InstrEnd + 1, InStrStart - InstrEnd - 1)

            InstrEnd = InStrStart
            InStrStart = InStr(InstrEnd + 1, InString, ",")
            SubString = Mid$(InString, InstrEnd + 1, InStrStart - InstrEnd - 1)
            ' Longitude has three degree digits, so 01131.000 gives 11 + 31.000/60 = 11.5167.
            Lon = Val(Microsoft.VisualBasic.Left(SubString, 3)) + _
            CDbl(Mid$(SubString, 4)) / 60
            InstrEnd = InStrStart
            InStrStart = InStr(InstrEnd + 1, InString, ",")
            LonDir = Mid$(InString, InstrEnd + 1, InStrStart - InstrEnd - 1)

            Dim j As Short
            ' This passes over the three fields after E/W (fix quality, satellites and horizontal
            ' dilution), and the next field, the altitude, is stored in Elev.
            For j = 1 To 3 Step 1
                InstrEnd = InStrStart
                InStrStart = InStr(InstrEnd + 1, InString, ",")
                SubString = Mid$(InString, InstrEnd + 1, InStrStart - InstrEnd - 1)

            Next

            InstrEnd = InStrStart
            InStrStart = InStr(InstrEnd + 1, InString, ",")
            Elev = Mid$(InString, InstrEnd + 1, InStrStart - InstrEnd - 1)
            If Lat <> "" And Lon <> "" Then

            Else
                gpsx = 0.0
                gpsy = 0.0
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Shows the form's input/output tab with the first results page. The next two handlers pick
    ''' the second results page and the input page.
    ''' </summary>
    Private Sub mnuFormrResultsIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormrResultsIn.Click
        Me.tabMode.SelectedIndex = 0
        Me.tabIO.SelectedIndex = 1
        Me.tabResults.SelectedIndex = 0
    End Sub

    Private Sub mnuFormResultsOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormResultsOut.Click
        Me.tabMode.SelectedIndex = 0
        Me.tabIO.SelectedIndex = 1
        Me.tabResults.SelectedIndex = 1
    End Sub

    Private Sub mnuFormInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormInput.Click
        Me.tabMode.SelectedIndex = 0
        Me.tabIO.SelectedIndex = 0
        Me.tabResults.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads a processed CO2calc text file record by record and writes one placemark per record
    ''' into doc.kml, between the header and footer that KMLHead and KMLTail write. It then calls
    ''' ZipKML to build the KMZ.
    ''' </summary>
    Private Sub mnu4KML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu4KML.Click
        Dim ProjNumI As Short
        Dim ProjNumO As Short
        Try

            'Read in a data file
            'Convert to KML with Data
            'Create new GE file
            '... and zip up...
            Dim inFile As String = ""
            Dim SampleID As Integer
            CDFormatOpen.Title = "CO2calc Processed File"
            CDFormatOpen.Filter = "Text File (*.txt)|*.txt|All Files (*.*)|*.*"
            CDFormatOpen.FilterIndex = 1
            ' A cancelled dialog keeps the name chosen before, so the result is checked.
            If CDFormatOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
            inFile = CDFormatOpen.FileName
            If inFile = "" Then Exit Sub
            ' FreeFile returns the next unused file number. ProjNumO is taken only after ProjNumI
            ' is open, so the two numbers differ.
            ProjNumI = FreeFile()
            FileOpen(ProjNumI, inFile, OpenMode.Input)
            Dim OutFileName As String = ParseFile(inFile, 1) & ParseFile(inFile, 3) & ".kmz"

            SaveFileDlg.Title = "Google Earth (KMZ) File"
            SaveFileDlg.Filter = "KMZ File (*.kmz)|*.kmz"
            SaveFileDlg.FileName = OutFileName
            If SaveFileDlg.ShowDialog() <> DialogResult.OK Then
                FileClose(ProjNumI)
                Exit Sub
            End If
            Dim KMZFileName As String = SaveFileDlg.FileName

            ProjNumO = FreeFile()
            ' The placemark file is always named doc.kml, in the folder of the KMZ file picked in
            ' the save dialog, where ZipKML packs it.
            OutFileName = ParseFile(KMZFileName, 1) & "doc.kml"

            FileOpen(ProjNumO, OutFileName, OpenMode.Output)

            Dim InString As String = ""
            ' The first line of the input file is a header and is skipped.
            LineInput(ProjNumI)
            KMLHead(ProjNumO)
            While Not EOF(ProjNumI)
                'get a line into a string
                Input(ProjNumI, SampleID)
                Input(ProjNumI, SampName)
                Input(ProjNumI, SampTime)
                Input(ProjNumI, SampDate)
                Input(ProjNumI, SampLat)
                Input(ProjNumI, SampLon)
                Dim nIndex As Short
                For nIndex = 1 To 37 Step 1
                    Input(ProjNumI, DataC(nIndex))
                Next
                Input(ProjNumI, CO2FluxParams.pCO2Air)
                Input(ProjNumI, CO2FluxParams.Windspeed)
                Input(ProjNumI, CO2FluxParams.CO2FluxInput)
                Input(ProjNumI, CO2FluxParams.CO2FluxOutput)
                For nIndex = 1 To 5 Step 1
                    Input(ProjNumI, InString)
                Next
                Input(ProjNumI, SampComment)
                ' Val reads the position with a period as the decimal separator, as it was written,
                ' whatever the system's locale.
                KMLPlacemark(ProjNumO, Val(SampLat), Val(SampLon), SampName)
            End While
            KMLTail(ProjNumO)
            FileClose(ProjNumI)
            FileClose(ProjNumO)

            'zip up
            If ZipKML(ParseFile(KMZFileName, 1), ParseFile(KMZFileName, 2)) Then MsgBox("Conversion completed...", MsgBoxStyle.Information, "KML Output")

        Catch MyErrAll As Exception
            ' On any exception, the message is shown and both file numbers are closed before
            ' returning.
            MsgBox(Err.Description, MsgBoxStyle.Information, "KML Output")
            FileClose(ProjNumI)
            FileClose(ProjNumO)
        End Try
    End Sub
End Class
