' Wraps one accepted TCP connection. The constructor starts an asynchronous read loop. Its
' callback decodes each chunk of received bytes as ASCII, raises LineReceived with it, then starts
' the next read. SendData writes text or a single byte to the same network stream while holding a
' lock on that stream, and the read callback takes the same lock around EndRead and BeginRead. The
' m_Connected flag is shared by the send path, the read path and Close; once it is cleared, sends
' are skipped and the read loop stops.
Imports System.IO
Imports System.Text

Public Class TCPIPClient
    ''' <summary>
    ''' This serves both as the upper bound of m_bReadBuffer, which in VB gives 256 elements, and as
    ''' the read count, so each read asks for at most 255 bytes.
    ''' </summary>
    Const READ_BUFFERSIZE As Int32 = 255
    Public Enum ClientType
        Unknown = 0
        QuateVia = 1
    End Enum

    Private m_oClient As System.Net.Sockets.TcpClient
    ''' <summary>
    ''' This is the only receive buffer. The callback decodes it and raises the event before issuing
    ''' the next BeginRead, so the next read cannot overwrite bytes that have not been decoded yet.
    ''' </summary>
    Private m_bReadBuffer(READ_BUFFERSIZE) As Byte
    ''' <summary>
    ''' It is set from the client's state at construction and cleared by Close or when a lost
    ''' connection is noticed; nothing sets it back to True.
    ''' </summary>
    Private m_Connected As Boolean = False

    ''' <summary>
    ''' Each event carries one read's worth of text, which need not be a whole line: a line may
    ''' arrive split over two reads, or several lines may arrive in one.
    ''' </summary>
    Public Event LineReceived(ByVal Sender As TCPIPClient, ByVal Data As String)

    Public Sub New(ByVal Client As System.Net.Sockets.TcpClient, ByVal Type As ClientType, _
                   ByVal eventhandler As LineReceivedEventHandler)
        Try
            m_oClient = Client
            Me.Type = Type

            ' The handler is attached before the first read starts, so the first data already has
            ' a subscriber.
            AddHandler LineReceived, eventhandler
            m_Connected = m_oClient.Connected
            m_oClient.GetStream.BeginRead(m_bReadBuffer, 0, READ_BUFFERSIZE, _
                                          AddressOf StreamReceiver, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' A new StreamWriter encodes the string with its default UTF-8 and flushes at once. If the
    ''' socket reports a lost connection, the user is told, the flag is cleared and the client is
    ''' closed, so later calls do nothing.
    ''' </summary>
    Public Sub SendData(ByVal Data As String)
        Try
            If m_Connected Then
                If m_oClient.Connected = False Then
                    MsgBox("Error: A connection was lost unexpectedly." & vbCrLf & _
                           "Please restart the Garvodor DRAVIRIO Controller application.")
                    m_Connected = False
                    m_oClient.Close()
                Else
                    ' The lock is on the stream object, so a write cannot interleave with another
                    ' send or with EndRead/BeginRead in StreamReceiver.
                    SyncLock m_oClient.GetStream
                        With New StreamWriter(m_oClient.GetStream)
                            .Write(Data)
                            .Flush()
                        End With
                    End SyncLock
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' This overload makes the same connection checks, but the BinaryWriter sends the one byte as
    ''' is, with no text encoding.
    ''' </summary>
    Public Sub SendData(ByVal Data As Byte)
        Try
            If m_Connected Then
                If m_oClient.Connected = False Then
                    MsgBox("Error: A connection was lost unexpectedly." & vbCrLf & _
                           "Please restart the Garvodor DRAVIRIO Controller application.")
                    m_Connected = False
                    m_oClient.Close()
                Else
                    SyncLock m_oClient.GetStream
                        With New BinaryWriter(m_oClient.GetStream)
                            .Write(Data)
                            .Flush()
                        End With
                    End SyncLock
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private m_sName As String = ""
    ''' <summary>
    ''' Runs on the thread-pool thread that completes the read, not the UI thread. Once m_Connected
    ''' is False, the read is ended and no new one is started; a read of no bytes, which means the
    ''' other end has closed, closes this end too. Any exception also ends the read loop without notice.
    ''' </summary>
    Private Sub StreamReceiver(ByVal ar As IAsyncResult)
        Try
            Dim iRead As Int32 = 0
            Dim sData As String = String.Empty
            ' handle the receive

            If m_Connected Then
                If m_oClient.Connected = False Then
                    m_Connected = False
                    m_oClient.Close()
                    Return
                End If
            Else
                m_oClient.GetStream.EndRead(ar)
                Return
            End If
            SyncLock m_oClient.GetStream
                iRead = m_oClient.GetStream.EndRead(ar)
            End SyncLock
            If iRead > 0 Then
                ' if there was an error reading, don't try to parse the command...
                sData = Encoding.ASCII.GetString(m_bReadBuffer, 0, iRead)
                ' The handler runs on this callback thread before the next read is issued, so a
                ' slow handler delays all further reading.
                RaiseEvent LineReceived(Me, sData)
            Else
                Close()
            End If

            ' The flag is checked again because Close, called above or from a handler, may have
            ' cleared it during the event.
            If iRead > 0 AndAlso m_Connected = True AndAlso m_oClient.Connected Then
                SyncLock m_oClient.GetStream
                    m_oClient.GetStream.BeginRead(m_bReadBuffer, 0, READ_BUFFERSIZE, _
                                                         AddressOf StreamReceiver, Nothing)
                End SyncLock
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Property Name() As String
        Get
            Return m_sName
        End Get
        Set(ByVal val As String)
            m_sName = val

        End Set
    End Property
    Private m_iType As ClientType
    Public Property Type() As ClientType
        Get
            Return m_iType
        End Get
        Set(ByVal val As ClientType)
            m_iType = val
        End Set
    End Property

    ''' <summary>
    ''' Only the first call acts, since it clears m_Connected before touching the socket.
    ''' Disconnect(True) shuts the socket down before the client is closed.
    ''' </summary>
    Public Sub Close()
        ' disconnect...
        If m_Connected Then
            m_Connected = False
            m_oClient.Client.Disconnect(True)
            ' Close the stream...
            m_oClient.Close()
        End If
    End Sub
End Class
