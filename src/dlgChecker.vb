''' <summary>
''' Previews the opening lines of a comma-separated file in a grid so the user can judge its format,
''' leaving the answer in varsCO2App.CorrectFormat. Readtest stores the path, fills the grid and
''' blocks in ShowDialog. The update button rereads that path using the count in numLines. Loading
''' sets the flag True, the radio buttons change it and cancel clears it.
''' </summary>
Friend Class dlgChecker

    Private DataFileIn As String
    Private nRecs As Long

    Public Function Readtest(ByVal FileIn As String, _
                             ByVal nRecords As Long) As Boolean

        Dim LineIn As String
        DataFileIn = FileIn

        numLines.Value = nRecords
        nRecords = CLng(numLines.Value)
        nRecs = nRecords
        Dim vars As String()
        LineIn = ""
        ' nRecs ends up 5 whatever nRecords was, and the loop runs while i <= nRecs, so the first
        ' preview shows at most six lines.
        nRecs = 5

        ' reads the test lines from DataFileIn and adds them to the Grid (initially)

        Dim sr As IO.StreamReader = Nothing
        Try
            sr = New IO.StreamReader(FileIn)
            Dim i As Int16 = 0
            While Not sr.Peek() = -1 And i <= nRecs

                LineIn = sr.ReadLine
                ' Split breaks at every comma, even inside quotes, so a,"b,c" fills three cells.
                vars = Split(LineIn, ",")
                DataGridView1.Rows.Add(vars)

                i += 1
            End While
            sr.Close()

        Catch f As Exception
            ' Every exception, not only a missing file, lands here: the file is closed, the
            ' error shown, and ShowDialog skipped, so Readtest returns False.
            If sr IsNot Nothing Then sr.Close()
            MsgBox(f.Message, MsgBoxStyle.Critical, "File Error")
            Exit Function
        End Try
        ' ShowDialog blocks until the dialog closes; True only means the file was read, and the
        ' user's choice is left in CorrectFormat.
        ShowDialog()
        Readtest = True

    End Function

    Private Function ParseLine(ByVal oneLine As String) As String()
        ' Splits only at commas followed by an even number of double quotes, that is, outside
        ' quoted fields: a,"b,c",d gives a, "b,c" with its quotes kept, and d.
        Const regexstring As String = ",(?=(?:[^""]*""[^""]*"")*(?![^""]*""))"
        Dim theRegex As New System.Text.RegularExpressions.Regex(regexstring)
        Return theRegex.Split(oneLine)
    End Function

    Private Sub butUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUpdate.Click

        Dim LineIn As String
        ' With numLines at 10 the loop adds up to eleven lines, since i counts 0 through 10.
        nRecs = CLng(numLines.Value)
        Dim vars As String()
        LineIn = ""
        DataGridView1.Rows.Clear()
        ' DoEvents lets the emptied grid repaint before the file is reread.
        System.Windows.Forms.Application.DoEvents()
        Dim sr As IO.StreamReader = Nothing
        Try
            sr = New IO.StreamReader(DataFileIn)
            Dim i As Int16 = 0
            While Not sr.Peek() = -1 And i <= nRecs

                LineIn = sr.ReadLine
                vars = Split(LineIn, ",")
                DataGridView1.Rows.Add(vars)

                i += 1
            End While
            sr.Close()

        Catch f As Exception
            If sr IsNot Nothing Then sr.Close()
            MsgBox(f.Message, MsgBoxStyle.Critical, "File Error")
            Exit Sub
        End Try

    End Sub

    Private Sub rbYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbYes.CheckedChanged
        varsCO2App.CorrectFormat = True
    End Sub

    Private Sub rbNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNo.CheckedChanged
        varsCO2App.CorrectFormat = False
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        varsCO2App.CorrectFormat = False
        Close()
    End Sub

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click
        ' Close ends ShowDialog and enables the main window again (Dispose left it disabled under
        ' Mono); cmdProcess_Click disposes the dialog.
        Close()
    End Sub

    Private Sub dlgChecker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' default settings
        varsCO2App.CorrectFormat = True
    End Sub

End Class
