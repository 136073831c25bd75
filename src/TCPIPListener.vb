''' <summary>
''' Accepts TCP connections on one port from a background thread. StartListening starts DoListen,
''' which opens a listener on all local addresses and polls it for pending connections. Each pending
''' connection is wrapped in a TCPIPClient whose LineReceived is forwarded as this class's own
''' LineReceived. StopListening sets m_stopping, stops the listener, and waits up to five seconds
''' for the thread before aborting it. An accepted client is referenced only by its own read loop
''' and event handler, not by this class.
''' </summary>
Public Class TCPIPListener

    Private m_thrdCurrent As Threading.Thread
    Private m_oListener As System.Net.Sockets.TcpListener
    Private m_iPortNumber As Int32 = -1
    Public Event LineReceived(ByVal Sender As TCPIPClient, ByVal Data As String)
    Private m_stopping As Boolean = False
    Private m_iType As TCPIPClient.ClientType

    Public Sub New(ByVal PortNumber As Int32, ByVal Type As TCPIPClient.ClientType)
        m_iPortNumber = PortNumber
        m_iType = Type
    End Sub

    Public Sub StartListening()
        Try
            WritePVStackTrace(Environment.StackTrace)
            ' A restart stops the previous thread first, so one instance runs only one polling
            ' thread at a time.
            If m_thrdCurrent IsNot Nothing Then
                Call Me.StopListening()
            End If

            m_thrdCurrent = New Threading.Thread(AddressOf DoListen)
            m_thrdCurrent.Priority = Threading.ThreadPriority.BelowNormal
            ' The flag is reset before Start, so the new thread's loop sees False.
            m_stopping = False
            m_thrdCurrent.Start()
        Catch ex As Exception
            MsgBox(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Public Sub StopListening()
        Try
            m_stopping = True
            WritePVStackTrace(Environment.StackTrace)
            ' The loop polls rather than blocks, so it is m_stopping that ends it. The flag is
            ' seen within about 1.2 s of sleeping, well inside the 5 s Join.
            m_oListener.Stop()
            If Not m_thrdCurrent.Join(5000) Then
                m_thrdCurrent.Abort()
            End If
            m_thrdCurrent = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Public ReadOnly Property CurrentThread() As Threading.Thread
        Get
            Return m_thrdCurrent
        End Get
    End Property

    Private Sub DoListen()
        Try
            WritePVStackTrace(Environment.StackTrace)

            'create the listening socket...
            m_oListener = New System.Net.Sockets.TcpListener(System.Net.IPAddress.Any, m_iPortNumber)
            m_oListener.Start()
            While m_stopping = False
                Try
                    If m_oListener.Pending Then
                        ' New connection pending. create an instance of our ClientListener class
                        Dim oClient As New TCPIPClient(m_oListener.AcceptTcpClient, m_iType, _
                                                       AddressOf Me.OnLineReceived)
                    Else
                        ' Give clients time to connect
                        Threading.Thread.Sleep(1000)
                    End If
                Catch ex As Exception
                End Try
                ' Each pass waits 200 ms, or 1.2 s when nothing was pending, so at most one
                ' connection is accepted per 200 ms.
                Threading.Thread.Sleep(200)
            End While
        Catch ex As System.Net.Sockets.SocketException
            ' The port could not be opened, for example because another program holds it.
            MsgBox(ex.Message & ControlChars.NewLine & ex.StackTrace)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnLineReceived(ByVal Sender As TCPIPClient, ByVal Data As String)
        RaiseEvent LineReceived(Sender, Data)
    End Sub
    ''' <summary>
    ''' A change applies only to clients accepted afterwards, because each client receives the type
    ''' when it is created.
    ''' </summary>
    Public Property Type() As TCPIPClient.ClientType
        Get
            Return m_iType
        End Get
        Set(ByVal val As TCPIPClient.ClientType)
            m_iType = val
        End Set
    End Property
End Class
