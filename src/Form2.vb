<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor builds the designer-defined controls through InitializeComponent, so they
    ''' exist before any other code on the form touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose with a created container; a
        ' finalizer call (disposing False), or a form whose container stayed Nothing, skips this
        ' step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form dispose runs in every case, after the components, so the window's own
        ' resources are freed even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private abbrechenboolean As Boolean = False
    Private stopboolean As Boolean = False
    Private beenden As Boolean = False
    Private titelposition As Integer = -1
    Dim closingint As Integer = 0

    Private pausepic As System.Drawing.Image

    Dim regreadstring As String
    Dim regwritestring As String


    Dim minitimer As Integer = 0 'ZAHLT DAS TIMER INTERVALL

    ''' <summary>
    ''' Three text blocks are joined with doubled vbCrLf pairs, which leaves a blank line between
    ''' each block when the text is shown.
    ''' </summary>
    Private creditstext As String = "Textlocker" & vbCrLf & vbCrLf & "Version: Alpha ~ 0.9.4.2" & vbCrLf & vbCrLf & "© by Tom Becker"
    Private creditsposition As Integer = 0

    Dim opacityreg As String

    Dim pogrreg As String
    Dim taskbarreg As String

    Dim startsreg As String

    Dim sizexreg As String
    Dim sizeyreg As String

    Dim windowstatereg As String


    Dim xlocationreg As String
    Dim ylocationreg As String

    Dim tbfont As String

    Dim umbruchreg As String
    Dim vorderreg As String
    Dim tooltreg As String
    Dim schriftartreg As String
    Dim schriftgrossereg As String
    Dim leistungslistereg As String
    Dim leistungskonfigreg As String
    Dim Leistungreg As String
    Dim textstylereg As String
    Dim audiosignalreg As String

    Dim inputsavepath As String
    Dim inputloadpath As String
    Dim outputsavepath As String
    Dim outputloadpath As String

End Class
