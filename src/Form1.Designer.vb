Imports System.IO.Ports
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.menuConnection = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDevice = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSensors = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParameterUploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirmwareUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panConnection = New System.Windows.Forms.Panel()
        Me.panSettings = New System.Windows.Forms.Panel()
        Me.panDevice = New System.Windows.Forms.Panel()
        Me.panSetup = New System.Windows.Forms.Panel()
        Me.panSensors = New System.Windows.Forms.Panel()
        Me.panSystem = New System.Windows.Forms.Panel()
        Me.panTest = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCOM = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbBaud = New System.Windows.Forms.ComboBox()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtConInfo = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.txtConDevice = New System.Windows.Forms.TextBox()
        Me.labVersionsCheckFW = New System.Windows.Forms.Label()
        Me.labVersionsCheckLC = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numTemperature = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numLaminationSpeed = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.numDelayHeatroller = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbTransportSpeed = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numLaminationLength = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numFoilFurtherMove = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numFoilPosition = New System.Windows.Forms.NumericUpDown()
        Me.radOperationMode_Normal = New System.Windows.Forms.RadioButton()
        Me.radOperationMode_Test_skip = New System.Windows.Forms.RadioButton()
        Me.chkIndex = New System.Windows.Forms.CheckBox()
        Me.chkLoop = New System.Windows.Forms.CheckBox()
        Me.chkStandby = New System.Windows.Forms.CheckBox()
        Me.chkHeatingOff = New System.Windows.Forms.CheckBox()
        Me.chkStaRFID = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.numDelay1retract = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.numDelay2retract = New System.Windows.Forms.NumericUpDown()
        Me.labStandby = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numTofPosition = New System.Windows.Forms.NumericUpDown()
        Me.cmdDefTofPosition = New System.Windows.Forms.Button()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.numLamiLengthCorr = New System.Windows.Forms.NumericUpDown()
        Me.cmdDefLamiLengthCorr = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.numSeparatePos = New System.Windows.Forms.NumericUpDown()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.numHeatingCycle = New System.Windows.Forms.NumericUpDown()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.numHeatingOffset = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numUrefStepperFP = New System.Windows.Forms.NumericUpDown()
        Me.cmdDefUrefStepperFP = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.numUrefStepperHP = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numUrefAufwickler = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.numUrefAbwickler = New System.Windows.Forms.NumericUpDown()
        Me.chkOptStandby130 = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.numUrefTSensorLS1 = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.numUrefTSensorLS4 = New System.Windows.Forms.NumericUpDown()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.numUrefTSensorINDEX = New System.Windows.Forms.NumericUpDown()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.numUrefTSensorINDEX2 = New System.Windows.Forms.NumericUpDown()
        Me.txtRSensorLS1 = New System.Windows.Forms.TextBox()
        Me.cmdGoSensorLS1 = New System.Windows.Forms.Button()
        Me.txtRSensorLS4 = New System.Windows.Forms.TextBox()
        Me.cmdGoSensorLS4 = New System.Windows.Forms.Button()
        Me.txtRSensorINDEX = New System.Windows.Forms.TextBox()
        Me.cmdGoSensorINDEX = New System.Windows.Forms.Button()
        Me.txtRSensorINDEX2 = New System.Windows.Forms.TextBox()
        Me.cmdGoSensorINDEX2 = New System.Windows.Forms.Button()
        Me.chkMakro = New System.Windows.Forms.CheckBox()
        Me.chkSetup = New System.Windows.Forms.CheckBox()
        Me.chkEEPROM = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtTypeBoard = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtTypeDevice = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAdrRDK1 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.numTagKennung = New System.Windows.Forms.NumericUpDown()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cmbFehlertoleranz = New System.Windows.Forms.ComboBox()
        Me.chkRFID_Modul = New System.Windows.Forms.CheckBox()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.cmdInit = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtCtrPowerOn = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.txtCtrBSZ = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.txtCtrRetract = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.txtCtrLaminate = New System.Windows.Forms.TextBox()
        Me.cmdINIT1 = New System.Windows.Forms.Button()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.txtCtrErrLaminate = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.txtCtrErrRFID1 = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.txtCtrErrRFID2 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.txtCtrTest = New System.Windows.Forms.TextBox()
        Me.cmdINIT2 = New System.Windows.Forms.Button()
        Me.cmdClearMacro = New System.Windows.Forms.Button()
        Me.cmdClearSetup = New System.Windows.Forms.Button()
        Me.cmdClearEEPROM = New System.Windows.Forms.Button()
        Me.cmdWalzeClose = New System.Windows.Forms.Button()
        Me.rad_STA_READY = New System.Windows.Forms.RadioButton()
        Me.rad_STA_WAIT = New System.Windows.Forms.RadioButton()
        Me.rad_STA_BUSY = New System.Windows.Forms.RadioButton()
        Me.rad_STA_ERR = New System.Windows.Forms.RadioButton()
        Me.rad_STA_GOTIT = New System.Windows.Forms.RadioButton()
        Me.rad_STA_LAMI = New System.Windows.Forms.RadioButton()
        Me.rad_STA_EJECT = New System.Windows.Forms.RadioButton()
        Me.rad_STA_INPOS = New System.Windows.Forms.RadioButton()
        Me.labMessage = New System.Windows.Forms.Label()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.panConnection.SuspendLayout()
        Me.panSettings.SuspendLayout()
        Me.panDevice.SuspendLayout()
        Me.panSetup.SuspendLayout()
        Me.panSensors.SuspendLayout()
        Me.panSystem.SuspendLayout()
        Me.panTest.SuspendLayout()
        CType(Me.numTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLaminationSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDelayHeatroller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLaminationLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFoilFurtherMove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFoilPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDelay1retract, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDelay2retract, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTofPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLamiLengthCorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSeparatePos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeatingCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeatingOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefStepperFP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefStepperHP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefAufwickler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefAbwickler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensorLS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensorLS4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensorINDEX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensorINDEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTagKennung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.ExtrasToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(880, 24)
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParameterUploadToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Text = "File"
        '
        'ParameterUploadToolStripMenuItem
        '
        Me.ParameterUploadToolStripMenuItem.Name = "ParameterUploadToolStripMenuItem"
        Me.ParameterUploadToolStripMenuItem.Text = "Parameter upload"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Text = "Edit"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Text = "Test"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirmwareUpdateToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Text = "Extras"
        '
        'FirmwareUpdateToolStripMenuItem
        '
        Me.FirmwareUpdateToolStripMenuItem.Name = "FirmwareUpdateToolStripMenuItem"
        Me.FirmwareUpdateToolStripMenuItem.Text = "Firmware update"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuConnection, Me.menuSetting, Me.menuDevice, Me.menuSetup, Me.menuSensors, Me.menuSystem, Me.menuTest})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 24)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(130, 516)
        '
        'menuConnection
        '
        Me.menuConnection.Name = "menuConnection"
        Me.menuConnection.Text = "Connection"
        '
        'menuSetting
        '
        Me.menuSetting.Name = "menuSetting"
        Me.menuSetting.Text = "Settings"
        '
        'menuDevice
        '
        Me.menuDevice.Name = "menuDevice"
        Me.menuDevice.Text = "Device"
        '
        'menuSetup
        '
        Me.menuSetup.Name = "menuSetup"
        Me.menuSetup.Text = "Setup"
        '
        'menuSensors
        '
        Me.menuSensors.Name = "menuSensors"
        Me.menuSensors.Text = "Sensors"
        '
        'menuSystem
        '
        Me.menuSystem.Name = "menuSystem"
        Me.menuSystem.Text = "System"
        '
        'menuTest
        '
        Me.menuTest.Name = "menuTest"
        Me.menuTest.Text = "Test"
        '
        'panConnection
        '
        Me.panConnection.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.cmbCOM, Me.Label5, Me.cmbBaud, Me.cmdConnect, Me.Label6, Me.txtConInfo, Me.Label133, Me.txtConDevice, Me.labVersionsCheckFW, Me.labVersionsCheckLC})
        Me.panConnection.Location = New System.Drawing.Point(150, 30)
        Me.panConnection.Name = "panConnection"
        Me.panConnection.Size = New System.Drawing.Size(720, 440)
        '
        'panSettings
        '
        Me.panSettings.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.numTemperature, Me.Label20, Me.numLaminationSpeed, Me.Label21, Me.numDelayHeatroller, Me.Label11, Me.cmbTransportSpeed, Me.Label12, Me.numLaminationLength, Me.Label13, Me.numFoilFurtherMove, Me.Label14, Me.numFoilPosition})
        Me.panSettings.Location = New System.Drawing.Point(150, 30)
        Me.panSettings.Name = "panSettings"
        Me.panSettings.Size = New System.Drawing.Size(720, 440)
        '
        'panDevice
        '
        Me.panDevice.Controls.AddRange(New System.Windows.Forms.Control() {Me.radOperationMode_Normal, Me.radOperationMode_Test_skip, Me.chkIndex, Me.chkLoop, Me.chkStandby, Me.chkHeatingOff, Me.chkStaRFID, Me.Label29, Me.numDelay1retract, Me.Label22, Me.numDelay2retract, Me.labStandby})
        Me.panDevice.Location = New System.Drawing.Point(150, 30)
        Me.panDevice.Name = "panDevice"
        Me.panDevice.Size = New System.Drawing.Size(720, 440)
        '
        'panSetup
        '
        Me.panSetup.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label23, Me.numTofPosition, Me.cmdDefTofPosition, Me.Label92, Me.numLamiLengthCorr, Me.cmdDefLamiLengthCorr, Me.Label49, Me.numSeparatePos, Me.Label97, Me.numHeatingCycle, Me.Label109, Me.numHeatingOffset, Me.Label25, Me.numUrefStepperFP, Me.cmdDefUrefStepperFP, Me.Label31, Me.numUrefStepperHP, Me.Label28, Me.numUrefAufwickler, Me.Label52, Me.numUrefAbwickler, Me.chkOptStandby130})
        Me.panSetup.Location = New System.Drawing.Point(150, 30)
        Me.panSetup.Name = "panSetup"
        Me.panSetup.Size = New System.Drawing.Size(720, 440)
        '
        'panSensors
        '
        Me.panSensors.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label39, Me.numUrefTSensorLS1, Me.Label37, Me.numUrefTSensorLS4, Me.Label113, Me.numUrefTSensorINDEX, Me.Label115, Me.numUrefTSensorINDEX2, Me.txtRSensorLS1, Me.cmdGoSensorLS1, Me.txtRSensorLS4, Me.cmdGoSensorLS4, Me.txtRSensorINDEX, Me.cmdGoSensorINDEX, Me.txtRSensorINDEX2, Me.cmdGoSensorINDEX2})
        Me.panSensors.Location = New System.Drawing.Point(150, 30)
        Me.panSensors.Name = "panSensors"
        Me.panSensors.Size = New System.Drawing.Size(720, 440)
        '
        'panSystem
        '
        Me.panSystem.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkMakro, Me.chkSetup, Me.chkEEPROM, Me.Label48, Me.txtTypeBoard, Me.Label51, Me.txtTypeDevice, Me.Label17, Me.txtAdrRDK1, Me.Label125, Me.numTagKennung, Me.Label64, Me.cmbFehlertoleranz, Me.chkRFID_Modul, Me.cmdReset, Me.cmdInit, Me.Label59, Me.txtCtrPowerOn, Me.Label118, Me.txtCtrBSZ, Me.Label119, Me.txtCtrRetract, Me.Label120, Me.txtCtrLaminate, Me.cmdINIT1, Me.Label124, Me.txtCtrErrLaminate, Me.Label122, Me.txtCtrErrRFID1, Me.Label121, Me.txtCtrErrRFID2, Me.Label123, Me.txtCtrTest, Me.cmdINIT2, Me.cmdClearMacro, Me.cmdClearSetup, Me.cmdClearEEPROM})
        Me.panSystem.Location = New System.Drawing.Point(150, 30)
        Me.panSystem.Name = "panSystem"
        Me.panSystem.Size = New System.Drawing.Size(720, 440)
        '
        'panTest
        '
        Me.panTest.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdWalzeClose, Me.rad_STA_READY, Me.rad_STA_WAIT, Me.rad_STA_BUSY, Me.rad_STA_ERR, Me.rad_STA_GOTIT, Me.rad_STA_LAMI, Me.rad_STA_EJECT, Me.rad_STA_INPOS})
        Me.panTest.Location = New System.Drawing.Point(150, 30)
        Me.panTest.Name = "panTest"
        Me.panTest.Size = New System.Drawing.Size(720, 440)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 20)
        Me.Label3.Text = "COM port"
        '
        'cmbCOM
        '
        Me.cmbCOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCOM.Location = New System.Drawing.Point(175, 10)
        Me.cmbCOM.Name = "cmbCOM"
        Me.cmbCOM.Size = New System.Drawing.Size(100, 24)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 20)
        Me.Label5.Text = "Baud rate"
        '
        'cmbBaud
        '
        Me.cmbBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaud.Location = New System.Drawing.Point(175, 40)
        Me.cmbBaud.Name = "cmbBaud"
        Me.cmbBaud.Size = New System.Drawing.Size(100, 24)
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(10, 70)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(100, 24)
        Me.cmdConnect.Text = "Connect"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 20)
        Me.Label6.Text = "Firmware"
        '
        'txtConInfo
        '
        Me.txtConInfo.ReadOnly = True
        Me.txtConInfo.Location = New System.Drawing.Point(175, 130)
        Me.txtConInfo.Name = "txtConInfo"
        Me.txtConInfo.Size = New System.Drawing.Size(250, 24)
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(10, 163)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(160, 20)
        Me.Label133.Text = "Device"
        '
        'txtConDevice
        '
        Me.txtConDevice.ReadOnly = True
        Me.txtConDevice.Location = New System.Drawing.Point(175, 160)
        Me.txtConDevice.Name = "txtConDevice"
        Me.txtConDevice.Size = New System.Drawing.Size(250, 24)
        '
        'labVersionsCheckFW
        '
        Me.labVersionsCheckFW.Location = New System.Drawing.Point(10, 220)
        Me.labVersionsCheckFW.Name = "labVersionsCheckFW"
        Me.labVersionsCheckFW.Size = New System.Drawing.Size(400, 20)
        '
        'labVersionsCheckLC
        '
        Me.labVersionsCheckLC.Location = New System.Drawing.Point(10, 250)
        Me.labVersionsCheckLC.Name = "labVersionsCheckLC"
        Me.labVersionsCheckLC.Size = New System.Drawing.Size(400, 20)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 20)
        Me.Label9.Text = "Temperature"
        '
        'numTemperature
        '
        Me.numTemperature.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.numTemperature.Location = New System.Drawing.Point(175, 10)
        Me.numTemperature.Name = "numTemperature"
        Me.numTemperature.Size = New System.Drawing.Size(100, 24)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 43)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 20)
        Me.Label20.Text = "Lamination speed"
        '
        'numLaminationSpeed
        '
        Me.numLaminationSpeed.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numLaminationSpeed.Location = New System.Drawing.Point(175, 40)
        Me.numLaminationSpeed.Name = "numLaminationSpeed"
        Me.numLaminationSpeed.Size = New System.Drawing.Size(100, 24)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 20)
        Me.Label21.Text = "Delay heatroller"
        '
        'numDelayHeatroller
        '
        Me.numDelayHeatroller.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numDelayHeatroller.Location = New System.Drawing.Point(175, 70)
        Me.numDelayHeatroller.Name = "numDelayHeatroller"
        Me.numDelayHeatroller.Size = New System.Drawing.Size(100, 24)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.Text = "Transport speed"
        '
        'cmbTransportSpeed
        '
        Me.cmbTransportSpeed.Items.AddRange(New Object() {"20", "40", "60", "80", "100"})
        Me.cmbTransportSpeed.Location = New System.Drawing.Point(175, 100)
        Me.cmbTransportSpeed.Name = "cmbTransportSpeed"
        Me.cmbTransportSpeed.Size = New System.Drawing.Size(100, 24)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 133)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 20)
        Me.Label12.Text = "Lamination length"
        '
        'numLaminationLength
        '
        Me.numLaminationLength.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numLaminationLength.Location = New System.Drawing.Point(175, 130)
        Me.numLaminationLength.Name = "numLaminationLength"
        Me.numLaminationLength.Size = New System.Drawing.Size(100, 24)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 163)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 20)
        Me.Label13.Text = "Foil further move"
        '
        'numFoilFurtherMove
        '
        Me.numFoilFurtherMove.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numFoilFurtherMove.Location = New System.Drawing.Point(175, 160)
        Me.numFoilFurtherMove.Name = "numFoilFurtherMove"
        Me.numFoilFurtherMove.Size = New System.Drawing.Size(100, 24)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 193)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 20)
        Me.Label14.Text = "Foil position"
        '
        'numFoilPosition
        '
        Me.numFoilPosition.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numFoilPosition.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numFoilPosition.Location = New System.Drawing.Point(175, 190)
        Me.numFoilPosition.Name = "numFoilPosition"
        Me.numFoilPosition.Size = New System.Drawing.Size(100, 24)
        '
        'radOperationMode_Normal
        '
        Me.radOperationMode_Normal.Location = New System.Drawing.Point(10, 10)
        Me.radOperationMode_Normal.Name = "radOperationMode_Normal"
        Me.radOperationMode_Normal.Size = New System.Drawing.Size(250, 24)
        Me.radOperationMode_Normal.Text = "Normal"
        '
        'radOperationMode_Test_skip
        '
        Me.radOperationMode_Test_skip.Location = New System.Drawing.Point(10, 40)
        Me.radOperationMode_Test_skip.Name = "radOperationMode_Test_skip"
        Me.radOperationMode_Test_skip.Size = New System.Drawing.Size(250, 24)
        Me.radOperationMode_Test_skip.Text = "Skip lamination"
        '
        'chkIndex
        '
        Me.chkIndex.Location = New System.Drawing.Point(10, 70)
        Me.chkIndex.Name = "chkIndex"
        Me.chkIndex.Size = New System.Drawing.Size(250, 24)
        Me.chkIndex.Text = "Foil index"
        '
        'chkLoop
        '
        Me.chkLoop.Location = New System.Drawing.Point(10, 100)
        Me.chkLoop.Name = "chkLoop"
        Me.chkLoop.Size = New System.Drawing.Size(250, 24)
        Me.chkLoop.Text = "Loop"
        '
        'chkStandby
        '
        Me.chkStandby.Location = New System.Drawing.Point(10, 130)
        Me.chkStandby.Name = "chkStandby"
        Me.chkStandby.Size = New System.Drawing.Size(250, 24)
        Me.chkStandby.Text = "Standby"
        '
        'chkHeatingOff
        '
        Me.chkHeatingOff.Location = New System.Drawing.Point(10, 160)
        Me.chkHeatingOff.Name = "chkHeatingOff"
        Me.chkHeatingOff.Size = New System.Drawing.Size(250, 24)
        Me.chkHeatingOff.Text = "Heating off"
        '
        'chkStaRFID
        '
        Me.chkStaRFID.Location = New System.Drawing.Point(10, 190)
        Me.chkStaRFID.Name = "chkStaRFID"
        Me.chkStaRFID.Size = New System.Drawing.Size(250, 24)
        Me.chkStaRFID.Text = "RFID"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(10, 223)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 20)
        Me.Label29.Text = "Delay 1 retract"
        '
        'numDelay1retract
        '
        Me.numDelay1retract.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numDelay1retract.Location = New System.Drawing.Point(175, 220)
        Me.numDelay1retract.Name = "numDelay1retract"
        Me.numDelay1retract.Size = New System.Drawing.Size(100, 24)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 253)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 20)
        Me.Label22.Text = "Delay 2 retract"
        '
        'numDelay2retract
        '
        Me.numDelay2retract.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numDelay2retract.Location = New System.Drawing.Point(175, 250)
        Me.numDelay2retract.Name = "numDelay2retract"
        Me.numDelay2retract.Size = New System.Drawing.Size(100, 24)
        '
        'labStandby
        '
        Me.labStandby.Location = New System.Drawing.Point(270, 130)
        Me.labStandby.Name = "labStandby"
        Me.labStandby.Size = New System.Drawing.Size(100, 20)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 13)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 20)
        Me.Label23.Text = "Pass position"
        '
        'numTofPosition
        '
        Me.numTofPosition.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTofPosition.Location = New System.Drawing.Point(175, 10)
        Me.numTofPosition.Name = "numTofPosition"
        Me.numTofPosition.Size = New System.Drawing.Size(100, 24)
        '
        'cmdDefTofPosition
        '
        Me.cmdDefTofPosition.Location = New System.Drawing.Point(280, 10)
        Me.cmdDefTofPosition.Name = "cmdDefTofPosition"
        Me.cmdDefTofPosition.Size = New System.Drawing.Size(70, 24)
        Me.cmdDefTofPosition.Text = "Default"
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(10, 43)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(160, 20)
        Me.Label92.Text = "Lami length corr."
        '
        'numLamiLengthCorr
        '
        Me.numLamiLengthCorr.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numLamiLengthCorr.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numLamiLengthCorr.Location = New System.Drawing.Point(175, 40)
        Me.numLamiLengthCorr.Name = "numLamiLengthCorr"
        Me.numLamiLengthCorr.Size = New System.Drawing.Size(100, 24)
        '
        'cmdDefLamiLengthCorr
        '
        Me.cmdDefLamiLengthCorr.Location = New System.Drawing.Point(280, 40)
        Me.cmdDefLamiLengthCorr.Name = "cmdDefLamiLengthCorr"
        Me.cmdDefLamiLengthCorr.Size = New System.Drawing.Size(70, 24)
        Me.cmdDefLamiLengthCorr.Text = "Default"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(10, 73)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(160, 20)
        Me.Label49.Text = "Separate position"
        '
        'numSeparatePos
        '
        Me.numSeparatePos.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSeparatePos.Location = New System.Drawing.Point(175, 70)
        Me.numSeparatePos.Name = "numSeparatePos"
        Me.numSeparatePos.Size = New System.Drawing.Size(100, 24)
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(10, 103)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(160, 20)
        Me.Label97.Text = "Heating cycle"
        '
        'numHeatingCycle
        '
        Me.numHeatingCycle.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numHeatingCycle.Location = New System.Drawing.Point(175, 100)
        Me.numHeatingCycle.Name = "numHeatingCycle"
        Me.numHeatingCycle.Size = New System.Drawing.Size(100, 24)
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(10, 133)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(160, 20)
        Me.Label109.Text = "Heating offset"
        '
        'numHeatingOffset
        '
        Me.numHeatingOffset.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numHeatingOffset.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numHeatingOffset.Location = New System.Drawing.Point(175, 130)
        Me.numHeatingOffset.Name = "numHeatingOffset"
        Me.numHeatingOffset.Size = New System.Drawing.Size(100, 24)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 163)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 20)
        Me.Label25.Text = "U(ref) stepper FP"
        '
        'numUrefStepperFP
        '
        Me.numUrefStepperFP.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefStepperFP.Location = New System.Drawing.Point(175, 160)
        Me.numUrefStepperFP.Name = "numUrefStepperFP"
        Me.numUrefStepperFP.Size = New System.Drawing.Size(100, 24)
        '
        'cmdDefUrefStepperFP
        '
        Me.cmdDefUrefStepperFP.Location = New System.Drawing.Point(280, 160)
        Me.cmdDefUrefStepperFP.Name = "cmdDefUrefStepperFP"
        Me.cmdDefUrefStepperFP.Size = New System.Drawing.Size(70, 24)
        Me.cmdDefUrefStepperFP.Text = "Default"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(10, 193)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 20)
        Me.Label31.Text = "U(ref) stepper HP"
        '
        'numUrefStepperHP
        '
        Me.numUrefStepperHP.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefStepperHP.Location = New System.Drawing.Point(175, 190)
        Me.numUrefStepperHP.Name = "numUrefStepperHP"
        Me.numUrefStepperHP.Size = New System.Drawing.Size(100, 24)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 223)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 20)
        Me.Label28.Text = "U(ref) DC forward"
        '
        'numUrefAufwickler
        '
        Me.numUrefAufwickler.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefAufwickler.Location = New System.Drawing.Point(175, 220)
        Me.numUrefAufwickler.Name = "numUrefAufwickler"
        Me.numUrefAufwickler.Size = New System.Drawing.Size(100, 24)
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(10, 253)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(160, 20)
        Me.Label52.Text = "U(ref) DC backward"
        '
        'numUrefAbwickler
        '
        Me.numUrefAbwickler.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefAbwickler.Location = New System.Drawing.Point(175, 250)
        Me.numUrefAbwickler.Name = "numUrefAbwickler"
        Me.numUrefAbwickler.Size = New System.Drawing.Size(100, 24)
        '
        'chkOptStandby130
        '
        Me.chkOptStandby130.Location = New System.Drawing.Point(10, 280)
        Me.chkOptStandby130.Name = "chkOptStandby130"
        Me.chkOptStandby130.Size = New System.Drawing.Size(250, 24)
        Me.chkOptStandby130.Text = "Standby 130°"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 13)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 20)
        Me.Label39.Text = "LS1 T / R"
        '
        'numUrefTSensorLS1
        '
        Me.numUrefTSensorLS1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensorLS1.Location = New System.Drawing.Point(175, 10)
        Me.numUrefTSensorLS1.Name = "numUrefTSensorLS1"
        Me.numUrefTSensorLS1.Size = New System.Drawing.Size(100, 24)
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(10, 43)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 20)
        Me.Label37.Text = "LS4 T / R"
        '
        'numUrefTSensorLS4
        '
        Me.numUrefTSensorLS4.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensorLS4.Location = New System.Drawing.Point(175, 40)
        Me.numUrefTSensorLS4.Name = "numUrefTSensorLS4"
        Me.numUrefTSensorLS4.Size = New System.Drawing.Size(100, 24)
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(10, 73)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(160, 20)
        Me.Label113.Text = "INDEX T / R"
        '
        'numUrefTSensorINDEX
        '
        Me.numUrefTSensorINDEX.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensorINDEX.Location = New System.Drawing.Point(175, 70)
        Me.numUrefTSensorINDEX.Name = "numUrefTSensorINDEX"
        Me.numUrefTSensorINDEX.Size = New System.Drawing.Size(100, 24)
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(10, 103)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(160, 20)
        Me.Label115.Text = "INDEX2 T / R"
        '
        'numUrefTSensorINDEX2
        '
        Me.numUrefTSensorINDEX2.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensorINDEX2.Location = New System.Drawing.Point(175, 100)
        Me.numUrefTSensorINDEX2.Name = "numUrefTSensorINDEX2"
        Me.numUrefTSensorINDEX2.Size = New System.Drawing.Size(100, 24)
        '
        'txtRSensorLS1
        '
        Me.txtRSensorLS1.ReadOnly = True
        Me.txtRSensorLS1.Location = New System.Drawing.Point(280, 10)
        Me.txtRSensorLS1.Name = "txtRSensorLS1"
        Me.txtRSensorLS1.Size = New System.Drawing.Size(100, 24)
        '
        'cmdGoSensorLS1
        '
        Me.cmdGoSensorLS1.Location = New System.Drawing.Point(385, 10)
        Me.cmdGoSensorLS1.Name = "cmdGoSensorLS1"
        Me.cmdGoSensorLS1.Size = New System.Drawing.Size(70, 24)
        Me.cmdGoSensorLS1.Text = "Go"
        '
        'txtRSensorLS4
        '
        Me.txtRSensorLS4.ReadOnly = True
        Me.txtRSensorLS4.Location = New System.Drawing.Point(280, 40)
        Me.txtRSensorLS4.Name = "txtRSensorLS4"
        Me.txtRSensorLS4.Size = New System.Drawing.Size(100, 24)
        '
        'cmdGoSensorLS4
        '
        Me.cmdGoSensorLS4.Location = New System.Drawing.Point(385, 40)
        Me.cmdGoSensorLS4.Name = "cmdGoSensorLS4"
        Me.cmdGoSensorLS4.Size = New System.Drawing.Size(70, 24)
        Me.cmdGoSensorLS4.Text = "Go"
        '
        'txtRSensorINDEX
        '
        Me.txtRSensorINDEX.ReadOnly = True
        Me.txtRSensorINDEX.Location = New System.Drawing.Point(280, 70)
        Me.txtRSensorINDEX.Name = "txtRSensorINDEX"
        Me.txtRSensorINDEX.Size = New System.Drawing.Size(100, 24)
        '
        'cmdGoSensorINDEX
        '
        Me.cmdGoSensorINDEX.Location = New System.Drawing.Point(385, 70)
        Me.cmdGoSensorINDEX.Name = "cmdGoSensorINDEX"
        Me.cmdGoSensorINDEX.Size = New System.Drawing.Size(70, 24)
        Me.cmdGoSensorINDEX.Text = "Go"
        '
        'txtRSensorINDEX2
        '
        Me.txtRSensorINDEX2.ReadOnly = True
        Me.txtRSensorINDEX2.Location = New System.Drawing.Point(280, 100)
        Me.txtRSensorINDEX2.Name = "txtRSensorINDEX2"
        Me.txtRSensorINDEX2.Size = New System.Drawing.Size(100, 24)
        '
        'cmdGoSensorINDEX2
        '
        Me.cmdGoSensorINDEX2.Location = New System.Drawing.Point(385, 100)
        Me.cmdGoSensorINDEX2.Name = "cmdGoSensorINDEX2"
        Me.cmdGoSensorINDEX2.Size = New System.Drawing.Size(70, 24)
        Me.cmdGoSensorINDEX2.Text = "Go"
        '
        'chkMakro
        '
        Me.chkMakro.Location = New System.Drawing.Point(10, 10)
        Me.chkMakro.Name = "chkMakro"
        Me.chkMakro.Size = New System.Drawing.Size(150, 24)
        Me.chkMakro.Text = "Macro memory"
        '
        'chkSetup
        '
        Me.chkSetup.Location = New System.Drawing.Point(10, 40)
        Me.chkSetup.Name = "chkSetup"
        Me.chkSetup.Size = New System.Drawing.Size(150, 24)
        Me.chkSetup.Text = "Setup memory"
        '
        'chkEEPROM
        '
        Me.chkEEPROM.Location = New System.Drawing.Point(10, 70)
        Me.chkEEPROM.Name = "chkEEPROM"
        Me.chkEEPROM.Size = New System.Drawing.Size(150, 24)
        Me.chkEEPROM.Text = "EEPROM"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 103)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(160, 20)
        Me.Label48.Text = "Nameplate board"
        '
        'txtTypeBoard
        '
        Me.txtTypeBoard.ReadOnly = True
        Me.txtTypeBoard.Location = New System.Drawing.Point(175, 100)
        Me.txtTypeBoard.Name = "txtTypeBoard"
        Me.txtTypeBoard.Size = New System.Drawing.Size(180, 24)
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(10, 133)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(160, 20)
        Me.Label51.Text = "Nameplate device"
        '
        'txtTypeDevice
        '
        Me.txtTypeDevice.ReadOnly = True
        Me.txtTypeDevice.Location = New System.Drawing.Point(175, 130)
        Me.txtTypeDevice.Name = "txtTypeDevice"
        Me.txtTypeDevice.Size = New System.Drawing.Size(180, 24)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 20)
        Me.Label17.Text = "RDK1 address"
        '
        'txtAdrRDK1
        '
        Me.txtAdrRDK1.Location = New System.Drawing.Point(175, 160)
        Me.txtAdrRDK1.Name = "txtAdrRDK1"
        Me.txtAdrRDK1.Size = New System.Drawing.Size(100, 24)
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(10, 193)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(160, 20)
        Me.Label125.Text = "Tag identification"
        '
        'numTagKennung
        '
        Me.numTagKennung.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTagKennung.Location = New System.Drawing.Point(175, 190)
        Me.numTagKennung.Name = "numTagKennung"
        Me.numTagKennung.Size = New System.Drawing.Size(100, 24)
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(10, 223)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(160, 20)
        Me.Label64.Text = "Tag fault tolerance"
        '
        'cmbFehlertoleranz
        '
        Me.cmbFehlertoleranz.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmbFehlertoleranz.Location = New System.Drawing.Point(175, 220)
        Me.cmbFehlertoleranz.Name = "cmbFehlertoleranz"
        Me.cmbFehlertoleranz.Size = New System.Drawing.Size(100, 24)
        '
        'chkRFID_Modul
        '
        Me.chkRFID_Modul.Location = New System.Drawing.Point(10, 250)
        Me.chkRFID_Modul.Name = "chkRFID_Modul"
        Me.chkRFID_Modul.Size = New System.Drawing.Size(150, 24)
        Me.chkRFID_Modul.Text = "RDK1 module"
        '
        'cmdReset
        '
        Me.cmdReset.Location = New System.Drawing.Point(10, 280)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(100, 24)
        Me.cmdReset.Text = "Reset"
        '
        'cmdInit
        '
        Me.cmdInit.Location = New System.Drawing.Point(10, 310)
        Me.cmdInit.Name = "cmdInit"
        Me.cmdInit.Size = New System.Drawing.Size(100, 24)
        Me.cmdInit.Text = "Init"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(370, 13)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(160, 20)
        Me.Label59.Text = "Counter 1 power on"
        '
        'txtCtrPowerOn
        '
        Me.txtCtrPowerOn.ReadOnly = True
        Me.txtCtrPowerOn.Location = New System.Drawing.Point(535, 10)
        Me.txtCtrPowerOn.Name = "txtCtrPowerOn"
        Me.txtCtrPowerOn.Size = New System.Drawing.Size(100, 24)
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(370, 43)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(160, 20)
        Me.Label118.Text = "Counter 2"
        '
        'txtCtrBSZ
        '
        Me.txtCtrBSZ.ReadOnly = True
        Me.txtCtrBSZ.Location = New System.Drawing.Point(535, 40)
        Me.txtCtrBSZ.Name = "txtCtrBSZ"
        Me.txtCtrBSZ.Size = New System.Drawing.Size(100, 24)
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(370, 73)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(160, 20)
        Me.Label119.Text = "Counter 3 retract"
        '
        'txtCtrRetract
        '
        Me.txtCtrRetract.ReadOnly = True
        Me.txtCtrRetract.Location = New System.Drawing.Point(535, 70)
        Me.txtCtrRetract.Name = "txtCtrRetract"
        Me.txtCtrRetract.Size = New System.Drawing.Size(100, 24)
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(370, 103)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(160, 20)
        Me.Label120.Text = "Counter 4 laminate"
        '
        'txtCtrLaminate
        '
        Me.txtCtrLaminate.ReadOnly = True
        Me.txtCtrLaminate.Location = New System.Drawing.Point(535, 100)
        Me.txtCtrLaminate.Name = "txtCtrLaminate"
        Me.txtCtrLaminate.Size = New System.Drawing.Size(100, 24)
        '
        'cmdINIT1
        '
        Me.cmdINIT1.Location = New System.Drawing.Point(370, 130)
        Me.cmdINIT1.Name = "cmdINIT1"
        Me.cmdINIT1.Size = New System.Drawing.Size(150, 24)
        Me.cmdINIT1.Text = "Counter 1-4 = 0"
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(370, 163)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(160, 20)
        Me.Label124.Text = "Counter 5 err. lami."
        '
        'txtCtrErrLaminate
        '
        Me.txtCtrErrLaminate.ReadOnly = True
        Me.txtCtrErrLaminate.Location = New System.Drawing.Point(535, 160)
        Me.txtCtrErrLaminate.Name = "txtCtrErrLaminate"
        Me.txtCtrErrLaminate.Size = New System.Drawing.Size(100, 24)
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(370, 193)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(160, 20)
        Me.Label122.Text = "Counter 6 err. RFID1"
        '
        'txtCtrErrRFID1
        '
        Me.txtCtrErrRFID1.ReadOnly = True
        Me.txtCtrErrRFID1.Location = New System.Drawing.Point(535, 190)
        Me.txtCtrErrRFID1.Name = "txtCtrErrRFID1"
        Me.txtCtrErrRFID1.Size = New System.Drawing.Size(100, 24)
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(370, 223)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(160, 20)
        Me.Label121.Text = "Counter 7 err. RFID2"
        '
        'txtCtrErrRFID2
        '
        Me.txtCtrErrRFID2.ReadOnly = True
        Me.txtCtrErrRFID2.Location = New System.Drawing.Point(535, 220)
        Me.txtCtrErrRFID2.Name = "txtCtrErrRFID2"
        Me.txtCtrErrRFID2.Size = New System.Drawing.Size(100, 24)
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(370, 253)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(160, 20)
        Me.Label123.Text = "Counter 8 test"
        '
        'txtCtrTest
        '
        Me.txtCtrTest.ReadOnly = True
        Me.txtCtrTest.Location = New System.Drawing.Point(535, 250)
        Me.txtCtrTest.Name = "txtCtrTest"
        Me.txtCtrTest.Size = New System.Drawing.Size(100, 24)
        '
        'cmdINIT2
        '
        Me.cmdINIT2.Location = New System.Drawing.Point(370, 280)
        Me.cmdINIT2.Name = "cmdINIT2"
        Me.cmdINIT2.Size = New System.Drawing.Size(150, 24)
        Me.cmdINIT2.Text = "Counter 5-8 = 0"
        '
        'cmdClearMacro
        '
        Me.cmdClearMacro.Location = New System.Drawing.Point(170, 10)
        Me.cmdClearMacro.Name = "cmdClearMacro"
        Me.cmdClearMacro.Size = New System.Drawing.Size(70, 24)
        Me.cmdClearMacro.Text = "Clear"
        '
        'cmdClearSetup
        '
        Me.cmdClearSetup.Location = New System.Drawing.Point(170, 40)
        Me.cmdClearSetup.Name = "cmdClearSetup"
        Me.cmdClearSetup.Size = New System.Drawing.Size(70, 24)
        Me.cmdClearSetup.Text = "Clear"
        '
        'cmdClearEEPROM
        '
        Me.cmdClearEEPROM.Location = New System.Drawing.Point(170, 70)
        Me.cmdClearEEPROM.Name = "cmdClearEEPROM"
        Me.cmdClearEEPROM.Size = New System.Drawing.Size(70, 24)
        Me.cmdClearEEPROM.Text = "Clear"
        '
        'cmdWalzeClose
        '
        Me.cmdWalzeClose.Location = New System.Drawing.Point(10, 10)
        Me.cmdWalzeClose.Name = "cmdWalzeClose"
        Me.cmdWalzeClose.Size = New System.Drawing.Size(150, 24)
        Me.cmdWalzeClose.Text = "Close roller"
        '
        'rad_STA_READY
        '
        Me.rad_STA_READY.Location = New System.Drawing.Point(10, 40)
        Me.rad_STA_READY.Name = "rad_STA_READY"
        Me.rad_STA_READY.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_READY.Text = "READY"
        '
        'rad_STA_WAIT
        '
        Me.rad_STA_WAIT.Location = New System.Drawing.Point(10, 70)
        Me.rad_STA_WAIT.Name = "rad_STA_WAIT"
        Me.rad_STA_WAIT.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_WAIT.Text = "WAIT"
        '
        'rad_STA_BUSY
        '
        Me.rad_STA_BUSY.Location = New System.Drawing.Point(10, 100)
        Me.rad_STA_BUSY.Name = "rad_STA_BUSY"
        Me.rad_STA_BUSY.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_BUSY.Text = "BUSY"
        '
        'rad_STA_ERR
        '
        Me.rad_STA_ERR.Location = New System.Drawing.Point(10, 130)
        Me.rad_STA_ERR.Name = "rad_STA_ERR"
        Me.rad_STA_ERR.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_ERR.Text = "ERR"
        '
        'rad_STA_GOTIT
        '
        Me.rad_STA_GOTIT.Location = New System.Drawing.Point(10, 160)
        Me.rad_STA_GOTIT.Name = "rad_STA_GOTIT"
        Me.rad_STA_GOTIT.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_GOTIT.Text = "GOTIT"
        '
        'rad_STA_LAMI
        '
        Me.rad_STA_LAMI.Location = New System.Drawing.Point(10, 190)
        Me.rad_STA_LAMI.Name = "rad_STA_LAMI"
        Me.rad_STA_LAMI.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_LAMI.Text = "LAMI"
        '
        'rad_STA_EJECT
        '
        Me.rad_STA_EJECT.Location = New System.Drawing.Point(10, 220)
        Me.rad_STA_EJECT.Name = "rad_STA_EJECT"
        Me.rad_STA_EJECT.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_EJECT.Text = "EJECT"
        '
        'rad_STA_INPOS
        '
        Me.rad_STA_INPOS.Location = New System.Drawing.Point(10, 250)
        Me.rad_STA_INPOS.Name = "rad_STA_INPOS"
        Me.rad_STA_INPOS.Size = New System.Drawing.Size(250, 24)
        Me.rad_STA_INPOS.Text = "INPOS"
        '
        'labMessage
        '
        Me.labMessage.Location = New System.Drawing.Point(150, 480)
        Me.labMessage.Name = "labMessage"
        Me.labMessage.Size = New System.Drawing.Size(480, 24)
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(640, 478)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(110, 28)
        Me.cmdRefresh.Text = "Read all"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(760, 478)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(110, 28)
        Me.cmdSave.Text = "Write all"
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 500
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(880, 540)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.panConnection, Me.panSettings, Me.panDevice, Me.panSetup, Me.panSensors, Me.panSystem, Me.panTest, Me.labMessage, Me.cmdRefresh, Me.cmdSave, Me.MenuStrip1, Me.MenuStrip2})
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "Form1"
        Me.Text = "PassControl"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        CType(Me.numTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLaminationSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDelayHeatroller, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLaminationLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFoilFurtherMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFoilPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDelay1retract, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDelay2retract, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTofPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLamiLengthCorr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSeparatePos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeatingCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeatingOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefStepperFP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefStepperHP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefAufwickler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefAbwickler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensorLS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensorLS4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensorINDEX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensorINDEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTagKennung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panConnection.ResumeLayout(False)
        Me.panSettings.ResumeLayout(False)
        Me.panDevice.ResumeLayout(False)
        Me.panSetup.ResumeLayout(False)
        Me.panSensors.ResumeLayout(False)
        Me.panSystem.ResumeLayout(False)
        Me.panTest.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    ''' <summary>
    ''' Every control is Friend WithEvents, so a Handles clause naming it binds to whatever instance
    ''' is assigned to the field. Renaming or removing a field breaks each Handles clause that names
    ''' it at compile time, and assigning a new control to a field moves its handlers to that
    ''' control.
    ''' </summary>
    Friend WithEvents panConnection As System.Windows.Forms.Panel
    Friend WithEvents panSettings As System.Windows.Forms.Panel
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menuConnection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSensors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panSetup As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxVeldatro As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDisconnect As System.Windows.Forms.Button
    ''' <summary>
    ''' The serial baud and port lists live in ComboBoxes. SelectedItem is Nothing while no entry is
    ''' selected, so it must be checked before it is used to configure SerialPort1.
    ''' </summary>
    Friend WithEvents cmbBaud As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCOM As System.Windows.Forms.ComboBox
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' SerialPort raises DataReceived, ErrorReceived and PinChanged on a thread-pool thread, not
    ''' the UI thread. A handler declared against this field must use Invoke or BeginInvoke before
    ''' it touches any control, or WinForms throws a cross-thread InvalidOperationException.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents txtConInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SensorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuPasswordService As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Not the same field as labFoilPosition; check which of the two a handler or update refers to
    ''' before renaming either.
    ''' </summary>
    Friend WithEvents labFoilPosition_ As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbTransportSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdDefSettings As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field reads Decimal through Value like the other NumericUpDown fields, and the
    ''' Minimum..Maximum range set on the control bounds what can be assigned.
    ''' </summary>
    Friend WithEvents numUrefStepperFP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numUrefAufwickler As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents numUrefStepperHP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numTofPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdDefUrefAufwickler As System.Windows.Forms.Button
    Friend WithEvents cmdDefUrefStepperHP As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuPasswordAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdTestLaminateSpeed As System.Windows.Forms.Button
    Friend WithEvents cmdTestDCrecoiler As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmdWalze As System.Windows.Forms.Button
    Friend WithEvents cmdWalzeOpen As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ManualLaminatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeldatroOnTheWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutLamiControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is distinct from labFoilPosition_, which differs only by the trailing underscore.
    ''' Code that updates one does not update the other.
    ''' </summary>
    Friend WithEvents labFoilPosition As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is Decimal. Setting it outside its Minimum..Maximum range throws
    ''' ArgumentOutOfRangeException, so a value read from elsewhere must be clamped or checked
    ''' before it is assigned.
    ''' </summary>
    Friend WithEvents numTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDelayHeatroller As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLaminationSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLaminationLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents numFoilPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents numFoilFurtherMove As System.Windows.Forms.NumericUpDown
    Friend WithEvents menuDevice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panControl As System.Windows.Forms.Panel
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents rad_STA_EJECT As System.Windows.Forms.RadioButton
    Friend WithEvents rad_STA_BUSY As System.Windows.Forms.RadioButton
    Friend WithEvents rad_STA_LAMI As System.Windows.Forms.RadioButton
    Friend WithEvents rad_STA_ERR As System.Windows.Forms.RadioButton
    Friend WithEvents rad_STA_GOTIT As System.Windows.Forms.RadioButton
    Friend WithEvents rad_STA_WAIT As System.Windows.Forms.RadioButton
    Friend WithEvents rad_STA_INPOS As System.Windows.Forms.RadioButton
    Friend WithEvents cmdE As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents rad_STA_READY As System.Windows.Forms.RadioButton
    Friend WithEvents DeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDefHeatingOffset As System.Windows.Forms.Button
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents cmdDefHeatingCycle As System.Windows.Forms.Button
    Friend WithEvents numHeatingCycle As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents numHeatingOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents panDisplayStandard As System.Windows.Forms.Panel
    Friend WithEvents cmdDisplayClear As System.Windows.Forms.Button
    Friend WithEvents cmdDisplayF1 As System.Windows.Forms.Button
    Friend WithEvents cmdDisplayFF As System.Windows.Forms.Button
    Friend WithEvents cmdDisplayDC As System.Windows.Forms.Button
    Friend WithEvents cmdDisplayRefresh As System.Windows.Forms.Button
    Friend WithEvents panDisplay As System.Windows.Forms.Panel
    Friend WithEvents labDisplayLine1 As System.Windows.Forms.Label
    Friend WithEvents labDisplaySollTemp As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents labDisplayIstTemp As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents labDisplayStatusBits As System.Windows.Forms.Label
    Friend WithEvents panDisplayF1 As System.Windows.Forms.Panel
    Friend WithEvents labDisplayCounter As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents labDisplayTagKennungIst As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents labDisplayTagKennungSoll As System.Windows.Forms.Label
    Friend WithEvents labDisplayTagInfo As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labOperationMode As System.Windows.Forms.Label
    Friend WithEvents panOperationMode As System.Windows.Forms.Panel
    Friend WithEvents radOperationMode_Test_skip As System.Windows.Forms.RadioButton
    Friend WithEvents radOperationMode_Normal As System.Windows.Forms.RadioButton
    Friend WithEvents chkStandby As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDefDevice As System.Windows.Forms.Button
    Friend WithEvents chkHeatingOff As System.Windows.Forms.CheckBox
    Friend WithEvents chkLoop As System.Windows.Forms.CheckBox
    Friend WithEvents chkStaRFID As System.Windows.Forms.CheckBox
    Friend WithEvents panDevice As System.Windows.Forms.Panel
    Friend WithEvents txtMonitor As System.Windows.Forms.TextBox
    Friend WithEvents cmdClearMonitor As System.Windows.Forms.Button
    Friend WithEvents cmdDisplayRefreshLive As System.Windows.Forms.Button
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents txtConDevice As System.Windows.Forms.TextBox
    Friend WithEvents labTagCounterMax As System.Windows.Forms.Label
    Friend WithEvents labTagCounter As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents labDisplayTypeDevice As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents labStandby As System.Windows.Forms.Label
    Friend WithEvents FirmwareToolStripFirmware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirmwareUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LamiControlUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labVersionsCheckFW As System.Windows.Forms.Label
    Friend WithEvents ParameterUploadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FolderBrowserDialog.ShowDialog needs an STA thread, so call it from the UI thread and not
    ''' from a serial-port or worker callback.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents labVersionsCheckLC As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkIndex As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents numDelay2retract As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents numDelay1retract As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmdSupTestDC2 As System.Windows.Forms.Button
    Friend WithEvents cmdDefUrefAbwickler As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents numUrefAbwickler As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdDefSeparatePos As System.Windows.Forms.Button
    Friend WithEvents numSeparatePos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents chkOptStandby130 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdTestReadByTrigger As System.Windows.Forms.Button
    Friend WithEvents cmdTestReadAllways As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents panDelay As System.Windows.Forms.Panel
    Friend WithEvents panPassPosition As System.Windows.Forms.Panel
    Friend WithEvents panHeatingControl As System.Windows.Forms.Panel
    Friend WithEvents panMotorVoltage As System.Windows.Forms.Panel
    Friend WithEvents panStandbyTemp As System.Windows.Forms.Panel
    Friend WithEvents panRFID As System.Windows.Forms.Panel
    Friend WithEvents panCounter As System.Windows.Forms.Panel
    Friend WithEvents panTestRFID As System.Windows.Forms.Panel

    'Gültigkeit Passwörter

    ''' <summary>
    ''' The untyped Array holds its elements as Object, so each read needs a cast. It stays Nothing
    ''' until assigned, and a For Each over it before then throws NullReferenceException.
    ''' </summary>
    Private myPort As Array

    ''' <summary>
    ''' A Char field starts as Chr(0), not a space or an empty value, so a test for "not yet set"
    ''' has to compare against Chr(0).
    ''' </summary>
    Private bZeichen As Char
    Private sMenuPosition As String

    'Puffer Monitor
    Private PseudoBuffer As String

    'Live Display 

    Private sMessage As String
    Private boCancelExample As Boolean

    'Parameterübergabe---------------------------------------------

    Private sTemperature As String
    ''' <summary>
    ''' These String fields start as Nothing, not "". In VB, comparing with = "" and Len() both
    ''' treat Nothing as empty, but calling .Length or .Trim on one that was never assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Private sLaminationSpeed As String
    Private sDelayHeatroller As String
    Private sCoolDownTime As String
    Private sTransportSpeed As String
    Private sLaminationLength As String
    Private sFoilFurtherMove As String
    Private sFoilPosition As String
    Private sOperationMode As String
    Private sFoilType_Index As String
    Private sFoilType_Loop As String
    Private sHeatingOff As String
    Private sStandby As String
    Private sRFID As String
    Private sDelay1retract As String
    Private sDelay2retract As String
    Private sTofPosition As String
    Private sLamiLengthCorr As String
    Private sSeparatePos As String
    Private sHeatingCycle As String
    Private sHeatingOffset As String
    Private sUrefStepperFP As String
    Private sUrefStepperHP As String
    Private sUrefAufwickler As String
    Private sUrefAbwickler As String
    Private sOptStandby130 As String
    Private sSensorStatus As String
    Private sUrefSensorLS1 As String
    ''' <summary>
    ''' Despite the s prefix, these T/R fields are Decimal, not String, and start at 0D rather than
    ''' Nothing. They can be assigned straight to or from NumericUpDown.Value without conversion.
    ''' </summary>
    Private sUrefTSensorLS1 As Decimal
    Private sUrefRSensorLS1 As Decimal
    Private sUrefSensorLS4 As String
    Private sUrefTSensorLS4 As Decimal
    Private sUrefRSensorLS4 As Decimal
    Private sUrefSensorINDEX As String
    Private sUrefTSensorINDEX As Decimal
    Private sUrefRSensorINDEX As Decimal
    Private sUrefSensorINDEX2 As String
    Private sUrefTSensorINDEX2 As Decimal
    Private sUrefRSensorINDEX2 As Decimal
    Private sStatusTypenschild As String
    Private sStatusMakro As String
    Private sStatusSetup As String
    Private sStatusEEPROM As String
    Private sRFID_Modul As String
    Private sFlipL006 As String
    Private sCtrPowerOn As String

    ''' <summary>
    ''' The counters are held as String, so they start as Nothing and compare as text: "9" &gt; "10"
    ''' is True under string comparison. Convert them to a number before comparing or adding.
    ''' </summary>
    Private sCtrBSZ As String
    Private sCtrRetract As String
    Private sCtrLaminate As String

    Private sCtrErrLaminate As String
    Private sCtrErrRFID1 As String
    Private sCtrErrRFID2 As String
    Private sCtrTest As String

    Friend WithEvents cmdDefUrefStepperFP As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdDefTofPosition As System.Windows.Forms.Button
    Friend WithEvents panSensors As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cmdGoSensorLS4 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtRSensorLS4 As System.Windows.Forms.TextBox
    Friend WithEvents numUrefTSensorLS4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdGoSensorLS1 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents numUrefTSensorLS1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtRSensorLS1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents radStaSensor4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents radStaSensor3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents radStaSensor2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents radStaSensor1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents panSystem As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtTypeBoard As System.Windows.Forms.TextBox
    Friend WithEvents txtTypeDevice As System.Windows.Forms.TextBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmdClearMacro As System.Windows.Forms.Button
    Friend WithEvents cmdClearSetup As System.Windows.Forms.Button
    Friend WithEvents chkMakro As System.Windows.Forms.CheckBox
    Friend WithEvents chkSetup As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmdClearEEPROM As System.Windows.Forms.Button
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdInit As System.Windows.Forms.Button
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents labDisplayStatus As System.Windows.Forms.Label
    Friend WithEvents labMessage As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAdrRDK1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents cmbFehlertoleranz As System.Windows.Forms.ComboBox
    Friend WithEvents chkRFID_Modul As System.Windows.Forms.CheckBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtCtrPowerOn As System.Windows.Forms.TextBox
    Friend WithEvents panTest As System.Windows.Forms.Panel
    Friend WithEvents menuTest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdWalzeClose As System.Windows.Forms.Button
    Friend WithEvents cmdTestTransportSpeed As System.Windows.Forms.Button
    Friend WithEvents cmdDefLamiLengthCorr As System.Windows.Forms.Button
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents numLamiLengthCorr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents cmdSupTestStepperHP As System.Windows.Forms.Button
    Friend WithEvents cmdSupTestDC1 As System.Windows.Forms.Button
    Friend WithEvents cmdSupTestStepperFP As System.Windows.Forms.Button
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents radStaSensor7 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents radStaSensor6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents radStaSensor5 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdGoSensorINDEX2 As System.Windows.Forms.Button
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents txtRSensorINDEX2 As System.Windows.Forms.TextBox
    Friend WithEvents numUrefTSensorINDEX2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdGoSensorINDEX As System.Windows.Forms.Button
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents txtRSensorINDEX As System.Windows.Forms.TextBox
    Friend WithEvents numUrefTSensorINDEX As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents menuSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents cmdTestDCdecoiler As System.Windows.Forms.Button
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents cmdTestStepperFP As System.Windows.Forms.Button
    Friend WithEvents cmdTestStepperHP As System.Windows.Forms.Button
    Friend WithEvents cmdTestMagRetract As System.Windows.Forms.Button
    Friend WithEvents cmdTestMagSeparate As System.Windows.Forms.Button
    Friend WithEvents chkEEPROM As System.Windows.Forms.CheckBox
    Friend WithEvents txtCtrLaminate As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents txtCtrRetract As System.Windows.Forms.TextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents txtCtrBSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents txtCtrErrRFID2 As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents txtCtrErrRFID1 As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents txtCtrTest As System.Windows.Forms.TextBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents txtCtrErrLaminate As System.Windows.Forms.TextBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As Label
    Friend WithEvents cmdINIT1 As System.Windows.Forms.Button
    Friend WithEvents cmdINIT2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents numTagKennung As NumericUpDown

End Class
