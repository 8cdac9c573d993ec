Module Main

    ' The host object, through which the dialog reaches the host application, its preferences and
    ' its folders.
    Public TheRobot As RobotOM.RobotHost

    ' The timer that the dialog makes each time it is activated.
    Public TheTimer As clRTimer

    ' True until the first tick after the dialog was made has run its Init.
    Public firstOnTimer As Boolean

    ' A tick of TheTimer stops it; the first one after the dialog was made also runs the dialog's
    ' Init. A timer may be stopped only once, so a tick with no timer left to stop does nothing.
    Public Sub MainOnTimer()
        If TheTimer Is Nothing Then Exit Sub
        TheTimer.StopTimer()
        TheTimer = Nothing
        If firstOnTimer Then
            firstOnTimer = False
            My.Forms.frmSectionLabelManager.Init()
        End If
    End Sub

    Public Sub Main()
        TheRobot = New RobotOM.RobotHost
        Application.Run(My.Forms.frmSectionLabelManager)
    End Sub

End Module
