' Stand-in for the laminating device on the serial line (not the real firmware). It answers the
' protocol of Form1, Library, Parameterlist and Form5_FW on standard input and output; socat joins
' it to a pty linked at /dev/ttyUSB0. Request: ESC, code, optional value, CR. Reply: text, CR.
' Values live in memory and start unlike InitFields' defaults, so a read visibly changes Form1.
Module Device

    Const VERSION As String = "LAMI-STD V1.04"
    Const XON As Integer = &H11

    ' Startwerte des Geräts
    ReadOnly StartValues As New Dictionary(Of String, String) From {
        {"T", "165"}, {"G", "12"}, {"D", "150"}, {"H", "40"}, {"L", "110"}, {"N", "20"}, {"P", "5"},
        {"K80", "0"}, {"K20", "0"}, {"K02", "1"}, {"K40", "1"}, {"w910", "0"}, {"w912", "1"},
        {"w913", "250"}, {"w914", "280"},
        {"w921", "200"}, {"w922", "5"}, {"w923", "20"}, {"w924", "2000"}, {"w925", "3"},
        {"w926", "2300"}, {"w927", "1800"}, {"w928", "2200"}, {"w929", "2100"}, {"w92a", "0"},
        {"w931", "2800"}, {"w932", "2900"}, {"w933", "1900"}, {"w934", "1800"},
        {"w951", "+"}, {"w952", "+"}, {"w953", "-"},
        {"y8a", "MB-2200-R3"}, {"y8b", "SN20471"},
        {"w961", "1523"}, {"w962", "88"}, {"w963", "412"}, {"w964", "9876"},
        {"w965", "12"}, {"w966", "3"}, {"w967", "1"}, {"w968", "57"},
        {"w956", "12"}, {"w957", "7500"}, {"w958", "2"}, {"w959", "1"}}

    ' Simulierter Pegel der Sensoren (mV bei voller Referenz 5000)
    ReadOnly SensorLevel As New Dictionary(Of String, Integer) From {
        {"w931", 1800}, {"w932", 2600}, {"w933", 1200}, {"w934", 900}}

    ReadOnly SetupCodes() As String = {"w921", "w922", "w923", "w924", "w925", "w926", "w927", "w928", "w929", "w92a"}
    ReadOnly FlagCodes() As String = {"K80", "K20", "K02", "K40", "w910", "w912", "w92a", "w959"}
    ReadOnly ReadOnlyCodes() As String = {"y8a", "y8b"}
    ReadOnly KeptOnErase() As String = {"y8a", "y8b", "w951", "w952", "w961", "w962", "w963", "w964", "w965", "w966", "w967", "w968"}

    Dim Values As New Dictionary(Of String, String)(StartValues)
    Dim Input As IO.Stream = Console.OpenStandardInput()
    Dim Output As IO.Stream = Console.OpenStandardOutput()

    Sub Main()
        Dim sRequest As String = Nothing
        Dim sBoot As String = ""
        Do
            Dim b As Integer = Input.ReadByte()
            If b < 0 Then Exit Do
            If b = 27 Then
                sRequest = ""
            ElseIf sRequest IsNot Nothing Then
                If b = 13 Then
                    Send(Answer(sRequest) & vbCr)
                    sRequest = Nothing
                Else
                    sRequest &= ChrW(b)
                End If
            Else
                ' Bootloader: "$" und "@&$" ohne ESC/CR
                sBoot &= ChrW(b)
                If sBoot.EndsWith("@&$") Then
                    Send("V" & VERSION & "?" & ChrW(XON))
                    Bootload()
                ElseIf sBoot.EndsWith("$") Then
                    Send("^")
                End If
                If sBoot.EndsWith("$") Then sBoot = ""
            End If
        Loop
    End Sub

    Sub Send(ByVal sText As String)
        Dim aBytes() As Byte = Text.Encoding.ASCII.GetBytes(sText)
        Output.Write(aBytes, 0, aBytes.Length)
        Output.Flush()
    End Sub

    Function Answer(ByVal sRequest As String) As String
        Dim iLen As Integer = 1
        If sRequest.StartsWith("w") Then iLen = 4
        If sRequest.StartsWith("K") Or sRequest.StartsWith("y") Then iLen = 3
        If sRequest.StartsWith("!") Or sRequest.StartsWith("W") Then iLen = 2
        If sRequest.Length < iLen Then Return "?"
        Dim sCode As String = sRequest.Substring(0, iLen)
        Dim sValue As String = sRequest.Substring(iLen)

        Select Case sCode
            Case "!v"
                Return VERSION
            Case "!r"
                Values("w961") = CLng(Values("w961")) + 1
                Return VERSION
            Case "WZ"
                Return "0"
        End Select
        If Not Values.ContainsKey(sCode) Then Return "?"
        If sValue = "" Then Return Values(sCode)
        If Array.IndexOf(ReadOnlyCodes, sCode) >= 0 Then Return "?"

        Select Case sCode
            Case "w951", "w952"
                If sValue <> "-" Then Return "?"
                If sCode = "w952" Then Reset(SetupCodes)
            Case "w953"
                If sValue <> "+" Then Return "?"
                Reset(StartValues.Keys.Where(Function(k) Array.IndexOf(KeptOnErase, k) < 0).ToArray())
            Case "w956"
            Case Else
                Dim lValue As Long
                If Not Long.TryParse(sValue, lValue) Then Return "?"
                If Array.IndexOf(FlagCodes, sCode) >= 0 And lValue <> 0 And lValue <> 1 Then Return "?"
        End Select
        Values(sCode) = sValue
        If SensorLevel.ContainsKey(sCode) Then Return CLng(sValue) * SensorLevel(sCode) \ 5000
        Return Values(sCode)
    End Function

    Sub Reset(ByVal aCodes() As String)
        For Each sCode In aCodes
            Values(sCode) = StartValues(sCode)
        Next
    End Sub

    ' Nimmt Intel-HEX-Zeilen ohne Zeilenende an; die Länge folgt aus dem Byte-Zähler
    Sub Bootload()
        Do
            Dim b As Integer = Input.ReadByte()
            If b < 0 Then Exit Sub
            If b <> AscW(":") Then Continue Do
            Dim sLine As String = ReadChars(2)
            Dim iCount As Integer = Convert.ToInt32(sLine, 16)
            sLine &= ReadChars(8 + 2 * iCount)
            Dim iSum As Integer = 0
            For i = 0 To sLine.Length - 2 Step 2
                iSum += Convert.ToInt32(sLine.Substring(i, 2), 16)
            Next
            If iSum Mod 256 <> 0 Then
                Send("-")
                Exit Sub
            End If
            If sLine.Substring(6, 2) = "01" Then
                Send("@")
                Exit Sub
            End If
            Send("~")
        Loop
    End Sub

    Function ReadChars(ByVal iCount As Integer) As String
        ReadChars = ""
        For i = 1 To iCount
            ReadChars &= ChrW(Input.ReadByte())
        Next
    End Function

End Module
