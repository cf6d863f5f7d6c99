Imports System.Net
Imports System.IO
Imports System.IO.Ports

Public Class Form5_FW
    ''' <summary>
    ''' Base name of the firmware file (without ".hex") that the load check reads from the server's
    ''' VersionNew.txt; only Form5_Load sets it, and both download handlers use it to build the
    ''' remote URL and the local target path.
    ''' </summary>
    Private sNewFilename As String

    ''' <summary>
    ''' Reads the connected device's version, then fetches the variant's version list and
    ''' newest-version record from FTP and compares them to decide whether an update is offered.
    ''' Each variant flag is checked on its own, so if several are set, the last matching block
    ''' decides what sNewFilename and the labels end up as.
    ''' </summary>
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sVersionLocal As String
        Dim sVersionServer As String

        ' The main form stays disabled while this dialog is open; FormClosing and cmdExit
        ' re-enable it.
        Form1.Enabled = False

        labInfo.ForeColor = Color.Black
        labInfo.Text = ""
        labFilename.Text = ""
        ' The update button starts disabled and is enabled only when the server version differs
        ' from the device version, so a failed server read leaves it off.
        cmdJumpToBL.Enabled = False
        cmdExit.Enabled = True
        ProgressBar1.Visible = False
        ' The device's reply to the version query is stored in Form1.txtConInfo, and that text is
        ' what every variant block compares with the server version below.
        Form1.txtConInfo.Text = Library.SendCommand(ChrW(27) & "!v" & vbCr, Form1.txtConInfo)

        'Variante STANDARD
        If Form1._STANDARD_VERSION = True Then
            ' Versionen.txt is shown in full in txtVersion, while VersionNew.txt holds the newest
            ' version and file name at fixed character positions.
            Dim URL As String = "ftp://ftp.firmware.example/winControl/PassControl/Standard/Versionen.txt"
            Dim URL2 As String = "ftp://ftp.firmware.example/winControl/PassControl/Standard/VersionNew.txt"

            Try
                Dim client As WebClient = New WebClient
                client.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                ' The version list is decoded as UTF-7; the second file below uses the
                ' StreamReader default encoding.
                Dim sr = New StreamReader(client.OpenRead(URL), System.Text.Encoding.UTF7)
                sVersionServer = sr.ReadToEnd()
                sr.Close()
                ' Bare line feeds are turned into Windows line breaks so the multi-line text box
                ' shows one entry per line.
                txtVersion.Text = sVersionServer.Replace(vbLf, Environment.NewLine)

                Dim sr2 = New StreamReader(client.OpenRead(URL2))
                sVersionServer = sr2.ReadToEnd()
                sr2.Close()
                client.Dispose()
                ' Fixed-width layout for this variant: characters 1 to 14 are the version string,
                ' character 15 is a separator that is skipped, and characters 16 to 28 are the
                ' file name; e.g. a 14-char version, one space, then a 13-char name.
                sVersionLocal = Mid$(sVersionServer, 1, 14)
                sNewFilename = Mid$(sVersionServer, 16, 13)

                ' Only an exact string match counts as up to date; any difference, including extra
                ' characters in the device reply, offers the update.
                If (sVersionLocal = Form1.txtConInfo.Text) Then
                    labInfo.Text = "firmware is up to date"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdExit.Focus()
                Else
                    ' Red text together with the enabled and focused update button marks that an
                    ' update is available.
                    labInfo.ForeColor = Color.Red
                    labInfo.Text = "a new firmware is available"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdJumpToBL.Enabled = True
                    cmdJumpToBL.Focus()
                End If

            Catch ex As Exception
                ' Any failure in the block, whether connecting, reading or parsing, ends here, and
                ' the labels keep their cleared state from the top of the method.
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If


        'Variante LINKS RECHTS
        If Form1._LINKS_RECHTS_VERSION = True Then
            Dim URL As String = "ftp://ftp.firmware.example/winControl/PassControl/LinksRechts/Versionen.txt"
            Dim URL2 As String = "ftp://ftp.firmware.example/winControl/PassControl/LinksRechts/VersionNew.txt"

            Try
                Dim client As WebClient = New WebClient
                client.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                Dim sr = New StreamReader(client.OpenRead(URL), System.Text.Encoding.UTF7)
                sVersionServer = sr.ReadToEnd()
                sr.Close()
                txtVersion.Text = sVersionServer.Replace(vbLf, Environment.NewLine)

                Dim sr2 = New StreamReader(client.OpenRead(URL2))
                sVersionServer = sr2.ReadToEnd()
                sr2.Close()
                client.Dispose()
                ' This variant's record is wider: version in characters 1 to 16, separator at 17,
                ' file name in characters 18 to 32.
                sVersionLocal = Mid$(sVersionServer, 1, 16)
                sNewFilename = Mid$(sVersionServer, 18, 15)

                If (sVersionLocal = Form1.txtConInfo.Text) Then
                    labInfo.Text = "firmware is up to date"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdExit.Focus()
                Else
                    labInfo.ForeColor = Color.Red
                    labInfo.Text = "a new firmware is available"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdJumpToBL.Enabled = True
                    cmdJumpToBL.Focus()
                End If

            Catch ex As Exception
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

        'Variante ALGERIEN
        If Form1._ALGERIEN_VERSION = True Then
            Dim URL As String = "ftp://ftp.firmware.example/winControl/PassControl/Algerien/Versionen.txt"
            Dim URL2 As String = "ftp://ftp.firmware.example/winControl/PassControl/Algerien/VersionNew.txt"

            Try
                Dim client As WebClient = New WebClient
                client.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                Dim sr = New StreamReader(client.OpenRead(URL), System.Text.Encoding.UTF7)
                sVersionServer = sr.ReadToEnd()
                sr.Close()
                txtVersion.Text = sVersionServer.Replace(vbLf, Environment.NewLine)

                Dim sr2 = New StreamReader(client.OpenRead(URL2))
                sVersionServer = sr2.ReadToEnd()
                sr2.Close()
                client.Dispose()
                ' Same 16/15 layout as the LinksRechts variant.
                sVersionLocal = Mid$(sVersionServer, 1, 16)
                sNewFilename = Mid$(sVersionServer, 18, 15)

                If (sVersionLocal = Form1.txtConInfo.Text) Then
                    labInfo.Text = "firmware is up to date"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdExit.Focus()
                Else
                    labInfo.ForeColor = Color.Red
                    labInfo.Text = "a new firmware is available"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdJumpToBL.Enabled = True
                    cmdJumpToBL.Focus()
                End If

            Catch ex As Exception
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        'Variante SPANIEN
        If Form1._SPANIEN_VERSION = True Then
            Dim URL As String = "ftp://ftp.firmware.example/winControl/PassControl/Spanien/Versionen.txt"
            Dim URL2 As String = "ftp://ftp.firmware.example/winControl/PassControl/Spanien/VersionNew.txt"

            Try
                Dim client As WebClient = New WebClient
                client.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                Dim sr = New StreamReader(client.OpenRead(URL), System.Text.Encoding.UTF7)
                sVersionServer = sr.ReadToEnd()
                sr.Close()
                txtVersion.Text = sVersionServer.Replace(vbLf, Environment.NewLine)

                Dim sr2 = New StreamReader(client.OpenRead(URL2))
                sVersionServer = sr2.ReadToEnd()
                sr2.Close()
                client.Dispose()
                ' Same 16/15 layout as the LinksRechts variant.
                sVersionLocal = Mid$(sVersionServer, 1, 16)
                sNewFilename = Mid$(sVersionServer, 18, 15)

                If (sVersionLocal = Form1.txtConInfo.Text) Then
                    labInfo.Text = "firmware is up to date"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdExit.Focus()
                Else
                    labInfo.ForeColor = Color.Red
                    labInfo.Text = "a new firmware is available"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdJumpToBL.Enabled = True
                    cmdJumpToBL.Focus()
                End If

            Catch ex As Exception
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        'Variante CALBEVEX
        If Form1._CALBEVEX_VERSION = True Then
            Dim URL As String = "ftp://ftp.firmware.example/winControl/PassControl/Calbevex/Versionen.txt"
            Dim URL2 As String = "ftp://ftp.firmware.example/winControl/PassControl/Calbevex/VersionNew.txt"

            Try
                Dim client As WebClient = New WebClient
                client.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                Dim sr = New StreamReader(client.OpenRead(URL), System.Text.Encoding.UTF7)
                sVersionServer = sr.ReadToEnd()
                sr.Close()
                txtVersion.Text = sVersionServer.Replace(vbLf, Environment.NewLine)

                Dim sr2 = New StreamReader(client.OpenRead(URL2))
                sVersionServer = sr2.ReadToEnd()
                sr2.Close()
                client.Dispose()
                ' Shortest layout: version in characters 1 to 9, separator at 10, file name in
                ' characters 11 to 23.
                sVersionLocal = Mid$(sVersionServer, 1, 9)
                sNewFilename = Mid$(sVersionServer, 11, 13)

                If (sVersionLocal = Form1.txtConInfo.Text) Then
                    labInfo.Text = "firmware is up to date"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdExit.Focus()
                Else
                    labInfo.ForeColor = Color.Red
                    labInfo.Text = "a new firmware is available"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdJumpToBL.Enabled = True
                    cmdJumpToBL.Focus()
                End If

            Catch ex As Exception
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        ' Focus ends on Exit regardless of the outcome, which overrides any focus set on the
        ' update button above.
        cmdExit.Focus()
    End Sub

    ''' <summary>
    ''' Saves the current firmware file to a folder the user chooses, without programming the
    ''' device. The buttons are disabled during the transfer and re-enabled afterward, whatever the
    ''' result.
    ''' </summary>
    Private Sub cmdDownload_Click(sender As Object, e As EventArgs) Handles cmdDownload.Click
        Dim sURL As String = "ftp://ftp.firmware.example/"

        Dim myWebClient As WebClient = New WebClient
        myWebClient.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""
        cmdJumpToBL.Enabled = False
        cmdDownload.Enabled = False

        ' The first set flag, in the order Standard, LinksRechts, Algerien, Spanien, Calbevex,
        ' picks the folder; if none is set, the server root from the declaration is used.
        If (Form1._STANDARD_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Standard/"
        ElseIf (Form1._LINKS_RECHTS_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/LinksRechts/"
        ElseIf (Form1._ALGERIEN_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Algerien/"
        ElseIf (Form1._SPANIEN_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Spanien/"
        ElseIf (Form1._CALBEVEX_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Calbevex/"
        End If

        ' If the dialog is cancelled, nothing is downloaded, and the buttons are still re-enabled
        ' below.
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                myWebClient.DownloadFile(sURL & sNewFilename & ".hex", FolderBrowserDialog1.SelectedPath & "\" & sNewFilename & ".hex")
                MessageBox.Show("Download successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        cmdJumpToBL.Enabled = True
        cmdDownload.Enabled = True
        cmdExit.Focus()

    End Sub

    ''' <summary>
    ''' Downloads the firmware file into the user's Downloads folder, asks for confirmation, then
    ''' runs Programmer over the serial link. Exit is also disabled so the dialog cannot be closed
    ''' while programming runs.
    ''' </summary>
    Private Sub cmdJumpToBL_Click(sender As Object, e As EventArgs) Handles cmdJumpToBL.Click
        Dim sURL As String = "ftp://ftp.firmware.example/"


        Dim myWebClient As WebClient = New WebClient
        myWebClient.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
        Dim sFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        ' The Downloads path is derived from the Favorites path by text replacement, e.g.
        ' C:\Users\name\Favorites becomes C:\Users\name\Downloads.
        Dim sFilepath As String = sFolder.Replace("Favorites", "Downloads")

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""
        cmdJumpToBL.Enabled = False
        cmdDownload.Enabled = False
        cmdExit.Enabled = False

        If (Form1._STANDARD_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Standard/"
        ElseIf (Form1._LINKS_RECHTS_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/LinksRechts/"
        ElseIf (Form1._ALGERIEN_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Algerien/"
        ElseIf (Form1._SPANIEN_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Spanien/"
        ElseIf (Form1._CALBEVEX_VERSION = True) Then
            sURL = "ftp://ftp.firmware.example/winControl/PassControl/Calbevex/"
        End If

        Try
            myWebClient.DownloadFile(sURL & sNewFilename & ".hex", sFilepath & "\" & sNewFilename & ".hex")
            ' Answering No keeps the downloaded file but leaves the device untouched.
            If (MessageBox.Show("Download successfully!" & vbCrLf & vbCrLf & "Starting firmware update?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes) Then
                labInfo.Text = ""
                Programmer(sFilepath & "\" & sNewFilename & ".hex")
            End If
        Catch ex As WebException
            ' WebException is caught first, so only transfer failures report a server problem; any
            ' other exception, including serial errors inside Programmer, falls to the next
            ' handler.
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ' Shows the exception text and hides the progress bar, which Programmer may have left
            ' visible.
            txtStatus.ForeColor = Color.Red
            txtStatus.Text = "Programming failed: " & ex.Message
            ProgressBar1.Visible = False
        End Try

        ' Buttons are restored after both success and failure; Refresh repaints the form before
        ' focus moves to Exit.
        cmdJumpToBL.Enabled = True
        cmdDownload.Enabled = True
        cmdExit.Enabled = True
        Me.Refresh()
        cmdExit.Focus()

    End Sub

    ''' <summary>
    ''' Downloads a URL to a local path with a fresh WebClient that has no credentials set, and
    ''' reports success or any failure in a message box instead of throwing.
    ''' </summary>
    Public Sub DownloadFile(ByVal _URL As String, _
                          ByVal _SaveAs As String)
        Try

            Dim _WebClient As New System.Net.WebClient()
            _WebClient.DownloadFile(_URL, _SaveAs)
            MessageBox.Show("Download successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Covers closing via the title bar, so the main form is re-enabled however this dialog is
    ''' closed.
    ''' </summary>
    Private Sub Form5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form1.Enabled = True
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Form1.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Single-byte replies from the bootloader that drive the state machine in Programmer;
    ''' WaitNextChar also returns TIMEOUT_CHAR when the serial read fails.
    ''' </summary>
    Const XON As Integer = &H11
    Const XOFF As Integer = &H13
    Const LINE_COMPLETE_CHAR As Integer = &H7E
    Const CS_ERROR_CHAR As Integer = &H2D
    Const PAGE_ERROR_CHAR As Integer = &H25
    Const FILE_COMPLETE_CHAR As Integer = &H40
    Const TIMEOUT_CHAR As Integer = &H54

    ''' <summary>
    ''' Puts the target into its bootloader, checks its version reply, then streams the hex file
    ''' line by line. The bootloader controls the pace: it asks for a line with XON, pauses with
    ''' XOFF, acknowledges each line with LINE_COMPLETE_CHAR, and ends with FILE_COMPLETE_CHAR or an
    ''' error byte.
    ''' </summary>
    Public Sub Programmer(filename As String)
        Dim FileBuffer() As String
        Dim i, Anzahl As Integer
        Dim Status As String
        Dim CanSend As Boolean = False

        '****Download File to Array**************************************
        Status = ""

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = "Jump to target bootloader"
        ' The first reply is overwritten by the next call and never checked; only the second
        ' command's reply is tested.
        Status = SendToBootloader("$", Chr(94))
        ' SendToBootloader returns the text up to, but not including, the terminator, so a valid
        ' reply reads like "V..." and a read failure gives "-".
        Status = SendToBootloader("@" + Chr(38) + "$", Chr(63))
        If Status = "-" Then
            txtStatus.ForeColor = Color.Red
            txtStatus.Text = "No response from target bootloader"
            Exit Sub 'abort
        End If
        ' A reply that does not start with "V" is treated as not coming from the bootloader, and
        ' programming stops before any file data is sent.
        If Status(0) <> "V" Then
            txtStatus.ForeColor = Color.Red
            txtStatus.Text = " Version number is missing"
            Exit Sub
        End If

        ' The window title shows the bootloader's version reply.
        Me.Text = "AVR Bootloader " + Status

        ' ReadAllLines removes line endings, so each array element is one record of the hex file.
        FileBuffer = System.IO.File.ReadAllLines(filename)

        ' Anzahl is the highest line index; e.g. a 301-line file gives Anzahl 300 and, through the
        ' branch below, a progress maximum of 250.
        Anzahl = FileBuffer.Length - 1
        'Set Default Progress Status
        ProgressBar1.Minimum = 0
        If Anzahl > 200 Then
            ProgressBar1.Maximum = Anzahl - 50   'oft geht noch eine handvoll Zeilen
        End If
        i = 0
        txtStatus.ForeColor = Color.Black
        txtStatus.Text = " Programming FLASH File"
        ProgressBar1.Visible = True

        ' The loop has no exit condition of its own; it ends only through one of the Exit Sub
        ' cases below, and a read failure becomes TIMEOUT_CHAR, which also exits.
        Do
            Select Case WaitNextChar()

                ' XON both allows sending and immediately re-sends the current line i, so a line
                ' is not skipped after a pause.
                Case XON
                    CanSend = True
                    SendLineToBootloader(FileBuffer(i))

                Case XOFF
                    CanSend = False

                ' Each acknowledgement advances i to the next file line; the next line is sent
                ' only if no XOFF has arrived since the last XON.
                Case LINE_COMPLETE_CHAR
                    i = i + 1
                    Anzahl = Anzahl - 1
                    ' The bar is updated only while i is below the maximum, so the last lines do
                    ' not push Value past the limit.
                    If i < ProgressBar1.Maximum Then
                        ProgressBar1.Value = i
                    End If

                    ' Lets the form repaint and process messages between lines, because this loop
                    ' runs on the UI thread.
                    Application.DoEvents()

                    If CanSend Then
                        SendLineToBootloader(FileBuffer(i))
                    End If

                ' i is the zero-based index of the line being acknowledged when the error arrived.
                Case CS_ERROR_CHAR
                    txtStatus.ForeColor = Color.Red
                    txtStatus.Text = "Checksum Error at Line " & i
                    ProgressBar1.Visible = False
                    Exit Sub

                Case PAGE_ERROR_CHAR
                    txtStatus.ForeColor = Color.Red
                    txtStatus.Text = "Program Page Error"
                    ProgressBar1.Visible = False
                    Exit Sub

                ' The only successful exit; the progress bar is hidden before the message box is
                ' shown.
                Case FILE_COMPLETE_CHAR
                    ProgressBar1.Visible = False
                    txtStatus.ForeColor = Color.Black
                    txtStatus.Text = "Programming successfully completed "
                    MessageBox.Show("Programming successfully completed!" & vbCrLf & vbCrLf & "Please restart LamiControl Application!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.DoEvents()
                    Exit Sub 'Done

                Case TIMEOUT_CHAR
                    txtStatus.ForeColor = Color.Red
                    txtStatus.Text = "Communication Timeout Error"
                    ProgressBar1.Visible = False
                    Exit Sub 'abort

            End Select
        Loop

    End Sub


    ''' <summary>
    ''' Clears stale input, sends the command, then blocks until ReadToChar arrives or the port's
    ''' read timeout expires. Any exception is turned into the reply "-", which Programmer checks to
    ''' detect no answer.
    ''' </summary>
    Public Function SendToBootloader(Message As String, ReadToChar As Char) As String
        '##################################################################
        '  Sendet Kommando zum Bootloader
        '##################################################################

        Form1.SerialPort1.DiscardInBuffer()    'clear input buffer
        Form1.SerialPort1.Write(Message)
        Try
            Return Form1.SerialPort1.ReadTo(ReadToChar)
        Catch
            Return "-"
        End Try

    End Function

    ''' <summary>
    ''' Writes one hex-file line after clearing the input buffer; the bootloader's acknowledgement
    ''' is read separately by WaitNextChar in the Programmer loop.
    ''' </summary>
    Public Function SendLineToBootloader(Message As String) As String
        '##################################################################
        '  Sendet eine Zeile zum Bootloader
        '  aus Performancegründen keine Rückgabe der Antwort
        '##################################################################
        Form1.SerialPort1.DiscardInBuffer()    ' clear input buffer
        Form1.SerialPort1.Write(Message)
        ' The constant "0" is returned regardless of what happened, and Programmer ignores the
        ' result.
        Return "0" ' Kein Fehler

    End Function


    ''' <summary>
    ''' Blocks until one byte arrives from the serial port; Programmer compares it with the protocol
    ''' constants.
    ''' </summary>
    Public Function WaitNextChar() As Byte
        '##################################################################
        ' Wait until next Byte received
        '##################################################################

        Try
            Return CByte(Form1.SerialPort1.ReadByte())
        Catch
            ' A read failure or timeout is reported as TIMEOUT_CHAR, so Programmer cannot tell it
            ' apart from a timeout byte actually sent by the bootloader.
            Return TIMEOUT_CHAR
        End Try

    End Function

End Class
