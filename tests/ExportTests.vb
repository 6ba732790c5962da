Imports System.Diagnostics
Imports System.Drawing
Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports CO2calc
Imports NationalInstruments.UI

''' <summary>
''' Exercises the KMZ and shapefile export menus and the plot window against a processed file that
''' the constructor makes with the program's own batch routine. Each test clicks menu items inside
''' Modal.Run, which answers file dialogs with the queued paths (Nothing cancels) and collects
''' message box texts. The plot tests check the axis ranges, the red pixels where points are drawn
''' (PointsDrawn), and the text of a printed PDF. WithMainForm gives each test instance its own Dir
''' and main window, so the processed file is made anew for every test.
''' </summary>
Public Class ExportTests
    Inherits WithMainForm

    ''' <summary>
    ''' Output of the batch run in the constructor. The tests read it back as the source for exports
    ''' and plots.
    ''' </summary>
    Private ReadOnly Processed As String = Path.Combine(Dir, "cruise.txt")
    ''' <summary>
    ''' The positions of the three input rows, in row order, which the exports must carry through
    ''' unchanged.
    ''' </summary>
    Private ReadOnly Lons As Double() = {-83.2, -83.1, -82.9}
    Private ReadOnly Lats As Double() = {27.5, 27.6, 27.8}

    ' A processed file of three rows, made by the program's batch; the first row's name and comment
    ' hold characters that XML escapes
    Public Sub New()
        Dim input = Path.Combine(Dir, "in.txt")
        ' A header line and three data rows. Latitude and longitude sit in fields 4 and 5,
        ' matching Lats and Lons.
        File.WriteAllLines(input, {"header", _
            "1,A&B,10:00:00,06/01/2024,27.5,-83.2,35,25,0,1,10,10,1000,2300,2000,,,,400,10,a & <b>", _
            "2,B,11:00:00,06/01/2024,27.6,-83.1,35,20,0,1,10,10,1000,2300,2000,,,,400,10,b", _
            "3,C,12:00:00,06/01/2024,27.8,-82.9,35,15,0,1,10,10,1000,2300,2000,,,,400,10,c"})
        ' True only around this call; the UI calls in the tests run with it False.
        varsCO2App.bBatch = True
        Call New Modal().Run(Sub() Main.ComputeMain(input, Processed))
        varsCO2App.bBatch = False
    End Sub

    ' The open and the save dialog cancelled, then a KMZ written where it is asked for, on a system
    ' whose numbers have a decimal comma.
    <Fact>
    Public Sub GoogleEarthPacksAPlacemarkPerRowWithThePictures()
        Dim chosen = Directory.CreateDirectory(Path.Combine(Dir, "chosen")).FullName
        ' First run: the open dialog is cancelled. Second run: Processed is opened and the save
        ' dialog is cancelled. Neither may show a message.
        For Each answers In {New String() {Nothing}, New String() {Processed, Nothing}}
            Assert.Empty(New Modal(answers).Run(Sub() Main.mnu4KML.PerformClick()).Messages)
        Next
        ' The pattern *.k* matches .kml and .kmz, so this proves neither cancelled run left a
        ' file.
        Assert.Empty(Directory.GetFiles(Dir, "*.k*"))

        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' A German culture writes numbers with a decimal comma; the coordinate check below needs
        ' points regardless. The Finally restores the earlier culture so later code is unaffected.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Dim shown As Modal
        Try
            shown = New Modal({Processed, Path.Combine(chosen, "gulf.kmz")}).Run(Sub() Main.mnu4KML.PerformClick())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Assert.Equal({"KML Output Completed OK", "Conversion completed..."}, shown.Messages)
        Using kmz = ZipFile.OpenRead(Path.Combine(chosen, "gulf.kmz"))
            ' Entries are sorted by name so the order in which they were packed does not matter.
            Assert.Equal({"doc.kml", "files/CO2Calc.png", "files/CO2Calc48x48.ico"}, kmz.Entries.Select(Function(e) e.FullName).OrderBy(Function(n) n))
            Dim kml = New StreamReader(kmz.GetEntry("doc.kml").Open()).ReadToEnd()
            ' Parsing fails on an unescaped & or <, so finding the raw name and comment in the
            ' parsed text shows they were escaped in the file.
            Dim text = Xml.Linq.XDocument.Parse(kml).Root.Value
            Assert.Contains("A&B", text)
            Assert.Contains("a & <b>", text)
            For i = 0 To 2
                Assert.Contains(String.Format(Globalization.CultureInfo.InvariantCulture, "<coordinates>{0},{1},0</coordinates>", Lons(i), Lats(i)), kml)
            Next
            ' Splitting on the tag gives one more part than there are tags.
            Assert.Equal(3, kml.Split({"<Placemark>"}, StringSplitOptions.None).Length - 1)
        End Using
        ' Only the KMZ is left in the chosen folder, with no loose doc.kml or pictures beside it.
        Assert.Equal({Path.Combine(chosen, "gulf.kmz")}, Directory.GetFileSystemEntries(chosen))
    End Sub

    ' The save dialog cancelled, then the three rows written over a longer shapefile of the same
    ' name, from a copy of the processed file with a row that cannot be read after the second.
    <Fact>
    Public Sub ShapefileWritesThreePointsTheirBoundsAndRecords()
        Dim shp = Path.Combine(Dir, "cruise.shp")
        Assert.Empty(New Modal({Processed, Nothing}).Run(Sub() Main.mnu4ShapeFile.PerformClick()).Messages)
        Assert.False(File.Exists(shp))
        For Each ext In {".shp", ".shx", ".dbf"}
            ' Each file holds 10000 zero bytes, far longer than the expected output, so the exact
            ' lengths checked below show the writer replaces the files rather than writing over
            ' their start.
            File.WriteAllBytes(Path.ChangeExtension(shp, ext), New Byte(9999) {})
        Next
        Dim rows = File.ReadAllLines(Processed).ToList()
        ' Index 3 places the copy after the second data row, since index 0 is the header. The
        ' field ,35, is replaced by a quoted "x" that cannot be read as a number.
        rows.Insert(3, rows(2).Replace(",35,", ",""x"","))
        Dim source = Path.Combine(Dir, "with-bad-row.txt")
        File.WriteAllLines(source, rows)
        Dim shown = New Modal({source, shp}).Run(Sub() Main.mnu4ShapeFile.PerformClick())

        Assert.Equal({"Shapefile Output Completed OK", "Conversion completed..."}, shown.Messages)
        Dim b = File.ReadAllBytes(shp)
        ' Shapefile layout: a 100-byte header, then 28 bytes per point (an 8-byte record header, a
        ' 4-byte shape type and two doubles). 100 + 3 × 28 = 184, so the unreadable row wrote
        ' nothing.
        Assert.Equal(100 + 3 * 28, b.Length)
        ' The file code 9994 in big-endian: 39 × 256 + 10 = 9994.
        Assert.Equal({0, 0, 39, 10}, b.Take(4).Select(Function(x) CInt(x)))
        ' The header stores the file length in 16-bit words, big-endian, at offset 24. For 184
        ' bytes that is 92, which fits in bytes 26 and 27.
        Assert.Equal(b.Length \ 2, b(27) + 256 * b(26))
        ' The shape type at offset 32 is little-endian; 1 means Point.
        Assert.Equal(1, BitConverter.ToInt32(b, 32))
        ' The bounding box (Xmin, Ymin, Xmax, Ymax) at offsets 36 to 60 must span exactly the
        ' three points.
        Assert.Equal({-83.2, 27.5, -82.9, 27.8}, {36, 44, 52, 60}.Select(Function(o) BitConverter.ToDouble(b, o)))
        For i = 0 To 2
            ' The record number is big-endian at the record start, so its low byte sits at +3. X
            ' follows at +12 and Y at +20, after the record header and shape type.
            Assert.Equal(i + 1, b(100 + 28 * i + 3))
            Assert.Equal(Lons(i), BitConverter.ToDouble(b, 100 + 28 * i + 12))
            Assert.Equal(Lats(i), BitConverter.ToDouble(b, 100 + 28 * i + 20))
        Next
        ' The index file holds the same 100-byte header plus 8 bytes per record.
        Assert.Equal(100 + 3 * 8, New FileInfo(Path.ChangeExtension(shp, ".shx")).Length)
        Dim dbf = File.ReadAllBytes(Path.ChangeExtension(shp, ".dbf"))
        ' dBASE header: the record count is an Int32 at offset 4, the header length an Int16 at 8,
        ' and the record length an Int16 at 10.
        Assert.Equal(3, BitConverter.ToInt32(dbf, 4))
        ' 33 + 46 × 32 = 1505: a 32-byte header, 46 field descriptors of 32 bytes each, and one
        ' terminator byte.
        Assert.Equal(33 + 46 * 32, BitConverter.ToInt16(dbf, 8))
        Assert.Equal(584, BitConverter.ToInt16(dbf, 10))
        ' The header, three 584-byte records, and one end-of-file byte: 1505 + 1752 + 1 = 3258.
        Assert.Equal(1505 + 3 * 584 + 1, dbf.Length)
        ' The first field of the third record starts after that record's 1-byte deletion flag and
        ' holds its number right-aligned in 10 characters.
        Assert.Equal("         3", System.Text.Encoding.ASCII.GetString(dbf, 1505 + 2 * 584 + 1, 10))
        Assert.True(File.Exists(Path.ChangeExtension(shp, ".prj")))

        ' More records than a Short counts
        File.WriteAllLines(source, {rows(0)}.Concat(Enumerable.Repeat(rows(1), 32770)))
        shown = New Modal({source, shp}).Run(Sub() Main.mnu4ShapeFile.PerformClick())
        Assert.Equal({"Shapefile Output Completed OK", "Conversion completed..."}, shown.Messages)
        Assert.Equal(32770, BitConverter.ToInt32(File.ReadAllBytes(Path.ChangeExtension(shp, ".dbf")), 4))
    End Sub

    ' Where ScatterPlot1 puts each (x, y) on a 200 x 100 page: True where the top of its diamond is.
    Private Shared Function PointsDrawn(plots As frmPlots, xs As Double(), ys As Double()) As Boolean()
        ' The 220 × 120 page leaves a 10-pixel margin around the 200 × 100 area the plot is drawn
        ' into.
        Using page As New Bitmap(220, 120), g = Graphics.FromImage(page)
            plots.ScatterPlot1.Draw(New ComponentDrawArgs(g, New Rectangle(10, 10, 200, 100)))
            Dim x = plots.XAxis1.Range, y = plots.YAxis1.Range
            Return xs.Select(Function(xv, i)
                                 ' Maps the X range linearly onto 10 to 210. For a range of 0 to
                                 ' 2, x = 1 gives 10 + 0.5 × 200 = 110.
                                 Dim px = CInt(10 + (xv - x.Minimum) / (x.Maximum - x.Minimum) * 200)
                                 ' Y is inverted onto 110 down to 10. The −4 moves up from the
                                 ' centre to the top of the diamond.
                                 Dim py = CInt(110 - (ys(i) - y.Minimum) / (y.Maximum - y.Minimum) * 100) - 4
                                 ' A point mapped outside the page reads False without calling
                                 ' GetPixel, which would throw there.
                                 Return px >= 0 AndAlso px < page.Width AndAlso py >= 0 AndAlso py < page.Height AndAlso page.GetPixel(px, py).ToArgb() = Color.Red.ToArgb()
                             End Function).ToArray()
        End Using
    End Function

    Private Function ProcessedpH() As Double()
        ' Column 13 of each data row, read with Val so a decimal point parses on any culture.
        Return File.ReadAllLines(Processed).Skip(1).Select(Function(l) Val(l.Split(","c)(13))).ToArray()
    End Function

    ''' <summary>
    ''' Opens Processed through the File menu and plots list entries 0 and 10. The tests below check
    ''' these as Sample and pH.
    ''' </summary>
    Private Function OpenAndPlotpH() As frmPlots
        Dim plots As New frmPlots()
        plots.Show()
        Call New Modal({Processed}).Run(Sub() plots.OpenToolStripMenuItem.PerformClick())
        plots.ListBox1.SelectedIndex = 0
        plots.ListBox2.SelectedIndex = 10
        plots.plotDataButton.PerformClick()
        Return plots
    End Function

    ' A cancelled File > Open keeps the file read before; X columns other than Sample span their values.
    <Fact>
    Public Sub PlotDataDrawsEachRowInThePHRange()
        Dim pH = ProcessedpH()
        Using plots = OpenAndPlotpH()
            ' A cancelled open shows no message and must keep the file name shown before.
            Assert.Empty(New Modal({Nothing}).Run(Sub() plots.OpenToolStripMenuItem.PerformClick()).Messages)
            Assert.Equal("File: " & Processed, plots.TSSFileName.Text)
            Assert.Equal(pH.Min(), plots.YAxis1.Range.Minimum)
            Assert.Equal(pH.Max(), plots.YAxis1.Range.Maximum)
            ' The Sample axis places the three rows at 0, 1 and 2.
            Assert.Equal({True, True, True}, PointsDrawn(plots, {0, 1, 2}, pH))
            plots.ListBox1.SelectedIndex = 1
            plots.plotDataButton.PerformClick()
            ' Choosing X entry 1 must rescale X to the latitudes, with every point still drawn.
            Assert.Equal({True, True, True}, PointsDrawn(plots, Lats, pH))
        End Using
    End Sub

    <Fact>
    Public Sub PlotScalesRedrawTheGraphAtTheNewRanges()
        Dim pH = ProcessedpH()
        Using plots = OpenAndPlotpH()
            ' The right-click handler is private, so it is called through reflection to open
            ' frmPlotScales.
            plots.GetType().GetMethod("ScatterGraph1_MouseClick1", BindingFlags.NonPublic Or BindingFlags.Instance) _
                .Invoke(plots, {plots.ScatterGraph1, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
            Dim scales = Application.OpenForms.OfType(Of frmPlotScales)().Single()
            ' The scales form opens showing the current Y maximum.
            Assert.Equal(pH.Max(), Val(scales.txtYMax.Text), 9)
            scales.txtXMin.Text = "0.5" : scales.txtXMax.Text = "4"
            scales.txtYMin.Text = "7" : scales.txtYMax.Text = "9"
            ' The text changes are handled before the Paint handler is added, so only paints after
            ' OK are recorded.
            Application.DoEvents()
            Dim painted As New List(Of Double())
            AddHandler plots.ScatterGraph1.Paint, Sub() painted.Add({plots.XAxis1.Range.Minimum, plots.XAxis1.Range.Maximum, plots.YAxis1.Range.Minimum, plots.YAxis1.Range.Maximum})
            scales.butOK.PerformClick()
            Application.DoEvents()

            Assert.Equal(New Double() {0.5, 4, 7, 9}, painted.Last())
            ' X from 0.5 to 4 leaves out sample 0, so only its point is missing.
            Assert.Equal({False, True, True}, PointsDrawn(plots, {0, 1, 2}, pH))
        End Using
    End Sub

    ' File > Print sends the page to the default printer: the cups-pdf printer that .ci/run sets up
    ' writes it into ~/PDF.
    <Fact>
    Public Sub PlotWindowMenusPrintTheAxesAndOpenAbout()
        Dim pH = ProcessedpH()
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' PDFs already present are remembered so that Except finds only the new one.
        Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf"), {})
        Using plots = OpenAndPlotpH()
            Assert.Empty(New Modal().Run(Sub() plots.PrintStripMenuItem1.PerformClick()).Messages)
            Dim printed As FileInfo = Nothing, length As Long = -1
            Dim waited = Stopwatch.StartNew()
            ' Waits until a new PDF exists and its length is nonzero and the same on two polls a
            ' second apart, so the printer has finished writing. It gives up after 60 seconds.
            Do Until (printed IsNot Nothing AndAlso printed.Length = length AndAlso length > 0) OrElse waited.Elapsed.TotalSeconds > 60
                If printed IsNot Nothing Then length = printed.Length
                Threading.Thread.Sleep(1000)
                Dim found = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
                If found IsNot Nothing Then printed = New FileInfo(found)
            Loop
            Assert.NotNull(printed)
            ' With "-" as the output, pdftotext writes the text to standard output.
            Using pdftotext = Process.Start(New ProcessStartInfo("pdftotext", """" & printed.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text = pdftotext.StandardOutput.ReadToEnd()
                For Each shown In {"Sample", "pH", "0", "2", pH.Min().ToString("G6"), pH.Max().ToString("G6")}
                    ' Each label must appear as a whole word, split on spaces and newlines.
                    Assert.Contains(shown, text.Split({" "c, vbLf(0)}, StringSplitOptions.RemoveEmptyEntries))
                Next
            End Using

            plots.AboutToolStripMenuItem.PerformClick()
            Dim about = Application.OpenForms.OfType(Of frmAbout)().Single()
            Assert.True(about.Visible)
            about.Close()
        End Using
    End Sub

    ' A missing file and a bad row are reported; a file of short rows (under 400 bytes each) is read.
    <Fact>
    Public Sub PlotFileThatCannotBeReadIsReported()
        Dim bad = Path.Combine(Dir, "bad.txt")
        File.WriteAllLines(bad, {"header", "1,2,3"})
        Dim shortRows = Path.Combine(Dir, "short.txt")
        ' 20 rows of 4 + 43 = 47 fields each, all under 400 bytes.
        File.WriteAllLines(shortRows, {"header"}.Concat(Enumerable.Repeat("1,A,t,d" & String.Concat(Enumerable.Repeat(",1", 43)), 20)))
        Using plots As New frmPlots()
            For Each c In {({Path.Combine(Dir, "missing.txt"), "File not found"}), ({bad, "Error reading data"}), ({shortRows, Nothing})}
                ' PlotFileName is private and is set through reflection, so ReadPlotData reads
                ' each file without the Open dialog.
                plots.GetType().GetField("PlotFileName", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(plots, c(0))
                ' read starts at the opposite of the expected result, so the assertion below
                ' proves ReadPlotData assigned it.
                Dim read As Boolean = c(1) IsNot Nothing
                Dim shown = New Modal().Run(Sub() read = plots.ReadPlotData())
                Assert.Equal(c(1) Is Nothing, read)
                Assert.Equal(If(c(1) Is Nothing, {}, {c(1)}), shown.Messages)
            Next
        End Using
    End Sub
End Class
