' Turns the form into a serial-port terminal for sending and receiving text programs, with the
' editor rtb_edytor as the one buffer that files load into, that the send buttons write out and
' that incoming data is appended to. One SerialPort1 instance serves the preset send, preset
' receive and manual paths, and each path sets the port's settings before calling Open, so only
' one of them can hold it open at a time. A preset send opens, writes and closes in a single
' click, while a preset receive and the manual open button leave the port open until their own
' close button. Received chunks travel from the port thread through SerialPort1_DataReceived to
' pokazdane on the UI thread.
Imports System.IO.Ports
Imports System.Text.RegularExpressions

Public Class Form1
    ''' <summary>
    ''' Holds the last chunk read in SerialPort1_DataReceived, on the port thread, until it is
    ''' handed to pokazdane.
    ''' </summary>
    Dim odebrana_wiadomosc As String
    ''' <summary>
    ''' Port names are read only once here, so a port that appears after start-up is not offered in
    ''' either list. The manual send button starts disabled and is enabled only after
    ''' b_wlasne_openport succeeds, which keeps manual writes limited to an open port.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Na starcie ładuje aktualne dostępne porty COM na komputerze
        Dim portnames As String() = SerialPort.GetPortNames
        'Blokuuje przycisk WYSLIJ
        b_wlasne_wyslij.Enabled = False
        ' Both combo boxes get the same array, one for the preset path and one for the manual
        ' path; whichever box is used, its Text later becomes SerialPort1.PortName.
        cb_port_wyslij.Items.AddRange(portnames)
        cb_wlasne_comportname.Items.AddRange(portnames)
        ' The stop-receiving button starts hidden; b_pobierz and b_zakoncz_pobieranie swap
        ' visibility once a receive session starts and again when it ends.
        b_zakoncz_pobieranie.Visible = False
    End Sub

    Private Sub ZamknijToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZamknijToolStripMenuItem.Click
        ' Closing the form is the only step taken here; the menu item does not close SerialPort1
        ' itself.
        Me.Close()
    End Sub

    Private Sub AutorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutorToolStripMenuItem.Click
        MsgBox("Wersja 1.0.1" & vbNewLine & "Autor : Jan Nowak ")
    End Sub


    Private Sub b_wczytaj_Click(sender As Object, e As EventArgs) Handles b_wczytaj.Click
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            ' The file's text replaces the whole editor content rather than being appended, and
            ' cancelling the dialog leaves the editor unchanged.
            rtb_edytor.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub b_zapisz_Click(sender As Object, e As EventArgs) Handles b_zapisz.Click
        SaveFileDialog1.Filter = "Pliki TXT|*.txt |SIEMENS MPF|*mpf |Pliki NC|*nc |Pliki GCODE|*gcode |FANUC|*"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            ' False as the append argument makes WriteAllText overwrite an existing file instead
            ' of adding to its end.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, rtb_edytor.Text, False)
        End If
    End Sub
    'Informacje o Specyfikacji Sterowania
    Private Sub cb_specyfikacja_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_specyfikacja.SelectedIndexChanged
        ' Each index shows one preset's description, and the listed settings match what b_wyslij
        ' and b_pobierz apply for the same index; for example, index 1 lists 9600 baud, 7 data
        ' bits, 2 stop bits and even parity, which is exactly what their Case 1 sets. An index
        ' outside 0 to 6, such as -1 after the selection is cleared, matches no case and leaves
        ' the previous text in place.
        Select Case cb_specyfikacja.SelectedIndex

            Case 0
                rtb_wyslij_informacje.Text = "Spinner TC77" & Environment.NewLine & _
                                             "Fanuc 0-TC" & Environment.NewLine & vbNewLine & _
                                             "Konfiguracja:" & Environment.NewLine & _
                                             "-Kanał Wej/Wyj=0" & Environment.NewLine & _
                                             "-Baud Rate = 4800" & Environment.NewLine & _
                                             "-Data Bits = 7" & Environment.NewLine & _
                                             "-Stop Bit = 2" & Environment.NewLine & _
                                             "-Parity Bits = EVEN"

            Case 1
                rtb_wyslij_informacje.Text = "Hyundai HiT8S" & Environment.NewLine & _
                                             "Siemens 840C Hitroll" & Environment.NewLine & vbNewLine & _
                                             "Konfiguracja:" & Environment.NewLine & _
                                             "-Baud Rate = 9600" & Environment.NewLine & _
                                             "-Data Bits = 7" & Environment.NewLine & _
                                             "-Stop Bit = 2" & Environment.NewLine & _
                                             "-Parity Bits = EVEN"
            Case 2
                rtb_wyslij_informacje.Text = "Takisawa TC3" & Environment.NewLine & _
                                             "Fanuc 0TD" & Environment.NewLine & vbNewLine & _
                                             "Konfiguracja:" & Environment.NewLine & _
                                             "-Baud Rate = 4800" & Environment.NewLine & _
                                             "-Data Bits = 7" & Environment.NewLine & _
                                             "-Stop Bit = 1" & Environment.NewLine & _
                                             "-Parity Bits = NONE"

            Case 3
                rtb_wyslij_informacje.Text = "Doosan LYNX" & Environment.NewLine & vbNewLine & _
                                             vbNewLine & _
                                             "Konfiguracja:" & Environment.NewLine & _
                                             "-Baud Rate = 4800" & Environment.NewLine & _
                                             "-Data Bits = 7" & Environment.NewLine & _
                                             "-Stop Bit = 1" & Environment.NewLine & _
                                             "-Parity Bits = NONE"
            Case 4
                rtb_wyslij_informacje.Text = "Hyundai WIA" & Environment.NewLine & vbNewLine & _
                                            vbNewLine & _
                                            "Konfiguracja:" & Environment.NewLine & _
                                            "-Baud Rate = 4800" & Environment.NewLine & _
                                            "-Data Bits = 7" & Environment.NewLine & _
                                            "-Stop Bit = 1" & Environment.NewLine & _
                                            "-Parity Bits = NONE"

            Case 5
                rtb_wyslij_informacje.Text = "Gilde" & Environment.NewLine & _
                                            "Siemens 840C" & Environment.NewLine & vbNewLine & _
                                            "Konfiguracja:" & Environment.NewLine & _
                                            "-Baud Rate = 4800" & Environment.NewLine & _
                                            "-Data Bits = 7" & Environment.NewLine & _
                                            "-Stop Bit = 1" & Environment.NewLine & _
                                            "-Parity Bits = NONE"

            Case 6
                rtb_wyslij_informacje.Text = "Myiano" & Environment.NewLine & vbNewLine & _
                                            vbNewLine & _
                                            "Konfiguracja:" & Environment.NewLine & _
                                            "-Baud Rate = 4800" & Environment.NewLine & _
                                            "-Data Bits = 7" & Environment.NewLine & _
                                            "-Stop Bit = 1" & Environment.NewLine & _
                                            "-Parity Bits = NONE"


        End Select
    End Sub

    ''' <summary>
    ''' Manual mode applies the user's own settings and then opens the port. On success it enables
    ''' sending, disables reopening and fills ProgressBar1 as an open indicator; if any step before
    ''' that throws, none of these UI changes happen.
    ''' </summary>
    Private Sub b_wlasne_openport_Click(sender As Object, e As EventArgs) Handles b_wlasne_openport.Click


        Try

            SerialPort1.PortName = cb_wlasne_comportname.Text
            ' The Text is converted to Integer implicitly, so a non-numeric entry such as "abc"
            ' throws here and goes straight to the Catch with the port still closed; DataBits
            ' works the same way.
            SerialPort1.BaudRate = cb_wlasne_comBaud.Text
            SerialPort1.DataBits = cb_wlasne_comDataBits.Text

            ' Only indexes 0 and 1 are handled, so with no selection the StopBits value left by
            ' the previous configuration stays in effect; the parity switch below behaves the same
            ' way for index -1.
            Select Case cb_wlasne_comStopBit.SelectedIndex

                Case 0
                    SerialPort1.StopBits = StopBits.One
                Case 1
                    SerialPort1.StopBits = StopBits.Two

            End Select

            Select Case cb_wlasne_comParityBits.SelectedIndex

                Case 0
                    SerialPort1.Parity = Parity.None
                Case 1
                    SerialPort1.Parity = Parity.Odd
                Case 2
                    SerialPort1.Parity = Parity.Even
            End Select


            ' Open fails if the named port does not exist or is already open, and in that case the
            ' buttons and progress bar keep their earlier state.
            SerialPort1.Open()
            b_wlasne_wyslij.Enabled = True

            b_wlasne_openport.Enabled = False
            ProgressBar1.Value = 100
        Catch ex As Exception

            ' ex.ToString shows the exception type, message and stack trace, not just the message.
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub b_wlasne_closeport_Click(sender As Object, e As EventArgs) Handles b_wlasne_closeport.Click

        ' The IsOpen check makes the button do nothing when no port is open. A close restores the
        ' state set in Form1_Load: opening is enabled again and manual sending is disabled.
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
            ProgressBar1.Value = 0
            b_wlasne_openport.Enabled = True
            b_wlasne_wyslij.Enabled = False

        End If

    End Sub

    Private Sub b_wlasne_wyslij_Click(sender As Object, e As EventArgs) Handles b_wlasne_wyslij.Click

        ' The whole editor text goes out in one call. This handler is reachable only while the
        ' button is enabled, which is between a successful manual open and the next close.
        SerialPort1.Write(rtb_edytor.Text)

    End Sub
    'Wysłanie przycisk
    Private Sub b_wyslij_Click(sender As Object, e As EventArgs) Handles b_wyslij.Click


        ' With nothing selected, SelectedItem is Nothing, and VB's comparison treats Nothing as
        ' equal to "", so the guard stops before any port setting is touched.
        If cb_specyfikacja.SelectedItem = "" Then
            MsgBox("Wybierz specyfikacje")
            Exit Sub
        End If


        ' Presets 2 to 6 share one case, as their settings are the same.
        Select Case cb_specyfikacja.SelectedIndex
            ' For example, index 0 sets 4800 baud, 7 data bits, 2 stop bits and even parity, then
            ' opens, writes and closes, so the port is free again as soon as the click is handled.
            Case 0
                Try
                    ' Setting PortName to an empty name throws, and Open throws for a port that
                    ' does not exist; both land in the Catch, which asks for a port whatever the
                    ' real cause was.
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.Two
                    SerialPort1.Parity = Parity.Even

                    SerialPort1.Open()

                    'Wysylanie

                    ' Finally closes the port even when Write throws.
                    Try
                        SerialPort1.Write(rtb_edytor.Text)
                        'Wysyłanie!

                    Finally
                        SerialPort1.Close()
                    End Try

                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try


            ' Same open, write and close sequence as Case 0; only the baud rate differs, at 9600
            ' instead of 4800.
            Case 1
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 9600
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.Two
                    SerialPort1.Parity = Parity.Even

                    SerialPort1.Open()
                    'Wysylanie

                    Try
                        SerialPort1.Write(rtb_edytor.Text)
                        'Wysyłanie!

                    Finally
                        SerialPort1.Close()
                    End Try

                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try
            ' Each click in this range opens at 4800 baud, 7 data bits, 1 stop bit and no parity,
            ' then writes and closes, exactly like the two cases above.
            Case 2 To 6
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.One
                    SerialPort1.Parity = Parity.None
                    SerialPort1.Open()
                    'Wysylanie

                    Try
                        SerialPort1.Write(rtb_edytor.Text)
                        'Wysyłanie!

                    Finally
                        SerialPort1.Close()
                    End Try

                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try

        End Select

    End Sub
    'Pobieranie przycisk
    Private Sub b_pobierz_Click(sender As Object, e As EventArgs) Handles b_pobierz.Click


        If cb_specyfikacja.SelectedItem = "" Then
            MsgBox("Wybierz specyfikacje")
            Exit Sub
        End If


        ' Each of the seven preset indexes has its own case here.
        Select Case cb_specyfikacja.SelectedIndex

            Case 0
                Try
                    ' Receiving reads the port name from the same combo box as sending, so both
                    ' preset buttons always target the same port.
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.Two
                    SerialPort1.Parity = Parity.Even

                    ' The port is left open so DataReceived keeps appending to the editor until
                    ' b_zakoncz_pobieranie closes it.
                    SerialPort1.Open()
                    ' b_zakoncz_pobieranie and b_pobierz share the same position, so swapping their
                    ' visibility turns one slot into a start/stop toggle.
                    b_zakoncz_pobieranie.Visible = True
                    b_pobierz.Visible = False

                Catch ex As Exception
                    ' An exception from the settings or from Open skips the visibility swap, so
                    ' b_pobierz stays visible and no receive session starts.
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try

            Case 1
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 9600
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.Two
                    SerialPort1.Parity = Parity.Even
                    SerialPort1.Open()
                    b_zakoncz_pobieranie.Visible = True
                    b_pobierz.Visible = False

                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try
            ' Cases 2 to 6 apply identical settings, 4800 baud, 7 data bits, 1 stop bit and no
            ' parity, which are the same values b_wyslij groups under Case 2 To 6.
            Case 2
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.One
                    SerialPort1.Parity = Parity.None
                    SerialPort1.Open()
                    b_zakoncz_pobieranie.Visible = True
                    b_pobierz.Visible = False
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try

            Case 3
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.One
                    SerialPort1.Parity = Parity.None
                    SerialPort1.Open()
                    b_zakoncz_pobieranie.Visible = True
                    b_pobierz.Visible = False
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try


            Case 4
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.One
                    SerialPort1.Parity = Parity.None
                    SerialPort1.Open()
                    b_zakoncz_pobieranie.Visible = True
                    b_pobierz.Visible = False

                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try

            Case 5
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.One
                    SerialPort1.Parity = Parity.None
                    SerialPort1.Open()
                    b_zakoncz_pobieranie.Visible = True
                    b_pobierz.Visible = False

                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try
            Case 6
                Try
                    SerialPort1.PortName = cb_port_wyslij.Text
                    SerialPort1.BaudRate = 4800
                    SerialPort1.DataBits = 7
                    SerialPort1.StopBits = StopBits.One
                    SerialPort1.Parity = Parity.None
                    SerialPort1.Open()
                    b_zakoncz_pobieranie.Visible = True
                    b_pobierz.Visible = False
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    MsgBox("Wybierz Port")
                End Try

        End Select

    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived


        ' ReadExisting returns whatever is buffered at that moment, so one transmission can arrive
        ' across several events in chunks of varying size. The field is overwritten on every
        ' event.
        odebrana_wiadomosc = SerialPort1.ReadExisting()
        ' DataReceived runs on a port worker thread, so the append is marshalled to the UI thread.
        ' BeginInvoke does not wait for it, so Close on the UI thread, which waits for this handler,
        ' cannot deadlock; the chunk travels as the argument, so a later chunk cannot replace it.
        Me.BeginInvoke(New Action(Of String)(AddressOf pokazdane), New Object() {odebrana_wiadomosc})


    End Sub

    ''' <summary>
    ''' Runs on the UI thread through the BeginInvoke queue, so it may update rtb_edytor directly;
    ''' any call coming from the port thread must go through that queue.
    ''' </summary>
    Public Sub pokazdane(ByVal data As String)

        ' Each chunk is appended as it came. A program arriving in several pieces therefore builds
        ' up in order, after any text already in the editor.
        rtb_edytor.Text += data

    End Sub

    Private Sub b_zakoncz_pobieranie_Click(sender As Object, e As EventArgs) Handles b_zakoncz_pobieranie.Click
        ' Closing stops further DataReceived events, but chunks already queued with BeginInvoke
        ' are still appended after this returns. Swapping visibility back turns the shared slot
        ' into the start button again.
        SerialPort1.Close()
        b_zakoncz_pobieranie.Visible = False
        b_pobierz.Visible = True

    End Sub

    Private Sub b_wlasne_pobierz_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub KonfiguracjaKablaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KonfiguracjaKablaToolStripMenuItem.Click
        ' ShowDialog blocks input to this form until Form2 is closed; port sessions left open stay
        ' open meanwhile.
        Form2.ShowDialog()
    End Sub


    Private Sub b_clear_Click(sender As Object, e As EventArgs) Handles b_clear.Click
        ' Emptying the editor means any chunks received afterwards start from a blank buffer, as
        ' pokazdane only appends.
        rtb_edytor.Text = ""
    End Sub

    Private Sub b_format_Click(sender As Object, e As EventArgs) Handles b_format.Click
        ' Removes every character outside letters, digits, CR, LF, space, hyphen, semicolon,
        ' percent, parentheses, period, comma and slash. For example, "N10 G01 X+5.0 *" becomes
        ' "N10 G01 X5.0 ", because the plus and asterisk are dropped while the spaces are kept.
        rtb_edytor.Text = Regex.Replace(rtb_edytor.Text, "[^A-Za-z0-9" & vbCr & vbLf & "        \-;%" & "().,/]", "")
    End Sub

    Private Sub b_copy_Click(sender As Object, e As EventArgs) Handles b_copy.Click
        ' Clipboard.SetText rejects an empty string, so an empty editor copies nothing.
        If rtb_edytor.Text <> "" Then Clipboard.SetText(rtb_edytor.Text)
    End Sub
End Class
