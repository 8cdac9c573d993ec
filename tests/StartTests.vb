''' <summary>
''' Tests hand a callback to RunDialog and inspect the running dialog: one checks that startup fills
''' the catalogue, family and section lists and the private version values from the host, the other
''' clicks a button and checks the disposal and the captured output.
''' </summary>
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
                ' Sequence equality is order-sensitive, so "HEA 1000" must come after "HEA 200" in
                ' display order and not in string sort order.
                Assert.Equal({"HEA 100", "HEA 200", "HEA 1000"}, Items(dialog.ListBox1))
                Assert.Equal({"HEA 200", "L 50x5", "IPE 100", "RHS 100x50x5"}, Items(dialog.ListBox2))
                ' The host's version, patch and build, as Init reads them from "23.01.1234".
                Dim version As Object() = {"", "", 0}
                ' The assertion below only holds if setVerNo takes its parameters ByRef, since
                ' Invoke copies ByRef results back into the version array.
                dialog.GetType().GetMethod("setVerNo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog, version)
                Assert.Equal(New Object() {"23", "01", 1234}, version)
            End Sub)
    End Sub

    <Fact>
    Sub CloseClosesTheDialogAndActivatesTheHostWindow()
        Dim closed As Boolean
        Dim written As String = Output(
            Sub() RunDialog(
                Sub(dialog)
                    dialog.CommandButton5.PerformClick()
                    ' IsDisposed is read inside the callback, straight after the click, and kept
                    ' in a local for the assertion after RunDialog returns.
                    closed = dialog.IsDisposed
                End Sub))
        Assert.True(closed)
        Assert.Contains("Host window activated", written)
    End Sub

End Class
