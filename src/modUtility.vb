Module modUtility
    ''' <summary>
    ''' Part 1 is the folder with its trailing separator, 2 the file name with its extension and 3
    ''' the file name without it. Both / and \ count as separators.
    ''' </summary>
    Public Function ParseFile(ByVal sPath As String, ByVal Part As Short) As String
        Dim nSep As Integer = Math.Max(InStrRev(sPath, "\"), InStrRev(sPath, "/"))
        Dim sName As String = Mid(sPath, nSep + 1)
        Select Case Part
            Case 1
                ParseFile = Microsoft.VisualBasic.Left(sPath, nSep)
            Case 2
                ParseFile = sName
            Case Else
                If InStrRev(sName, ".") > 0 Then sName = Microsoft.VisualBasic.Left(sName, InStrRev(sName, ".") - 1)
                ParseFile = sName
        End Select
    End Function

    Public Function fMin(ByVal a As Double, ByVal b As Double) As Double
        fMin = Math.Min(a, b)
    End Function

    Public Function fMax(ByVal a As Double, ByVal b As Double) As Double
        fMax = Math.Max(a, b)
    End Function
End Module
