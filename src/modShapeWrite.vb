''' <summary>
''' Writes a point shapefile set (.shp, .shx, .dbf and .prj) one point at a time. A caller fills
''' field descriptors with InitFields, then calls WriteShapeHeads once to create the files and write
''' placeholder headers plus the complete DBF header, then WriteShapeRecords for each point with
''' 1-based record numbers, and finally WriteShapeTails to rewrite the .shp and .shx headers with
''' real lengths and bounds, stamp the DBF record count and write the projection file. File numbers
''' travel between these calls through ByRef arguments, and WriteShapeHeads also sets lengths and an
''' offset in the shared varsCO2App object. Each record's start is computed from its number, not
''' taken from the current file pointer. The remaining functions split Integers into big-endian
''' bytes, as the shapefile format requires for its file code, lengths and record headers.
''' </summary>
Module modShapeWrite

    ''' <summary>
    ''' Fills DBFField with the 46 column descriptors of the "CO2" layout (indices 0 to 45); any
    ''' other FieldType matches no case, leaves the array as passed and still returns True. Value
    ''' holds the column name here, while WriteDBFRecord later writes whatever Value then holds as
    ''' row data, so names are replaced by data before records go out.
    ''' </summary>
    Public Function InitFields(ByRef FieldType As String, ByRef DBFField() As DBFField) As Boolean
        InitFields = True
        Try
            Select Case FieldType
                Case "CO2"
                    ' Id, Name, Time_, Date_ and Comment are 10 wide; the 41 numeric columns are
                    ' 13 wide with 3 decimals. A record is therefore 5*10 + 41*13 = 583 data
                    ' bytes. Names must fit in 10 characters, since WriteDBFFields keeps only the
                    ' rightmost 10.
                    ReDim DBFField(45)
                    DBFField(0).Value = "Id"
                    DBFField(0).DBFType = "N"
                    DBFField(0).nC = 10
                    DBFField(0).nd = 0

                    DBFField(1).Value = "Name"
                    DBFField(1).DBFType = "C"
                    DBFField(1).nC = 10
                    DBFField(1).nd = 0

                    DBFField(2).Value = "Time_"
                    DBFField(2).DBFType = "C"
                    DBFField(2).nC = 10
                    DBFField(2).nd = 0

                    DBFField(3).Value = "Date_"
                    DBFField(3).DBFType = "C"
                    DBFField(3).nC = 10
                    DBFField(3).nd = 0

                    DBFField(4).Value = "Salinity"
                    DBFField(4).DBFType = "N"
                    DBFField(4).nC = 13
                    DBFField(4).nd = 3

                    DBFField(5).Value = "temp_in"
                    DBFField(5).DBFType = "N"
                    DBFField(5).nC = 13
                    DBFField(5).nd = 3

                    DBFField(6).Value = "Press_in"
                    DBFField(6).DBFType = "N"
                    DBFField(6).nC = 13
                    DBFField(6).nd = 3

                    DBFField(7).Value = "Total_P"
                    DBFField(7).DBFType = "N"
                    DBFField(7).nC = 13
                    DBFField(7).nd = 3

                    DBFField(8).Value = "Total_Si"
                    DBFField(8).DBFType = "N"
                    DBFField(8).nC = 13
                    DBFField(8).nd = 3

                    DBFField(9).Value = "TA_in"
                    DBFField(9).DBFType = "N"
                    DBFField(9).nC = 13
                    DBFField(9).nd = 3

                    DBFField(10).Value = "TCO2_in"
                    DBFField(10).DBFType = "N"
                    DBFField(10).nC = 13
                    DBFField(10).nd = 3

                    DBFField(11).Value = "pH_in"
                    DBFField(11).DBFType = "N"
                    DBFField(11).nC = 13
                    DBFField(11).nd = 3

                    DBFField(12).Value = "fCO2_in"
                    DBFField(12).DBFType = "N"
                    DBFField(12).nC = 13
                    DBFField(12).nd = 3

                    DBFField(13).Value = "pCO2_in"
                    DBFField(13).DBFType = "N"
                    DBFField(13).nC = 13
                    DBFField(13).nd = 3

                    DBFField(14).Value = "HCO3_in"
                    DBFField(14).DBFType = "N"
                    DBFField(14).nC = 13
                    DBFField(14).nd = 3

                    DBFField(15).Value = "CO3_in"
                    DBFField(15).DBFType = "N"
                    DBFField(15).nC = 13
                    DBFField(15).nd = 3

                    DBFField(16).Value = "CO2_in"
                    DBFField(16).DBFType = "N"
                    DBFField(16).nC = 13
                    DBFField(16).nd = 3

                    DBFField(17).Value = "B_Alk_in"
                    DBFField(17).DBFType = "N"
                    DBFField(17).nC = 13
                    DBFField(17).nd = 3

                    DBFField(18).Value = "OH_in"
                    DBFField(18).DBFType = "N"
                    DBFField(18).nC = 13
                    DBFField(18).nd = 3

                    DBFField(19).Value = "P_Alk_in"
                    DBFField(19).DBFType = "N"
                    DBFField(19).nC = 13
                    DBFField(19).nd = 3

                    DBFField(20).Value = "Si_Alk_in"
                    DBFField(20).DBFType = "N"
                    DBFField(20).nC = 13
                    DBFField(20).nd = 3

                    DBFField(21).Value = "Revelle_in"
                    DBFField(21).DBFType = "N"
                    DBFField(21).nC = 13
                    DBFField(21).nd = 3

                    DBFField(22).Value = "Ca_in"
                    DBFField(22).DBFType = "N"
                    DBFField(22).nC = 13
                    DBFField(22).nd = 3

                    DBFField(23).Value = "Ar_in"
                    DBFField(23).DBFType = "N"
                    DBFField(23).nC = 13
                    DBFField(23).nd = 3

                    DBFField(24).Value = "xCO2_in"
                    DBFField(24).DBFType = "N"
                    DBFField(24).nC = 13
                    DBFField(24).nd = 3

                    DBFField(25).Value = "temp_adj"
                    DBFField(25).DBFType = "N"
                    DBFField(25).nC = 13
                    DBFField(25).nd = 3

                    DBFField(26).Value = "Press_adj"
                    DBFField(26).DBFType = "N"
                    DBFField(26).nC = 13
                    DBFField(26).nd = 3

                    DBFField(27).Value = "pH_adj"
                    DBFField(27).DBFType = "N"
                    DBFField(27).nC = 13
                    DBFField(27).nd = 3

                    DBFField(28).Value = "fCO2_adj"
                    DBFField(28).DBFType = "N"
                    DBFField(28).nC = 13
                    DBFField(28).nd = 3

                    DBFField(29).Value = "pCO2_adj"
                    DBFField(29).DBFType = "N"
                    DBFField(29).nC = 13
                    DBFField(29).nd = 3

                    DBFField(30).Value = "HCO3_adj"
                    DBFField(30).DBFType = "N"
                    DBFField(30).nC = 13
                    DBFField(30).nd = 3

                    DBFField(31).Value = "CO3_adj"
                    DBFField(31).DBFType = "N"
                    DBFField(31).nC = 13
                    DBFField(31).nd = 3

                    DBFField(32).Value = "CO2_adj"
                    DBFField(32).DBFType = "N"
                    DBFField(32).nC = 13
                    DBFField(32).nd = 3

                    DBFField(33).Value = "B_Alk_adj"
                    DBFField(33).DBFType = "N"
                    DBFField(33).nC = 13
                    DBFField(33).nd = 3

                    DBFField(34).Value = "OH_adj"
                    DBFField(34).DBFType = "N"
                    DBFField(34).nC = 13
                    DBFField(34).nd = 3

                    DBFField(35).Value = "P_Alk_adj"
                    DBFField(35).DBFType = "N"
                    DBFField(35).nC = 13
                    DBFField(35).nd = 3

                    DBFField(36).Value = "Si_Alk_ad"
                    DBFField(36).DBFType = "N"
                    DBFField(36).nC = 13
                    DBFField(36).nd = 3

                    DBFField(37).Value = "Revelleadj"
                    DBFField(37).DBFType = "N"
                    DBFField(37).nC = 13
                    DBFField(37).nd = 3

                    DBFField(38).Value = "Ca_adj"
                    DBFField(38).DBFType = "N"
                    DBFField(38).nC = 13
                    DBFField(38).nd = 3

                    DBFField(39).Value = "Ar_adj"
                    DBFField(39).DBFType = "N"
                    DBFField(39).nC = 13
                    DBFField(39).nd = 3

                    DBFField(40).Value = "xCO2_adj"
                    DBFField(40).DBFType = "N"
                    DBFField(40).nC = 13
                    DBFField(40).nd = 3

                    DBFField(41).Value = "pCO2_Air"
                    DBFField(41).DBFType = "N"
                    DBFField(41).nC = 13
                    DBFField(41).nd = 3

                    DBFField(42).Value = "Windspeed"
                    DBFField(42).DBFType = "N"
                    DBFField(42).nC = 13
                    DBFField(42).nd = 3

                    DBFField(43).Value = "CO2Flx_in"
                    DBFField(43).DBFType = "N"
                    DBFField(43).nC = 13
                    DBFField(43).nd = 3

                    DBFField(44).Value = "CO2Flx_adj"
                    DBFField(44).DBFType = "N"
                    DBFField(44).nC = 13
                    DBFField(44).nd = 3

                    DBFField(45).Value = "Comment"
                    DBFField(45).DBFType = "C"
                    DBFField(45).nC = 10
                    DBFField(45).nd = 0

            End Select
        Catch
            ' A failure partway leaves the array resized, with only the descriptors set before the
            ' error.
            InitFields = False
            MsgBox(Err.Description, MsgBoxStyle.Information, "InitCO2Fields")
        End Try
    End Function
    '' Only called from AskDBF 
    ''
    '' Writes headers for ArcView Shapefile Read functions
    ''
    Public Sub WriteShapeHeads(ByRef Prefix As String, ByRef fName As String, ByRef lunShp As Short, ByRef lunShx As Short, ByRef lunDBF As Short, ByRef DBHeader As DBFHeader, ByRef DBFields() As DBFField, ByRef nFields As Integer) 'Adapted from ArcView example in Chapter 2, Shapefiles don't lie
        Dim RecNum As Integer
        Dim ShpRecLen As Integer
        Dim RecLen As Short
        Dim ShpFile As String
        Dim XMin As Double
        Dim XMax As Double
        Dim YMin As Double
        Dim YMax As Double
        Dim ZMin As Double
        Dim ZMax As Double

        Try
            ' 50 is the shapefile header length counted in 16-bit words, i.e. 100 bytes.
            varsCO2App.ShxOffset = 50
            ' Placeholder extents only; WriteShapeTails writes the real bounds once every point is
            ' known.
            XMin = -9999999999.0#
            XMax = 9999999999.0#
            YMin = -9999999999.0#
            YMax = 9999999999.0#
            ' Base name for all output files: Prefix goes between the two ParseFile parts of
            ' fName. WriteShapeTails rebuilds the same name, so it must receive the same Prefix
            ' and fName.
            ShpFile = ParseFile(fName, 1) & Prefix & ParseFile(fName, 3)
            ' Binary mode does not truncate an existing file, so each is emptied first (see
            ' WriteDBFOpen): no records of a longer earlier file remain after the new ones.
            IO.File.Create(ShpFile & ".shp").Close()
            IO.File.Create(ShpFile & ".shx").Close()
            ' FreeFile returns a number not yet open, so each file is opened before the next
            ' FreeFile call to keep the numbers distinct.
            lunShp = FreeFile()
            FileOpen(lunShp, ShpFile & ".shp", OpenMode.Binary, OpenAccess.Write)
            ' A header-only file is 50 words long; WriteShapeTails replaces this with the real
            ' length.
            varsCO2App.ShpFileLen = 50
            Call WriteShpxHeader(lunShp, varsCO2App.ShpFileLen, XMax, XMin, YMax, YMin, ZMin, ZMax)
            lunShx = FreeFile()
            FileOpen(lunShx, ShpFile & ".shx", OpenMode.Binary, OpenAccess.Write)
            varsCO2App.ShxFileLen = 50
            Call WriteShpxHeader(lunShx, varsCO2App.ShxFileLen, XMax, XMin, YMax, YMin, ZMin, ZMax)
            ' WriteDBFOpen picks its own file number and stores it in lunDBF.
            Call WriteDBFOpen(lunDBF, ShpFile & ".dbf")
            ShpRecLen = 0
            ' Record data width is the sum of the first nFields widths; nFields, not the array
            ' bound, decides how many descriptors count.
            For RecNum = 0 To nFields - 1
                ShpRecLen = ShpRecLen + DBFields(RecNum).nC
            Next RecNum
            ' 32 fixed bytes, 32 per descriptor and 1 for the terminator: with 46 fields, 33 +
            ' 46*32 = 1505. WriteDBFRecord derives the field count back from this value.
            DBHeader.NumBytesHeader = 33 + nFields * 32
            ' One extra byte for the deletion flag that starts every record: 583 + 1 = 584 for the
            ' CO2 layout.
            RecLen = ShpRecLen + 1
            DBHeader.NumBytesRec = RecLen
            ' Header, descriptors and terminator must go in this order: the header starts at
            ' position 1 and the others follow at the current position.
            Call WriteDBFHeader(lunDBF, DBHeader)

            Call WriteDBFFields(lunDBF, DBFields, nFields)
            Call WriteDBFFieldTerminator(lunDBF)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShapeHeads")
        End Try
    End Sub
    ''' <summary>
    ''' Writes one point to all three files. nRecord is 1-based and fixes where each record goes.
    ''' The DBFields Value members must already hold this point's row data.
    ''' </summary>
    Public Sub WriteShapeRecords(ByRef lunShp As Short, ByRef lunShx As Short, ByRef lunDBF As Short, ByRef nRecord As Integer, ByRef DBHeader As DBFHeader, ByRef DBFields() As DBFField, ByRef x As Double, ByRef y As Double)
        Try
            Call WriteShpRecord(lunShp, nRecord, x, y)
            Call WriteShxRecord(lunShx, nRecord)
            Call WriteDBFRecord(lunDBF, nRecord, DBHeader, DBFields)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShapeRecords")
        End Try
    End Sub
    Public Function WriteDBFRecord(ByRef lunDBF As Short, ByRef nRecord As Integer, ByRef DBHeader As DBFHeader, ByRef DBFields() As DBFField) As Boolean
        Dim FirstRec As Integer
        Dim DBFStr As String
        Dim nZero As Short
        Dim nFields As Short
        Dim iField As Short
        Dim DBFFmt As String
        Dim strStr As String

        Try

            WriteDBFRecord = True
            ' Jump to end of file and start writing.
            nFields = (DBHeader.NumBytesHeader \ 32) - 1
            FirstRec = 33 + nFields * 32
            ' Positions are 1-based, hence the +1. Record 1 starts at 1506 (byte offset 1505, just
            ' after the header), and record 2 at 1506 + 584 = 2090.
            Seek(lunDBF, FirstRec + (DBHeader.NumBytesRec * (nRecord - 1) + 1))
            ' A space as the first byte marks the record as not deleted.
            FilePut(lunDBF, CByte(32), -1)

            For iField = 0 To nFields - 1
                If (DBFields(iField).DBFType = "C") Then
                    ' Right-aligns text in an nC-wide slot: "abc" with nC 10 becomes seven spaces
                    ' then "abc". A longer value loses its leading characters.
                    DBFStr = Right("              " & DBFields(iField).Value, DBFields(iField).nC)
                Else 'DBFType P MUST be numeric
                    ' Builds a format mask with nd decimals: nd 0 gives "0", and nd 3 gives
                    ' "0.000".
                    If (DBFields(iField).nd = 0) Then
                        DBFFmt = "0"
                    Else
                        DBFFmt = "0" & "."
                        For nZero = 1 To DBFields(iField).nd
                            DBFFmt = DBFFmt & "0"
                        Next nZero
                    End If
                    strStr = Format(DBFields(iField).Value, DBFFmt)
                    ' The formatted number is right-aligned the same way; a value formatted as
                    ' 35.500 gets 7 leading spaces in a 13-wide slot.
                    DBFStr = Right("              " & strStr, DBFields(iField).nC)
                End If
                ' Each field is written at the current position, so fields follow one another in
                ' descriptor order with no separators.
                FilePut(lunDBF, DBFStr, -1, False)
            Next iField
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShapeRecords")
        End Try
    End Function
    '' 
    '' Writes out the shapefile and dbf tails

    Public Sub WriteShapeTails(ByRef Prefix As String, ByRef fName As String, ByRef lunShp As Short, ByRef lunShx As Short, ByRef lunDBF As Short, ByRef nRecords As Integer, ByRef XMin As Double, ByRef XMax As Double, ByRef YMin As Double, ByRef YMax As Double, ByRef ZMin As Double, ByRef ZMax As Double, ByRef DBHeader As DBFHeader)
        Dim ShxFileLen As Integer
        Dim ShpFileLen As Integer
        Dim ShpFile As String

        Try
            ShpFile = ParseFile(fName, 1) & Prefix & ParseFile(fName, 3)
            ' Length in 16-bit words: the header's 50 plus 14 per 28-byte point record. For
            ' example, 10 points give 190 words, i.e. 380 bytes.
            ShpFileLen = 50 + 14 * nRecords
            Call WriteShpxHeader(lunShp, ShpFileLen, XMin, XMax, YMin, YMax, ZMin, ZMax)
            ' Each index entry is 8 bytes, i.e. 4 words, so 10 points give 90 words.
            ShxFileLen = 50 + 4 * nRecords
            Call WriteShpxHeader(lunShx, ShxFileLen, XMin, XMax, YMin, YMax, ZMin, ZMax)
            Call WriteDBFClose(ShpFile & ".dbf", lunDBF, nRecords, DBHeader)
            Call WritePrj(ShpFile & ".prj")
            FileClose(lunShp)
            FileClose(lunShx)
            FileClose(lunDBF)
            MsgBox("Shapefile Output Completed OK", MsgBoxStyle.Exclamation, "Shapefile Output")
            ' With no argument, FileClose closes every file opened through FileOpen.
            FileClose()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShapeTails")
        End Try
    End Sub
    '' 
    Public Function WriteShpxHeader(ByRef lunShp As Short, ByRef ShpFileLen As Integer, ByRef XMin As Double, ByRef XMax As Double, ByRef YMin As Double, ByRef YMax As Double, ByRef ZMin As Double, ByRef ZMax As Double) As Boolean
        Dim ShpHeader As ShapefileHeader

        Try
            Call LittleBig(ShpFileCode, ShpHeader.FileCode1, ShpHeader.FileCode2, ShpHeader.FileCode3, ShpHeader.FileCode4)
            ShpHeader.Unused4 = 0
            ShpHeader.Unused8 = 0
            ShpHeader.Unused12 = 0
            ShpHeader.Unused16 = 0
            ShpHeader.Unused20 = 0
            Call LittleBig(ShpFileLen, ShpHeader.FileLen1, ShpHeader.FileLen2, ShpHeader.FileLen3, ShpHeader.FileLen4)
            ShpHeader.Ver = ShpVer
            ShpHeader.ShapeType = ShpFileType
            ShpHeader.XMin = XMin
            ShpHeader.XMax = XMax
            ShpHeader.YMin = YMin
            ShpHeader.YMax = YMax
            ShpHeader.ZMin = ZMin
            ShpHeader.ZMax = ZMax
            ShpHeader.mMin = 0
            ShpHeader.mMax = 0
            FilePut(lunShp, ShpHeader, 1)
        Catch
            WriteShpxHeader = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShpxHeader")
        End Try
    End Function
    Public Function WriteShpRecord(ByRef lun As Short, ByRef nRecord As Integer, ByRef x As Double, ByRef y As Double) As Boolean
        Dim ShpRecord As ShpRecordPoint
        Dim FileLoc As Integer
        Dim ShpRecHeader As ShpRecordHeader

        Try
            ' Records are a fixed 28 bytes, so record n starts at byte 100 + (n-1)*28. The +1
            ' turns that into a 1-based position, e.g. record 3 at 157.
            FileLoc = 100 + (nRecord - 1) * 28 + 1
            ' Record number and content length are stored big-endian.
            Call LittleBig(nRecord, ShpRecHeader.RecNu1, ShpRecHeader.RecNu2, ShpRecHeader.RecNu3, ShpRecHeader.RecNu4)
            Call LittleBig(ShpContentLen, ShpRecHeader.ConLen1, ShpRecHeader.ConLen2, ShpRecHeader.ConLen3, ShpRecHeader.ConLen4)
            FilePut(lun, ShpRecHeader, FileLoc)
            ShpRecord.ShapeType = ShpFileType
            ShpRecord.x = x
            ShpRecord.y = y
            ' No position is given, so the point body follows the record header directly.
            FilePut(lun, ShpRecord)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShpRecord")
        End Try
    End Function

    Public Function WriteShxRecord(ByRef lun As Short, ByRef nRecord As Integer) As Boolean
        Dim ShxRec As ShxRecord
        Dim Offset As Integer
        Dim FileLoc As Integer

        Try
            ' Offset is counted in 16-bit words: 50 + (n-1)*14 = 14n + 36. Record 1 sits at 50
            ' words (byte 100) and record 3 at 78 words (byte 156), matching where WriteShpRecord
            ' put them.
            Offset = nRecord * 14 + 36
            ' Index entries are 8 bytes each after the 100-byte header, so record 1 goes at
            ' position 101.
            FileLoc = 100 + (nRecord - 1) * 8 + 1
            Call LittleBig(Offset, ShxRec.Offset1, ShxRec.Offset2, ShxRec.Offset3, ShxRec.Offset4)
            Call LittleBig(ShpContentLen, ShxRec.ConLen1, ShxRec.ConLen2, ShxRec.ConLen3, ShxRec.ConLen4)
            FilePut(lun, ShxRec, FileLoc)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteShxRecord")
        End Try
    End Function
    ''' <summary>
    ''' Writes the fixed DBF header from position 1. It holds version byte 3, today's date as
    ''' year-minus-1900, month and day bytes, a zero record count, the header and record sizes from
    ''' DBHeader, then reserved bytes.
    ''' </summary>
    Public Function WriteDBFHeader(ByRef lunDBF As Short, ByRef DBHeader As DBFHeader) As Boolean
        Dim bString As Byte()
        Dim bInt As Short

        Try
            WriteDBFHeader = True

            ' ReDim(16) gives 17 bytes (indices 0 to 16), all starting at zero.
            ReDim bString(16)
            For bInt = 1 To 16
                bString(bInt) = 0
            Next bInt

            FilePut(lunDBF, CByte(3), 1)
            FilePut(lunDBF, CByte(Year(Today()) - 1900), -1)
            FilePut(lunDBF, CByte(Month(Today())), -1)

            FilePut(lunDBF, CByte(DateAndTime.Day(Today())), -1)
            ' The literal 0 is an Integer, so this writes four zero bytes at offset 4, where
            ' WriteDBFClose later puts the record count.
            FilePut(lunDBF, 0, -1)
            FilePut(lunDBF, DBHeader.NumBytesHeader, -1)
            FilePut(lunDBF, DBHeader.NumBytesRec, -1)
            ' Written as raw bytes with no array descriptor.
            FilePut(lunDBF, bString, -1, False, False)
            FilePut(lunDBF, "MEH", -1, False)
        Catch
            WriteDBFHeader = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteDBFHeader")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 32-byte descriptor per field after the fixed header. Each holds an 11-byte name,
    ''' a type byte, 4 zero bytes, a width byte, a decimals byte and 14 reserved bytes.
    ''' </summary>
    Public Function WriteDBFFields(ByRef lunDBF As Short, ByRef DBField() As DBFField, ByRef nFields As Short) As Boolean
        Dim bString As Byte() 'Random 13 or 14 byte array for file header 
        Dim FieldName As String
        Dim i As Integer

        Try
            WriteDBFFields = True

            ' ReDim(13) gives the 14 zero bytes that complete each descriptor.
            ReDim bString(13)
            For i = 0 To nFields - 1
                ' Keeps the rightmost 10 characters of the name, pads with nulls to 11, then adds
                ' the type's first letter: "Salinity" becomes "Salinity", three nulls and "N".
                FieldName = Left(Right(DBField(i).Value, 10) & New String(vbNullChar, 11), 11) & Left(DBField(i).DBFType, 1)
                FilePut(lunDBF, FieldName, -1, False)
                FilePut(lunDBF, 0, -1)
                ' CByte raises an error for a width or decimal count above 255, which ends the
                ' loop in the Catch.
                FilePut(lunDBF, CByte(DBField(i).nC), -1)
                FilePut(lunDBF, CByte(DBField(i).nd), -1)
                FilePut(lunDBF, bString, -1, False, False)
            Next i
        Catch
            WriteDBFFields = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteDBFFields")
        End Try
    End Function

    ''' <summary>
    ''' Opens fName for binary writing and leaves its number in lunDBF. The first open creates the
    ''' file if it is missing so that Kill can delete it; the second open then starts from an empty
    ''' file.
    ''' </summary>
    Public Function WriteDBFOpen(ByRef lunDBF As Short, ByRef fName As String) As Boolean
        Try
            WriteDBFOpen = True

            lunDBF = FreeFile()
            FileOpen(lunDBF, fName, OpenMode.Binary, OpenAccess.Write, OpenShare.Shared)
            FileClose(lunDBF)
            Kill(fName)
            FileOpen(lunDBF, fName, OpenMode.Binary, OpenAccess.Write, OpenShare.Shared)
        Catch
            WriteDBFOpen = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteDBFOpen")
        End Try
    End Function
    '
    Public Function WriteDBFClose(ByRef fName As String, ByRef lunDBF As Short, ByRef nRecords As Integer, ByRef DBHeader As DBFHeader) As Boolean
        Try
            WriteDBFClose = True

            ' Position -1 is the current position, just after the most recently written record.
            ' The last WriteShapeRecords call should therefore be for the highest record number.
            FilePut(lunDBF, CByte(26), -1)
            FileClose(lunDBF)
            lunDBF = FreeFile()
            ' Binary mode does not truncate, so the reopened file keeps its contents and only the
            ' bytes written next are replaced.
            FileOpen(lunDBF, fName, OpenMode.Binary, OpenAccess.Write, OpenShare.Shared)
            ' Position 5 is the record count at byte offset 4, all four bytes of the Integer.
            FilePut(lunDBF, nRecords, 5)
            FileClose(lunDBF)
        Catch
            WriteDBFClose = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteDBFClose")
        End Try
    End Function
    Public Function WriteDBFFieldTerminator(ByRef lunDBF As Short) As Boolean
        Try
            WriteDBFFieldTerminator = True
            ' Byte 13 ends the descriptor list; it is the extra 1 in the 33 + nFields*32 header
            ' size.
            FilePut(lunDBF, CByte(13), -1)
        Catch
            WriteDBFFieldTerminator = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WriteDBFFieldTerminator")
        End Try
    End Function
    'Converts 2 Bytes to a Word Integer in the Little Endian format
    '
    Public Function BigLittle(ByVal b1 As Byte, ByVal b2 As Byte, ByVal B3 As Byte, ByVal B4 As Byte) As Integer
        Dim w1 As Short
        Dim w2 As Short

        Try
            w2 = MakeWord(B4, B3)
            w1 = MakeWord(b2, b1)
            BigLittle = MakeDWord(w2, w1)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "BigLittle")
        End Try
    End Function
    ''' <summary>
    ''' Splits Full into four bytes with b1 most significant, so writing b1 to B4 in order stores
    ''' the value big-endian; 258 gives 0, 0, 1, 2.
    ''' </summary>
    Public Sub LittleBig(ByVal Full As Integer, ByRef b1 As Byte, ByRef b2 As Byte, ByRef B3 As Byte, ByRef B4 As Byte)
        Dim wA As Integer
        Dim wB As Integer

        Try
            wB = LoWord(Full)
            wA = HiWord(Full)
            B4 = LoByte(wB)
            B3 = HiByte(wB)
            b2 = LoByte(wA)
            b1 = HiByte(wA)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "LittleBig")
        End Try
    End Sub
    'The following functions adapted from the Visual Basic 6 bitwise manipulation procedures
    '

    Function MakeWord(ByVal LoByte As Byte, ByVal HiByte As Byte) As Short

        Try
            ' A high byte of 128 or more is sign-extended first, so the product stays in Short
            ' range. High 255 and low &H34 give (-1)*256 Or &H34 = -204, the bit pattern &HFF34.
            If HiByte < 128 Then
                MakeWord = CShort(HiByte * 256) Or LoByte
            Else
                MakeWord = (HiByte Or &HFFFFFF00) * 256 Or LoByte
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "MakeWord")
        End Try
    End Function

    Function LoByte(ByVal Word As Short) As Byte

        Try
            ' Masking with &HFF gives 0 to 255 even for a negative Word, so CByte cannot overflow.
            LoByte = CByte(Word And &HFF)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "LoByte")
        End Try
    End Function

    Function HiByte(ByVal Word As Short) As Byte

        Try
            ' The Short is widened with its sign before the mask, so -204 (&HFF34) gives &HFF00 \
            ' 256 = 255.
            HiByte = CByte((Word And &HFF00) \ 256)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "HiByte")
        End Try
    End Function

    Function LoWord(ByVal DWord As Integer) As Short

        Try
            ' Returns the low 16 bits as a signed Short. When bit 15 is set, the upper bits become
            ' ones, giving -32768 to -1 (&H18000 gives -32768). Otherwise the mask leaves 0 to
            ' 32767.
            If DWord And &H8000 Then
                LoWord = DWord Or &HFFFF0000
            Else
                LoWord = DWord And &HFFFF
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "LoWord")
        End Try
    End Function

    Function MakeDWord(ByRef LoWord As Short, ByRef HiWord As Short) As Integer
        'needs to only work on values of LoWord less than 2^15
        'Thus covert them to integers
        Try
            ' Masking LoWord with &HFFFF turns a negative Short back into its unsigned 16 bits, so
            ' the low half is right for any LoWord. HiWord*65536 places the high half and keeps
            ' its sign.
            MakeDWord = (HiWord * 65536) Or (LoWord And &HFFFF)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "MakeDWord")
        End Try
    End Function

    Function HiWord(ByVal DWord As Integer) As Short

        Try
            ' Clearing the low 16 bits makes the division exact and keeps the sign: 258 gives 0,
            ' and -1 gives -65536 \ 65536 = -1.
            HiWord = CShort((DWord And &HFFFF0000) \ 65536)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "HiWord")
        End Try
    End Function

    ''' <summary>
    ''' Writes the .prj file with one WGS 1984 geographic coordinate system definition in degrees.
    ''' Output mode starts a new file, and Finally closes it even if writing fails.
    ''' </summary>
    Public Function WritePrj(ByRef fName As String) As Boolean
        Dim i As Integer

        Try
            i = FreeFile()
            FileOpen(i, fName, OpenMode.Output)
            PrintLine(i, "GEOGCS[""GCS_WGS_1984"",DATUM[""D_WGS_1984"",SPHEROID[""WGS_1984"",6378137,298.257223563]],PRIMEM[""Greenwich"",0],UNIT[""Degree"",0.0174532925199433]]")
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "WritePrj")
        Finally
            FileClose(i)
        End Try
    End Function
End Module
