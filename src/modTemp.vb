' Builds an update-feed address and an updater object, showing any error's text in a message box.
Imports System.IO.Ports


Module modTemp
    Public Function callingWS() As Boolean
        Try
            Dim url As String = "http://appcast.example/appcast/CO2calc_win_appcast.xml"
            Dim ws = New WinSparkle()

        Catch
            MsgBox(Err.Description)
        End Try
    End Function

End Module
