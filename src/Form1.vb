''' <summary>
''' Runs a small UDP chat: on load, a listener binds to all local addresses on the typed port and
''' starts an asynchronous receive. Each datagram is decoded as ASCII, marshalled to the UI thread
''' and appended as a line, and then the next receive is begun. Sending reuses one lazily created
''' client aimed at the typed address and port.
''' </summary>
Public Class Form1

    '<summary>
    ' Create an event that will call a delegate to invoke the method to write
    'text to the TextBox in the main form
    Delegate Sub DelegateWriteReceivedMsg(ByVal t As String)

   Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        StartListener()
    End Sub


    ' Create the call back procedure that will called each time the listener
    ' receives data
    Dim UdpListener As System.Net.Sockets.UdpClient
    Dim UdpSender As System.Net.Sockets.UdpClient
    Dim ep As System.Net.IPEndPoint

    Dim CallBack As AsyncCallback



    Sub StartListener()

        CallBack = New AsyncCallback(AddressOf receive)

        ' The port text converts to an integer implicitly, so non-numeric text throws here.
        ep = New System.Net.IPEndPoint(System.Net.IPAddress.Any, TextBox_Port.Text)
        UdpListener = New System.Net.Sockets.UdpClient(ep)
        UdpListener.BeginReceive(CallBack, "")

    End Sub

    Sub receive(ByVal ar As IAsyncResult)

        Dim bytes() As Byte
        ' EndReceive replaces ep with the sender's endpoint.
        bytes = UdpListener.EndReceive(ar, ep)

        WriteReceivedMsg(System.Text.Encoding.ASCII.GetString(bytes))


        If ar.IsCompleted Then

            ' Re-arming only after handling keeps one receive pending at a time.
            UdpListener.BeginReceive(CallBack, "")

        End If

    End Sub

    Sub WriteReceivedMsg(ByVal s As String)

        ' The callback may run off the UI thread, so Invoke re-enters this method on the control's
        ' thread, where it takes the Else branch.
        If TextBox_Received.InvokeRequired Then
            TextBox_Received.Invoke(New DelegateWriteReceivedMsg(AddressOf WriteReceivedMsg), s)
        Else
            TextBox_Received.AppendText(s & vbCrLf)
            
        End If
    End Sub


    Private Sub Button_Send_Click(sender As Object, e As EventArgs) Handles Button_Send.Click
        If UdpSender Is Nothing Then
            UdpSender = New System.Net.Sockets.UdpClient
        End If

        If TextBox_Send.Text <> String.Empty Then

            Dim bytes() As Byte = System.Text.Encoding.ASCII.GetBytes(TextBox_Send.Text)

            Try
                UdpSender.Send(bytes, bytes.Length, TextBox_IP.Text, TextBox_Port.Text)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try

        End If


    End Sub
End Class
