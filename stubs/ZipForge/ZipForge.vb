' Stand-in for ComponentAce's ZipForge component (commercial, served by no registry).
' It holds only what CO2calc uses: the designer's properties and the calls of ZipKML, and
' writes real ZIP archives with System.IO.Compression.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression
Imports System.Text.RegularExpressions

Namespace ComponentAce.Compression.Archiver
    Public Enum CompressionLevel
        Fastest = 1
    End Enum
    Public Enum CompressionMethod
        Deflate = 8
    End Enum
    Public Enum EncryptionAlgorithm
        None = 0
    End Enum
    Public Enum SpanningMode
        None = 0
    End Enum
    Public Enum Zip64Mode
        Auto = 1
    End Enum
End Namespace

Namespace ComponentAce.Compression.ZipForge
    Public Class ZipForge
        Inherits Component

        Public Property Active As Boolean
        Public Property BaseDir As String = ""
        Public Property CompressionLevel As Archiver.CompressionLevel
        Public Property CompressionMethod As Archiver.CompressionMethod
        Public Property CompressionMode As Byte
        Public Property EncryptionAlgorithm As Archiver.EncryptionAlgorithm
        Public Property ExtractCorruptedFiles As Boolean
        Public Property FileName As String = ""
        Public Property InMemory As Boolean
        Public Property OpenCorruptedArchives As Boolean
        Public Property Password As String = ""
        Public Property SFXStub As String = ""
        Public Property SpanningMode As Archiver.SpanningMode
        Public Property StoreNTFSTimeStamps As Boolean
        Public Property TempDir As String
        Public Property UnicodeFilenames As Boolean
        Public Property Zip64Mode As Archiver.Zip64Mode

        Private archive As ZipArchive

        Public Sub OpenArchive(mode As FileMode)
            archive = New ZipArchive(New FileStream(LocalPath(FileName), mode), ZipArchiveMode.Create)
            Active = True
        End Sub

        ''' <summary>Adds the files that the name part of the mask (* and ?, any case) matches,
        ''' each under its path relative to BaseDir.</summary>
        Public Sub AddFiles(fileMask As String)
            Dim full = LocalPath(fileMask)
            Dim pattern As New Regex("^" & Regex.Escape(Path.GetFileName(full)).Replace("\*", ".*").Replace("\?", ".") & "$", RegexOptions.IgnoreCase)
            Dim root = LocalPath(BaseDir).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            For Each file In Directory.GetFiles(Path.GetDirectoryName(full))
                If pattern.IsMatch(Path.GetFileName(file)) Then
                    Dim entryName = If(file.StartsWith(root), file.Substring(root.Length), Path.GetFileName(file))
                    archive.CreateEntryFromFile(file, entryName.Replace(Path.DirectorySeparatorChar, "/"c))
                End If
            Next
        End Sub

        Public Sub CloseArchive()
            archive.Dispose()
            archive = Nothing
            Active = False
        End Sub

        ' Paths come with \ as the separator, as on Windows.
        Private Shared Function LocalPath(p As String) As String
            Return Path.GetFullPath(p.Replace("\"c, Path.DirectorySeparatorChar))
        End Function
    End Class
End Namespace
