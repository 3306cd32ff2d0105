Imports System.Reflection

''' <summary>
''' Drives the windows that the program opens modally (message boxes, file dialogs, Form2). A
''' timer started before the click ticks inside the modal loop and hands each new window to an
''' answer, which reads it and closes it.
''' </summary>
Module Gui
    ''' <summary>Runs act; each window that opens meanwhile goes to answer, which closes it.
    ''' A window still open after ten seconds is closed here and the call fails.</summary>
    Sub Answering(act As Action, answer As Action(Of Form))
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim answered As New List(Of Form)
        Dim deadline = DateTime.Now.AddSeconds(10)
        Dim leftOpen = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each window In Application.OpenForms.Cast(Of Form).Except(before).ToList()
                        If DateTime.Now > deadline Then
                            leftOpen = True
                            window.Close()
                        ElseIf window.Visible AndAlso Not answered.Contains(window) Then
                            answered.Add(window)
                            ' Answered after this tick, so that a window the answer opens is met by the next.
                            window.BeginInvoke(answer, window)
                        End If
                    Next
                End Sub
            timer.Start()
            act()
        End Using
        If leftOpen Then Throw New Xunit.Sdk.XunitException("A window was left open.")
    End Sub

    ''' <summary>Runs act and returns the texts of the message boxes it shows, closing each.</summary>
    Function Messages(act As Action) As List(Of String)
        Dim texts As New List(Of String)
        Answering(act, Sub(box)
                           texts.Add(Field(box, "msgbox_text"))
                           box.Close()
                       End Sub)
        Return texts
    End Function

    ''' <summary>Types path into Mono's file dialog and confirms it.</summary>
    Sub Choose(dialog As FileDialog, path As String)
        Field(dialog, "fileNameComboBox").Text = path
        Field(dialog, "openSaveButton").PerformClick()
    End Sub

    ''' <summary>A private field of target, declared on its class or a base class.</summary>
    Function Field(target As Object, name As String) As Object
        Dim type = target.GetType()
        While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            type = type.BaseType
        End While
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>A new main window, shown so that Form1_Load has run.</summary>
    Function Shown() As Form1
        Dim main As New Form1()
        main.Show()
        Return main
    End Function
End Module
