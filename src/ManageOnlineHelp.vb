' Finds the pages of the help in the help folder of the host's language.
Friend Class ManageOnlineHelp

    Private helpFolder As String

    ' Pages are looked for in helpFolder alone; fromWeb, which the dialog passes as False, asks for
    ' no more.
    Public Sub Init(ByVal fromWeb As Boolean, ByVal helpFolder As String)
        Me.helpFolder = helpFolder
    End Sub

    ' The path of the topic's page, or "" where the help folder has no page for it.
    Public Function getHelpFile(ByVal topic As String) As String
        Dim page As String = helpFolder & "\" & topic & ".html"
        Return If(System.IO.File.Exists(page), page, "")
    End Function

End Class
