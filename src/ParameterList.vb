''' <summary>
''' Reads a laminating device's parameters over a command link, writes them to a text protocol file
''' and then uploads that file by FTP. ParameterUpload runs the whole sequence: it asks the user for
''' a folder, checks that the server answers, and asks the device for its name and firmware. It then
''' creates the file and calls the five section routines in a fixed order. The module fields sPath
''' and sFilename are shared state, and every section writes through WriteLine, which builds the
''' file path from those two fields. So ParameterUpload must set both fields before any section
''' routine runs.
''' </summary>
Module Parameterlist
    ''' <summary>
    ''' Holds the device's reply to the y8b query. It is the base name of both the local file and
    ''' the uploaded file.
    ''' </summary>
    Dim sFilename As String
    Dim sFirmware As String
    ''' <summary>
    ''' Holds the folder chosen in the dialog. WriteLine joins it with a backslash, sFilename and
    ''' ".txt" for every line it writes.
    ''' </summary>
    Dim sPath As String

    ''' <summary>
    ''' Runs the full sequence in order: choose a folder, check the server, query the device, write
    ''' the file, then upload it. Every failure path shows a message box and returns, so the caller
    ''' gets no result.
    ''' </summary>
    Sub ParameterUpload()
        Dim webClient As New System.Net.WebClient
        Dim sLogHeading() As String
        webClient.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")

        ' The dialog opens at the folder used last time. The setting is only updated when the user
        ' confirms, and Cancel leaves before any device traffic.
        Form1.FolderBrowserDialog1.SelectedPath = My.Settings.dynPfad
        If Form1.FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            sPath = Form1.FolderBrowserDialog1.SelectedPath
            My.Settings.dynPfad = sPath
        Else
            Return
        End If

        Try
            ' Only an exception from the ping, such as a host that cannot be resolved, takes the
            ' error branch. In that case the run ends before the device is queried or a file is
            ' created.
            My.Computer.Network.Ping("www.protocol-server.example")
        Catch ex As Exception
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        ' Each device query is ESC, a command code and a carriage return, and SendCommand returns
        ' the reply text. The serial reply becomes part of the file path, so characters that are
        ' not allowed in a file name make the StreamWriter below throw and end in the "invalid
        ' path" message.
        sFilename = Library.SendCommand(Chr(27) & "y8b" & vbCr)
        sFirmware = Library.SendCommand(Chr(27) & "!v" & vbCr)

        ' The heading starts as the unknown text and is replaced by the first version flag found
        ' true, checked in this order. The upload block below tests the flags in the same order,
        ' so the heading and the target folder match.
        sLogHeading = {"Unknown device protocol"}
        If Form1._STANDARD_VERSION Then
            sLogHeading = {"PASS-S20 device protocol"}
        ElseIf Form1._LINKS_RECHTS_VERSION Then
            sLogHeading = {"PASS-K20 (LR) device protocol"}
        ElseIf Form1._ALGERIEN_VERSION Then
            sLogHeading = {"PASS-K20 (AL) device protocol"}
        ElseIf Form1._SPANIEN_VERSION Then
            sLogHeading = {"PASS-K20 (ES) device protocol"}
        ElseIf Form1._DATACARD_VERSION Then
            sLogHeading = {"PASS-S24 (DATACARD) device protocol"}
        End If

        Try
            ' This StreamWriter has no append flag, so it creates the file or overwrites an
            ' existing one. Running again for the same device therefore replaces the earlier
            ' protocol, and every later line is appended by WriteLine.
            Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(sPath & "\" & sFilename & ".txt")
                For Each singleLine In sLogHeading
                    writer.WriteLine(singleLine)
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("invalid path", "info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End Try

        ' From here on, file errors are not caught in this method, because WriteLine opens the
        ' file again for each line.
        WriteLine("===================================")
        WriteLine("Device:   " & sFilename)
        WriteLine("Firmware: " & sFirmware)
        ' The date is day-month-year with a 24-hour time, so the format does not depend on the
        ' machine's culture.
        WriteLine("Date:     " & Now.ToString("dd-MM-yyyy HH:mm"))
        WriteLine("")

        ' The order of these calls fixes the order of the sections in the file. Each section
        ' writes its own heading and then one line per queried value.
        Settings()      'Settings parameters
        Device()        'Device parameters
        Setup()         'Setup parameters
        Sensors()       'Sensors parameters
        System_()         'System parameters

        Try
            ' The ping is repeated just before the upload. The remote file name is the same as the
            ' local one, and the flag checked picks the server folder.
            My.Computer.Network.Ping("www.protocol-server.example")

            If Form1._STANDARD_VERSION Then
                webClient.UploadFile("ftp://protocol-server.example/winControl/PassControl/Standard/TestProtocol/\" & sFilename & ".txt", sPath & "\" & sFilename & ".txt")
                MessageBox.Show("Test protocol successfully created", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Form1._LINKS_RECHTS_VERSION Then
                webClient.UploadFile("ftp://protocol-server.example/winControl/PassControl/LinksRechts/TestProtocol/\" & sFilename & ".txt", sPath & "\" & sFilename & ".txt")
                MessageBox.Show("Test protocol successfully created", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Form1._ALGERIEN_VERSION Then
                webClient.UploadFile("ftp://protocol-server.example/winControl/PassControl/Algerien/TestProtocol/\" & sFilename & ".txt", sPath & "\" & sFilename & ".txt")
                MessageBox.Show("Test protocol successfully created", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Form1._SPANIEN_VERSION Then
                webClient.UploadFile("ftp://protocol-server.example/winControl/PassControl/Spanien/TestProtocol/\" & sFilename & ".txt", sPath & "\" & sFilename & ".txt")
                MessageBox.Show("Test protocol successfully created", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Form1._DATACARD_VERSION Then
                webClient.UploadFile("ftp://protocol-server.example/winControl/PassControl/Datacard/TestProtocol/\" & sFilename & ".txt", sPath & "\" & sFilename & ".txt")
                MessageBox.Show("Test protocol successfully created", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("+++ invalid Device +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Opens the protocol file in append mode, writes one line and closes the file again, so each
    ''' call is a separate file open. It depends on sPath and sFilename having been set by
    ''' ParameterUpload.
    ''' </summary>
    Sub WriteLine(ByVal sNextLine As String)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(sPath & "\" & sFilename & ".txt", True)
            writer.WriteLine(sNextLine)
        End Using
    End Sub

    ''' <summary>
    ''' Writes the raw reply for each setting after a dotted label. The dots pad every label to the
    ''' same width, so the values line up in one column.
    ''' </summary>
    Sub Settings()
        Dim sReceived As String

        WriteLine("Settings:")
        WriteLine("--------")
        
        ' Temperature
        sReceived = Library.SendCommand(Chr(27) & "T" & vbCr)
        WriteLine("Temperature: .............. " & sReceived)

        ' Speed Lamination/Return
        sReceived = Library.SendCommand(Chr(27) & "G" & vbCr)
        WriteLine("Lamination Speed: ......... " & sReceived)

        ' Delay of the Heatroller
        sReceived = Library.SendCommand(Chr(27) & "D" & vbCr)
        WriteLine("Delay Heatroller: ......... " & sReceived)

        ' Speed Transport
        sReceived = Library.SendCommand(Chr(27) & "H" & vbCr)
        WriteLine("Transport Speed: .......... " & sReceived)

        ' Length of the cold lamination
        sReceived = Library.SendCommand(Chr(27) & "L" & vbCr)
        WriteLine("Lamination Length: ........ " & sReceived)

        ' Foil further move
        sReceived = Library.SendCommand(Chr(27) & "N" & vbCr)
        WriteLine("Foil Further Move: ........ " & sReceived)

        ' Foil positioning
        sReceived = Library.SendCommand(Chr(27) & "P" & vbCr)
        WriteLine("Foil Position: ............ " & sReceived)
    End Sub

    ''' <summary>
    ''' Turns the flag replies into words. For K80, only the exact reply "0" counts as normal; any
    ''' other reply, even an empty one, is written as skip lamination. For the other yes/no flags,
    ''' only "1" gives yes.
    ''' </summary>
    Sub Device()
        Dim sReceived As String

        WriteLine("")
        WriteLine("Device:")
        WriteLine("------")

        ' skip lamination
        sReceived = Library.SendCommand(Chr(27) & "K80" & vbCr)
        If sReceived = "0" Then WriteLine("Operation mode: ........... normal") Else WriteLine("Operation mode: ........... skip lamination")

        ' foil index
        sReceived = Library.SendCommand(Chr(27) & "K20" & vbCr)
        If sReceived = "1" Then WriteLine("Foil Index: ............... yes") Else WriteLine("Foil Index: ............... no")

        ' loop
        sReceived = Library.SendCommand(Chr(27) & "K02" & vbCr)
        If sReceived = "1" Then WriteLine("Loop: ..................... yes") Else WriteLine("Loop: ..................... no")

        ' standby
        sReceived = Library.SendCommand(Chr(27) & "K40" & vbCr)
        If sReceived = "1" Then WriteLine("Standby: .................. yes") Else WriteLine("Standby: .................. no")

        '*** Setup
        ' Standby temperature
        sReceived = Library.SendCommand(Chr(27) & "w910" & vbCr)
        If sReceived = "1" Then WriteLine("Heating off: .............. yes") Else WriteLine("Heating off: .............. no")

        ' RFID
        sReceived = Library.SendCommand(Chr(27) & "w912" & vbCr)
        If sReceived = "1" Then WriteLine("RFID: ..................... yes") Else WriteLine("RFID: ..................... no")

        ' Delay retract 1
        sReceived = Library.SendCommand(Chr(27) & "w913" & vbCr)
        WriteLine("Delay 1 retract: .......... " & sReceived)

        ' Delay retract 2
        sReceived = Library.SendCommand(Chr(27) & "w914" & vbCr)
        WriteLine("Delay 2 retract: .......... " & sReceived)
    End Sub

    ''' <summary>
    ''' Writes the replies to w921 through w929 without changing them. Only w92a is read as a flag,
    ''' and only the reply "1" gives yes.
    ''' </summary>
    Sub Setup()
        Dim sReceived As String

        WriteLine("")
        WriteLine("Setup:")
        WriteLine("-----")

        ' Transport position (TR1) 
        sReceived = Library.SendCommand(Chr(27) & "w921" & vbCr)
        WriteLine("Pass position: ............ " & sReceived)

        ' Lamination length correction 
        sReceived = Library.SendCommand(Chr(27) & "w922" & vbCr)
        WriteLine("Lami length correction: ... " & sReceived)

        ' Satzlage
        sReceived = Library.SendCommand(Chr(27) & "w923" & vbCr)
        WriteLine("Separate postion: ......... " & sReceived)

        ' Heating circle
        sReceived = Library.SendCommand(Chr(27) & "w924" & vbCr)
        WriteLine("Heating cycle: ............ " & sReceived)

        ' Heating offset
        sReceived = Library.SendCommand(Chr(27) & "w925" & vbCr)
        WriteLine("Heating offset: ........... " & sReceived)

        ' U(Ref) Stepper FP
        sReceived = Library.SendCommand(Chr(27) & "w926" & vbCr)
        WriteLine("U(Ref) Stepper FP: ........ " & sReceived)

        ' U(Ref) Stepper HP
        sReceived = Library.SendCommand(Chr(27) & "w927" & vbCr)
        WriteLine("U(Ref) Stepper HP: ........ " & sReceived)

        ' U(Ref) DC-Motor FWD
        sReceived = Library.SendCommand(Chr(27) & "w928" & vbCr)
        WriteLine("U(Ref) DC-forward: ........ " & sReceived)

        ' U(Ref) DC-Motor REV
        sReceived = Library.SendCommand(Chr(27) & "w929" & vbCr)
        WriteLine("U(Ref) DC-backward: ....... " & sReceived)

        ' STandby-Temperature 130 on/off
        sReceived = Library.SendCommand(Chr(27) & "w92a" & vbCr)
        If sReceived = "1" Then WriteLine("Standby-Temperature 130°: . yes") Else WriteLine("Standby-Temperature 130°: . no")

    End Sub

    ''' <summary>
    ''' Writes the four sensor states exactly as the device reports them. Nothing is checked or
    ''' converted.
    ''' </summary>
    Sub Sensors()
        Dim sReceived As String

        WriteLine("")
        WriteLine("Sensors:")
        WriteLine("-------")

        ' limit switch LS1
        sReceived = Library.SendCommand(Chr(27) & "w931" & vbCr)
        WriteLine("Sensor LS1: ............... " & sReceived)

        ' limit switch LS2
        sReceived = Library.SendCommand(Chr(27) & "w932" & vbCr)
        WriteLine("Sensor LS2: ............... " & sReceived)

        ' sensor INDEX
        sReceived = Library.SendCommand(Chr(27) & "w933" & vbCr)
        WriteLine("Sensor INDEX: ............. " & sReceived)

        ' sensor INDEX2
        sReceived = Library.SendCommand(Chr(27) & "w934" & vbCr)
        WriteLine("Sensor INDEX2: ............ " & sReceived)

    End Sub

    ''' <summary>
    ''' For the status replies, "+" is the marker and any other reply takes the Else text. Unlike
    ''' the Setup and Macro lines, EEPROM writes "erased" for "+" and "okay" for anything else.
    ''' </summary>
    Sub System_()
        Dim sReceived As String
        Dim c1 As String, c2 As String, c3 As String, c4 As String

        WriteLine("")
        WriteLine("System:")
        WriteLine("------")

        ' Sicherungsstatus des Parameter-Modus 
        sReceived = Library.SendCommand(Chr(27) & "w952" & vbCr)
        If sReceived = "+" Then WriteLine("Setup: .................... okay") Else WriteLine("Setup: .................... not available")

        ' Makro-Memory
        sReceived = Library.SendCommand(Chr(27) & "w951" & vbCr)
        If sReceived = "+" Then WriteLine("Macro: .................... okay") Else WriteLine("Macro: .................... not available")

        ' EEPROM
        sReceived = Library.SendCommand(Chr(27) & "w953" & vbCr)
        If sReceived = "+" Then WriteLine("EEPROM: ................... erased") Else WriteLine("EEPROM: ................... okay")

        ' Type-Label
        sReceived = Library.SendCommand(Chr(27) & "y8a" & vbCr)
        WriteLine("Nameplate board: .......... " & sReceived)

        ' Serial number
        sReceived = Library.SendCommand(Chr(27) & "y8b" & vbCr)
        WriteLine("Nameplate device: ......... " & sReceived)

        ' Meter 1-4
        c1 = Library.SendCommand(Chr(27) & "w961" & vbCr)
        c2 = Library.SendCommand(Chr(27) & "w962" & vbCr)
        c3 = Library.SendCommand(Chr(27) & "w963" & vbCr)
        c4 = Library.SendCommand(Chr(27) & "w964" & vbCr)
        WriteLine("Counter 1-4: .............. " & c1 & " " & c2 & " " & c3 & " " & c4)

        ' Meter 5-8
        c1 = Library.SendCommand(Chr(27) & "w965" & vbCr)
        c2 = Library.SendCommand(Chr(27) & "w966" & vbCr)
        c3 = Library.SendCommand(Chr(27) & "w967" & vbCr)
        c4 = Library.SendCommand(Chr(27) & "w968" & vbCr)
        WriteLine("Counter 5-8: .............. " & c1 & " " & c2 & " " & c3 & " " & c4)

        ' RDK1 module 
        sReceived = Library.SendCommand(Chr(27) & "w959" & vbCr)
        ' The single-line If has a nested If in its Else branch. So "1" writes on and "0" writes
        ' off, but any other reply writes no RDK1 module line at all.
        If sReceived = "1" Then WriteLine("RDK1 module: .............. on") Else If sReceived = "0" Then WriteLine("RDK1 module: .............. off")

        ' RDK1 address 
        sReceived = Library.SendCommand(Chr(27) & "w956" & vbCr)
        WriteLine("RDK1 address: ............. " & sReceived)

        ' Tag identification
        sReceived = Library.SendCommand(Chr(27) & "w957" & vbCr)
        WriteLine("Tag identification: ....... " & sReceived)

        ' Tag fault tolerance 
        sReceived = Library.SendCommand(Chr(27) & "w958" & vbCr)
        WriteLine("Tag fault tolerance: ...... " & sReceived)

    End Sub

End Module
