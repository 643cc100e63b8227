''' <summary>
''' Runs a background thread that connects by TCP to Form1._HostIp and Form1._HostPort and keeps
''' decoding received data as ASCII into the shared _MainData. Start1 creates and starts the thread,
''' and Stop1 aborts it. The thread is a background thread, so it does not keep the process alive.
''' </summary>
Public Class Class_LAN_Threading
    Dim Mythread As System.Threading.Thread
    Public Shared _MainData As String
    Sub Start1()
        MsgBox("Oh. Das hätte wohl nicht passieren dürfen!")
        Mythread = New System.Threading.Thread(AddressOf listenerLoop)
        Mythread.IsBackground = True
        'wie wärs mit start
        Mythread.Start()
    End Sub

    Sub Stop1()
        MsgBox("Drama. Baby. Drama!")
        If Mythread Is Nothing Then
            Mythread = New System.Threading.Thread(AddressOf listenerLoop)
        End If
        Mythread.Abort()

        MsgBox(Mythread.IsAlive.ToString())
    End Sub

    Protected Sub listenerLoop()
        Dim myTcp As New System.Net.Sockets.TcpClient()
        Try
            '   gehen wir mal 
            myTcp.Connect(Form1._HostIp, Form1._HostPort)
            Dim myStream As System.Net.Sockets.NetworkStream = myTcp.GetStream
            Dim Data(myTcp.ReceiveBufferSize) As Byte
            While True
                ' At most one receive buffer is read per second, and each read replaces _MainData,
                ' so only the latest chunk survives. A count of 0 means the peer closed the
                ' connection.
                Dim count As Integer = myStream.Read(Data, 0, myTcp.ReceiveBufferSize)
                If count = 0 Then Exit While
                'abkopieren
                _MainData = System.Text.Encoding.ASCII.GetString(Data, 0, count)
                Array.Clear(Data, 0, myTcp.ReceiveBufferSize)
                System.Threading.Thread.Sleep(1000)
            End While
        Catch ex As Exception When Not TypeOf ex Is System.Threading.ThreadAbortException
            MsgBox(ex.Message)
        Finally
            myTcp.Close()
        End Try

    End Sub
End Class
