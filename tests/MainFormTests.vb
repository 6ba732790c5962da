Imports System.IO
Imports CO2calc

''' <summary>
''' Drives the main window through its controls: processing one typed sample, refusing wrong inputs,
''' the record file, batch mode, saved preferences, reading date and position, and Clear. TypeSample
''' fills every input box with one reference sample and selects single-sample mode. Buttons are
''' pressed inside Modal.Run, which collects message boxes and answers dialogs. Results are read
''' from the form's boxes and from the shared fields of varsCO2App, which WithMainForm resets with
''' the reference choices for each test. Settings written under MyApp are deleted in a Finally so
''' later tests start without them.
''' </summary>
Public Class MainFormTests
    Inherits WithMainForm

    ' Case a-K1K2-4 of the reference figures, with pCO2 air 400 µatm and wind 10 m/s
    Private Sub TypeSample(TA As String, TCO2 As String, Optional pH As String = "", Optional fCO2 As String = "", Optional pCO2 As String = "")
        ' Boxes and values are paired by index, 14 of each.
        Dim boxes = {Main.txtvarinpr1, Main.txtvarinpr2, Main.txtvarinpr3, Main.txtvarinpr4, Main.txtvarinpr5, Main.txtvarinpr6, Main.txtvarinpr7, _
                     Main.txtdatar1, Main.txtdatar2, Main.txtdatar3, Main.txtdatar4, Main.txtdatar5, Main.txtCO2Air, Main.txtWindSpeed}
        Dim values = {"35", "25", "0", "1", "10", "10", "1000", TA, TCO2, pH, fCO2, pCO2, "400", "10"}
        For i = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
        ' Tab 0 is single-sample mode; the batch test selects tab 1.
        Main.tabMode.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub ProcessShowsSingleSampleOnBothResultsTabs()
        TypeSample("2300", "2000")
        Dim shown = New Modal().Run(Sub() Main.cmdProcess.PerformClick())

        Assert.Empty(shown.Messages)
        ' Results are shown to 4 decimals.
        Assert.Equal("8.0428", Main._txtdatac_8.Text)
        Assert.Equal("398.4418", Main._txtdatac_9.Text)
        Assert.Equal("5.1144", Main._txtdatac_19.Text)
        Assert.Equal("8.2374", Main._txtdatac_24.Text)
        Assert.Equal("212.1789", Main._txtdatac_37.Text)
        Assert.Equal("2300.0", Main.txtdatac9.Text)
        Assert.Equal("35.0", Main.txtdata1.Text)
        ' Val reads the decimal point on any culture.
        Assert.Equal(-0.06713, Val(Main.txtCO2FluxIn.Text), 4)
        Assert.Equal(-47.3548, Val(Main.txtCO2FluxOut.Text), 3)
        Assert.True(Main.tabResults.TabPages(1).Enabled)
        ' After Process, the tab switches to the results page.
        Assert.Equal(1, Main.tabIO.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ProcessRefusesAnythingButOnePair()
        TypeSample("2300", "2000")
        Main.cmdProcess.PerformClick()
        ' The value from a good run, kept to show that a refused run leaves the results untouched.
        Dim before = varsCO2App.DataC(8)

        ' One value alone is refused, and so are fCO2 with pCO2 together.
        For Each typed In {Sub() TypeSample("2300", ""), Sub() TypeSample("", "", fCO2:="400", pCO2:="401")}
            typed()
            Dim status As Boolean = True
            ' ComputeMain is called directly, with empty paths, to get its Boolean status.
            Dim shown = New Modal().Run(Sub() status = Main.ComputeMain("", ""))
            Assert.False(status)
            Assert.Contains("exactly two", Assert.Single(shown.Messages))
            Assert.Equal(before, varsCO2App.DataC(8))
        Next
    End Sub

    <Fact>
    Public Sub RecordWritesHeaderAndOneRowPerProcessedSample()
        Dim record = Path.Combine(Dir, "record.txt")
        varsCO2App.Pts = 0
        ' Checking the box opens the save dialog, which is answered with the record path.
        Call New Modal({record}).Run(Sub() Main.chkRecord.Checked = True)
        Main.txtName.Text = "Stn"
        ' 27°31'12.3456" with the second hemisphere choice must be recorded as −(27 + 31/60 +
        ' 12.3456/3600), about −27.520096.
        Main.txtLatitude.Text = "27°31'12.3456"""
        Main.cboNorthSouth.SelectedIndex = 1
        For Each TA In {"2300", "2250"}
            TypeSample(TA, "2000")
            Main.cmdProcess.PerformClick()
        Next
        Main.chkRecord.Checked = False

        Dim lines = File.ReadAllLines(record)
        Assert.Equal(3, lines.Length)
        Assert.StartsWith("SampleID,Name,Time,Date,Latitude", lines(0))
        Dim rows = lines.Skip(1).Select(Function(l) l.Split(","c)).ToArray()
        ' Every row has 53 fields, matching the header.
        Assert.All(rows, Sub(f) Assert.Equal(53, f.Length))
        Assert.Equal({"1", "2"}, rows.Select(Function(f) f(0)))
        ' The name is written in quotes.
        Assert.Equal("""Stn""", rows(0)(1))
        Assert.Equal(-(27 + 31 / 60 + 12.3456 / 3600), Val(rows(0)(4)), 6)
        Assert.Equal({2300.0, 2250.0}, rows.Select(Function(f) Val(f(11))))
        ' Field 13 holds the same result the form shows rounded as 8.0428.
        Assert.Equal(8.04285, Val(rows(0)(13)), 5)
    End Sub

    ' The plot window's File > Open closes every FileOpen file, the record file too.
    <Fact>
    Public Sub RecordGoesOnAfterThePlotWindowOpensTheRecordFile()
        Dim record = Path.Combine(Dir, "record.txt")
        varsCO2App.Pts = 0
        Call New Modal({record}).Run(Sub() Main.chkRecord.Checked = True)
        TypeSample("2300", "2000")
        Main.cmdProcess.PerformClick()
        Using plots As New frmPlots()
            ' Opening the record from the plot window closes it; the next Process must still
            ' append row 2.
            Call New Modal({record}).Run(Sub() plots.OpenToolStripMenuItem.PerformClick())
            Assert.Equal("File: " & record, plots.TSSFileName.Text)
        End Using
        Main.cmdProcess.PerformClick()
        Main.chkRecord.Checked = False

        Dim lines = File.ReadAllLines(record)
        Assert.StartsWith("SampleID,", lines(0))
        ' The header appears once and the sample IDs continue 1, 2.
        Assert.Equal({"1", "2"}, lines.Skip(1).Select(Function(l) l.Split(","c)(0)))
    End Sub

    <Theory, InlineData(False), InlineData(True)>
    Public Sub BatchWritesRowsWithAPairAndNamesTheSkippedLine(formatChecker As Boolean)
        Dim output = Path.Combine(Dir, "batch-out.txt")
        ' The Theory runs with and without the format checker. onDialog presses OK on dlgChecker
        ' whenever it shows.
        varsCO2App.CorrectFormat = False
        Main.CBFormatChecker.Checked = formatChecker
        Main.txtBFileIn.Text = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "batch-in.txt")
        Main.txtBFileOut.Text = output
        Main.tabMode.SelectedIndex = 1
        Dim shown = New Modal(onDialog:=Sub(f) CType(f, dlgChecker).butOK.PerformClick()).Run(Sub() Main.cmdProcess.PerformClick())

        ' The main window is enabled again once the batch finishes.
        Assert.True(Main.Enabled)
        Dim message = Assert.Single(shown.Messages)
        Assert.StartsWith("2 rows written", message)
        ' A single message reports the rows written and names the input file and line of the
        ' skipped row.
        Assert.EndsWith("batch-in.txt line 3", message)
        Dim rows = File.ReadAllLines(output).Skip(1).Select(Function(l) l.Split(","c)).ToArray()
        ' The written rows carry IDs 1 and 3.
        Assert.Equal({"1", "3"}, rows.Select(Function(f) f(0)))
        Assert.Equal(-83.0, Val(rows(1)(5)))
        Assert.Equal(8.0, Val(rows(1)(13)))
        Assert.Equal(2024.66, Val(rows(1)(12)), 2)
    End Sub

    <Fact>
    Public Sub StartShowsTheSavedChoices()
        For Each setting In {({"WhichKs", "10"}), ({"WhichKSO4", "2"}), ({"pHScale", "3"}), ({"WhickB", "2"}), ({"WhoseFlux", "3"}), ({"WhichWSUnits", "2"})}
            ' Saved under MyApp/Preferences, where a new main window reads them when it starts.
            SaveSetting("MyApp", "Preferences", setting(0), setting(1))
        Next
        Try
            ' A second main window, so its startup reads the settings just saved.
            Using started As New CO2calcMain()
                started.Show()
                Assert.Equal("CO2calc 1.2.0", started.Text)
                Assert.Equal("Lueker et al. (2000)", started.lblConstants.Text)
                Assert.Equal("Khoo et al. (1977)", started.lblKHSO4.Text)
                Assert.Equal("Free scale", started.lblpHScale.Text)
                Assert.Equal("Lee et al. (2010)", started.lblBoron.Text)
                Assert.Equal("Nightingale et al. (2000)", started.lblFlux.Text)
                Assert.Equal("knots", started.lblWSUnits.Text)
                Assert.True(started.mnu2Knots.Checked)
                Assert.Equal("Windspeed (knots)", started.LabelWindSpeed.Text)
                ' The saved WhichKSO4 value of 2 becomes WhoseKSO4.
                Assert.Equal(2, varsCO2App.WhoseKSO4)
            End Using
        Finally
            DeleteSetting("MyApp", "Preferences")
        End Try
    End Sub

    <Fact>
    Public Sub PreferencesOKKeepsAndSavesAChoiceAndCancelPutsTheEarlierOneBack()
        Try
            ' Cancel must restore choice 1 (set by WithMainForm) and save it. OK must keep and
            ' save choice 2.
            For Each pressed In {"Cancel", "OK"}
                Main.butSelectParams.PerformClick()
                Dim prefs = Application.OpenForms.OfType(Of dlgPreferences)().Single()
                ' Combo index 1 is choice 2.
                prefs.KHSO4combo.SelectedIndex = 1
                If pressed = "OK" Then prefs.OK_Button.PerformClick() Else prefs.Cancel_Button.PerformClick()
                Dim want = If(pressed = "OK", 2, 1)
                Assert.Equal(want, varsCO2App.WhoseKSO4)
                Assert.Equal(CStr(want), GetSetting("MyApp", "Preferences", "WhichKSO4"))
                ' The label on the program's default main window shows the khso4opt entry for the
                ' kept choice.
                Assert.Equal(varsCO2App.khso4opt(want), CO2calc.My.MyProject.Forms.CO2calcMain.lblKHSO4.Text)
            Next
        Finally
            DeleteSetting("MyApp", "Preferences")
        End Try
    End Sub

    <Fact>
    Public Sub SampleKeepsTypedDateTimeAndPositionWithZerosAndTakesNowForEmptyBoxes()
        Main.txtDate.Text = "10/05/2020"
        Main.txtTime.Text = "10:05:00"
        ' The same position entered as decimal degrees and as degrees-minutes-seconds: 27 + 30/60
        ' + 5/3600 ≈ 27.50139, and 83°05'00" = 83.08333.
        For Each position In {(Main.mnu2DD, "27.50139", "083.08333"), (Main.mnu2DMS, "27°30'05""", "083°05'00""")}
            position.Item1.PerformClick()
            Main.txtLatitude.Text = position.Item2
            Main.txtLongitude.Text = position.Item3
            Main.GetDateLL()
            Assert.Equal("10/05/2020", varsCO2App.SampDate)
            Assert.Equal("10:05:00", varsCO2App.SampTime)
            Assert.Equal(27.50139, Val(varsCO2App.SampLat), 5)
            Assert.Equal(83.08333, Val(varsCO2App.SampLon), 5)
        Next

        Main.txtDate.Text = ""
        Main.txtTime.Text = ""
        Main.GetDateLL()
        ' Empty boxes take the current date and time.
        Assert.Equal(Format(Now, "Short Date"), varsCO2App.SampDate)
        ' The time taken must lie within 5 seconds before the check.
        Assert.InRange((Now.TimeOfDay - CDate(varsCO2App.SampTime).TimeOfDay).TotalSeconds, 0, 5)
    End Sub

    <Fact>
    Public Sub ClearEmptiesInputsAndResults()
        TypeSample("2300", "2000")
        Main.txtName.Text = "Stn"
        Main.cmdProcess.PerformClick()
        Main.tabIO.SelectedIndex = 0
        Main.butClear.PerformClick()

        ' Boxes from both input and result areas, sampled from first to last.
        For Each box In {Main.txtName, Main.txtvarinpr1, Main.txtvarinpr7, Main.txtdatar1, Main.txtWindSpeed, Main._txtdatac_8, Main._txtdatac_37, Main.txtdatac9, Main.txtCO2FluxOut}
            Assert.Equal("", box.Text)
        Next
    End Sub
End Class
