Imports System.Reflection

' Runs every public Sub of Module Tests on this one UI thread (Form1's default instance belongs to
' the thread that made it), answers the program's dialogs as a user would, and prints the closing
' line "N passed, N failed".
Module Runner

    ' Texte der angezeigten Meldungen
    Public Shown As New List(Of String)
    Public WithEvents DialogTimer As New Timer With {.Interval = 200}

    ReadOnly ESC As String = Chr(27)

    Function Main() As Integer
        Dim iPassed, iFailed As Integer
        DialogTimer.Start()
        For Each oTest In GetType(Tests).GetMethods(BindingFlags.Public Or BindingFlags.Static).OrderBy(Function(m) m.MetadataToken)
            Shown.Clear()
            Try
                oTest.Invoke(Nothing, Nothing)
                iPassed += 1
                Console.WriteLine("ok     " & oTest.Name)
            Catch ex As TargetInvocationException
                iFailed += 1
                Console.WriteLine("FAILED " & oTest.Name & ": " & ex.InnerException.ToString())
            Finally
                For Each oForm In Application.OpenForms.Cast(Of Form).ToArray()
                    oForm.Close()
                Next
                Application.DoEvents()
            End Try
        Next
        Console.WriteLine(iPassed & " passed, " & iFailed & " failed")
        Return If(iFailed = 0, 0, 1)
    End Function

    ' My.Settings des Programms
    Function Settings() As Global.PassControl.My.MySettings
        Return Global.PassControl.My.MySettings.Default
    End Function

    ' Startet Form1 wie My.Application: Anzeigen löst Me.Load aus
    Function Start() As Form1
        Start = PassControl.My.MyProject.Forms.Form1
        Start.Show()
        Application.DoEvents()
    End Function

    ' Startet Form1 und verbindet mit dem Geräte-Stand-in an /dev/ttyUSB0
    Function Connect() As Form1
        Connect = Start()
        Connect.cmbCOM.SelectedItem = "/dev/ttyUSB0"
        Connect.cmbBaud.SelectedItem = "19200"
        Connect.cmdConnect.PerformClick()
    End Function

    ' Fragt das Geräte-Stand-in direkt
    Function Device(ByVal sCode As String) As String
        Return Library.SendCommand(ESC & sCode & vbCr)
    End Function

    ' Klickt einen Menüpunkt und dann einen Knopf des gezeigten Panels, wie ein Benutzer
    Sub Click(ByVal oMenu As ToolStripMenuItem, ByVal oButton As Button)
        oMenu.PerformClick()
        Application.DoEvents()
        oButton.PerformClick()
        Application.DoEvents()
    End Sub

    Function ServerFile(ByVal sUrl As String, ByVal sUser As String, ByVal sPassword As String) As String
        Dim client As New Net.WebClient With {.Credentials = New Net.NetworkCredential(sUser, sPassword)}
        Return client.DownloadString(sUrl)
    End Function

    Sub Check(ByVal boOk As Boolean, ByVal sWhat As String)
        If Not boOk Then Throw New Exception(sWhat & " (shown: " & String.Join(" | ", Shown) & ")")
    End Sub

    ' Beantwortet modale Dialoge wie ein Benutzer: OK bzw. Ja
    Private Sub DialogTimer_Tick(sender As Object, e As EventArgs) Handles DialogTimer.Tick
        For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not oForm.Modal Then Continue For
            Dim oText = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If oText IsNot Nothing Then Shown.Add(oText.GetValue(oForm))
            For Each oButton In AllControls(oForm).OfType(Of Button)()
                If {"OK", "Yes"}.Contains(oButton.Text.Replace("&", "")) Then oButton.PerformClick() : Exit For
            Next
        Next
    End Sub

    Function AllControls(ByVal oParent As Control) As IEnumerable(Of Control)
        Return oParent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Module
