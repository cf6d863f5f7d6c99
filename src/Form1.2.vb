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
    Public _STANDARD_VERSION As Boolean = False

    ' Wenn links/rechts Version
    Public _LINKS_RECHTS_VERSION As Boolean = False

    ' Wenn Version für Algerien
    Public _ALGERIEN_VERSION As Boolean = False

    ' wenn Version für Spanien ist
    Public _SPANIEN_VERSION As Boolean = False

    ' Wenn externer Drucker Datacard
    Public _DATACARD_VERSION As Boolean = False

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
