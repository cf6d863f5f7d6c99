Imports System.Threading.Thread
Imports System.Math
Imports PassControl.clsCOM2
Imports PassControl.clsPassport

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public boConnected As Boolean = False
    Public boPasswordAdmin As Boolean = False
    Public boPasswordService As Boolean = False

    ' Wenn STD-Version
    Public _STANDARD_VERSION As Boolean = True

    ' Wenn links/rechts Version
    Public _LINKS_RECHTS_VERSION As Boolean = False

    ' Wenn Version für Algerien
    Public _ALGERIEN_VERSION As Boolean = False

    ' wenn Version für Spanien ist
    Public _SPANIEN_VERSION As Boolean = False

    ' Wenn externer Drucker Datacard
    Public _DATACARD_VERSION As Boolean = False

    ' Wenn Version für Calbevex
    Public _CALBEVEX_VERSION As Boolean = False

    Private boError As Boolean = False

    Private boTasteRefresh As Boolean = False

    Private noEvent As Boolean = True

    ''' <summary>
    ''' The VB bound 8 gives nine elements, indices 0 to 8.
    ''' </summary>
    Private aStatus(8) As Char


    ' Signal "F1-Hilfetaste" wurde gedrückt
    Private boF1 As Boolean = False

    Private bDisplaySelLive As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults are loaded before any device contact, and gray marks the fields as not yet
        ' read; cmdConnect_Click turns them black after a successful open.
        SetValueDefault()
        SetFieldDefault()
        SetFieldColor(Color.Gray)
        ' The port list is taken once, at load, so a port that appears later is only offered after
        ' the form is opened again.
        myPort = System.IO.Ports.SerialPort.GetPortNames()
        cmbCOM.Items.AddRange(myPort)
        cmbBaud.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        ' These restore the texts that Form1_FormClosing saved, so an entry is selected only if
        ' the same text is in the list again.
        cmbCOM.SelectedItem = My.Settings.dynComPort
        cmbBaud.SelectedItem = My.Settings.dynBaudrate
        ' Passing menuConnection as sender makes the form open on the connection panel.
        menuPanel_Click(menuConnection, e)
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Text is saved rather than SelectedItem, so whatever the combo shows at closing is what
        ' the next load tries to select.
        My.Settings.dynComPort = cmbCOM.Text
        My.Settings.dynBaudrate = cmbBaud.Text
        If SerialPort1.IsOpen Then SerialPort1.Close()
    End Sub

    ' Zeigt allein das Panel des gewählten Menüpunkts
    Private Sub menuPanel_Click(sender As Object, e As EventArgs) Handles menuConnection.Click, menuSetting.Click, menuSetup.Click, menuSensors.Click, menuDevice.Click, menuSystem.Click, menuTest.Click, TestToolStripMenuItem.Click
        ' Both arrays are matched by index: menu i shows panel i. A new menu needs an entry at the
        ' same position in both.
        Dim aMenu() As Object = {menuConnection, menuSetting, menuSetup, menuSensors, menuDevice, menuSystem, menuTest}
        Dim aPanel() As Panel = {panConnection, panSettings, panSetup, panSensors, panDevice, panSystem, panTest}
        ' The tool strip item has no panel of its own and is treated as menuTest.
        If sender Is TestToolStripMenuItem Then sender = menuTest
        sMenuPosition = sender.Name
        For i = 0 To aPanel.Length - 1
            ' Exactly one panel stays visible, because every handled sender is in aMenu once the
            ' test item has been mapped.
            aPanel(i).Visible = (aMenu(i) Is sender)
        Next
    End Sub

    Private Sub cmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click
        ' Both lists must have a choice; otherwise only a message is shown and no port is touched.
        If cmbCOM.SelectedItem Is Nothing Or cmbBaud.SelectedItem Is Nothing Then
            labMessage.Text = "+++ Please select COM port and baud rate +++"
            Exit Sub
        End If
        Try
            ' Closing first lets the same button reconnect with a different port or baud rate.
            If SerialPort1.IsOpen Then SerialPort1.Close()
            SerialPort1.PortName = cmbCOM.SelectedItem
            ' The selected item is a string such as "115200" and is converted to the integer baud
            ' rate on assignment.
            SerialPort1.BaudRate = cmbBaud.SelectedItem
            SerialPort1.Open()
        Catch ex As Exception
            ' Any failure to open, such as a port already in use, returns here before the fields
            ' are enabled or read.
            labMessage.Text = "+++ " & cmbCOM.SelectedItem & " cannot be opened +++"
            Exit Sub
        End Try
        boConnected = True
        SetFieldColor(Color.Black)
        ' A full read right after connecting fills every field from the device.
        cmdRefresh_Click(sender, e)
    End Sub

    ' Liest einen Wert ins Feld; eine Antwort, die das Feld nicht fassen kann, lässt es unverändert und rot
    Private Function ReadValue(ByVal sCode As String, ByVal objField As Object, Optional ByVal sOn As String = "1", Optional ByVal sOff As String = "0") As String
        ' The command is ESC, the code and CR; the raw answer is both returned and placed in the
        ' field. For example, "T" answered by "180" sets numTemperature to 180 and returns "180".
        ReadValue = Library.SendCommand(Chr(27) & sCode & vbCr, objField)
        Try
            If TypeOf objField Is NumericUpDown Then
                ' A non-numeric answer such as "?" makes CDec throw, and a value outside the
                ' control's Minimum or Maximum makes the assignment throw; either way the field
                ' turns red.
                objField.Value = CDec(ReadValue)
            ElseIf TypeOf objField Is CheckBox Or TypeOf objField Is RadioButton Then
                ' Only the two given answers are accepted. With the defaults, "1" checks and "0"
                ' clears; any other answer leaves the box as it was and red.
                If ReadValue <> sOn And ReadValue <> sOff Then Throw New FormatException(ReadValue)
                objField.Checked = (ReadValue = sOn)
            ElseIf ReadValue = "?" Then
                Throw New FormatException(ReadValue)
            Else
                objField.Text = ReadValue
            End If
        Catch ex As Exception
            ' The caller still gets the raw answer, so the variables set in cmdRefresh_Click hold
            ' it even when the field turned red.
            objField.ForeColor = Color.Red
        End Try
    End Function

    ' Schreibt den Wert des Felds ins Gerät; die Antwort "?" färbt das Feld rot
    Private Sub WriteValue(ByVal sCode As String, ByVal objField As Object)
        ' Numeric and text fields send their displayed text, so numTemperature at 180 sends ESC
        ' "T180" CR.
        Dim sValue As String = objField.Text
        If TypeOf objField Is CheckBox Or TypeOf objField Is RadioButton Then sValue = IIf(objField.Checked, "1", "0")
        ' Only the answer "?" marks a failure; any other answer is ignored.
        If Library.SendCommand(Chr(27) & sCode & sValue & vbCr, objField) = "?" Then objField.ForeColor = Color.Red
    End Sub

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        ReadValue("!v", txtConInfo)
        ReadValue("y8b", txtTypeDevice)
        ' The device type is copied so it also shows on the connection panel.
        txtConDevice.Text = txtTypeDevice.Text
        ReadValue("y8a", txtTypeBoard)
        sStatusTypenschild = txtTypeBoard.Text
        sTemperature = ReadValue("T", numTemperature)
        sLaminationSpeed = ReadValue("G", numLaminationSpeed)
        sDelayHeatroller = ReadValue("D", numDelayHeatroller)
        sTransportSpeed = ReadValue("H", cmbTransportSpeed)
        sLaminationLength = ReadValue("L", numLaminationLength)
        sFoilFurtherMove = ReadValue("N", numFoilFurtherMove)
        sFoilPosition = ReadValue("P", numFoilPosition)
        sOperationMode = ReadValue("K80", radOperationMode_Test_skip)
        ' The device reports only the test-skip flag, so the normal radio is set as its opposite
        ' rather than read.
        radOperationMode_Normal.Checked = Not radOperationMode_Test_skip.Checked
        sFoilType_Index = ReadValue("K20", chkIndex)
        sFoilType_Loop = ReadValue("K02", chkLoop)
        sStandby = ReadValue("K40", chkStandby)
        sHeatingOff = ReadValue("w910", chkHeatingOff)
        sRFID = ReadValue("w912", chkStaRFID)
        sDelay1retract = ReadValue("w913", numDelay1retract)
        sDelay2retract = ReadValue("w914", numDelay2retract)
        sTofPosition = ReadValue("w921", numTofPosition)
        sLamiLengthCorr = ReadValue("w922", numLamiLengthCorr)
        sSeparatePos = ReadValue("w923", numSeparatePos)
        sHeatingCycle = ReadValue("w924", numHeatingCycle)
        sHeatingOffset = ReadValue("w925", numHeatingOffset)
        sUrefStepperFP = ReadValue("w926", numUrefStepperFP)
        sUrefStepperHP = ReadValue("w927", numUrefStepperHP)
        sUrefAufwickler = ReadValue("w928", numUrefAufwickler)
        sUrefAbwickler = ReadValue("w929", numUrefAbwickler)
        sOptStandby130 = ReadValue("w92a", chkOptStandby130)
        sUrefSensorLS1 = ReadValue("w931", numUrefTSensorLS1)
        sUrefSensorLS4 = ReadValue("w932", numUrefTSensorLS4)
        sUrefSensorINDEX = ReadValue("w933", numUrefTSensorINDEX)
        sUrefSensorINDEX2 = ReadValue("w934", numUrefTSensorINDEX2)
        ' The status flags use "+" and "-" instead of "1" and "0".
        sStatusMakro = ReadValue("w951", chkMakro, "+", "-")
        sStatusSetup = ReadValue("w952", chkSetup, "+", "-")
        ' The EEPROM flag is inverted: "-" checks the box and "+" clears it.
        sStatusEEPROM = ReadValue("w953", chkEEPROM, "-", "+")
        sCtrPowerOn = ReadValue("w961", txtCtrPowerOn)
        sCtrBSZ = ReadValue("w962", txtCtrBSZ)
        sCtrRetract = ReadValue("w963", txtCtrRetract)
        sCtrLaminate = ReadValue("w964", txtCtrLaminate)
        sCtrErrLaminate = ReadValue("w965", txtCtrErrLaminate)
        sCtrErrRFID1 = ReadValue("w966", txtCtrErrRFID1)
        sCtrErrRFID2 = ReadValue("w967", txtCtrErrRFID2)
        sCtrTest = ReadValue("w968", txtCtrTest)
        ' These three answers are kept only in their fields, not in variables.
        ReadValue("w956", txtAdrRDK1)
        ReadValue("w957", numTagKennung)
        ReadValue("w958", cmbFehlertoleranz)
        sRFID_Modul = ReadValue("w959", chkRFID_Modul)
    End Sub

    ''' <summary>
    ''' The same codes as in cmdRefresh_Click are written, except the read-only ones: identity,
    ''' status w951 to w953, counters w961 to w968 and the sensor references w931 to w934, which
    ''' GoSensor sends.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        WriteValue("T", numTemperature)
        WriteValue("G", numLaminationSpeed)
        WriteValue("D", numDelayHeatroller)
        WriteValue("H", cmbTransportSpeed)
        WriteValue("L", numLaminationLength)
        WriteValue("N", numFoilFurtherMove)
        WriteValue("P", numFoilPosition)
        WriteValue("K80", radOperationMode_Test_skip)
        WriteValue("K20", chkIndex)
        WriteValue("K02", chkLoop)
        WriteValue("K40", chkStandby)
        WriteValue("w910", chkHeatingOff)
        WriteValue("w912", chkStaRFID)
        WriteValue("w913", numDelay1retract)
        WriteValue("w914", numDelay2retract)
        WriteValue("w921", numTofPosition)
        WriteValue("w922", numLamiLengthCorr)
        WriteValue("w923", numSeparatePos)
        WriteValue("w924", numHeatingCycle)
        WriteValue("w925", numHeatingOffset)
        WriteValue("w926", numUrefStepperFP)
        WriteValue("w927", numUrefStepperHP)
        WriteValue("w928", numUrefAufwickler)
        WriteValue("w929", numUrefAbwickler)
        WriteValue("w92a", chkOptStandby130)
        WriteValue("w956", txtAdrRDK1)
        WriteValue("w957", numTagKennung)
        WriteValue("w958", cmbFehlertoleranz)
        WriteValue("w959", chkRFID_Modul)
        ' The message appears even if some fields turned red during the writes.
        labMessage.Text = "All values written to the device"
    End Sub

    Private Sub cmdDefTofPosition_Click(sender As Object, e As EventArgs) Handles cmdDefTofPosition.Click
        ' This only changes the field; the device gets the value on the next save.
        numTofPosition.Value = sDef_TOF_POSITION
    End Sub

    Private Sub cmdDefLamiLengthCorr_Click(sender As Object, e As EventArgs) Handles cmdDefLamiLengthCorr.Click
        numLamiLengthCorr.Value = sDef_LAMI_LENGTH_CORR
    End Sub

    Private Sub cmdDefUrefStepperFP_Click(sender As Object, e As EventArgs) Handles cmdDefUrefStepperFP.Click
        numUrefStepperFP.Value = T_STEPPER_FP
    End Sub

    ' Schreibt die Referenz T eines Sensors; das Gerät antwortet mit dem Messwert R
    Private Function GoSensor(ByVal sCode As String, ByVal numT As NumericUpDown, ByVal txtR As TextBox) As Decimal
        ' The reference value is appended to the code, so "w931" with 50 sends ESC "w93150" CR.
        ' Val reads the leading number of the answer and gives 0 for an answer such as "?".
        txtR.Text = Library.SendCommand(Chr(27) & sCode & numT.Value & vbCr, numT)
        Return Val(txtR.Text)
    End Function

    Private Sub cmdGoSensorLS1_Click(sender As Object, e As EventArgs) Handles cmdGoSensorLS1.Click
        ' The reference is stored before sending, so it is kept even if the answer is unusable.
        sUrefTSensorLS1 = numUrefTSensorLS1.Value
        sUrefRSensorLS1 = GoSensor("w931", numUrefTSensorLS1, txtRSensorLS1)
    End Sub

    Private Sub cmdGoSensorLS4_Click(sender As Object, e As EventArgs) Handles cmdGoSensorLS4.Click
        sUrefTSensorLS4 = numUrefTSensorLS4.Value
        sUrefRSensorLS4 = GoSensor("w932", numUrefTSensorLS4, txtRSensorLS4)
    End Sub

    Private Sub cmdGoSensorINDEX_Click(sender As Object, e As EventArgs) Handles cmdGoSensorINDEX.Click
        sUrefTSensorINDEX = numUrefTSensorINDEX.Value
        sUrefRSensorINDEX = GoSensor("w933", numUrefTSensorINDEX, txtRSensorINDEX)
    End Sub

    Private Sub cmdGoSensorINDEX2_Click(sender As Object, e As EventArgs) Handles cmdGoSensorINDEX2.Click
        sUrefTSensorINDEX2 = numUrefTSensorINDEX2.Value
        sUrefRSensorINDEX2 = GoSensor("w934", numUrefTSensorINDEX2, txtRSensorINDEX2)
    End Sub

    Private Sub cmdClearMacro_Click(sender As Object, e As EventArgs) Handles cmdClearMacro.Click
        ' Sending "-" gives the device the state that ReadValue shows as cleared for chkMakro; the
        ' refresh afterwards shows what the device really holds.
        Library.SendCommand(Chr(27) & "w951-" & vbCr, chkMakro)
        cmdRefresh_Click(sender, e)
        Library.UploadLineToLogfile("Macro memory cleared")
    End Sub

    Private Sub cmdClearSetup_Click(sender As Object, e As EventArgs) Handles cmdClearSetup.Click
        Library.SendCommand(Chr(27) & "w952-" & vbCr, chkSetup)
        cmdRefresh_Click(sender, e)
        Library.UploadLineToLogfile("Setup memory cleared")
    End Sub

    Private Sub cmdClearEEPROM_Click(sender As Object, e As EventArgs) Handles cmdClearEEPROM.Click
        ' For chkEEPROM, "+" is the value that ReadValue shows as unchecked.
        Library.SendCommand(Chr(27) & "w953+" & vbCr, chkEEPROM)
        cmdRefresh_Click(sender, e)
        Library.UploadLineToLogfile("EEPROM erased")
    End Sub

    Private Sub cmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        Library.SendCommand(Chr(27) & "!r" & vbCr)
        ' The refresh reads back every field after the reset.
        cmdRefresh_Click(sender, e)
    End Sub

    Private Sub cmdInit_Click(sender As Object, e As EventArgs) Handles cmdInit.Click
        ' Defaults replace all field values, are written to the device, then read back so the
        ' fields show what the device accepted.
        SetValueDefault()
        SetFieldDefault()
        cmdSave_Click(sender, e)
        cmdRefresh_Click(sender, e)
        Library.UploadLineToLogfile("Init: default values written")
    End Sub

    ' Setzt die Zähler 1-4 (INIT1) oder 5-8 (INIT2) auf 0
    Private Sub cmdINIT12_Click(sender As Object, e As EventArgs) Handles cmdINIT1.Click, cmdINIT2.Click
        ' INIT1 starts at counter 1 and INIT2 at 5. For INIT1 the loop sends ESC "w9610" CR
        ' through ESC "w9640" CR, which writes 0 into the counters read as w961 to w964.
        Dim iFirst As Integer = IIf(sender Is cmdINIT1, 1, 5)
        For i = iFirst To iFirst + 3
            Library.SendCommand(Chr(27) & "w96" & i & "0" & vbCr)
        Next
        cmdRefresh_Click(sender, e)
        ' Logs, for example, "Counter 5-8 reset".
        Library.UploadLineToLogfile("Counter " & iFirst & "-" & (iFirst + 3) & " reset")
    End Sub

    Private Sub cmdWalzeClose_Click(sender As Object, e As EventArgs) Handles cmdWalzeClose.Click
        ' The device's answer is shown unchanged after the label.
        labMessage.Text = "Close roller: " & Library.SendCommand(Chr(27) & "WZ" & vbCr)
    End Sub

    Private Sub FirmwareUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FirmwareUpdateToolStripMenuItem.Click
        ' Show is modeless, so Form1 stays usable while the firmware form is open.
        Form5_FW.Show()
    End Sub

    Private Sub ParameterUploadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParameterUploadToolStripMenuItem.Click
        ParameterUpload()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are only released on an explicit Dispose, not from the finalizer,
            ' and only if the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window handle even if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
