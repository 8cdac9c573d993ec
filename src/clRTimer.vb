''' <summary>
''' Runs a periodic callback through a hidden frmTimer form: construction creates the form, sets a
''' 500 ms interval and registers this object, so each Timer1 tick reaches OnTimer and then
''' Main.MainOnTimer.
''' </summary>
Friend Class clRTimer

#Region "Variables"

	Private m_form As frmTimer

#End Region

#Region "Properties"

	Friend Property interval() As Integer
		Get
			interval = m_form.Timer1.Interval
		End Get
		Set(ByVal Value As Integer)
			m_form.Timer1.Interval = Value
		End Set
	End Property

	Friend WriteOnly Property enabled() As Boolean
		Set(ByVal Value As Boolean)
			m_form.Timer1.Enabled = Value
		End Set
	End Property

#End Region

#Region "Methods"

	Public Sub OnTimer()
		Main.MainOnTimer()
	End Sub

	''' <summary>
	''' After this call m_form is Nothing, so interval and enabled must not be used again.
	''' </summary>
	Public Sub StopTimer()

		m_form.Close()
		m_form = Nothing
	End Sub

    Private Sub Class_Initialize()
        m_form = New frmTimer

        m_form.Visible = False
        interval = 500

        m_form.SetCLRTimer(Me)
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize()
    End Sub

#End Region

End Class
