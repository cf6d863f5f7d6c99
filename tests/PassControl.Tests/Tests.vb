' One test for each thing a user does, through Form1 as the program starts it, against the stand-ins.
Module Tests

    Public Sub Start_ShowsDefaultsAndPreselectsSavedPortAndRate()
        ' Set before Start, so the rate is already saved when Form1 loads. 38400 differs from the
        ' 19200 that Connect picks, so finding it preselected shows the saved setting is used.
        Settings.dynBaudrate = "38400"
        Dim f = Start()
        Check(f.numTemperature.Value = 180 And f.numTofPosition.Value = 216 And f.numTagKennung.Text = "8000", "InitFields defaults")
        ' Before any read the fields are expected grey. Connect_ReadsAllValuesOfTheDevice expects
        ' them black once values have arrived.
        Check(f.numTemperature.ForeColor = Color.Gray, "fields grey")
        Check(f.cmbCOM.Items.Contains("/dev/ttyUSB0"), "port list")
        Check(f.cmbBaud.SelectedItem = "38400", "saved rate preselected")
        Check(f.panConnection.Visible And Not f.panSettings.Visible, "connection panel")
    End Sub

    Public Sub Close_KeepsPortAndRateForTheNextStart()
        Dim f = Connect()
        ' The rate is changed after the port is already open, so the saved rate must come from the
        ' combo box at close time, not from the moment of connecting.
        f.cmbBaud.SelectedItem = "57600"
        f.Close()
        ' Closing is expected to release the serial port as well as save both settings.
        Check(Not f.SerialPort1.IsOpen, "port closed")
        Check(Settings.dynComPort = "/dev/ttyUSB0" And Settings.dynBaudrate = "57600", "settings")
        ' The first default instance was closed, so My.Forms hands out a new Form1, whose Load
        ' must pick the saved port and rate up again.
        f = Start()
        Check(f.cmbCOM.SelectedItem = "/dev/ttyUSB0" And f.cmbBaud.SelectedItem = "57600", "preselected on next start")
    End Sub

    Public Sub Connect_WithoutSelectionOpensNothing()
        ' A saved port that the test expects to be absent from the list, so that nothing is
        ' preselected when the connect button is pressed.
        Settings.dynComPort = "COM1"
        Dim f = Start()
        f.cmdConnect.PerformClick()
        Check(f.labMessage.Text <> "" And Not f.SerialPort1.IsOpen And Not f.boConnected, "message, nothing opened")
    End Sub

    Public Sub Connect_PortThatCannotBeOpenedGivesMessage()
        Dim f = Start()
        f.cmbCOM.Items.Add("/dev/ttyNONE")
        f.cmbCOM.SelectedItem = "/dev/ttyNONE"
        f.cmbBaud.SelectedItem = "19200"
        f.cmdConnect.PerformClick()
        Check(f.labMessage.Text.Contains("/dev/ttyNONE") And Not f.boConnected, "message")
    End Sub

    Public Sub Connect_ReadsAllValuesOfTheDevice()
        Dim f = Connect()
        Check(f.boConnected And f.numTemperature.ForeColor = Color.Black, "connected")
        Check(f.txtConInfo.Text = "LAMI-STD V1.04" And f.txtConDevice.Text = Device("y8b") And f.txtTypeDevice.Text = Device("y8b"), "version and serial number")
        Check(f.numTemperature.Value = Device("T") And f.cmbTransportSpeed.Text = Device("H"), "settings")
        Check(f.chkIndex.Checked = (Device("K20") = "1") And f.radOperationMode_Normal.Checked = (Device("K80") = "0"), "device")
        Check(f.numUrefStepperFP.Value = Device("w926") And f.numUrefTSensorINDEX2.Value = Device("w934"), "setup, sensors")
        Check(f.chkEEPROM.Checked = (Device("w953") = "-") And f.txtCtrTest.Text = Device("w968") And f.numTagKennung.Value = Device("w957"), "system")
    End Sub

    Public Sub ReadAll_ReplyTheFieldCannotHoldLeavesItRed()
        Dim f = Connect()
        Dim iBefore = f.numTemperature.Value
        Device("T999")
        f.cmdRefresh.PerformClick()
        Device("T" & iBefore)
        ' The refresh must leave the field at its old value and mark it red, while fields whose
        ' replies fit stay black.
        Check(f.numTemperature.Value = iBefore And f.numTemperature.ForeColor = Color.Red, "unchanged, red")
        Check(f.numLaminationSpeed.ForeColor = Color.Black, "others black")
    End Sub

    Public Sub WriteAll_StoresFieldsInTheDevice()
        Dim f = Connect()
        f.numTemperature.Value = 177
        ' Toggling rather than setting makes the stored K02 differ from what was read, whichever
        ' state it had.
        f.chkLoop.Checked = Not f.chkLoop.Checked
        f.numUrefAbwickler.Value = 2444
        f.cmdSave.PerformClick()
        ' IIf gives the flag text expected for the new check state. w929 is the code the test
        ' pairs with numUrefAbwickler.
        Check(Device("T") = "177" And Device("K02") = IIf(f.chkLoop.Checked, "1", "0") And Device("w929") = "2444", "stored")
        Check(f.labMessage.Text <> "", "message")
        f.cmdRefresh.PerformClick()
        Check(f.numTemperature.Value = 177, "read back")
    End Sub

    Public Sub WriteAll_QuestionMarkReplyTurnsFieldRed()
        Dim f = Connect()
        f.cmbTransportSpeed.Text = "fast"
        f.cmdSave.PerformClick()
        Check(f.cmbTransportSpeed.ForeColor = Color.Red And f.numTemperature.ForeColor = Color.Black, "red")
    End Sub

    Public Sub Defaults_PutInitFieldsValuesIntoTheFields()
        Dim f = Connect()
        ' Each field is set to 1 first, so every default button has a visible change to make.
        f.numTofPosition.Value = 1 : f.numLamiLengthCorr.Value = 1 : f.numUrefStepperFP.Value = 1
        ' The default buttons sit on the Setup panel, so Click opens that panel through its menu
        ' item before each press.
        Click(f.menuSetup, f.cmdDefTofPosition)
        Click(f.menuSetup, f.cmdDefLamiLengthCorr)
        Click(f.menuSetup, f.cmdDefUrefStepperFP)
        Check(f.numTofPosition.Value = 216 And f.numLamiLengthCorr.Value = 10 And f.numUrefStepperFP.Value = 2500, "defaults")
    End Sub

    Public Sub Panels_ShowOnePanelEach()
        ' No connection is made: switching panels is expected to work without a device.
        Dim f = Start()
        ' panTest appears twice because two menu items are expected to show it. Distinct drops the
        ' copy, so the check passes only when exactly one panel is visible and it is the one
        ' paired with the item.
        Dim aPanels() As Panel = {f.panConnection, f.panSettings, f.panSetup, f.panSensors, f.panDevice, f.panSystem, f.panTest, f.panTest}
        Dim aItems() As ToolStripMenuItem = {f.menuConnection, f.menuSetting, f.menuSetup, f.menuSensors, f.menuDevice, f.menuSystem, f.menuTest, f.TestToolStripMenuItem}
        For i = 0 To aItems.Length - 1
            aItems(i).PerformClick()
            Check(aPanels.Distinct().Where(Function(p) p.Visible).SequenceEqual({aPanels(i)}), aItems(i).Name)
        Next
    End Sub

    Public Sub SensorGo_ShowsReadingThatChangesWithT()
        Dim f = Connect()
        Dim aButtons() As Button = {f.cmdGoSensorLS1, f.cmdGoSensorLS4, f.cmdGoSensorINDEX, f.cmdGoSensorINDEX2}
        Dim aT() As NumericUpDown = {f.numUrefTSensorLS1, f.numUrefTSensorLS4, f.numUrefTSensorINDEX, f.numUrefTSensorINDEX2}
        Dim aR() As TextBox = {f.txtRSensorLS1, f.txtRSensorLS4, f.txtRSensorINDEX, f.txtRSensorINDEX2}
        For i = 0 To 3
            aT(i).Value = 1000
            Click(f.menuSensors, aButtons(i))
            Dim sR = aR(i).Text
            aT(i).Value = 4000
            Click(f.menuSensors, aButtons(i))
            ' IsNumeric stops a "?" or empty first reading from passing, since Val of either is 0.
            Check(IsNumeric(sR) And Val(aR(i).Text) > Val(sR), aButtons(i).Name & ": " & sR & " -> " & aR(i).Text)
            Check(Device("w93" & (i + 1)) = "4000", "T stored")
        Next
    End Sub

    Public Sub Clear_ClearsMemoriesAndLogsALine()
        Dim f = Connect()
        ' Stores 123 so the erase has a written value to replace.
        f.numTemperature.Value = 123
        f.cmdSave.PerformClick()
        Click(f.menuSystem, f.cmdClearMacro)
        Click(f.menuSystem, f.cmdClearSetup)
        Click(f.menuSystem, f.cmdClearEEPROM)
        Check(Not f.chkMakro.Checked And Not f.chkSetup.Checked And Not f.chkEEPROM.Checked, "status")
        Check(f.numTemperature.Value = 165, "start values back")
        ' The server log must hold the serial number followed by "EEPROM erased", and a line for
        ' the macro clear.
        Dim sLog = ServerFile("ftp://logserver.example/winControl/PassControl/Standard/LogPass.txt", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
        Check(sLog.Contains(Device("y8b") & "   EEPROM erased") And sLog.Contains("Macro memory cleared"), "log line")
        ' Shown collects the text of each modal dialog the runner answered that has a msgbox_text
        ' field, and it must stay empty.
        Check(Shown.Count = 0, "no error message")
    End Sub

    Public Sub Reset_CountsAPowerOn()
        Dim f = Connect()
        Dim iBefore = CLng(f.txtCtrPowerOn.Text)
        Click(f.menuSystem, f.cmdReset)
        ' Form1 is expected to read the counters again after the reset. The number plus one is
        ' compared with the field's text.
        Check(f.txtCtrPowerOn.Text = iBefore + 1, "power-on counter")
    End Sub

    Public Sub Init_PutsDefaultsIntoTheDevice()
        Dim f = Connect()
        Click(f.menuSystem, f.cmdInit)
        ' These are the same numbers InitFields gives the fields, so Init is expected to write
        ' those defaults into the device.
        Check(Device("T") = "180" And Device("w921") = "216" And Device("w957") = "8000" And Device("K20") = "1", "defaults in device")
        ' Reading the version back shows that Form1 queries the device again after Init.
        Check(f.txtConInfo.Text = "LAMI-STD V1.04" And f.numTemperature.Value = 180, "read back")
        Check(ServerFile("ftp://logserver.example/winControl/PassControl/Standard/LogPass.txt", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD").Contains("Init"), "log line")
    End Sub

    Public Sub Counters_ZeroOneGroupOnly()
        Dim f = Connect()
        Click(f.menuSystem, f.cmdINIT1)
        Check(f.txtCtrPowerOn.Text = "0" And f.txtCtrLaminate.Text = "0" And f.txtCtrErrLaminate.Text <> "0", "1-4 zero, 5-8 kept")
        Click(f.menuSystem, f.cmdINIT2)
        Check(f.txtCtrErrLaminate.Text = "0" And f.txtCtrTest.Text = "0", "5-8 zero")
    End Sub

    Public Sub Roller_ReplyShowsInMessage()
        Dim f = Connect()
        Click(f.menuTest, f.cmdWalzeClose)
        Check(f.labMessage.Text.EndsWith("0"), f.labMessage.Text)
    End Sub

    Public Sub FirmwareUpdate_ChecksDownloadsAndPrograms()
        Dim f = Connect()
        f.FirmwareUpdateToolStripMenuItem.PerformClick()
        ' The menu item opens Form5_FW, and the test drives that default instance directly.
        Dim fw = PassControl.My.MyProject.Forms.Form5_FW
        Check(fw.labInfo.Text = "a new firmware is available" And fw.labFilename.Text = "LAMI-STD_V105.hex" And fw.txtVersion.Text.Contains("V1.05"), "version check")
        Dim sFolder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "fwtest")).FullName
        ' Set beforehand so the download lands in a known folder that the next check can look in.
        fw.FolderBrowserDialog1.SelectedPath = sFolder
        fw.cmdDownload.PerformClick()
        Check(IO.File.Exists(IO.Path.Combine(sFolder, "LAMI-STD_V105.hex")), "downloaded")
        fw.cmdJumpToBL.PerformClick()
        Check(fw.txtStatus.Text.StartsWith("Programming successfully completed"), fw.txtStatus.Text)
        fw.Close()
        ' Form1 is expected to be disabled while the firmware window is open and enabled again
        ' after it closes.
        Check(f.Enabled, "Form1 enabled again")
    End Sub

    Public Sub FirmwareUpdate_BadChecksumIsReported()
        Dim f = Connect()
        Dim sFile = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(sFile, {":0400000001020304F2", ":0400040001020304F0", ":00000001FF"})
        Dim fw = PassControl.My.MyProject.Forms.Form5_FW
        ' Programmer is called straight with the file, with no download first.
        fw.Programmer(sFile)
        Check(fw.txtStatus.Text = "Checksum Error at Line 1", fw.txtStatus.Text)
        Check(Device("!v") = "LAMI-STD V1.04", "device answers again")
    End Sub

    Public Sub ParameterUpload_WritesProtocolLocallyAndOnServer()
        Dim f = Connect()
        Dim sFolder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "prottest")).FullName
        ' Set before the upload so the local protocol file is written into the temp folder.
        Settings.dynPfad = sFolder
        f.ParameterUploadToolStripMenuItem.PerformClick()
        Dim sName = Device("y8b") & ".txt"
        Dim sLocal = IO.File.ReadAllText(IO.Path.Combine(sFolder, sName))
        Check({"Settings:", "Device:", "Setup:", "Sensors:", "System:", "Temperature: .............. " & Device("T")}.All(Function(s) sLocal.Contains(s)), sLocal)
        ' Splitting at line feeds and counting lines that start with "Loop:" or "EEPROM:" must
        ' give 2, so each value sits on its own line exactly once.
        Check(sLocal.Split(vbLf).Where(Function(l) l.StartsWith("Loop:") Or l.StartsWith("EEPROM:")).Count() = 2, "one line a value")
        ' The server copy must match the local file text for text.
        Check(ServerFile("ftp://protocol-server.example/winControl/PassControl/Standard/TestProtocol/" & sName, "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER") = sLocal, "uploaded")
        ' The runner's dialog timer records this confirmation text when it answers the dialog.
        Check(Shown.Contains("Test protocol successfully created"), "message")
    End Sub

End Module
