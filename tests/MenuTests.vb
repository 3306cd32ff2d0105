''' <summary>
''' Tests of startup and the menu items. Start runs the application's own Main inside Answering, so
''' the main window reaches the look callback once it is visible, and the call returns only after
''' the program ends. The callback must therefore close the window or end the program, or Answering
''' fails after ten seconds. The remaining tests use a window from Shown and read the message box or
''' modal dialog that a menu click opens.
''' </summary>
Public Class MenuTests
    ''' <summary>Starts the program as it starts itself, hands its main window to look, and
    ''' returns once the program has ended.</summary>
    Private Sub Start(look As Action(Of Form1))
        Answering(Sub() Global.EasyDNC.My.MyApplication.Main(New String() {}), Sub(window) look(window))
    End Sub

    <Fact>
    Sub Start_OpensTheMainWindowWithThePortLists()
        ' Each value starts opposite to what is expected, so the assertions fail if the callback
        ' never runs.
        Dim title = "", ports As String() = Nothing, custom = 0, sendEnabled = True, stopVisible = True
        Start(Sub(main)
                  title = main.Text
                  ports = main.cb_port_wyslij.Items.Cast(Of String).ToArray()
                  custom = main.cb_wlasne_comportname.Items.Count
                  sendEnabled = main.b_wlasne_wyslij.Enabled
                  stopVisible = main.b_zakoncz_pobieranie.Visible
                  main.Close()
              End Sub)
        Assert.Equal("EASY DNC", title)
        Assert.Equal(SerialPort.GetPortNames(), ports)
        ' The custom port list holds as many entries as the send port list.
        Assert.Equal(ports.Length, custom)
        Assert.False(sendEnabled)
        Assert.False(stopVisible)
    End Sub

    <Fact>
    Sub Zamknij_EndsTheProgram()
        ' Answering fails when the window is still open ten seconds after the click.
        Start(Sub(main) main.ZamknijToolStripMenuItem.PerformClick())
    End Sub

    <Fact>
    Sub OProgramie_ShowsVersionAndAuthor()
        Using main = Shown()
            Dim texts = Messages(Sub() main.AutorToolStripMenuItem.PerformClick())
            ' Messages collects every box shown, so a second box or different spacing, including
            ' the trailing space, fails the equality.
            Assert.Equal({"Wersja 1.0.1" & vbNewLine & "Autor : Jan Nowak "}, texts)
        End Using
    End Sub

    <Fact>
    Sub KonfiguracjaKabla_ShowsTheCableWiringModally()
        Using main = Shown()
            Dim title = "", wiring = "", modal = False
            Answering(Sub() main.KonfiguracjaKablaToolStripMenuItem.PerformClick(),
                      Sub(dialog)
                          title = dialog.Text
                          modal = dialog.Modal
                          ' The texts of all top-level controls in the dialog are joined with LF,
                          ' so each wiring line passes Contains if it appears in any control's
                          ' text.
                          wiring = String.Join(vbLf, dialog.Controls.Cast(Of Control).Select(Function(c) c.Text))
                          dialog.Close()
                      End Sub)
            Assert.Equal("Konfiguracja Kabla", title)
            Assert.True(modal)
            For Each line In {"PC 2 (RXD) - sterowanie 2 (TXD)", "PC 3 (TXD) - sterowanie 3 (RXD)",
                              "PC 5 (GND) - sterowanie 7 (GND)", "7-8 (RTS-CTS)", "1-4-6 (DCD-DTR-DSR)",
                              "4-5 (RTS-CTS)", "6-8-20 (DSR-DCD-DTR)"}
                Assert.Contains(line, wiring)
            Next
            ' The main window is still visible after the modal dialog closes.
            Assert.True(main.Visible)
        End Using
    End Sub
End Class
