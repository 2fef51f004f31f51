<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so every WithEvents control below is Nothing
    ''' until that call returns. Any code that touches a control must run after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no container-owned components were created, which is why
        ' it is checked first. When disposing is False, managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the window handle and child controls are released
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Whatever this container holds is released together in Dispose above.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These flags start False on every new Form2. Each instance has its own copy because they are
    ''' not Shared.
    ''' </summary>
    Private abbrechenboolean As Boolean = False
    Private stopboolean As Boolean = False
    Private beenden As Boolean = False
    ''' <summary>
    ''' titelposition starts at -1, not at the Integer default of 0 that closingint, minitimer and creditsposition use.
    ''' </summary>
    Private titelposition As Integer = -1
    Dim closingint As Integer = 0

    ''' <summary>
    ''' An Image is not an IComponent, so it cannot be placed in components, and Dispose above does
    ''' not release it. It is Nothing until it is assigned.
    ''' </summary>
    Private pausepic As System.Drawing.Image

    ''' <summary>
    ''' These strings start as Nothing. In Visual Basic, comparing one with "" using = gives True,
    ''' and Len gives 0. Calling a member such as .Length or .Trim before assignment throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim regreadstring As String
    Dim regwritestring As String


    Dim minitimer As Integer = 0 'ZAHLT DAS TIMER INTERVALL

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

    ''' <summary>
    ''' The path strings are also Nothing until set, so the same rules for comparison and member
    ''' access apply to them.
    ''' </summary>
    Dim inputsavepath As String
    Dim inputloadpath As String
    Dim outputsavepath As String
    Dim outputloadpath As String

End Class
