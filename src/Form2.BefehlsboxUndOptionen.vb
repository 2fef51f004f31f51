Option Explicit On

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region "Variablen"
#End Region

    ''' <summary>
    ''' Runs only when Enter is pressed, and compares the whole text of cheatbox with a fixed set of
    ''' command words. Any other text is replaced by "Unknown Parameter". Because of On Error Resume
    ''' Next, a statement that throws is skipped and the rest of the chosen branch still runs, so
    ''' one failing step never stops the assignments after it.
    ''' </summary>
    Private Sub cheatbox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cheatbox.KeyDown
        'cheats
        On Error Resume Next
        If e.KeyCode = Keys.Enter Then
            If cheatbox.Text = "Exit" Then
                Application.Exit()
            ElseIf cheatbox.Text = "Restart" Then
                Application.Restart()
            ElseIf cheatbox.Text = "Exit Thread" Then
                Application.ExitThread()
            ElseIf cheatbox.Text = "Do Events" Then
                Application.DoEvents()
            ElseIf cheatbox.Text = "Update" Then
                Update()
            ElseIf cheatbox.Text = "Refresh" Then
                Refresh()
            ElseIf cheatbox.Text = "Close" Then
                Close()
            ElseIf cheatbox.Text = "Load Options" Then
                regreader()
            ElseIf cheatbox.Text = "Save Options" Then
                regwriter()
            ElseIf cheatbox.Text = "Reset Options" Then
                ' Puts the option fields back to their defaults in memory only. Nothing here calls
                ' regwriter or touches the controls, so the form keeps its current look until the
                ' options are written or reloaded.
                startsreg = 1
                pogrreg = False
                opacityreg = 1
                taskbarreg = True
                sizexreg = "455"
                sizeyreg = "565"
                windowstatereg = 1
                xlocationreg = 10
                ylocationreg = 10
                umbruchreg = True
                vorderreg = False
                tooltreg = True
                schriftartreg = "Microsoft Sans Serif"
                schriftgrossereg = 12
                leistungslistereg = "01234567"
                leistungskonfigreg = 0
                Leistungreg = False
                textstylereg = 0
                audiosignalreg = False
                ' All four path fields go to the Desktop folder, which is also the folder the file
                ' dialogs fall back to when a stored folder no longer exists.
                inputsavepath = My.Computer.FileSystem.SpecialDirectories.Desktop
                inputloadpath = My.Computer.FileSystem.SpecialDirectories.Desktop
                outputsavepath = My.Computer.FileSystem.SpecialDirectories.Desktop
                outputloadpath = My.Computer.FileSystem.SpecialDirectories.Desktop

            ElseIf cheatbox.Text = "Read Options" Then
                ' test holds the "regtest" value, or the empty string when that value is absent.
                ' test and regreadstring are then shown together in one message box.
                Dim test As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", "")
                regread(test)
                MsgBox(test & vbNewLine & regreadstring, , "<Read Options>")
                ' regreadstring is emptied after display, so the next "Read Options" starts from
                ' an empty string.
                regreadstring = ""

            ElseIf cheatbox.Text = "Reload Options" Then
                ' An empty or absent "regtest" value is taken as having no stored options:
                ' defaults are set and written with regwriter. Otherwise the stored options are
                ' read, startsreg is raised by one and written back. Either way the block below
                ' applies every field to the form, so both paths end in the same control state.
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", "") = "" Then
                    startsreg = 1
                    pogrreg = False
                    opacityreg = 1
                    taskbarreg = True
                    sizexreg = "455"
                    sizeyreg = "600"
                    windowstatereg = 1
                    xlocationreg = 10
                    ylocationreg = 10
                    umbruchreg = True
                    vorderreg = False
                    tooltreg = True
                    schriftartreg = "Microsoft Sans Serif"
                    schriftgrossereg = 12
                    leistungslistereg = "01234567"
                    leistungskonfigreg = 0
                    Leistungreg = False
                    textstylereg = 0
                    audiosignalreg = False
                    inputsavepath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    inputloadpath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    outputsavepath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    outputloadpath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    regwriter()
                Else
                    regreader()
                    startsreg = startsreg + 1
                    regwriter()
                End If

                'Taskbar
                If taskbarreg = "True" Then
                    taskbarbox.Checked = True
                    Me.ShowInTaskbar = True
                Else
                    taskbarbox.Checked = False
                    Me.ShowInTaskbar = False
                End If

                'Position
                If pogrreg = "True" Then
                    Me.Width = sizexreg
                    Me.Height = sizeyreg
                    Me.Location = New Point(xlocationreg, ylocationreg)
                    Me.WindowState = windowstatereg
                    pogr.Checked = True
                Else
                    Me.Width = 455
                    Me.Height = 515
                    CenterToScreen()
                    WindowState = FormWindowState.Normal
                    pogr.Checked = False
                End If

                'Sichtbarkeit
                Me.Opacity = opacityreg - 0.01
                TrackBar_sichtbarkeit.Value = 100 - opacityreg * 100

                ' The label percentage is recomputed from the trackbar, so it equals the stored
                ' opacity times 100.
                Dim sichtbarkeit As Integer = 0
                sichtbarkeit = 100 - TrackBar_sichtbarkeit.Value
                sichtbarkeit_des_fensters.Text = "Sichtbarkeit des Fensters: " & sichtbarkeit & "%"

                'Umbruch
                If umbruchreg = "True" Then
                    input.WordWrap = True
                    input.ScrollBars = ScrollBars.Vertical
                    umbruch.Checked = True
                Else
                    input.WordWrap = False
                    input.ScrollBars = ScrollBars.Both
                    umbruch.Checked = False
                End If

                'Vordergrund
                If vorderreg = "True" Then
                    vordergrund.Checked = True
                    Me.TopMost = True
                Else
                    vordergrund.Checked = False
                    Me.TopMost = False
                End If

                'Tooptips
                If tooltreg = "True" Then
                    tooltipbox.Checked = True
                    ToolTip.Active = True
                Else
                    tooltipbox.Checked = False
                    ToolTip.Active = False
                End If

                'Schriftart, Schriftgröße
                Dim neuesfont As New Font(New Font(schriftartreg, schriftgrossereg), textstylereg)
                input.Font = neuesfont
                output.Font = neuesfont
                beispieltext.Font = neuesfont

                'Leistung
                leistung.Value = leistungskonfigreg

                If Leistungreg = "True" Then
                    benutzerdefiniert.Checked = True
                    erwleistungskonfig.Enabled = True
                    leistung.Enabled = False
                Else
                    erwleistungskonfig.Enabled = False
                    leistung.Enabled = True
                    benutzerdefiniert.Checked = False
                End If
                ' Checks clb1 items 0 to 7 from the digits in leistungslistereg: item b is checked
                ' when digit b occurs anywhere in the string. With "0267", items 0, 2, 6 and 7 are
                ' checked and the rest are cleared.
                Dim b As Integer = -1
                Do
                    b = b + 1
                    If InStr(leistungslistereg, b) <> 0 Then
                        clb1.SetItemChecked(b, True)
                    Else
                        clb1.SetItemChecked(b, False)
                    End If
                Loop Until b = 7
                'Labels aus/einschalten
                If InStr(leistungslistereg, 0) = 0 Then
                    trestdauer.Visible = False
                    restdauer.Visible = False
                    welle.Visible = False
                Else
                    trestdauer.Visible = True
                    restdauer.Visible = True
                    welle.Visible = True
                End If
                If InStr(leistungslistereg, 1) = 0 Then
                    tzeichensek.Visible = False
                    zeit.Visible = False
                Else
                    tzeichensek.Visible = True
                    zeit.Visible = True
                End If
                If InStr(leistungslistereg, 2) = 0 Then
                    tprozent.Visible = False
                    prozentt.Visible = False
                Else
                    tprozent.Visible = True
                    prozentt.Visible = True
                End If
                If InStr(leistungslistereg, 3) = 0 Then
                    tzeichen.Visible = False
                    zeichent.Visible = False
                Else
                    tzeichen.Visible = True
                    zeichent.Visible = True
                End If
                If InStr(leistungslistereg, 4) = 0 Then
                    output_zeichen.Visible = False
                    zoutput.Visible = False
                Else
                    output_zeichen.Visible = True
                    zoutput.Visible = True
                End If
                If InStr(leistungslistereg, 5) = 0 Then
                    input_zeichen.Visible = False
                    zinput.Visible = False
                Else
                    input_zeichen.Visible = True
                    zinput.Visible = True
                End If

                'Audiosignal
                If audiosignalreg = "True" Then
                    audiosignal.Checked = True
                Else
                    audiosignal.Checked = False
                End If

            ElseIf cheatbox.Text = "Delete Options" Then
                ' Blanks "regtest", so the next "Reload Options" treats the options as absent and
                ' writes defaults.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", "")

            Else
                ' The rejection is shown in the box itself, so the user must retype the command.
                cheatbox.Text = "Unknown Parameter"
            End If
        End If
    End Sub

    ''' <summary>
    ''' ok_sicherheit and ok_optionen both return to seite1 by hiding the other two panels.
    ''' sicherheit_button opens sicherheit the same way.
    ''' </summary>
    Private Sub ok_sicherheit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_sicherheit.Click
        seite1.Visible = True
        sicherheit.Visible = False
        optionen.Visible = False
    End Sub

    Private Sub text_in_zwischenablage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text_in_zwischenablage.Click
        ' Copies the resource text to the clipboard, replacing whatever the clipboard held.
        My.Computer.Clipboard.SetText(My.Resources.Text)

    End Sub

    ''' <summary>
    ''' The trackbar value is the transparency in percent. Example: a value of 30 gives a label of
    ''' 70%, form opacity 0.69 and opacityreg 0.7, the same values that "Reload Options" later
    ''' rebuilds from opacityreg. regwriter runs on every scroll step.
    ''' </summary>
    Private Sub TrackBar_sichtbarkeit_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_sichtbarkeit.Scroll
        Dim sichtbarkeit As Integer = 0
        sichtbarkeit = 100 - TrackBar_sichtbarkeit.Value
        sichtbarkeit_des_fensters.Text = "Sichtbarkeit des Fensters: " & sichtbarkeit & "%"
        Me.Opacity = sichtbarkeit / 100 - 0.01
        opacityreg = sichtbarkeit / 100
        regwriter()
    End Sub

    ''' <summary>
    ''' The checkbox click handlers run after Checked has toggled, so each one reads the new state,
    ''' mirrors it into its field and onto the form, then calls regwriter.
    ''' </summary>
    Private Sub taskbarbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taskbarbox.Click
        If taskbarbox.Checked = True Then
            Me.ShowInTaskbar = True
            taskbarreg = True
        Else
            Me.ShowInTaskbar = False
            taskbarreg = False
        End If

        regwriter()
    End Sub

    ''' <summary>
    ''' When checked, the current width, height and window state are captured. GetHashCode on the
    ''' enum yields its underlying number, for example 2 for Maximized, which "Reload Options"
    ''' assigns back.
    ''' </summary>
    Private Sub pogr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pogr.Click
        If pogr.Checked = True Then
            pogrreg = True
            sizexreg = Me.Width
            sizeyreg = Me.Height
            windowstatereg = Me.WindowState.GetHashCode
        Else
            pogrreg = False
        End If

        regwriter()
    End Sub

    Private Sub vordergrund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vordergrund.Click
        If vordergrund.Checked = True Then
            vorderreg = True
            Me.TopMost = True
        Else
            vorderreg = False
            Me.TopMost = False
        End If

        regwriter()
    End Sub

    Private Sub tooltipbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tooltipbox.Click
        If tooltipbox.Checked = True Then
            tooltreg = True
            ToolTip.Active = True
        Else
            tooltreg = False
            ToolTip.Active = False
        End If

        regwriter()
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one calls regwriter before the text box changes. Wrapping
    ''' gets only a vertical scrollbar; no wrapping gets both scrollbars.
    ''' </summary>
    Private Sub umbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles umbruch.Click
        If umbruch.Checked = True Then
            umbruchreg = True
        Else
            umbruchreg = False
        End If

        regwriter()

        If umbruchreg = "True" Then
            input.WordWrap = True
            input.ScrollBars = ScrollBars.Vertical
        Else
            input.WordWrap = False
            input.ScrollBars = ScrollBars.Both
        End If

    End Sub

    ''' <summary>
    ''' The dialog opens preset to the stored font, and whatever font it holds afterwards is
    ''' applied. After Cancel that is still the preset. Name, size and style are then copied back
    ''' into the fields before regwriter runs.
    ''' </summary>
    Private Sub schriftart_waehlen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles schriftart_waehlen.Click
        Dim neuesfont As New Font(New Font(schriftartreg, schriftgrossereg), textstylereg)
        Font1.Font = neuesfont
        Font1.ShowDialog()
        beispieltext.Font = Me.Font1.Font
        input.Font = Me.Font1.Font
        output.Font = Me.Font1.Font

        schriftartreg = beispieltext.Font.Name
        schriftgrossereg = beispieltext.Font.Size
        textstylereg = Me.Font1.Font.Style
        regwriter()
    End Sub

    Private Sub ok_optionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_optionen.Click
        optionen.Visible = False
        seite1.Visible = True
        sicherheit.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the advanced panel GroupBox7 and disables the menu and the options OK button, so the
    ''' panel can only be left through ok_erweitert, which reverses these four settings.
    ''' </summary>
    Private Sub erweitert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles erweitert.Click
        ansicht.Visible = False
        ok_optionen.Visible = False
        MenuStrip1.Enabled = False
        GroupBox7.Visible = True

    End Sub

    ''' <summary>
    ''' Maps preset positions 0 to 4 to digit lists, from all eight items down to none; any other
    ''' value leaves the list unchanged. Example: position 3 gives "02", so only the remaining-time
    ''' and percent labels stay visible, and live output (digits 6 and 7) is off for both
    ''' directions.
    ''' </summary>
    Private Sub leistung_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leistung.Scroll
        leistungskonfigreg = leistung.Value
        If leistung.Value = 0 Then
            leistungslistereg = "01234567"
        End If
        If leistung.Value = 1 Then
            leistungslistereg = "012367"
        End If
        If leistung.Value = 2 Then
            leistungslistereg = "0267"
        End If
        If leistung.Value = 3 Then
            leistungslistereg = "02"
        End If
        If leistung.Value = 4 Then
            leistungslistereg = ""
        End If
        regwriter()

        ' The same check loop as in "Reload Options": digit b in the list checks item b.
        Dim b As Integer = -1
        Do
            b = b + 1
            If InStr(leistungslistereg, b) <> 0 Then
                clb1.SetItemChecked(b, True)
            Else
                clb1.SetItemChecked(b, False)
            End If
        Loop Until b = 7

        If InStr(leistungslistereg, 0) = 0 Then
            trestdauer.Visible = False
            restdauer.Visible = False
            welle.Visible = False
        Else
            trestdauer.Visible = True
            restdauer.Visible = True
            welle.Visible = True
        End If
        If InStr(leistungslistereg, 1) = 0 Then
            tzeichensek.Visible = False
            zeit.Visible = False
        Else
            tzeichensek.Visible = True
            zeit.Visible = True
        End If
        If InStr(leistungslistereg, 2) = 0 Then
            tprozent.Visible = False
            prozentt.Visible = False
        Else
            tprozent.Visible = True
            prozentt.Visible = True
        End If
        If InStr(leistungslistereg, 3) = 0 Then
            tzeichen.Visible = False
            zeichent.Visible = False
        Else
            tzeichen.Visible = True
            zeichent.Visible = True
        End If
        If InStr(leistungslistereg, 4) = 0 Then
            output_zeichen.Visible = False
            zoutput.Visible = False
        Else
            output_zeichen.Visible = True
            zoutput.Visible = True
        End If
        If InStr(leistungslistereg, 5) = 0 Then
            input_zeichen.Visible = False
            zinput.Visible = False
        Else
            input_zeichen.Visible = True
            zinput.Visible = True
        End If
    End Sub

    Private Sub audiosignal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles audiosignal.Click
        If audiosignal.Checked Then
            audiosignalreg = "True"
        Else
            audiosignalreg = "False"
        End If
        regwriter()

    End Sub

    ''' <summary>
    ''' For a custom setup, rebuilds the list from the checked items. Each checked item is compared
    ''' with every item, and the index of each match is appended as a digit; zle is reset before the
    ''' next pass. With items 1 and 4 checked the list becomes "14". Items with equal text would
    ''' each add their index. Without benutzerdefiniert, the list set by the trackbar is kept.
    ''' </summary>
    Private Sub ok_erweitert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_erweitert.Click
        If benutzerdefiniert.Checked Then
            Dim zle As Integer = -1
            leistungslistereg = ""
            For Each checkedItem In clb1.CheckedItems
                For Each Item In clb1.Items
                    zle = zle + 1
                    If checkedItem = Item Then
                        leistungslistereg = leistungslistereg & zle
                    End If
                Next
                zle = -1
            Next
        End If
        regwriter()
        If InStr(leistungslistereg, 0) = 0 Then
            trestdauer.Visible = False
            restdauer.Visible = False
            welle.Visible = False
        Else
            trestdauer.Visible = True
            restdauer.Visible = True
            welle.Visible = True
        End If
        If InStr(leistungslistereg, 1) = 0 Then
            tzeichensek.Visible = False
            zeit.Visible = False
        Else
            tzeichensek.Visible = True
            zeit.Visible = True
        End If
        If InStr(leistungslistereg, 2) = 0 Then
            tprozent.Visible = False
            prozentt.Visible = False
        Else
            tprozent.Visible = True
            prozentt.Visible = True
        End If
        If InStr(leistungslistereg, 3) = 0 Then
            tzeichen.Visible = False
            zeichent.Visible = False
        Else
            tzeichen.Visible = True
            zeichent.Visible = True
        End If
        If InStr(leistungslistereg, 4) = 0 Then
            output_zeichen.Visible = False
            zoutput.Visible = False
        Else
            output_zeichen.Visible = True
            zoutput.Visible = True
        End If
        If InStr(leistungslistereg, 5) = 0 Then
            input_zeichen.Visible = False
            zinput.Visible = False
        Else
            input_zeichen.Visible = True
            zinput.Visible = True
        End If

        ' Restores the four settings that erweitert_Click changed.
        ansicht.Visible = True
        ok_optionen.Visible = True
        MenuStrip1.Enabled = True
        GroupBox7.Visible = False
    End Sub

    ''' <summary>
    ''' Shows an explanation for the selected index 0 to 7. With no selection (index -1) the
    ''' previous text stays.
    ''' </summary>
    Private Sub clb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clb1.SelectedIndexChanged
        If clb1.SelectedIndex = 0 Then
            erklarung.Text = "Diese Option bestimmt ob die Restdauer angezeigt werden soll. Die Restdaueranzeige im Fenstertitel bleibt unbeeinflusst."
        End If
        If clb1.SelectedIndex = 1 Then
            erklarung.Text = "Diese Option bestimmt ob angezeigt werden soll, wie viele Zeichen in der Sekunde verschlüsselt werden."
        End If
        If clb1.SelectedIndex = 2 Then
            erklarung.Text = "Diese Option bestimmt ob der aktuelle Fortschritt in Prozent angezeigt wird. Der Fortschrittsbalken bleibt unbeeinflusst. Die Prozentanzeige im Fenstertitel bleibt unbeeinflusst."
        End If
        If clb1.SelectedIndex = 3 Then
            erklarung.Text = "Diese Option bestimmt ob die Anzahl der bearbeiteten und die Gesamtzahl der Zeichen angezeigt werden soll."
        End If
        If clb1.SelectedIndex = 4 Then
            erklarung.Text = "Diese Option bestimmt ob angezeigt wird, wie viele Zeichen sich in der Textbox 'Verschlüsselter Text' befinden."
        End If
        If clb1.SelectedIndex = 5 Then
            erklarung.Text = "Diese Option bestimmt ob angezeigt wird, wie viele Zeichen sich in der Textbox 'Entschlüsselter Text' befinden."
        End If
        If clb1.SelectedIndex = 6 Then
            erklarung.Text = "Diese Option bestimmt ob der Text, welcher verschlüsselt wird, erst nach dem Abschluss des Vorgangs angezeigt wird oder direkt beim Verschlüsseln."
        End If
        If clb1.SelectedIndex = 7 Then
            erklarung.Text = "Diese Option bestimmt ob der Text, welcher entschlüsselt wird, erst nach dem Abschluss des Vorgangs angezeigt wird oder direkt beim Entschlüsseln."
        End If
    End Sub

End Class
