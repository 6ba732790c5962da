Imports ComponentAce.Compression.ZipForge
Imports System.IO
Module modZip
Function ZipKML(Folder As String, FileName As String) As Boolean
' Any failure jumps to EarlyExit, which shows the error text in a message box and returns False.
On Error GoTo EarlyExit
Dim zFile As ZipForge
    
       zFile = New ZipForge
        With zFile
            .FileName = Folder & ParseFile(FileName, 3) & ".kmz"
            .OpenArchive(FileMode.Create)
            ' Entries are stored relative to Folder, so the images sit under files\ inside the
            ' archive.
            .BaseDir = Folder
            .AddFiles(Folder + "\doc.kml")
            If Not System.IO.Directory.Exists((Folder & "\files")) Then MkDir(Folder & "\files")
            My.Computer.Clipboard.SetImage(frmAbout.Picture1.Image)
            frmAbout.Picture1.Image.Save(Path.Combine(Folder, "files", "CO2Calc.png"))
            My.Computer.Clipboard.SetImage(frmAbout.PictureBox1.Image)
            frmAbout.PictureBox1.Image.Save(Path.Combine(Folder, "files", "CO2Calc48x48.ico"))
            ' Both images must be saved before this line; the co2*.* mask picks up both of them.
            .AddFiles(Folder + "\files\co2*.*")
            .CloseArchive()
            ' Cleanup runs only after CloseArchive has written the archive.
            My.Computer.FileSystem.DeleteFile(Folder & "\doc.kml")
            My.Computer.FileSystem.DeleteFile(Folder & "\files\CO2Calc48x48.ico")
            My.Computer.FileSystem.DeleteFile(Folder & "\files\CO2Calc.png")
            RmDir(Folder & "\files")
            MsgBox("KML Output Completed OK", MsgBoxStyle.Exclamation, "KML Output")
         End With
    ZipKML = True
    Exit Function
EarlyExit:
    MsgBox(Err.Description)
    ' An archive left open by the error is closed, so its file is released.
    If zFile.Active Then zFile.CloseArchive()
End Function

End Module
