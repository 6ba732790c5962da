Option Strict Off
Option Explicit On

Imports NationalInstruments.UI.WindowsForms
Imports Microsoft.VisualBasic
Imports System

Partial Friend Class CO2calcMain
	Inherits System.Windows.Forms.Form

#Region "DBFWriter Routine"
    Private Sub mnu4ShapeFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu4ShapeFile.Click
        Dim SHP As Short, SHX As Short, DBFNum As Short, SourceFileName As String
        Dim strLoad As String, strOut As String, Success As Boolean
        ' Starting at -1 makes the first written record 0, so Frecno + 1 is always the number of
        ' rows that reached the write. For example, three good rows leave Frecno at 2, and the
        ' tail receives 3.
        Dim Frecno As Long = -1
        Dim CenterY As Double, CenterX As Double, Xmax As Double, Xmin As Double, Ymin As Double, Ymax As Double
        Dim Counter1 As Short, counter As Short
        Dim FieldIndex As Short, NRec As Integer, SampleRecs As varsCO2App.DBFField(), outTXT As Short
        Dim SampNum As Integer
        ' Open shapefile header record types.
        Dim SampHeadRec As New varsCO2App.DBFHeader
        SampleRecs = Nothing
        Try
            SourceFileName = ""
            With CDFormatOpen
                .Title = "CO2calc Processed File"
                .Filter = "Text File (*.txt)|*.txt"
                .FilterIndex = 1
                ' A cancelled dialog keeps the name chosen before, so the result is checked.
                If .ShowDialog() <> DialogResult.OK Then Exit Sub
                SourceFileName = .FileName
            End With
            ' An empty name means nothing was chosen, so the routine stops before any output file
            ' is created.
            If SourceFileName = "" Then Exit Sub
            strLoad = ParseFile(SourceFileName, 1)
            strOut = ParseFile(SourceFileName, 3)
            ' The default shapefile name is built from two parts of the source path, with a .shp
            ' extension.
            strOut = strLoad & strOut & ".shp"
            With SaveFileDlg
                .Title = "Shapefile"
                .Filter = "Shapefile (*.shp)|*.shp"
                .FilterIndex = 1
                .FileName = strOut
                ' Cancel writes nothing, not even under the default name.
                If .ShowDialog() <> DialogResult.OK Then Exit Sub
                strOut = .FileName
            End With
            SampleRecs = Nothing
            Success = InitFields("CO2", SampleRecs)
            WriteShapeHeads("", strOut, SHP, SHX, DBFNum, SampHeadRec, SampleRecs, 46)
            ' Forty-six fields fill indices 0 to 45: four identifiers (0-3), 37 computed values
            ' (4-40), four flux values (41-44) and the comment (45). This count must match the 46
            ' passed to WriteShapeHeads.
            For Counter1 = 0 To 45
                SampleRecs(Counter1).Value = ""
            Next
            outTXT = FreeFile()
            FileOpen(outTXT, SourceFileName, OpenMode.Input)
            ' Consumes the first line, the column header, so that Input starts on the data rows.
            LineInput(outTXT)
            ' The starting extremes lie far outside any latitude or longitude, so the first sample
            ' sets all four bounds.
            Ymin = 9.9999999999E+9
            Ymax = -9.9999999999E+9
            Xmin = 9.9999999999E+9
            Xmax = -9.9999999999E+9
            ' The center stays 0 and is passed to WriteShapeTails unchanged.
            CenterX = 0.0
            CenterY = 0.0
            ' -----------------------------------------------------------------------
            ' Main part of the routine fills the DBF file, and stores the lat/lon
            ' coordinates for the actual shapefile part.  Uses a do loop to read
            ' the values from the output ASCII file, since the output spreadsheet file
            ' does not have a single field seperator, in order to properly read it, the
            ' INPUT statement is used.
            ' -----------------------------------------------------------------------
            Dim DummyV As String = ""
            Do While Not EOF(outTXT)
                ' A row that fails to parse is dropped without a message. If it fails before
                ' Frecno is incremented, it is not counted either. Field values that were not
                ' overwritten keep the previous row's contents. The rest of its line is passed
                ' over, so the next row is read from its own first field.
                Try
                    ' The field index restarts at 0 for every row, so each sample overwrites the
                    ' same 46 slots.
                    FieldIndex = 0
                    ' Read out of the text file - start with SampleNum
                    Input(outTXT, SampNum)
                    SampleRecs(FieldIndex).Value = SampNum
                    ' Read into SampName
                    Input(outTXT, varsCO2App.SampName)
                    FieldIndex = FieldIndex + 1
                    SampleRecs(FieldIndex).Value = varsCO2App.SampName
                    ' Read into time
                    Input(outTXT, varsCO2App.SampTime)
                    FieldIndex = FieldIndex + 1
                    SampleRecs(FieldIndex).Value = varsCO2App.SampTime
                    ' Read into sample date
                    Input(outTXT, varsCO2App.SampDate)
                    FieldIndex = FieldIndex + 1
                    SampleRecs(FieldIndex).Value = varsCO2App.SampDate
                    ' Latitude and longitude are not stored as DBF fields. They only feed the
                    ' point geometry and the bounding box.
                    Input(outTXT, varsCO2App.SampLat)
                    Input(outTXT, varsCO2App.SampLon)
                    Xmin = fMin(Xmin, SampLon)
                    Xmax = fMax(Xmax, SampLon)
                    Ymin = fMin(Ymin, SampLat)
                    Ymax = fMax(Ymax, SampLat)
                    ' read in the entire variable list
                    For counter = 1 To 37
                        Input(outTXT, varsCO2App.DataC(counter))
                        FieldIndex = FieldIndex + 1
                        SampleRecs(FieldIndex).Value = varsCO2App.DataC(counter)
                    Next counter
                    ' Now deal with the other files written from the
                    '   regional parameters and flux calculations
                    Input(outTXT, varsCO2App.CO2FluxParams.pCO2Air)
                    FieldIndex = FieldIndex + 1
                    SampleRecs(FieldIndex).Value = varsCO2App.CO2FluxParams.pCO2Air
                    Input(outTXT, varsCO2App.CO2FluxParams.Windspeed)
                    FieldIndex = FieldIndex + 1
                    SampleRecs(FieldIndex).Value = varsCO2App.CO2FluxParams.Windspeed
                    Input(outTXT, varsCO2App.CO2FluxParams.CO2FluxInput)
                    FieldIndex = FieldIndex + 1
                    SampleRecs(FieldIndex).Value = varsCO2App.CO2FluxParams.CO2FluxInput
                    Input(outTXT, varsCO2App.CO2FluxParams.CO2FluxOutput)
                    FieldIndex = FieldIndex + 1
                    SampleRecs(FieldIndex).Value = varsCO2App.CO2FluxParams.CO2FluxOutput
                    ' Read in 5 items (the CO2 Constants stuff directly from legacy program file)
                    For counter = 1 To 5
                        Input(outTXT, DummyV)
                    Next
                    ' Get the comment section, set comment in samplenumstruct.comments
                    ' to first 10 characters of comment for linkage w/ DBF file
                    Input(outTXT, varsCO2App.SampComment)
                    FieldIndex = FieldIndex + 1
                    ' The comment is cut to 10 characters for the DBF field. Shorter comments are
                    ' kept whole.
                    SampleRecs(FieldIndex).Value = Microsoft.VisualBasic.Left(varsCO2App.SampComment, 10)
                    ' Write out the shapefile info...
                    ' The way the code is written I need to move the lat/lon numbers into the
                    ' right place in the shapehead arrays so that whoever is reading or looking
                    ' at these does I need these numbers in a different place in the shphead
                    ' array.  So bidirectional movement is required.  Makes my head hurt.
                    Frecno = Frecno + 1
                    ' NRec is the 1-based record number, because shapefile record numbers start at
                    ' 1.
                    NRec = Frecno + 1
                    WriteShapeRecords(SHP, SHX, DBFNum, NRec, SampHeadRec, SampleRecs, varsCO2App.SampLon, varsCO2App.SampLat)
                Catch
                    If Not EOF(outTXT) Then LineInput(outTXT)
                End Try
            Loop
            WriteShapeTails("", strOut, SHP, SHX, DBFNum, Frecno + 1, Xmin, Xmax, Ymin, Ymax, CenterX, CenterY, SampHeadRec)
            ' FileClose with no argument closes every file opened through FileOpen, including the
            ' shapefile handles.
            FileClose()
            MsgBox("Conversion completed...", MsgBoxStyle.Information, "Shapefile Output")
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShapeFile")
            FileClose(outTXT)
            FileClose(SHP)
            FileClose(SHX)
            FileClose(DBFNum)
        End Try
    End Sub
