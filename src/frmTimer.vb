''' <summary>
''' Hosts Timer1 for a clRTimer and relays each tick to it; ticks do nothing until SetCLRTimer
''' supplies the owner, and Load or Form_Terminate clear that link again.
''' </summary>
Friend Class frmTimer

#Region "Private Stuff"

    Private m_Timer As clRTimer

    Private m_isTerminated As Boolean

    Private Sub frmTimer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        m_Timer = Nothing
    End Sub

    Private Sub Form_Terminate()
        m_Timer = Nothing
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If Not m_Timer Is Nothing Then
            m_Timer.OnTimer()
        End If
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Only stores the owner; whether Timer1 runs is set separately through clRTimer.enabled.
    ''' </summary>
    Public Sub SetCLRTimer(ByRef timer As clRTimer)
        m_Timer = timer
    End Sub

#End Region

End Class
