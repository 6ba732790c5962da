Imports System.IO
Imports CO2calc

''' <summary>
''' A shown main window (so its Load has run Initiate) with the reference choices, and a folder
''' of its own for the files a test writes.
''' </summary>
Public MustInherit Class WithMainForm
    Implements IDisposable

    Friend ReadOnly Main As CO2calcMain
    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "co2calc-tests-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(Dir)
        Main = New CO2calcMain()
        Main.Show()
        varsCO2App.WhichKs = 4 : varsCO2App.WhoseKSO4 = 1 : varsCO2App.whichB = 1 : varsCO2App.pHScale = 1
        varsCO2App.WhoseFlux = 1 : varsCO2App.WhichWSUnits = 1
        varsCO2App.BatchFileIn = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        Main.Dispose()
        Directory.Delete(Dir, True)
    End Sub
End Class
