''' <summary>
''' Drives the live dialog through RunDialog and checks that choosing a catalogue, then a family,
''' fills the description boxes and the size list. Setting a control's index or text raises the
''' dialog's own change handlers, so each assert reads what those handlers left behind.
''' </summary>
Public Class CatalogueTests

    <Fact>
    Sub ChoosingACatalogueShowsItsDescriptionAndFamilies()
        RunDialog(
            Sub(dialog)
                ' Choosing the second catalogue also chooses its first family, IPE, so the family
                ' description and the sizes follow with no further step.
                dialog.catalogues.SelectedIndex = 1
                Assert.Equal("German sections", dialog.TextBox1.Text)
                Assert.Equal({"IPE", "HEA"}, dialog.families.Items.Cast(Of String)())
                Assert.Equal("I-beams with parallel flanges", dialog.TextBox2.Text)
                Assert.Equal({"IPE 80", "IPE 100"}, Items(dialog.ListBox1))
            End Sub)
    End Sub

    <Fact>
    Sub ChoosingAFamilyShowsItsDescriptionAndSizesInOrder()
        RunDialog(
            Sub(dialog)
                ' Sizes come ordered by dimension: L 50x5 precedes L 100x10, though as text "L 1"
                ' sorts before "L 5".
                dialog.families.Text = "L"
                Assert.Equal("Equal leg angles", dialog.TextBox2.Text)
                Assert.Equal({"L 50x5", "L 100x10"}, Items(dialog.ListBox1))
                dialog.families.Text = "RHS"
                Assert.Equal("Rectangular hollow sections", dialog.TextBox2.Text)
                Assert.Equal({"RHS 100x50x5", "RHS 200x100x8"}, Items(dialog.ListBox1))
            End Sub)
    End Sub

End Class
