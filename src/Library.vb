Imports System.Threading
Imports System.IO.Ports
Imports System.Net


''' <summary>
''' Serial request/reply helpers built on Form1.SerialPort1, plus FTP log uploads whose target
''' folder depends on Form1's version flags.
''' </summary>
Module Library

    ''' <summary>
    ''' Sends one command and returns the device's reply up to the first carriage return, or "?" if
    ''' no reply could be read.
    ''' </summary>
    Public Function SendCommand(ByVal Command As String) As String
        ' Clearing stale input first ensures that the reply read below belongs to this command and
        ' not to an earlier one.
        Form1.SerialPort1.DiscardInBuffer()
        Form1.SerialPort1.Write(Command)
        Try
            ' ReadTo blocks until a carriage return arrives and excludes it from the result. A
            ' read timeout or other read error lands in the Catch. An exception from Write,
            ' outside the Try, goes to the caller.
            SendCommand = Form1.SerialPort1.ReadTo(vbCr)
            Thread.Sleep(5)
        Catch ex As Exception
            SendCommand = "?"
        End Try
    End Function


    ''' <summary>
    ''' Same exchange as the overload above, but it also marks objPar: black when a reply arrives,
    ''' red when the read fails.
    ''' </summary>
    Public Function SendCommand(ByVal Command As String, ByVal objPar As Object) As String
        ' objPar is late-bound, so it must expose a ForeColor property. Setting black first clears
        ' any red left by an earlier failure.
        objPar.ForeColor = Color.Black
        Form1.SerialPort1.DiscardInBuffer()
        Form1.SerialPort1.Write(Command)
        Try
            SendCommand = Form1.SerialPort1.ReadTo(vbCr)
            Thread.Sleep(5)
        Catch ex As Exception
            objPar.ForeColor = Color.Red
            SendCommand = "?"
        End Try
    End Function


    ''' <summary>
    ''' Appends one timestamped line to a remote log file over FTP. The target folder is chosen by
    ''' the first version flag that is True.
    ''' </summary>
    Public Sub UploadLineToLogfile(ByVal sNewLine As String)
        Dim sLogger As String
        Dim client As New WebClient
        Dim sTypeDevice As String
        ' Queries the device type over the serial port. If the device does not answer, the log
        ' entry carries "?" in that position.
        sTypeDevice = SendCommand(Chr(27) + "y8b" + vbCr)

        Try
            ' Ping errors raised as exceptions skip the upload and show the server error message.
            My.Computer.Network.Ping("www.logserver.example")


            If Form1._STANDARD_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                ' Each entry is a CRLF, then the day-month-year 24-hour timestamp, three spaces,
                ' the device reply, three spaces, and sNewLine.
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice + "   " + sNewLine
                ' AppendFile adds the entry to the end of the existing file, so earlier entries
                ' are kept. The leading CRLF keeps each entry on its own line.
                client.UploadString("ftp://logserver.example/winControl/PassControl/Standard/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._LINKS_RECHTS_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/LinksRechts/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._ALGERIEN_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/Algerien/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._SPANIEN_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/Spanien/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._CALBEVEX_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/Calbevex/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            Else
                ' Reached only when none of the five version flags is True; nothing is uploaded in
                ' that case.
                MessageBox.Show("+++ invalid Device +++", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' Catches any failure from the ping, the credentials or the upload, and reports all of
            ' them with the same message.
            MessageBox.Show("+++ No access to server +++", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Same upload routine as UploadLineToLogfile, but without the ping, and it logs a device type
    ''' the caller passes in.
    ''' </summary>
    Public Sub UploadLineToLogfile_(ByVal sTypeDevice_old As String, ByVal sNewLine As String)
        Dim sLogger As String
        Dim client As New WebClient
        Dim sTypeDevice As String
        sTypeDevice = SendCommand(Chr(27) + "y8b" + vbCr)

        Try

            If Form1._STANDARD_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                ' The entry is built from sTypeDevice_old, so it records the type the caller
                ' supplied rather than a freshly queried one.
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice_old + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/Standard/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._LINKS_RECHTS_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice_old + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/LinksRechts/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._ALGERIEN_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice_old + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/Algerien/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._SPANIEN_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice_old + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/Spanien/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            ElseIf Form1._CALBEVEX_VERSION = True Then
                client.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                sLogger = vbCrLf + Now.ToString("dd-MM-yyyy HH:mm") + "   " + sTypeDevice_old + "   " + sNewLine
                client.UploadString("ftp://logserver.example/winControl/PassControl/Calbevex/LogPass.txt", WebRequestMethods.Ftp.AppendFile, sLogger)

            Else
                MessageBox.Show("+++ invalid Device +++", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("+++ No access to server +++", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Checks that the log server answers a ping. If it does not, shows an error and restarts the
    ''' application.
    ''' </summary>
    Public Sub Ping_with_Restart()
        Try
            ' A False result is turned into an exception so that it shares the Catch with ping
            ' errors such as a name that cannot be resolved.
            If Not My.Computer.Network.Ping("www.logserver.example") Then Throw New NetworkInformation.PingException("no reply")
        Catch ex As Exception
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Application.Restart shuts down the running instance and starts a new one, so no code
            ' after this call runs in the current instance.
            Application.Restart()
        End Try
    End Sub


End Module
