' Loads a comma-separated text file of numeric results into a table of 44 rows by record, plots
' any chosen row against another as a scatter graph, and prints or previews that graph. The Open
' menu item sets the file name and calls ReadPlotData, which fills CO2CalcData and nrec and, on
' success, enables the plot button. The two list boxes store the chosen row numbers and names in
' LB1Item, LB2Item and their labels. The plot handlers copy those two rows for records 0 to nrec
' into x and y arrays for ScatterPlot1. Printing builds a PrintDocument whose page handler draws
' the axes and plot into the page's margin bounds.
Imports System.Drawing.Printing

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class frmPlots
    Const DefaultDataLength As Integer = 100

    'Constructor
    Public Sub New()
        InitializeComponent()
        ' The plot button starts disabled in the Load handler, so this handler can first run only
        ' after a file has been read.
        AddHandler plotDataButton.Click, AddressOf OnPlotDataButtonClick

    End Sub

    ''' <summary>
    ''' Visual styles must be switched on before any control is created, and Run blocks until this
    ''' form closes.
    ''' </summary>
    Public Shared Sub Main()

        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New frmPlots())
    End Sub


    ''' <summary>
    ''' Set only by the Open menu item and read by ReadPlotData.
    ''' </summary>
    Private PlotFileName As String
    ''' <summary>
    ''' Row numbers of CO2CalcData chosen for the x and y axes; they start at 0, so a list box with
    ''' no selection plots the record index.
    ''' </summary>
    Private LB1Item As Int16
    Private LB2Item As Int16
    ''' <summary>
    ''' List box texts joined into the graph caption, such as "TA - pH".
    ''' </summary>
    Private LB1Label, LB2Label As String
    ''' <summary>
    ''' The first index is the row, 0 to 43, one per list box entry; the second is the record. It
    ''' stays empty until a file is read.
    ''' </summary>
    Private CO2CalcData(-1, -1) As Double
    ''' <summary>
    ''' After a successful read, this is the index of the last record, one less than the number of
    ''' data rows. As an Int16 it overflows past 32,767 rows, and the read then reports an error.
    ''' </summary>
    Private nrec As Int16 = 0
    ''' <summary>
    ''' Axis captions indexed by the same row number as CO2CalcData; the list box names set in the
    ''' Load handler differ slightly in spelling.
    ''' </summary>
    Dim xLabels As String() = {"Sample", "Lat", "Lon", "Salinity", "temp in", "Pressure in", "Total P", "Total Si", "TA", "TCO2", "pH", "fCO2", "pCO2", "HCO3 in", "CO3 in", "CO2 in", "B Alk in", "OH in", "P Alk in", "Si Alk in", "Revelle in", "Ω Ca in", "Ω Ar in", "xCO2 in", "temp adj", "Pressure adj", "pH adj", "fCO2 adj", "pCO2 adj", "HCO3 adj", "CO3 adj", "CO2 adj", "B Alk out", "OH out", "P Alk adj", "Si Alk adj", "Revelle adj", "Ω Ca adj", "Ω Ar adj", "xCO2 adj", "pCO2_air", "Windspeed", "CO2Flux in", "CO2Flux out"}
    Dim yLabels As String() = {"Sample", "Lat", "Lon", "Salinity", "temp in", "Pressure in", "Total P", "Total Si", "TA", "TCO2", "pH", "fCO2", "pCO2", "HCO3 in", "CO3 in", "CO2 in", "B Alk in", "OH in", "P Alk in", "Si Alk in", "Revelle in", "Ω Ca in", "Ω Ar in", "xCO2 in", "temp adj", "Pressure adj", "pH adj", "fCO2 adj", "pCO2 adj", "HCO3 adj", "CO3 adj", "CO2 adj", "B Alk out", "OH out", "P Alk adj", "Si Alk adj", "Revelle adj", "Ω Ca adj", "Ω Ar adj", "xCO2 adj", "pCO2_air", "Windspeed", "CO2Flux in", "CO2Flux out"}

    ''' <summary>
    ''' Returns True with CO2CalcData holding records 0 to nrec, or shows a message and returns
    ''' False.
    ''' </summary>
    Public Function ReadPlotData() As Boolean
        Dim ifound As Int16 = 0
        Dim fstream As System.IO.StreamReader = Nothing
        Try
            nrec = 0
            fstream = New System.IO.StreamReader(PlotFileName)
            Dim sdatarow As String = ""
            Dim values() As String
            ' Set only after the reader opened, so any earlier exception, not just a missing file,
            ' is reported as "File not found".
            ifound = 1
            ' The header line is read only to skip it; its fields are not used.
            sdatarow = fstream.ReadLine 'Read the headers

            values = Split(sdatarow, ",")

            ' The row capacity is estimated at one row per 400 bytes of file size. A 40,000-byte
            ' file gives nlines = 100, so there is room for rows 0 to 100. A file with more data
            ' rows, such as one of shorter rows, doubles the room when it is full.
            Dim nlines As Long = New System.IO.FileInfo(PlotFileName).Length / 400
            ReDim CO2CalcData(43, nlines)

            Do While fstream.Peek <> -1
                sdatarow = fstream.ReadLine
                values = Split(sdatarow, ",")
                Dim iOutput, iInput As Int16
                iOutput = 0

                ' ReDim Preserve can change only the last bound, which is why records are the
                ' second index. With capacity 0 to 100, record 101 grows it to 0 to 202.
                If nrec > UBound(CO2CalcData, 2) Then ReDim Preserve CO2CalcData(43, 2 * nrec)
                ' Row 0 holds the record's own position (0, 1, 2 and so on), not a value from the
                ' file.
                CO2CalcData(iOutput, nrec) = nrec
                ' Fields 4 to 46, 43 in all, fill rows 1 to 43, so the first four fields are
                ' skipped. A line with fewer than 47 fields throws and ends the read with "Error
                ' reading data". Val reads the leading number and gives 0 for text that starts
                ' with none.
                For iInput = 4 To 46
                    iOutput = iOutput + 1
                    CO2CalcData(iOutput, nrec) = Val(values(iInput))
                Next
                nrec = nrec + 1
            Loop

            fstream.Close()
            ' nrec counts the rows read, so one is taken off to make it the last index; a file
            ' with only a header leaves -1.
            nrec = nrec - 1
            ' Trims the spare capacity so the second bound equals nrec, which the plot loops rely
            ' on.
            ReDim Preserve CO2CalcData(43, nrec)
            Return True

        Catch
            ' A row that cannot be read leaves the file open, so it is closed here.
            If fstream IsNot Nothing Then fstream.Close()
            If ifound = 0 Then
                MsgBox("File not found", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
            Else
                MsgBox("Error reading data", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Data Error")
            End If
            ' The caller then leaves the status text and plot button as they were.
            Return False
        End Try


    End Function

    ''' <summary>
    ''' This function gets called when the user clicks on the Plot Data
    ''' button.
    ''' </summary>
    Private Sub OnPlotDataButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' Both arrays have nrec + 1 entries, one per record, matching the second bound of
            ' CO2CalcData.
            Dim xvalue(nrec), yvalues(nrec), ymin, ymax, xmin, xmax As Double
            Dim nrec2 As Int64
            Dim LBchecked As Int16
            ' The sentinels sit outside typical values, so the first record replaces them.
            ymin = 999999
            ymax = -999999
            xmin = 999999
            xmax = -999999
            For nrec2 = 0 To nrec
                ' Scans all 44 rows and copies only the two chosen ones; when both list boxes pick
                ' the same row, x and y get the same values.
                For LBchecked = 0 To 43
                    If LBchecked = LB1Item Then
                        xvalue(nrec2) = CO2CalcData(LBchecked, nrec2)
                        If xvalue(nrec2) < xmin Then xmin = xvalue(nrec2)
                        If xvalue(nrec2) > xmax Then xmax = xvalue(nrec2)
                    End If
                    If LBchecked = LB2Item Then
                        yvalues(nrec2) = CO2CalcData(LBchecked, nrec2)
                        If yvalues(nrec2) < ymin Then ymin = yvalues(nrec2)
                        If yvalues(nrec2) > ymax Then ymax = yvalues(nrec2)
                    End If
                Next
            Next

            ' Clears the previous plot before the ranges and new points are set.
            ScatterGraph1.ClearData()
            ' Each range spans the values of its column; for column 0 that is 0 to nrec.
            ScatterGraph1.XAxes(0).Range = New Range(xmin, xmax)
            ScatterGraph1.YAxes(0).Range = New Range(ymin, ymax)
            ScatterGraph1.YAxes(0).Caption = yLabels(LB2Item)
            ScatterGraph1.XAxes(0).Caption = xLabels(LB1Item)
            ' Uses the list box texts, while the axis captions come from xLabels and yLabels.
            ScatterGraph1.Caption = LB1Label + " - " + LB2Label

            ScatterPlot1.PlotXY(xvalue, yvalues)
        Catch ex As Exception
            ' Any exception in copying or plotting is shown with its message, and nothing after it
            ' runs.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Plot Error")
        End Try

    End Sub

    ''' <summary>
    ''' Fills both list boxes with the same 44 names as the Load handler and clears the caption.
    ''' Each call adds the names again, and because no value is assigned it returns False.
    ''' </summary>
    Public Function GenerateData() As Boolean

        Dim fields() As String = {"Sample", "Lat", "Lon", "Salinity", "temp in", "Pressure in", "Total P", "Total Si", "TA", "TCO2", "pH", "fCO2", "pCO2", "HCO3 in", "CO3 in", "CO2 in", "B Alk in", "OH in", "P Alk in", "Si Alk in", "Revelle in", "Ω Ca in ", "Ω Ar in", "xCO2 in", "temp adj", "Pressure adj", "pH adj", "fCO2 adj", "pCO2 adj", "HCO3 adj", "CO3 adj", "CO2 adj", "B Alk adj", "OH adj", "P Alk adj", "Si Alk adj", "Revelle adj", "Ω Ca adj ", "Ω Ar adj", "xCO2 adj", "pCO2 air", "Windspeed", "CO2 Flux in", "CO2 Flux adj"}

        Dim i As Int16
        For i = 0 To fields.Length - 1
            ListBox1.Items.Add(fields(i))
            ListBox2.Items.Add(fields(i))
        Next

        ScatterGraph1.Caption = ""

    End Function

    ''' <summary>
    ''' Returns dataLength random values, each NextDouble in [0, 1) times sin(index / 3.15), so
    ''' every value lies strictly between -1 and 1 and index 0 always gives 0. A length below 1
    ''' throws.
    ''' </summary>
    Private Shared Function GenerateData(ByVal dataLength As Integer) As Double()

        If dataLength < 1 Then
            Throw New ArgumentOutOfRangeException("dataLength", dataLength, "Data length must be positive.")
        End If

        Dim generatedData As Double() = New Double(dataLength - 1) {}
        Dim generator As Random = New Random()

        For index As Integer = 0 To dataLength - 1
            generatedData(index) = generator.NextDouble() * System.Math.Sin(index / 3.15)
        Next

        Return generatedData

    End Function

    Private Sub frmPlots_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The order of names matches the rows of CO2CalcData: index 0 is the record index and
        ' index i is field i + 3 of each data line.
        Dim fields() As String = {"Sample", "Lat", "Lon", "Salinity", "temp in", "Pressure in", "Total P", "Total Si", "TA", "TCO2", "pH", "fCO2", "pCO2", "HCO3 in", "CO3 in", "CO2 in", "B Alk in", "OH in", "P Alk in", "Si Alk in", "Revelle in", "Ω Ca in ", "Ω Ar in", "xCO2 in", "temp adj", "Pressure adj", "pH adj", "fCO2 adj", "pCO2 adj", "HCO3 adj", "CO3 adj", "CO2 adj", "B Alk adj", "OH adj", "P Alk adj", "Si Alk adj", "Revelle adj", "Ω Ca adj ", "Ω Ar adj", "xCO2 adj", "pCO2 air", "Windspeed", "CO2 Flux in", "CO2 Flux adj"}
        Dim i As Int16
        For i = 0 To fields.Length - 1
            ListBox1.Items.Add(fields(i))
            ListBox2.Items.Add(fields(i))
        Next

        ScatterGraph1.Caption = ""
        ' Stays disabled until ReadPlotData succeeds, so the plot button cannot be clicked before
        ' a file is loaded.
        plotDataButton.Enabled = False
    End Sub


    ''' <summary>
    ''' Same as the handler below except that the scales form is shown without an owner; this one
    ''' has no Handles clause.
    ''' </summary>
    Private Sub ScatterGraph1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = MouseButtons.Right Then frmPlotScales.Show()

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The index picks the row of CO2CalcData for the x axis and the item text goes into the
        ' caption.
        LB1Item = ListBox1.SelectedIndex
        LB1Label = ListBox1.SelectedItem.ToString


    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' As for the first list box, but for the y axis.
        LB2Item = ListBox2.SelectedIndex
        LB2Label = ListBox2.SelectedItem.ToString
    End Sub


    Private Sub ScatterGraph1_MouseClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScatterGraph1.MouseClick
        ' A right click opens the scale settings form for this window. A left click does nothing.
        If e.Button = MouseButtons.Right Then frmPlotScales.Show(Me)
    End Sub


    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        ' When this form was started by Main, closing it ends Application.Run and so the program.
        Close()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim FileDialog1 As New System.Windows.Forms.OpenFileDialog
        ' With no arguments, closes every file opened through the Visual Basic FileOpen functions.
        FileSystem.FileClose()
        With FileDialog1
            ' A name typed without an extension gets .txt appended.
            .AddExtension = True
            .Title = "Processed CO2calc File"
            .DefaultExt = "txt"
            .Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
            ' A cancelled dialog keeps the file read before.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub

            PlotFileName = .FileName
        End With
        ' Only a successful read shows the file name in the status strip and enables plotting.
        If ReadPlotData() = True Then
            TSSFileName.Text = "File: " & PlotFileName
            plotDataButton.Enabled = True
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub


    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Shows the scales form without an owner and without waiting for it to close.
        frmPlotScales.Show()
    End Sub

    ''' <summary>
    ''' Copies the two chosen rows the way the plot button does, but neither clears the graph nor
    ''' sets axis ranges, so the axes keep their last range. Any exception is swallowed with no
    ''' message.
    ''' </summary>
    Private Sub PlotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotToolStripMenuItem.Click
        Try

            Dim xvalue(nrec), yvalues(nrec) As Double
            Dim nrec2 As Int64
            Dim LBchecked As Int16

            For nrec2 = 0 To nrec
                For LBchecked = 0 To 43
                    If LBchecked = LB1Item Then
                        xvalue(nrec2) = CO2CalcData(LBchecked, nrec2)
                    End If
                    If LBchecked = LB2Item Then
                        yvalues(nrec2) = CO2CalcData(LBchecked, nrec2)

                    End If

                Next
            Next


            ScatterGraph1.YAxes(0).Caption = yLabels(LB2Item)
            ScatterGraph1.XAxes(0).Caption = xLabels(LB1Item)
            ScatterGraph1.Caption = LB1Label + " - " + LB2Label

            ScatterPlot1.PlotXY(xvalue, yvalues)
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Splits the margin bounds, draws each axis in its strip and the plot in the framed graph
    ''' area. It never sets HasMorePages, so one page is printed.
    ''' </summary>
    Private Sub PrintPageWithAxes(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim graphics As System.Drawing.Graphics = e.Graphics
        Dim graphBounds, xAxisBounds, yAxisBounds As Rectangle


        ' get the different elements bounds given the margin bounds
        GetElementsBounds(e, graphBounds, xAxisBounds, yAxisBounds)

        ' draw the axes and the graph
        XAxis1.Draw(New ComponentDrawArgs(graphics, xAxisBounds), XAxisPosition.Bottom)
        YAxis1.Draw(New ComponentDrawArgs(graphics, yAxisBounds), YAxisPosition.Left)

        ' The white fill comes before the plot is drawn, since filling afterwards would cover the
        ' points.
        graphics.FillRectangle(Brushes.White, graphBounds)
        graphics.DrawRectangle(Pens.Black, graphBounds)

        ' add the chart to the graphics
        ScatterPlot1.Draw(New ComponentDrawArgs(graphics, graphBounds))
    End Sub

    Private Sub OnPrintPreviewClick(ByVal sender As Object, ByVal e As EventArgs) Handles printPreviewButton.Click

        Dim ppBoxPrintDocument As PrintDocument = Nothing

        Try
            ppBoxPrintDocument = New PrintDocument()

            ' Print the graph only if there is a default printer installed
            If ppBoxPrintDocument.PrinterSettings.IsValid Then
                ' Add a handler that is called when printing a page.
                AddHandler ppBoxPrintDocument.PrintPage, GetPrintPageEventHandler()
                graphPrintPreviewDialog.Document = ppBoxPrintDocument
                ' The preview calls the page handler while the dialog is open, and ShowDialog
                ' blocks until it closes, so the Finally disposes the document only afterwards.
                graphPrintPreviewDialog.ShowDialog(Me)
            Else
                MessageBox.Show(Me, New InvalidPrinterException(ppBoxPrintDocument.PrinterSettings).Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            ppBoxPrintDocument.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Handles both the print button and the print menu item.
    ''' </summary>
    Private Sub OnPrintClick(ByVal sender As Object, ByVal e As EventArgs) Handles printButton.Click, PrintStripMenuItem1.Click

        Dim ppBoxPrintDocument As PrintDocument = Nothing

        Try
            ppBoxPrintDocument = New PrintDocument()

            ' Print the graph only if there is a default printer installed
            If ppBoxPrintDocument.PrinterSettings.IsValid Then
                AddHandler ppBoxPrintDocument.PrintPage, GetPrintPageEventHandler()
                ' Print runs the page handler before returning, so the document can be disposed in
                ' the Finally.
                ppBoxPrintDocument.Print()
            Else
                MessageBox.Show(Me, New InvalidPrinterException(ppBoxPrintDocument.PrinterSettings).Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Finally
            ppBoxPrintDocument.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Draws only the plot, stretched over the whole margin area, with no axes or frame.
    ''' </summary>
    Private Sub PrintPageEntireGraph(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim graphics As System.Drawing.Graphics = e.Graphics
        Dim graphBounds As Rectangle = e.MarginBounds


        ' add the chart to the graphics
        ScatterPlot1.Draw(New ComponentDrawArgs(graphics, graphBounds))
    End Sub

    ' The page's margin bounds: a y-axis strip on the left, an x-axis strip at the bottom and the
    ' graph area beside and above them.
    Private Sub GetElementsBounds(ByVal e As PrintPageEventArgs, ByRef graphBounds As Rectangle, ByRef xAxisBounds As Rectangle, ByRef yAxisBounds As Rectangle)
        Dim m As Rectangle = e.MarginBounds
        ' With margin bounds at (100, 100) sized 650 by 900, the y-axis width is 650 \ 8 = 81 and
        ' the x-axis height is 900 \ 12 = 75. The graph is then (181, 100, 569, 825), the x axis
        ' (181, 925, 569, 75) and the y axis (100, 100, 81, 825).
        Dim yAxisWidth As Integer = m.Width \ 8, xAxisHeight As Integer = m.Height \ 12
        graphBounds = New Rectangle(m.X + yAxisWidth, m.Y, m.Width - yAxisWidth, m.Height - xAxisHeight)
        xAxisBounds = New Rectangle(graphBounds.X, graphBounds.Bottom, graphBounds.Width, xAxisHeight)
        yAxisBounds = New Rectangle(m.X, m.Y, yAxisWidth, graphBounds.Height)
    End Sub

    ' return the print page event handler to respond to the printing events.
    Private Function GetPrintPageEventHandler() As System.Drawing.Printing.PrintPageEventHandler
        ' Printing draws the axes and the plot separately.
        Return AddressOf PrintPageWithAxes
    End Function

    ' The Help menu does what the main window's Help menu does.
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Help.ShowHelp(Me, "co2calchelp.chm", HelpNavigator.TableOfContents)
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        Help.ShowHelp(Me, "co2calchelp.chm", HelpNavigator.Index)
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        ' Find with an empty keyword opens the search page without a search term.
        Help.ShowHelp(Me, "co2calchelp.chm", HelpNavigator.Find, "")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows the About form without an owner and without waiting for it to close.
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' The button's click also runs OnPlotDataButtonClick, attached in the constructor, so plotting
    ''' does not depend on this empty handler.
    ''' </summary>
    Private Sub plotDataButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plotDataButton.Click

    End Sub
End Class
