''' <summary>
''' Writes a KML document of sample results to a file number that is already open, building every
''' line with PrintLine. KMLHead writes the XML declaration, opens the kml and Document elements,
''' defines two icon styles and a style map that pairs them, and opens a Folder. KMLPlacemark is
''' then called once per point and writes one complete Placemark inside that folder. KMLTail closes
''' the Folder, Document and kml elements, so the calls must run head, then any number of
''' placemarks, then tail, for the output to be well formed. The module never opens or closes the
''' file itself. KMLPlacemark reads the shared values DataC, CO2FluxParams, SampTime, SampDate and
''' SampComment, which must hold the current sample's values before each call.
''' </summary>
Module modKML
    ''' <summary>
    ''' Writes everything up to and including the open Folder; kml, Document and Folder are left
    ''' unclosed for KMLTail. fnOut is only written to, never changed, despite being passed ByRef.
    ''' </summary>
    Public Sub KMLHead(ByRef fnOut As Short)
        ' Chr(60), Chr(62) and Chr(34) are the characters <, > and double quote, so a double quote
        ' is written without having to double it inside a VB string literal.
        PrintLine(fnOut, "" & Chr(60) & "?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?" & Chr(62))
        PrintLine(fnOut, "" & Chr(60) & "kml xmlns=" & Chr(34) & "http://earth.google.com/kml/2.2" & Chr(34) & Chr(62))
        PrintLine(fnOut, "  " & Chr(60) & "Document" & Chr(62))
        PrintLine(fnOut, "    " & Chr(60) & "name" & Chr(62) & "CO" & Chr(60) & "sub" & Chr(62) & "2" & Chr(60) & "/sub" & Chr(62) & "calc" & Chr(60) & "/name" & Chr(62))
        ' Style "h" is the highlighted look, with icon scale 2.0; the highlight pair of the style
        ' map further down refers to it by the URL #h, so renaming this id means changing that
        ' reference too.
        PrintLine(fnOut, "    " & Chr(60) & "Style id=" & Chr(34) & "h" & Chr(34) & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "IconStyle" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "scale" & Chr(62) & "2.0" & Chr(60) & "/scale" & Chr(62))
        ' The icon href is a relative path, which a KML viewer resolves against the location of
        ' the KML file, so a files folder holding the icon must sit beside the written document.
        PrintLine(fnOut, "        " & Chr(60) & "Icon" & Chr(62) & Chr(60) & "href" & Chr(62) & "files/CO2Calc48x48.ico" & Chr(60) & "/href" & Chr(62) & Chr(60) & "/Icon" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "/IconStyle" & Chr(62))
        ' KML colors are written as aabbggrr hex, with the alpha byte first and the red and blue
        ' bytes in reverse of the usual web order.
        PrintLine(fnOut, "      " & Chr(60) & "LabelStyle" & Chr(62) & Chr(60) & "color" & Chr(62) & "5078DCB4" & Chr(60) & "/color" & Chr(62) & Chr(60) & "/LabelStyle" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "BalloonStyle" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "bgColor" & Chr(62) & "ffd6ffe1" & Chr(60) & "/bgColor" & Chr(62))
        ' The balloon template uses the KML entities $[name] and $[description], which the viewer
        ' fills from each placemark. The CDATA section keeps the HTML tags from being parsed as
        ' XML; it is opened with Chr(60) and closed with "]]" followed by Chr(62).
        PrintLine(fnOut, "        " & Chr(60) & "text" & Chr(62) & Chr(60) & "![CDATA[<p align=center><b><font color=" & Chr(34) & "#CC0000" & Chr(34) & " size=" & Chr(34) & "+3" & Chr(34) & ">$[name]</font></b></p><br />$[description]]]" & Chr(62) & Chr(60) & "/text" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "/BalloonStyle" & Chr(62))
        PrintLine(fnOut, "    " & Chr(60) & "/Style" & Chr(62))
        ' Style "n" is the normal look and matches "h" except for icon scale 1.1 instead of 2.0,
        ' so an icon grows from 1.1 to 2.0 when highlighted.
        PrintLine(fnOut, "    " & Chr(60) & "Style id=" & Chr(34) & "n" & Chr(34) & " >" & Chr(32))
        PrintLine(fnOut, "      " & Chr(60) & "IconStyle" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "scale" & Chr(62) & "1.1" & Chr(60) & "/scale" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "Icon" & Chr(62) & Chr(60) & "href" & Chr(62) & "files/CO2Calc48x48.ico" & Chr(60) & "/href" & Chr(62) & Chr(60) & "/Icon" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "/IconStyle" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "LabelStyle" & Chr(62) & Chr(60) & "color" & Chr(62) & "5078DCB4" & Chr(60) & "/color" & Chr(62) & Chr(60) & "/LabelStyle" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "BalloonStyle" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "bgColor" & Chr(62) & "ffd6ffe1" & Chr(60) & "/bgColor" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "text" & Chr(62) & Chr(60) & "![CDATA[<p align=center><b><font color=" & Chr(34) & "#CC0000" & Chr(34) & " size=" & Chr(34) & "+3" & Chr(34) & ">$[name]</font></b></p><br />$[description]]]" & Chr(62) & Chr(60) & "/text" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "/BalloonStyle" & Chr(62))
        PrintLine(fnOut, "    " & Chr(60) & "/Style" & Chr(62))
        ' The style map CO2APP-style sends the normal key to #n and the highlight key to #h; every
        ' placemark uses it through #CO2APP-style, so the three ids must stay in step with those
        ' references.
        PrintLine(fnOut, "      " & Chr(60) & "StyleMap id=" & Chr(34) & "CO2APP-style" & Chr(34) & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "Pair" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "key" & Chr(62) & "normal" & Chr(60) & "/key" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "styleUrl" & Chr(62) & "#n" & Chr(60) & "/styleUrl" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "/Pair" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "Pair" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "key" & Chr(62) & "highlight" & Chr(60) & "/key" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "styleUrl" & Chr(62) & "#h" & Chr(60) & "/styleUrl" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "/Pair" & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "/StyleMap" & Chr(62))
        ' The Folder is opened here and stays open, so each Placemark written afterwards becomes a
        ' child of it until KMLTail writes its closing tag.
        PrintLine(fnOut, "    " & Chr(60) & "Folder id=" & Chr(34) & "CO2Results" & Chr(34) & Chr(62))
        PrintLine(fnOut, "      " & Chr(60) & "name" & Chr(62) & "Results" & Chr(60) & "/name" & Chr(62))
    End Sub
    ''' <summary>
    ''' Closes the Folder, Document and kml elements, in the reverse of the order KMLHead opened
    ''' them. Call it once, after the last placemark; if KMLHead was never called, these closing
    ''' tags have nothing to match.
    ''' </summary>
    Public Sub KMLTail(ByRef fnOut As Short)
        PrintLine(fnOut, "    " & Chr(60) & "/Folder" & Chr(62))
        PrintLine(fnOut, "  " & Chr(60) & "/Document" & Chr(62))
        PrintLine(fnOut, "" & Chr(60) & "/kml" & Chr(62))
    End Sub
    'Data point Placemark
    Public Sub KMLPlacemark(ByRef fnOut As Short, ByRef Latitude As Double, ByRef Longitude As Double, ByRef Name As String)
        ' Writes one Placemark: a name, a fixed address, an HTML description table, a LookAt
        ' camera and a Point. The ByRef parameters are only read. The table values come from the
        ' shared DataC array and CO2FluxParams, not from the parameters.
        PrintLine(fnOut, "      " & Chr(60) & "Placemark" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "styleUrl" & Chr(62) & "#CO2APP-style" & Chr(60) & "/styleUrl" & Chr(62))
        ' An empty Snippet shows no summary text in the viewer's places list, instead of the first
        ' lines of the description.
        PrintLine(fnOut, "        " & Chr(60) & "Snippet maxLines=" & Chr(34) & "2" & Chr(34) & Chr(62) & Chr(60) & "/Snippet" & Chr(62))
        ' Escape writes &, <, > and quotes in the name and the comment as entities, so the document
        ' stays well formed.
        PrintLine(fnOut, "        " & Chr(60) & "name" & Chr(62) & System.Security.SecurityElement.Escape(Name) & Chr(60) & "/name" & Chr(62))
        ' The address is the same fixed text for every placemark, whatever its coordinates.
        PrintLine(fnOut, "        " & Chr(60) & "address" & Chr(62) & "Gulf of Mexico" & Chr(60) & "/address" & Chr(62))
        ' The description's HTML is written directly as nested markup rather than inside CDATA.
        ' Every tag opened from here must be closed before the closing description tag, or the KML
        ' is no longer well formed.
        PrintLine(fnOut, "        " & Chr(60) & "description" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "body background=" & Chr(34) & Chr(34) & Chr(62))
        ' The first table holds a single header row: one cell for the input column and one for the
        ' output column.
        PrintLine(fnOut, "          " & Chr(60) & "Table cellspacing=" & Chr(34) & "0" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & " width=" & Chr(34) & "400" & Chr(34) & " border=" & Chr(34) & "2" & Chr(34) & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & Chr(60) & "p style=" & Chr(34) & "text-align:center;color:red;font-size:15px" & Chr(34) & Chr(62) & Chr(60) & "b" & Chr(62) & "Results (Input)" & Chr(60) & "/b" & Chr(62) & Chr(60) & "/p" & Chr(62) & Chr(60) & "/Td" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Td" & Chr(62) & Chr(60) & "p style=" & Chr(34) & "text-align:center;color:red;font-size:15px" & Chr(34) & Chr(62) & Chr(60) & "b" & Chr(62) & "Results (Output)" & Chr(60) & "/b" & Chr(62) & Chr(60) & "/p" & Chr(62) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "/Table" & Chr(62))
        ' In the second table, each row is label, input value, label, output value. Values are
        ' concatenated exactly as they stand, with no escaping.
        PrintLine(fnOut, "          " & Chr(60) & "Table cellspacing=" & Chr(34) & "0" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & " width=" & Chr(34) & "400" & Chr(34) & " border= " & Chr(34) & "1" & Chr(34) & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Salinity" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(1) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Salinity" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(1) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        ' Temperature and pressure take their output from DataC(22) and DataC(23), which is input
        ' index plus 20.
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "t(ºC)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(2) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "t(ºC)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(22) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "P (dbars) in" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(3) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "P (dbars)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(23) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        ' From total P through TCO2, both columns show the same DataC index, so input and output
        ' cells are identical for these rows.
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Total P (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(4) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Total P (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(4) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Total Si (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(5) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Total Si (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(5) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "TA (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(6) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "TA (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(6) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "TCO2 (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(7) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "TCO2 (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(7) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        ' From pH to the end of the table, the output index is the input index plus 16; for
        ' example, pH shows DataC(8) as input and DataC(24) as output.
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "pH" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(8) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "pH" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(24) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "fCO2 (µatm)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(9) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "fCO2 (µatm)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(25) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "pCO2 (µatm)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(10) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "pCO2 (µatm)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(26) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "HCO3 (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(11) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "HCO3 (µmol/kgSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(27) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "CO3 (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(12) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "CO3 (µmol/kgSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(28) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "CO2 (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(13) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "CO2 out (µmol/kgSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(29) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "B Alk( µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(14) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "B Alk (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(30) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "OH (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(15) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "OH (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(31) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "P Alk (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(16) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "P Alk (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(32) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Si Alk (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(17) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Si Alk (µmol/kbSW)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(33) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Revelle" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(18) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "Revelle" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(34) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        ' &#x03A9; is an XML character reference, so the label shows the Greek capital omega
        ' without relying on the file's byte encoding.
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "&#x03A9;Ca" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(19) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "&#x03A9;Ca" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(35) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        ' The Ar saturation row uses DataC(20) for input and DataC(36) for output, following the
        ' plus-16 rule.
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "&#x03A9;Ar" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(20) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "&#x03A9;Ar" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(36) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        ' This is the highest index read, DataC(37), so DataC must extend at least that far or the
        ' call fails with an index error.
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "xCO2 (dry a1 1atm)(ppm)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(21) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "xCO2 dry (ppm)" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & DataC(37) & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        ' The flux row is the only table row that does not read DataC; it takes both of its values
        ' from CO2FluxParams.
        PrintLine(fnOut, "            " & Chr(60) & "Tr" & Chr(62) & Chr(60) & "Td" & Chr(62) & "CO2 Flux" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & CO2FluxParams.CO2FluxInput & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & "CO2 Flux" & Chr(60) & "/Td" & Chr(62) & Chr(60) & "Td" & Chr(62) & CO2FluxParams.CO2FluxOutput & Chr(60) & "/Td" & Chr(62) & Chr(60) & "/Tr" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "/Table" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "p" & Chr(62))
        ' SampTime and SampDate are joined by one space and written as they stand. Only the
        ' comment below and the placemark name pass through Escape.
        PrintLine(fnOut, "            " & Chr(60) & "text" & Chr(62) & Chr(60) & "font color=" & Chr(34) & "#1400F0" & Chr(34) & " size=" & Chr(34) & "+1.5" & Chr(34) & Chr(62) & SampTime & " " & SampDate & Chr(60) & "/font" & Chr(62) & Chr(60) & "/text" & Chr(62))
        ' The image path is relative, like the icon, and so resolves against the KML file's own
        ' folder.
        PrintLine(fnOut, "            " & Chr(60) & "img src=" & Chr(34) & "files/CO2Calc.png" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " width=" & Chr(34) & "70" & Chr(34) & " height=" & Chr(34) & "50" & Chr(34) & " /" & Chr(62) & Chr(60) & "br /" & Chr(62))
        PrintLine(fnOut, "            " & Chr(60) & "text" & Chr(62) & Chr(60) & "font color=" & Chr(34) & "#1400F0" & Chr(34) & " size=" & Chr(34) & "+1.5" & Chr(34) & Chr(62) & System.Security.SecurityElement.Escape(SampComment) & Chr(60) & "/font" & Chr(62) & Chr(60) & "/text" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "/p" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "/body" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "/description" & Chr(62))
        ' The LookAt camera looks straight down (tilt 0, heading 0) at the point from a range of
        ' 20000 metres.
        PrintLine(fnOut, "        " & Chr(60) & "LookAt" & Chr(62))
        ' Str puts a leading space before a non-negative number, which Trim removes: Str(27.5)
        ' gives " 27.5" and the element gets "27.5", while Str(-90.25) gives "-90.25" unchanged.
        PrintLine(fnOut, "          " & Chr(60) & "longitude" & Chr(62) & Trim(Str(Longitude)) & Chr(60) & "/longitude" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "latitude" & Chr(62) & Trim(Str(Latitude)) & Chr(60) & "/latitude" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "altitude" & Chr(62) & "0" & Chr(60) & "/altitude" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "range" & Chr(62) & "20000" & Chr(60) & "/range" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "tilt" & Chr(62) & "0" & Chr(60) & "/tilt" & Chr(62))
        PrintLine(fnOut, "          " & Chr(60) & "heading" & Chr(62) & "0" & Chr(60) & "/heading" & Chr(62))
        ' relativeToGround together with altitude 0 places the camera's target on the ground
        ' surface beneath the point.
        PrintLine(fnOut, "          " & Chr(60) & "altitudeMode" & Chr(62) & "relativeToGround" & Chr(60) & "/altitudeMode" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "/LookAt" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "Point" & Chr(62))
        ' KML coordinates are longitude first, then latitude, then altitude. This is the reverse
        ' of the parameter order, so swapping them moves the point. Str writes a period as the
        ' decimal separator whatever the system's locale, as here and in LookAt.
        PrintLine(fnOut, "          " & Chr(60) & "coordinates" & Chr(62) & Trim(Str(Longitude)) & "," & Trim(Str(Latitude)) & "," & "0" & Chr(60) & "/coordinates" & Chr(62))
        PrintLine(fnOut, "        " & Chr(60) & "/Point" & Chr(62))
        ' Each call writes exactly one complete, closed Placemark, so any number of calls can sit
        ' between KMLHead and KMLTail.
        PrintLine(fnOut, "      " & Chr(60) & "/Placemark" & Chr(62))
    End Sub
End Module