#End Region

    Private Sub butSelectParams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectParams.Click
        dlgPreferences.Show()
    End Sub

    Private Sub cmdProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcess.Click
        ' Tab 0 is single-sample mode. bBatch must be set before ComputeMain runs, and empty paths
        ' are passed because nothing is read from files.
        If tabMode.SelectedIndex = 0 Then
            varsCO2App.bBatch = False
            GetDateLL()
            ' The view switches to the results tabs only when the computation reports success.
            If ComputeMain("", "") Then
                tabMode.SelectedIndex = 0
                tabIO.SelectedIndex = 1
                tabResults.SelectedIndex = 0
            End If
        Else
            varsCO2App.bBatch = True
            ' The batch only runs when both an input name and an output name are set.
            If Not (txtBFileIn.Text = "") And Not (txtBFileOut.Text = "") Then
                If Me.CBFormatChecker.Checked Then dlgChecker.Readtest(txtBFileIn.Text, 5) Else CorrectFormat = True
                If CorrectFormat Then
                    dlgChecker.Dispose()
                    ComputeMain(txtBFileIn.Text, txtBFileOut.Text)
                Else
                    dlgChecker.Dispose()
                End If
            End If
        End If
    End Sub

#Region "imported code"
    Private Sub chkRecord_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRecord.CheckedChanged
        If chkRecord.Checked Then
            FormFileIn = ""
            Dim saveDlg As New SaveFileDialog
            With saveDlg
                .AddExtension = True
                .Title = "Output CO2calc File"
                .DefaultExt = "txt"
                .OverwritePrompt = True
                .Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
                .ShowDialog()
                txtFileName.Text = .FileName
                varsCO2App.FormFileIn = .FileName
            End With
            ' Recording is switched on only when a file name was chosen. The header row is written
            ' once, when the file is opened.
            If varsCO2App.FormFileIn <> "" Then
                varsCO2App.bRecord = True
                fnSaveFile = FreeFile()
                FileOpen(fnSaveFile, varsCO2App.FormFileIn, OpenMode.Output, OpenAccess.Write)
                ' The column order here is the order mnu4ShapeFile_Click reads back: four
                ' identifiers, latitude, longitude, 37 values, four flux values, five settings,
                ' then the comment. Adding or moving a column shifts every field after it in the
                ' shapefile.
                PrintLine(fnSaveFile, RecordHeader)
            Else
                varsCO2App.bRecord = False
            End If
        Else
            varsCO2App.bRecord = False
            ' Closing with no argument also closes any other FileOpen handle that is still open,
            ' not only fnSaveFile.
            FileClose()
            txtFileName.Text = ""
        End If
    End Sub

    Private Sub butClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear.Click
        ClearForm()
    End Sub

