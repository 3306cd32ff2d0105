''' <summary>
''' Tests of the editor buttons on a freshly shown Form1. Each test creates the window with Shown,
''' clicks a button with PerformClick, then compares the editor text, a file or the clipboard.
''' Loading and saving open a modal file dialog, so those clicks run inside Answering, which hands
''' each new window to a callback; there Choose types a temporary path into the dialog and confirms
''' it.
''' </summary>
Public Class EditorTests
    <Fact>
    Sub Wczytaj_PutsTheChosenFileInTheEditor()
        Dim path = IO.Path.GetTempFileName()
        ' The file uses LF line endings, and the assertion expects them back unchanged, so loading
        ' must not rewrite the line breaks.
        File.WriteAllText(path, "%" & vbLf & "N10 G00 X0" & vbLf)
        Using main = Shown()
            Answering(Sub() main.b_wczytaj.PerformClick(), Sub(dialog) Choose(main.OpenFileDialog1, path))
            Assert.Equal("%" & vbLf & "N10 G00 X0" & vbLf, main.rtb_edytor.Text)
        End Using
    End Sub

    <Fact>
    Sub Zapisz_OverwritesTheChosenFileWithTheEditor()
        Dim path = IO.Path.GetTempFileName()
        ' The old text is longer than the new one, so a partial overwrite would leave trailing
        ' characters and fail the equality check below.
        File.WriteAllText(path, "stary program, dłuższy niż nowy")
        Using main = Shown()
            main.rtb_edytor.Text = "N10 G01 X5"
            ' Mono asks whether to replace the file; that message box is answered OK.
            Answering(Sub() main.b_zapisz.PerformClick(),
                      Sub(window)
                          ' Mono's file dialog has the type name DialogForm; any other window
                          ' reaching this callback is the replace prompt.
                          If window.GetType().Name = "DialogForm" Then
                              Choose(main.SaveFileDialog1, path)
                          Else
                              window.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                          End If
                      End Sub)
            Assert.Equal("N10 G01 X5", File.ReadAllText(path))
        End Using
    End Sub

    <Fact>
    Sub Formatuj_KeepsOnlyTheAllowedCharacters()
        Using main = Shown()
            ' Formatting drops the "#" and "=" characters, so "X#1=5" loses two characters and
            ' becomes "X15".
            main.rtb_edytor.Text = "N10 G01 X#1=5"
            main.b_format.PerformClick()
            Assert.Equal("N10 G01 X15", main.rtb_edytor.Text)
        End Using
    End Sub

    <Fact>
    Sub Kopiuj_PutsTheEditorTextOnTheClipboard_AndNothingWhenItIsEmpty()
        Using main = Shown()
            Clipboard.SetText("poprzedni tekst")
            main.rtb_edytor.Text = "N10 G01 X15"
            main.b_copy.PerformClick()
            Assert.Equal("N10 G01 X15", Clipboard.GetText())

            ' With an empty editor the click leaves the clipboard holding the previous text
            ' instead of clearing it.
            main.rtb_edytor.Text = ""
            main.b_copy.PerformClick()
            Assert.Equal("N10 G01 X15", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Sub Wyczysc_EmptiesTheEditor()
        Using main = Shown()
            main.rtb_edytor.Text = "N10 G01 X15"
            main.b_clear.PerformClick()
            Assert.Equal("", main.rtb_edytor.Text)
        End Using
    End Sub
End Class
