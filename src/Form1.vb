Imports System.IO.Ports
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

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

End Class
