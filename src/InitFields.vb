''' <summary>
''' Holds the default device parameters and writes them, along with asterisk filler texts, into
''' Form1's controls. SetValueDefault must run before SetFieldDefault, because SetFieldDefault
''' copies the sDef_ fields into the numeric controls and those fields hold no value until they are
''' filled. When Form1._CALBEVEX_VERSION is True, both methods replace part of the standard defaults
''' with a different set. SetFieldColor recolors the same controls and, for Color.Gray, disables the
''' operating-mode radio buttons and option check boxes instead of recoloring them.
''' </summary>
Module InitFields

    ''' <summary>
    ''' These fields are declared String but are assigned integers. VB's implicit conversion stores
    ''' the digits as text (180 becomes "180") and converts them back to a number when they are
    ''' assigned to a NumericUpDown Value.
    ''' </summary>
    Friend sDef_TEMPERATURE As String
    Friend sDef_LAMINATION_SPEED As String
    Friend sDef_DELAY_HEATROLLER As String
    Friend sDef_TRANSPORT_SPEED As String
    Friend sDef_LAMINATION_LENGTH As String
    Friend sDef_FOIL_FURTHER_MOVE As String
    Friend sDef_FOIL_POSITION As String
    Friend sDef_DELAY_1_RETRACT As String
    Friend sDef_DELAY_2_RETRACT As String
    Friend sDef_TOF_POSITION As String
    Friend sDef_LAMI_LENGTH_CORR As String
    Friend sDef_SEPARATE_POS As String
    Friend sDef_RFID_TAG_KENNUNG As String
    ''' <summary>
    ''' These Object fields hold boxed Integer defaults. SetValueDefault never resets them, so
    ''' SetFieldDefault writes whatever they currently contain into the controls.
    ''' </summary>
    Friend HEATING_CYCLE As Object = 2500
    Friend HEATING_OFFSET As Object = 0
    Friend T_STEPPER_FP As Object = 2500
    Friend T_STEPPER_HP As Object = 2000
    Friend T_AUFWICKLER As Object = 2500
    Friend T_ABWICKLER As Object = 2500
    Friend T_SENSOR_LS1 As Object = 3000
    Friend T_SENSOR_LS4 As Object = 3000
    Friend T_SENSOR_INDEX As Object = 2000
    Friend T_SENSOR_INDEX2 As Object = 2000
    Friend RFID_FEHLERTOLERANZ As Object = 1


    ''' <summary>
    ''' Writes all thirteen standard sDef_ values first. The _CALBEVEX_VERSION branch then
    ''' overwrites six of them; for example, lamination speed ends at 12 instead of 14. The other
    ''' seven keep their standard values.
    ''' </summary>
    Public Sub SetValueDefault()
        sDef_TEMPERATURE = 180
        sDef_LAMINATION_SPEED = 14
        sDef_DELAY_HEATROLLER = 200
        sDef_TRANSPORT_SPEED = 60
        sDef_LAMINATION_LENGTH = 125
        sDef_FOIL_FURTHER_MOVE = 25
        sDef_FOIL_POSITION = 0
        sDef_DELAY_1_RETRACT = 300
        sDef_DELAY_2_RETRACT = 300
        sDef_TOF_POSITION = 216
        sDef_LAMI_LENGTH_CORR = 10
        sDef_SEPARATE_POS = 23
        sDef_RFID_TAG_KENNUNG = 8000

        ' This override must come after the standard block. If it came before, the standard
        ' assignments would overwrite it.
        If Form1._CALBEVEX_VERSION = True Then
            sDef_LAMINATION_SPEED = 12
            sDef_LAMINATION_LENGTH = 127
            sDef_FOIL_POSITION = 10
            sDef_TOF_POSITION = 0
            sDef_LAMI_LENGTH_CORR = 0
            sDef_RFID_TAG_KENNUNG = 0
        End If

    End Sub


    ''' <summary>
    ''' Resets every display and input control to its default. Call it only after SetValueDefault
    ''' has filled the sDef_ fields it reads.
    ''' </summary>
    Public Sub SetFieldDefault()
        Form1.labMessage.Text = ""
        Form1.txtConInfo.Text = "*******************"
        Form1.txtConDevice.Text = "********"
        Form1.labVersionsCheckFW.Text = ""
        Form1.labVersionsCheckLC.Text = ""

        Form1.numTemperature.Value = sDef_TEMPERATURE
        Form1.numLaminationSpeed.Value = sDef_LAMINATION_SPEED
        Form1.numDelayHeatroller.Value = sDef_DELAY_HEATROLLER
        ' The transport speed is set through the combo box's Text rather than a Value, so the
        ' converted string "60" is written directly.
        Form1.cmbTransportSpeed.Text = sDef_TRANSPORT_SPEED
        Form1.numLaminationLength.Value = sDef_LAMINATION_LENGTH
        Form1.numFoilFurtherMove.Value = sDef_FOIL_FURTHER_MOVE
        Form1.numFoilPosition.Value = sDef_FOIL_POSITION
        Form1.radOperationMode_Normal.Checked = True

        Form1.chkIndex.Checked = True
        Form1.chkLoop.Checked = False
        Form1.chkStandby.Checked = False
        Form1.chkHeatingOff.Checked = False
        Form1.labStandby.Text = "...."
        Form1.chkStaRFID.Checked = False

        Form1.numDelay1retract.Value = sDef_DELAY_1_RETRACT
        Form1.numDelay2retract.Value = sDef_DELAY_2_RETRACT

        ' In this mode the retract delays are zeroed on the controls themselves. The
        ' sDef_DELAY_1_RETRACT and sDef_DELAY_2_RETRACT fields still hold 300.
        If Form1._CALBEVEX_VERSION = True Then
            Form1.chkLoop.Checked = True
            Form1.chkStandby.Checked = True
            Form1.numDelay1retract.Value = 0
            Form1.numDelay2retract.Value = 0
        End If

        Form1.numTofPosition.Value = sDef_TOF_POSITION
        Form1.numLamiLengthCorr.Value = sDef_LAMI_LENGTH_CORR
        Form1.numSeparatePos.Value = sDef_SEPARATE_POS
        Form1.numHeatingCycle.Value = HEATING_CYCLE
        Form1.numHeatingOffset.Value = HEATING_OFFSET
        Form1.numUrefStepperFP.Value = T_STEPPER_FP
        Form1.numUrefStepperHP.Value = T_STEPPER_HP
        Form1.numUrefAufwickler.Value = T_AUFWICKLER
        Form1.numUrefAbwickler.Value = T_ABWICKLER
        Form1.chkOptStandby130.Checked = True
        Form1.numUrefTSensorLS1.Value = T_SENSOR_LS1
        Form1.numUrefTSensorLS4.Value = T_SENSOR_LS4
        Form1.numUrefTSensorINDEX.Value = T_SENSOR_INDEX
        Form1.numUrefTSensorINDEX2.Value = T_SENSOR_INDEX2
        Form1.txtRSensorLS1.Text = ""
        Form1.txtRSensorLS4.Text = ""
        Form1.txtRSensorINDEX.Text = ""
        Form1.txtRSensorINDEX2.Text = ""
        ' All eight status radio buttons are cleared, so no status stays selected after a reset.
        Form1.rad_STA_READY.Checked = False
        Form1.rad_STA_WAIT.Checked = False
        Form1.rad_STA_BUSY.Checked = False
        Form1.rad_STA_ERR.Checked = False
        Form1.rad_STA_GOTIT.Checked = False
        Form1.rad_STA_LAMI.Checked = False
        Form1.rad_STA_EJECT.Checked = False
        Form1.rad_STA_INPOS.Checked = False

        Form1.chkMakro.Checked = False
        Form1.chkSetup.Checked = False
        Form1.chkEEPROM.Checked = False
        Form1.txtTypeBoard.Text = "*******************"
        Form1.txtTypeDevice.Text = "*******************"
        Form1.txtCtrPowerOn.Text = "*******"
        Form1.txtCtrBSZ.Text = "*******"
        Form1.txtCtrRetract.Text = "*******"
        Form1.txtCtrLaminate.Text = "*******"
        Form1.txtCtrErrLaminate.Text = "*******"
        Form1.txtCtrErrRFID1.Text = "*******"
        Form1.txtCtrErrRFID2.Text = "*******"
        Form1.txtCtrTest.Text = "*******"
        ' The tag identifier and error tolerance are written through Text. The Object value 1
        ' becomes the string "1".
        Form1.numTagKennung.Text = sDef_RFID_TAG_KENNUNG
        Form1.cmbFehlertoleranz.Text = RFID_FEHLERTOLERANZ
        Form1.chkRFID_Modul.Checked = True
        Form1.txtAdrRDK1.Text = "**"
    End Sub


    ''' <summary>
    ''' Applies sColor as the ForeColor of the value and counter controls. The operating-mode radio
    ''' buttons and option check boxes get either a new color or a changed Enabled state, depending
    ''' on whether sColor equals Color.Gray.
    ''' </summary>
    Public Sub SetFieldColor(ByVal sColor As Color)
        Form1.labMessage.ForeColor = sColor
        Form1.txtConInfo.ForeColor = sColor
        Form1.txtConDevice.ForeColor = sColor

        Form1.numTemperature.ForeColor = sColor
        Form1.numLaminationSpeed.ForeColor = sColor
        Form1.numDelayHeatroller.ForeColor = sColor
        Form1.cmbTransportSpeed.ForeColor = sColor
        Form1.numLaminationLength.ForeColor = sColor
        Form1.numFoilFurtherMove.ForeColor = sColor
        Form1.numFoilPosition.ForeColor = sColor

        Form1.numDelay1retract.ForeColor = sColor
        Form1.numDelay2retract.ForeColor = sColor


        ' For Color.Gray, seven option controls are disabled and keep their previous ForeColor.
        ' Any other color, black included, re-enables six of them and recolors them. chkStaRFID is
        ' handled only in this Gray branch.
        If sColor = Color.Gray Then
            Form1.radOperationMode_Normal.Enabled = False
            Form1.radOperationMode_Test_skip.Enabled = False
            Form1.chkIndex.Enabled = False
            Form1.chkLoop.Enabled = False

            Form1.chkHeatingOff.Enabled = False
            Form1.chkStandby.Enabled = False

            Form1.chkStaRFID.Enabled = False
        Else
            Form1.radOperationMode_Normal.Enabled = True
            Form1.radOperationMode_Test_skip.Enabled = True
            Form1.chkIndex.Enabled = True
            Form1.chkLoop.Enabled = True
            Form1.chkStandby.Enabled = True
            Form1.chkHeatingOff.Enabled = True
            Form1.radOperationMode_Normal.ForeColor = sColor
            Form1.radOperationMode_Test_skip.ForeColor = sColor
            Form1.chkIndex.ForeColor = sColor
            Form1.chkLoop.ForeColor = sColor
            Form1.chkStandby.ForeColor = sColor
            Form1.chkHeatingOff.ForeColor = sColor
        End If

        Form1.numTofPosition.ForeColor = sColor
        Form1.numLamiLengthCorr.ForeColor = sColor
        Form1.numSeparatePos.ForeColor = sColor
        Form1.numHeatingCycle.ForeColor = sColor
        Form1.numHeatingOffset.ForeColor = sColor
        Form1.numUrefStepperFP.ForeColor = sColor
        Form1.numUrefStepperHP.ForeColor = sColor
        Form1.numUrefAufwickler.ForeColor = sColor
        Form1.numUrefAbwickler.ForeColor = sColor
        ' The same Gray rule applies to chkOptStandby130, which is only enabled or disabled and
        ' never recolored.
        If sColor = Color.Gray Then Form1.chkOptStandby130.Enabled = False Else Form1.chkOptStandby130.Enabled = True
        Form1.numUrefTSensorLS1.ForeColor = sColor
        Form1.numUrefTSensorLS4.ForeColor = sColor
        Form1.numUrefTSensorINDEX.ForeColor = sColor
        Form1.numUrefTSensorINDEX2.ForeColor = sColor

        Form1.chkMakro.ForeColor = sColor
        Form1.chkSetup.ForeColor = sColor
        Form1.chkEEPROM.ForeColor = sColor
        Form1.txtTypeBoard.ForeColor = sColor
        Form1.txtTypeDevice.ForeColor = sColor
        Form1.txtCtrPowerOn.ForeColor = sColor
        Form1.txtCtrBSZ.ForeColor = sColor
        Form1.txtCtrRetract.ForeColor = sColor
        Form1.txtCtrLaminate.ForeColor = sColor
        Form1.txtCtrErrLaminate.ForeColor = sColor
        Form1.txtCtrErrRFID1.ForeColor = sColor
        Form1.txtCtrErrRFID2.ForeColor = sColor
        Form1.txtCtrTest.ForeColor = sColor
        Form1.numTagKennung.ForeColor = sColor
        Form1.cmbFehlertoleranz.ForeColor = sColor
        Form1.chkRFID_Modul.ForeColor = sColor
        Form1.txtAdrRDK1.ForeColor = sColor
    End Sub


End Module
