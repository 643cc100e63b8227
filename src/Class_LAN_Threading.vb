Public Class Class_LAN_Threading
    Dim Mythread As System.Threading.Thread
    Public Shared _MainData As String
    Sub Start1()
        MsgBox("Oh. Das hätte wohl nicht passieren dürfen!")
        Mythread = New System.Threading.Thread(AddressOf listenerLoop)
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
        '   gehen wir mal 
        myTcp.Connect(Form1._HostIp, Form1._HostPort)
        Dim Daten2 As String
        Dim myStream As System.Net.Sockets.NetworkStream = myTcp.GetStream
        Dim Data(myTcp.ReceiveBufferSize) As Byte
        While True
            myStream.Read(Data, 0, myTcp.ReceiveBufferSize)
            Daten2 = System.Text.Encoding.ASCII.GetString(Data)
            Array.Clear(Data, 0, myTcp.ReceiveBufferSize)
            'abkopieren
            _MainData = Daten2
            System.Threading.Thread.Sleep(1000)
        End While

    End Sub
End Class
