''' <summary>
''' Presses the dialog's help button and reads which file HtmlHelp was asked to show from what
''' HtmlHelp writes to standard output. That file is the page in the help folder when the page
''' exists, and otherwise the chm beside the program.
''' </summary>
Public Class HelpTests

    Private Const Page As String = "IDD_ROBOT_LT_SECT_DEFINITION.html"

    ' The host's language, French, has no help folder: the English page is asked for.
    <Fact>
    Sub HelpAsksForTheDialogsPage()
        Dim written As String = Output(Sub() RunDialog(Sub(dialog) dialog.CommandButton6.PerformClick()))
        Assert.Contains("HtmlHelp command 1: " & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WBH\\RSA\\ENU\" & Page), written)
    End Sub

    <Fact>
    Sub HelpFallsBackToTheLocalChmWithoutAPage()
        Dim pagePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WBH", "RSA", "ENU", Page)
        ' The page is moved aside rather than deleted, and the Finally puts it back so that later
        ' tests still find it.
        IO.File.Move(pagePath, pagePath & ".away")
        Try
            Dim written As String = Output(Sub() RunDialog(Sub(dialog) dialog.CommandButton6.PerformClick()))
            Assert.Contains("HtmlHelp command 1: " & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rbtsd001.chm"), written)
        Finally
            IO.File.Move(pagePath & ".away", pagePath)
        End Try
    End Sub

End Class
