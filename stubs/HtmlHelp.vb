' Stand-in for Windows' HTML Help (HtmlHelp in hhctrl.ocx), which can't be had here: there is no help
' viewer, so it writes the command and the file it is asked to show to standard output.
Namespace HtmlHelpApi

    Public Module HtmlHelpModule
        ' Gives 0, as no help window opens.
        Public Function HtmlHelp(ByVal hwnd As Integer, ByVal file As String, ByVal command As Integer, ByVal data As Integer) As Integer
            Console.WriteLine("HtmlHelp command " & command & ": " & file)
            Return 0
        End Function
    End Module

End Namespace
