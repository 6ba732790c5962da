''' <summary>
''' Holds the program's shared state as module-level values: the structures laid out for writing
''' shapefile and DBF records, the serial-port and CO2 flux settings, the input and output values of
''' the form, option label arrays, and the special characters used in displayed text. Everything is
''' Public, so any module reads and changes it directly.
''' </summary>
Module varsCO2App

    'Mod metadata structure
    Structure ShapefileHeader
        ''' <summary>
        ''' The file code is split into four bytes because the shapefile standard stores it
        ''' big-endian, while Ver and ShapeType below are little-endian Int32 values.
        ''' </summary>
        Dim FileCode1 As Byte
        Dim FileCode2 As Byte
        Dim FileCode3 As Byte
        Dim FileCode4 As Byte
        ''' <summary>
        ''' Five Int32 fields fill the 20 bytes between the file code and the file length.
        ''' </summary>
        Dim Unused4 As Int32
        Dim Unused8 As Int32
        Dim Unused12 As Int32
        Dim Unused16 As Int32
        Dim Unused20 As Int32
        ''' <summary>
        ''' The file length is big-endian and counted in 16-bit words, so it is also split into
        ''' bytes.
        ''' </summary>
        Dim FileLen1 As Byte
        Dim FileLen2 As Byte
        Dim FileLen3 As Byte
        Dim FileLen4 As Byte
        Dim Ver As Int32
        Dim ShapeType As Int32
        Dim XMin As Double
        Dim YMin As Double
        Dim XMax As Double
        Dim YMax As Double
        Dim ZMin As Double
        Dim ZMax As Double
        Dim mMin As Double
        Dim mMax As Double
    End Structure
    Structure ShpRecordHeader
        ''' <summary>
        ''' Record number and content length are both big-endian in the shapefile record header.
        ''' </summary>
        Dim RecNu1 As Byte
        Dim RecNu2 As Byte
        Dim RecNu3 As Byte
        Dim RecNu4 As Byte
        Dim ConLen1 As Byte
        Dim ConLen2 As Byte
        Dim ConLen3 As Byte
        Dim ConLen4 As Byte
    End Structure
    Structure ShxRecord
        ''' <summary>
        ''' Each index entry holds the big-endian offset of a record in the main file, followed by
        ''' its content length.
        ''' </summary>
        Dim Offset1 As Byte
        Dim Offset2 As Byte
        Dim Offset3 As Byte
        Dim Offset4 As Byte
        Dim ConLen1 As Byte
        Dim ConLen2 As Byte
        Dim ConLen3 As Byte
        Dim ConLen4 As Byte
    End Structure
    Structure ShpRecordPoint
        Dim ShapeType As Int32
        Dim x As Double
        Dim y As Double
    End Structure
    Public BatchFileOut As String
    Public Const ShpFileType As Integer = 1
    Public Const ShpFileCode As Integer = 9994
    Public Const ShpVer As Integer = 1000
    ''' <summary>
    ''' Ten 16-bit words equal the 20-byte content of ShpRecordPoint: 4 bytes of shape type plus two
    ''' 8-byte Doubles.
    ''' </summary>
    Public Const ShpContentLen As Integer = 10
    Public ShpFileLen As Integer
    Public ShxFileLen As Integer
    Public ShxOffset As Integer
    Public CorrectFormat As Boolean = False
    Public COMParams As COMSettings
    Public CO2FluxParams As CO2FluxParameters
    'DBF file output
    Structure DBFHeader
        ''' <summary>
        ''' The fixed-length strings and the integer widths add up to a 32-byte header: 1 + 1 + 1 +
        ''' 1 + 4 + 2 + 2 + 20.
        ''' </summary>
        <VBFixedString(1)> Dim Version As String
        <VBFixedString(1)> Dim LastUpdateYr As String
        <VBFixedString(1)> Dim LastUpdateMo As String
        <VBFixedString(1)> Dim LastUpdateDa As String
        Dim NumRecs As Integer
        Dim NumBytesHeader As Short
        Dim NumBytesRec As Short
        <VBFixedString(20)> Dim Trash As String
    End Structure
    Structure DBFFieldDesc
        <VBFixedString(11)> Dim fName As String
        Dim fType As Char
        <VBFixedString(4)> Dim DataAddress As String
        Dim Length As Char
        Dim DecimalCount As Char
        <VBFixedString(14)> Dim Trash As String
    End Structure
    Structure DBFField
        Dim Value As Object
        Dim DBFType As Char
        Dim nC As Short
        Dim nd As Short
    End Structure

    Structure COMSettings
        Dim Port As String
        Dim DataBits As String
        Dim StopBits As String
        Dim Baud As String
        Dim Parity As String
    End Structure
    Structure CO2FluxParameters
        Dim Windspeed As Double
        Dim pCO2Air As Double
        Dim CO2FluxInput As Double
        Dim CO2FluxOutput As Double
    End Structure
    ''' <summary>
    ''' The upper bound is 40, so the array has 41 elements, indexed 0 to 40.
    ''' </summary>
    Public DataC(40) As Double
    Public kpHOpt(4) As String
    Public kOpt(14) As String
    Public khso4opt(2) As String
    Public kBopt(2) As String
    'Input data in the form
    Public SampDate As String
    Public SampTime As String
    Public SampLon As String
    Public SampLonDir As String
    Public SampLat As String
    Public SampLatDir As String
    Public SampComment As String
    Public SampName As String
    Public bBatch As Boolean
    Public bRecord As Boolean
    Public bLogGPS As Boolean
    Public Salinity As Double
    Public TempIn As Double
    Public PressureIn As Double
    Public TotalP As Double
    Public TotalSi As Double
    Public TA As Double
    Public TCO2 As Double
    Public pH As Double
    Public fCO2 As Double
    Public pCO2 As Double
    'output in the form
    Public TempOut As Double
    Public PressureOut As Double
    Public WhoseKSO4 As Short
    Public WhichKs As Short
    Public pHScale As Short
    Public whichB As Short
    Public WhoseFlux As Short
    Public Pts As Short
    Public fnSaveFile As Short
    Public WhichWSUnits As Short
    Public kFlux(3) As String
    Public kWSUnits(2) As String
    Public FormFileIn As String
    Public BatchFileIn() As String

    'Special characters
    Public Omega As String = ChrW(Convert.ToInt32("03A9", 16))
    ''' <summary>
    ''' Like Omega, each symbol is built by parsing a hexadecimal Unicode code point with base 16
    ''' and passing it to ChrW.
    ''' </summary>
    Public lc2 As String = ChrW(Convert.ToInt32("2082", 16))
    Public lc3 As String = ChrW(Convert.ToInt32("2083", 16))
    Public GreekF As String = ChrW(Convert.ToInt32("0192", 16))
    Public mu As String = ChrW(Convert.ToInt32("00B5", 16))
    Public degreeSym As String = ChrW(Convert.ToInt32("00b0", 16))

End Module
