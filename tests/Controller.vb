Imports System.Reflection
Imports System.Text
Imports System.Threading

''' <summary>
''' The controller's end of the line that stubs/serial-line stands in for: DNC_PORT is the port
''' the program opens, DNC_MACHINE the end where the controller reads and punches.
''' </summary>
Module Controller
    ReadOnly Property Port As String = Environment.GetEnvironmentVariable("DNC_PORT")
    ReadOnly Property Machine As String = Environment.GetEnvironmentVariable("DNC_MACHINE")

    ''' <summary>What reaches the controller, once count characters have come or five seconds passed.</summary>
    Function Receive(count As Integer) As String
        Dim received As New StringBuilder
        Using line As New FileStream(Machine, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim buffer(255) As Byte
            Task.Run(Sub()
                         While received.Length < count
                             Dim read = line.Read(buffer, 0, buffer.Length)
                             SyncLock received
                                 received.Append(Encoding.ASCII.GetString(buffer, 0, read))
                             End SyncLock
                         End While
                     End Sub).Wait(5000)
        End Using
        SyncLock received
            Return received.ToString()
        End SyncLock
    End Function

    Sub Punch(text As String)
        Using line As New FileStream(Machine, FileMode.Open, FileAccess.Write)
            Dim bytes = Encoding.ASCII.GetBytes(text)
            line.Write(bytes, 0, bytes.Length)
        End Using
    End Sub

    ''' <summary>What the framework does on Windows once count bytes have come in, and Mono never
    ''' does: raise DataReceived for SerialData.Chars on a worker thread. Meanwhile the UI thread
    ''' waits for the handler without pumping messages, as Close does there when the download is
    ''' stopped as data comes in; then it runs what the handler left for it.</summary>
    Sub RaiseDataReceived(port As SerialPort, count As Integer)
        Dim deadline = DateTime.Now.AddSeconds(5)
        While port.BytesToRead < count AndAlso DateTime.Now < deadline
            Thread.Sleep(50)
        End While
        Dim hidden = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim args = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), hidden, Nothing, New Object() {SerialData.Chars}, Nothing)
        Dim raising = Task.Run(Sub() GetType(SerialPort).GetMethod("OnDataReceived", hidden, Nothing, {args.GetType()}, Nothing).Invoke(port, {args}))
        If Not raising.Wait(5000) Then Throw New Xunit.Sdk.XunitException("DataReceived waits for the UI thread.")
        Application.DoEvents()
    End Sub

    Function Settings(port As SerialPort) As String
        Return String.Join(" ", port.BaudRate, port.DataBits, port.StopBits, port.Parity)
    End Function
End Module
