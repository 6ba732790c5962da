Option Strict Off
Option Explicit On
Partial Friend Class CO2calcMain
    Inherits System.Windows.Forms.Form

    ' The columns of a record file and of a batch output file, in the order WriteRecord writes
    ' them and the exports read them back.
    Private Const RecordHeader As String = "SampleID,Name,Time,Date,Latitude (decimal degrees),Longitude (decimal degrees),Salinity (psu),temperature(C),Pressure (dbars),Total P (micromol/kgSW),Total Si (micromol/kgSW),TA (micromol/kgSW),TCO2 (micromol/kgSW),pH(chosed scale),fCO2 (microatm),pCO2 (microatm),HCO3 (micromol/kgSW),CO3 (micromol/kgSW),CO2 (micromol/kgSW),B Alk (micromol/kgSW),OH (micromol/kgSW),P Alk (micromol/kgSW),Si Alk (micromol/kgSW),Revelle ,O Ca,O Ar ,xCO2  (dry at 1 atm) (ppm),t(C) adjusted,P (dbars) adjusted,pH adjusted,fCO2 adjusted (microatm),pCO2 adjusted(microatm),HCO3 adjusted(micromol/kgSW),CO3 adjusted (micromol/kgSW),CO2 adjusted(micromol/kgSW),B Alk adjusted(micromol/kgSW),OH adjusted (micromol/kgSW),P Alk adjusted(micromol/kgSW),Si Alk adjusted (micromol/kgSW),Revelle adjusted,O Ca adjusted,O Ar adjusted,xCO2 out (dry at 1 atm) (ppm),pCO2_air,Windspeed,CO2 Flux,CO2 Flux adjusted,CO2Constants,KHSO4,pH Scale,Air-Sea Flux,Windspeed Units,Comment"

    ''' <summary>
    ''' Fills the option lists (from index 1, as dlgPreferences reads them) and shows the saved
    ''' choices on the main window.
    ''' </summary>
    Friend Sub Initiate()
        kOpt = New String() {"", "Roy et al. (1993)", "Goyet & Poisson (1989)", "Hansson (1973) refit by Dickson & Millero (1987)", _
            "Mehrbach et al. (1973) refit by Dickson & Millero (1987)", "Hansson and Mehrbach refit by Dickson & Millero (1987)", _
            "GEOSECS (Mehrbach et al. 1973)", "Peng et al. (1987), GEOSECS", "Millero (1979), pure water", "Cai & Wang (1998)", _
            "Lueker et al. (2000)", "Mojica Prieto & Millero (2002)", "Millero et al. (2002)", "Millero et al. (2006)", "Millero (2010)"}
        kpHOpt = New String() {"", "Total scale", "Seawater scale", "Free scale", "NBS scale"}
        khso4opt = New String() {"", "Dickson (1990)", "Khoo et al. (1977)"}
        kBopt = New String() {"", "Uppström (1974)", "Lee et al. (2010)"}
        kFlux = New String() {"", "Wanninkhof (1992)", "Wanninkhof & McGillis (1999)", "Nightingale et al. (2000)"}
        kWSUnits = New String() {"", "m/sec", "knots"}

        lblConstants.Text = kOpt(WhichKs)
        lblKHSO4.Text = khso4opt(WhoseKSO4)
        lblpHScale.Text = kpHOpt(pHScale)
        lblBoron.Text = kBopt(whichB)
        lblFlux.Text = kFlux(WhoseFlux)
        If WhichWSUnits = 2 Then mnu2Knots_Click(Me, EventArgs.Empty) Else mnu2msec_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Single (bBatch False): computes the sample on the Input tab and shows it, recording a row
    ''' when bRecord is on. Batch: computes every row of the input files into FileOut.
    ''' </summary>
    Friend Function ComputeMain(ByVal FileIn As String, ByVal FileOut As String) As Boolean
        If varsCO2App.bBatch Then Return ComputeBatch(FileIn, FileOut)

        If Not ComputeSample(New String() {txtvarinpr1.Text, txtvarinpr2.Text, txtvarinpr3.Text, txtvarinpr4.Text, txtvarinpr5.Text, _
                txtvarinpr6.Text, txtvarinpr7.Text, txtdatar1.Text, txtdatar2.Text, txtdatar3.Text, txtdatar4.Text, txtdatar5.Text, _
                txtCO2Air.Text, txtWindSpeed.Text}) Then
            MsgBox("Enter exactly two of TA, TCO2, pH, fCO2 and pCO2 (fCO2 with pCO2 is not a pair).", MsgBoxStyle.Exclamation, "CO2calc")
            Return False
        End If
        Dim i As Short
        For i = 1 To 37
            Controls.Find("_txtdatac_" & i, True)(0).Text = Format(DataC(i), "0.0###")
        Next
        txtdata1.Text = _txtdatac_1.Text
        txtdatac4.Text = _txtdatac_4.Text
        txtdatac5.Text = _txtdatac_5.Text
        txtdatac9.Text = _txtdatac_6.Text
        txtdatac10.Text = _txtdatac_7.Text
        txtCO2FluxIn.Text = Format(CO2FluxParams.CO2FluxInput, "0.0###")
        txtCO2FluxOut.Text = Format(CO2FluxParams.CO2FluxOutput, "0.0###")
        tabResults.TabPages.Item(1).Enabled = True

        If varsCO2App.bRecord Then
            ' The plot window's File > Open and the ARC/Map export close every FileOpen file, the
            ' record file too: it is then opened again to add this row.
            Try
                FileAttr(fnSaveFile)
            Catch ex As IO.IOException
                FileOpen(fnSaveFile, varsCO2App.FormFileIn, OpenMode.Append, OpenAccess.Write)
            End Try
            Pts = Pts + 1
            WriteRecord(fnSaveFile, Pts, Val(SampLat) * If(SampLatDir = "S", -1, 1), Val(SampLon) * If(SampLonDir = "W", -1, 1))
        End If
        Return True
    End Function

    ' Each input file: a header line, then rows of Id, Name, Time, Date, Lat, Lon, the 14 inputs
    ' of ComputeSample and Comment.
    Private Function ComputeBatch(ByVal FileIn As String, ByVal FileOut As String) As Boolean
        Dim Files() As String = If(BatchFileIn Is Nothing OrElse BatchFileIn.Length = 0, New String() {FileIn}, BatchFileIn)
        Dim fnOut As Short, nTotal As Integer, nDone As Integer, nRows As Integer, Skipped As String = ""
        Try
            Dim Lines(Files.Length - 1)() As String
            For k As Integer = 0 To Files.Length - 1
                Lines(k) = IO.File.ReadAllLines(Files(k))
                nTotal = nTotal + Math.Max(Lines(k).Length - 1, 0)
            Next
            fnOut = FreeFile()
            FileOpen(fnOut, FileOut, OpenMode.Output)
            PrintLine(fnOut, RecordHeader)
            pbarInput.Value = 0
            pbarInput.Visible = True
            For k As Integer = 0 To Files.Length - 1
                For j As Integer = 1 To Lines(k).Length - 1
                    Dim Fields() As String = Split(Lines(k)(j), ",")
                    ReDim Preserve Fields(20)
                    Dim Inputs(13) As String
                    Array.Copy(Fields, 6, Inputs, 0, 14)
                    If ComputeSample(Inputs) Then
                        SampName = Fields(1)
                        SampTime = Fields(2)
                        SampDate = Fields(3)
                        SampComment = Fields(20)
                        WriteRecord(fnOut, Val(Fields(0)), Val(Fields(4)), Val(Fields(5)))
                        nRows = nRows + 1
                    Else
                        Skipped = Skipped & vbCrLf & Files(k) & " line " & (j + 1)
                    End If
                    nDone = nDone + 1
                    ' nDone never passes nTotal, and an empty batch is not divided by.
                    pbarInput.Value = pbarInput.Maximum * nDone \ Math.Max(nTotal, 1)
                    Application.DoEvents()
                Next
            Next
            FileClose(fnOut)
            pbarInput.Visible = False
            MsgBox(nRows & " rows written to " & FileOut & If(Skipped = "", "", vbCrLf & "Skipped input lines (no valid pair):" & Skipped), _
                   MsgBoxStyle.Information, "Batch")
            Return True
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Batch")
            If fnOut > 0 Then FileClose(fnOut)
            pbarInput.Visible = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inputs: salinity, t, P, total P, total Si, adjusted t, adjusted P, TA, TCO2, pH, fCO2,
    ''' pCO2, pCO2 air and wind speed, as typed; an empty carbonate value is not given. Fills
    ''' DataC(1..37) and CO2FluxParams; False, with nothing changed, unless exactly two of the
    ''' carbonate values are given and they are not fCO2 with pCO2.
    ''' </summary>
    Private Function ComputeSample(ByVal Inputs() As String) As Boolean
        Dim v(13) As Double, nGiven As Integer
        For i As Integer = 0 To 13
            v(i) = Val(Inputs(i))
            If i >= 7 And i <= 11 Then
                If Trim(Inputs(i)) = "" Then
                    v(i) = Double.NaN
                Else
                    nGiven = nGiven + 1
                End If
            End If
        Next
        If nGiven <> 2 Or Not (Double.IsNaN(v(10)) Or Double.IsNaN(v(11))) Then Return False

        Array.Copy(CO2sys(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11)), 1, DataC, 1, 37)
        CO2FluxParams.pCO2Air = v(12)
        CO2FluxParams.Windspeed = v(13)
        CO2FluxParams.CO2FluxInput = CO2Flux(DataC(2), K0In, DataC(10), v(12), v(13))
        CO2FluxParams.CO2FluxOutput = CO2Flux(DataC(22), K0Out, DataC(26), v(12), v(13))
        Return True
    End Function

    ' One row of RecordHeader's columns, numbers unquoted and text quoted, as Input reads them.
    Private Sub WriteRecord(ByVal fn As Short, ByVal SampleID As Double, ByVal Latitude As Double, ByVal Longitude As Double)
        Write(fn, SampleID, SampName, SampTime, SampDate, Latitude, Longitude)
        For i As Integer = 1 To 37
            Write(fn, DataC(i))
        Next
        Write(fn, CO2FluxParams.pCO2Air, CO2FluxParams.Windspeed, CO2FluxParams.CO2FluxInput, CO2FluxParams.CO2FluxOutput, _
              kOpt(WhichKs), khso4opt(WhoseKSO4), kpHOpt(pHScale), kFlux(WhoseFlux), kWSUnits(WhichWSUnits))
        WriteLine(fn, SampComment)
    End Sub

    ''' <summary>
    ''' Empties the sample, condition, carbonate and flux boxes of the Input tab and every results
    ''' box.
    ''' </summary>
    Friend Sub ClearForm()
        For Each Box As Control In New Control() {Frame11, Frame2, Frame12, Frame8, Frame3, Frame15, tIOResults}
            ClearBoxes(Box)
        Next
    End Sub

    Private Sub ClearBoxes(ByVal Parent As Control)
        For Each c As Control In Parent.Controls
            If TypeOf c Is TextBoxBase Then c.Text = "" Else ClearBoxes(c)
        Next
    End Sub
End Class
