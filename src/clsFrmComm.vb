''' <summary>
''' Holds one shared main-form reference that command processing uses to invoke updates on it.
''' </summary>
Public Class clsFrmComm
    Private Shared m_FrmMain As frmMain
    Public Shared Property FrmMain As frmMain
        Get
            Return m_FrmMain
        End Get
        Set(ByVal value As frmMain)
            m_FrmMain = value
        End Set
    End Property

End Class