#End Region

    ' File->BFileIn subroutine
    ' this subroutine opens a dialog to let the user select a batch file for processing
    ' the array BatchFIleIn() in declaration part of module is read by the batch processing
    ' routine -- its a list of all the files to process
    Private Sub cmdBFileIn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBFileIn.Click
        Dim i As Short
        With CDInOpen
            .Title = "Input CO2calc File"
            .Filter = "Text File (*.txt)|*.txt|All Files (*.*)|*.*"
            .Multiselect = True
            .ShowDialog()
            ' A cancelled dialog gives no names, so this becomes an empty array. That is why the
            ' length is checked below before the first name is shown.
            ReDim varsCO2App.BatchFileIn(.FileNames.Length - 1)
            For i = varsCO2App.BatchFileIn.GetLowerBound(0) To varsCO2App.BatchFileIn.GetUpperBound(0)
                varsCO2App.BatchFileIn(i) = .FileNames(i)
            Next
        End With
        If varsCO2App.BatchFileIn.Length > 0 Then
            txtBFileIn.Text = varsCO2App.BatchFileIn(0)
        End If
    End Sub

    ' File->BFileOut subroutine
    ' this subroutine opens a dialog to let the user select a name for the output
    ' file for the batch process.  The name gets dumped into a string at the top
    ' of the module
    Private Sub cmdBFileOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBFileOut.Click
        Dim saveDlg As New SaveFileDialog
        With saveDlg
            .AddExtension = True
            .Title = "Output CO2calc File"
            .DefaultExt = "txt"
            .OverwritePrompt = True
            .Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
            .ShowDialog()
            txtBFileOut.Text = .FileName
            varsCO2App.BatchFileOut = .FileName
        End With
        varsCO2App.Pts = 0
    End Sub

    ' Tools->Constants subroutine
    ' pops up the main dialog form
    Private Sub mnu2Constants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu2Constants.Click
        dlgPreferences.Show()
    End Sub

    Private Sub butGetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGetTime.Click
        Dim d As DateTime = Now
        ' Uses the 24-hour format, for example 14:05:09. The stored time and the shown time come
        ' from the same instant.
        SampTime = Format(d, "HH:mm:ss")
        txtTime.Text = Format(d, "HH:mm:ss")
    End Sub

    Private Sub mnu5Plots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu5Plots.Click
        Dim PlotWindow As New frmPlots()
        PlotWindow.Show()
    End Sub


    Private Sub txtLatitude_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtLatitude.MaskInputRejected

    End Sub

    Private Sub mnu50View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu50View.Click

    End Sub

    Private Sub mnu2Prep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu2Prep.Click

    End Sub

    Private Sub tmodeBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmodeBatch.Click

    End Sub

    Private Sub txtDate_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtDate.MaskInputRejected

    End Sub

    Private Sub Label73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label73.Click

    End Sub
End Class
