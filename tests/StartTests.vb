Public Class StartTests

    <Fact>
    Sub StartFillsTheDialogFromTheHost()
        RunDialog(
            Sub(dialog)
                Assert.Equal({"EURO", "DIN"}, dialog.catalogues.Items.Cast(Of String)())
                Assert.Equal("EURO", dialog.catalogues.Text)
                Assert.Equal("European sections", dialog.TextBox1.Text)
                Assert.Equal({"HEA", "L", "RHS"}, dialog.families.Items.Cast(Of String)())
                Assert.Equal("HEA", dialog.families.Text)
                Assert.Equal("Wide flange beams, light series", dialog.TextBox2.Text)
                Assert.Equal({"HEA 100", "HEA 200", "HEA 1000"}, Items(dialog.ListBox1))
                Assert.Equal({"HEA 200", "L 50x5", "IPE 100", "RHS 100x50x5"}, Items(dialog.ListBox2))
            End Sub)
    End Sub

    <Fact>
    Sub CloseClosesTheDialogAndActivatesTheHostWindow()
        Dim closed As Boolean
        Dim written As String = Output(
            Sub() RunDialog(
                Sub(dialog)
                    dialog.CommandButton5.PerformClick()
                    closed = dialog.IsDisposed
                End Sub))
        Assert.True(closed)
        Assert.Contains("Host window activated", written)
    End Sub

End Class
