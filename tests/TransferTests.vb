''' <summary>
''' Tests of the serial transfers against the controller end of the line in the Controller module.
''' Each test sets a controller and port on a shown Form1 and clicks a button. It then checks
''' SerialPort1's settings through Settings and whether the port is open. It also checks either what
''' Receive reads at the machine end, or what a Punch followed by RaiseDataReceived puts back into
''' the editor. Failing paths capture their message boxes through Messages. AssertWlasneClosed is
''' the shared check that the Własne tab is back in its starting state after a close or a failed
''' open.
''' </summary>
Public Class TransferTests
    ''' <summary>The Własne tab with its port closed, as at the start.</summary>
    Private Sub AssertWlasneClosed(main As Form1)
        Assert.False(main.SerialPort1.IsOpen)
        Assert.Equal(0, main.ProgressBar1.Value)
        Assert.True(main.b_wlasne_openport.Enabled)
        Assert.False(main.b_wlasne_wyslij.Enabled)
    End Sub

    <Fact>
    Sub Specyfikacja_ShowsTheSettingsOfEachController()
        Using main = Shown()
            ' Indexes 0 and 1 of cb_specyfikacja pick the two controllers, and the information box
            ' shows each one's name and baud rate.
            main.cb_specyfikacja.SelectedIndex = 0
            Assert.Contains("Spinner TC77", main.rtb_wyslij_informacje.Text)
            Assert.Contains("-Baud Rate = 4800", main.rtb_wyslij_informacje.Text)
            main.cb_specyfikacja.SelectedIndex = 1
            Assert.Contains("Hyundai HiT8S", main.rtb_wyslij_informacje.Text)
            Assert.Contains("-Baud Rate = 9600", main.rtb_wyslij_informacje.Text)
        End Using
    End Sub

    <Fact>
    Sub Wyslij_SendsTheEditorAtTheControllersSettings()
        Using main = Shown()
            main.rtb_edytor.Text = "%" & vbLf & "N10 G01 X15" & vbLf & "%"
            main.cb_specyfikacja.SelectedIndex = 1
            main.cb_port_wyslij.Text = Port
            main.b_wyslij.PerformClick()
            ' Settings joins baud, data bits, stop bits and parity, so controller 1 sends at 9600,
            ' 7 data bits, two stop bits and even parity; the port is closed again when the click
            ' returns.
            Assert.Equal("9600 7 Two Even", Settings(main.SerialPort1))
            Assert.False(main.SerialPort1.IsOpen)
            ' Receive waits until as many characters as the editor holds have arrived, or until
            ' five seconds pass.
            Assert.Equal(main.rtb_edytor.Text, Receive(main.rtb_edytor.Text.Length))
        End Using
    End Sub

    <Fact>
    Sub Wyslij_WithoutControllerOrPort_SaysWhatToChoose()
        Using main = Shown()
            main.cb_port_wyslij.Text = Port
            ' Without a controller chosen, exactly one box appears and the port name is not set to
            ' Port.
            Assert.Equal({"Wybierz specyfikacje"}, Messages(Sub() main.b_wyslij.PerformClick()))
            Assert.NotEqual(Port, main.SerialPort1.PortName)

            main.cb_specyfikacja.SelectedIndex = 0
            ' A path with no device makes the open fail; the first box carries the IOException
            ' text and the second asks for a port.
            main.cb_port_wyslij.Text = "/tmp/brak-portu"
            Dim texts = Messages(Sub() main.b_wyslij.PerformClick())
            Assert.Equal(2, texts.Count)
            Assert.Contains("IOException", texts(0))
            Assert.Equal("Wybierz Port", texts(1))
        End Using
    End Sub

    <Fact>
    Sub Pobierz_AppendsWhatTheControllerPunchesUntilZakonczPobieranie()
        Using main = Shown()
            main.rtb_edytor.Text = "%"
            main.cb_specyfikacja.SelectedIndex = 0
            main.cb_port_wyslij.Text = Port
            main.b_pobierz.PerformClick()
            Assert.Equal("4800 7 Two Even", Settings(main.SerialPort1))
            Assert.True(main.SerialPort1.IsOpen)
            Assert.True(main.b_zakoncz_pobieranie.Visible)
            Assert.False(main.b_pobierz.Visible)

            Punch("N10 G00 X0" & vbLf)
            ' 11 is the length of "N10 G00 X0" plus LF; the handler appends the text after the "%"
            ' already in the editor.
            RaiseDataReceived(main.SerialPort1, 11)
            Assert.Equal("%N10 G00 X0" & vbLf, main.rtb_edytor.Text)

            main.b_zakoncz_pobieranie.PerformClick()
            Assert.False(main.SerialPort1.IsOpen)
            Assert.False(main.b_zakoncz_pobieranie.Visible)
            Assert.True(main.b_pobierz.Visible)
        End Using
    End Sub

    <Fact>
    Sub Wlasne_OpensSendsAndClosesWithTheChosenSettings()
        Using main = Shown()
            main.TabControl1.SelectedTab = main.TabPage3
            main.cb_wlasne_comportname.Text = Port
            main.cb_wlasne_comBaud.Text = "2400"
            main.cb_wlasne_comDataBits.Text = "8"
            main.cb_wlasne_comStopBit.SelectedIndex = 0
            ' StopBit index 0 gives One and ParityBits index 1 gives Odd, as the settings check
            ' below shows.
            main.cb_wlasne_comParityBits.SelectedIndex = 1
            main.b_wlasne_openport.PerformClick()
            Assert.Equal("2400 8 One Odd", Settings(main.SerialPort1))
            Assert.True(main.SerialPort1.IsOpen)
            ' The progress bar at 100 marks the open port, alongside the swapped button states.
            Assert.Equal(100, main.ProgressBar1.Value)
            Assert.True(main.b_wlasne_wyslij.Enabled)
            Assert.False(main.b_wlasne_openport.Enabled)

            main.rtb_edytor.Text = "N10 G01 X15"
            main.b_wlasne_wyslij.PerformClick()
            Assert.Equal("N10 G01 X15", Receive(11))

            main.b_wlasne_closeport.PerformClick()
            AssertWlasneClosed(main)
        End Using
    End Sub

    <Fact>
    Sub Wlasne_BaudRateThatIsNotANumber_LeavesTheTabClosed()
        Using main = Shown()
            main.TabControl1.SelectedTab = main.TabPage3
            main.cb_wlasne_comportname.Text = Port
            main.cb_wlasne_comBaud.Text = "szybko"
            Dim texts = Messages(Sub() main.b_wlasne_openport.PerformClick())
            ' A baud text that is not a number shows exactly one box, naming InvalidCastException,
            ' and the tab stays as it was at the start.
            Assert.Contains("InvalidCastException", Assert.Single(texts))
            AssertWlasneClosed(main)
        End Using
    End Sub
End Class
