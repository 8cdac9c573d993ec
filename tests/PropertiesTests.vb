''' <summary>
''' Opens the section properties panel and checks the values and unit labels shown for a chosen
''' size. Each value is converted from the catalogue's SI figure into the units the model names.
''' </summary>
Public Class PropertiesTests

    <Fact>
    Sub PropertiesPanelShowsTheChosenSize()
        RunDialog(
            Sub(dialog)
                ' Checking the box grows the dialog by exactly the panel's height; clearing it
                ' must restore the height measured here.
                Dim collapsed As Integer = dialog.Height
                dialog.CheckBox1.Checked = True
                Assert.Equal(collapsed + dialog.gboxSectionProperties.Height, dialog.Height)
                Assert.True(dialog.gboxSectionProperties.Visible)

                ' Index 1 shows an area of 51.05 cm² and a height of 190 mm. The outline drawn
                ' into the picture must hold at least one black pixel.
                dialog.ListBox1.SetSelected(1, True)
                Assert.Equal("51.05", dialog.TextBoxAX.Text)
                Assert.Equal("(cm^2)", dialog.LabelUAX.Text)
                Assert.Equal("190", dialog.TextBoxH.Text)
                Assert.Equal("(mm)", dialog.LabelUH.Text)
                Dim outline As Bitmap = dialog.PictureBox1.Image
                Assert.Contains(Enumerable.Range(0, outline.Width * outline.Height),
                                Function(i) outline.GetPixel(i Mod outline.Width, i \ outline.Width).ToArgb() = Color.Black.ToArgb())

                ' The earlier choice is cleared first, so index 0 alone is selected and the panel
                ' shows it.
                dialog.ListBox1.ClearSelected()
                dialog.ListBox1.SetSelected(0, True)
                Assert.Equal("20", dialog.TextBoxAX.Text)
                Assert.Equal("96", dialog.TextBoxH.Text)

                dialog.CheckBox1.Checked = False
                Assert.Equal(collapsed, dialog.Height)
            End Sub)
    End Sub

    <Fact>
    Sub ModuliInertiaAndWeightTakeTheirUnitsFromTheModel()
        RunDialog(
            Sub(dialog)
                dialog.CheckBox1.Checked = True
                dialog.ListBox1.SetSelected(0, True)
                ' HEA 100 in SI units: WX 4.683E-6 m³, WY 6.916E-5 m³, IX 3.747E-8 m⁴, weight 15.7;
                ' the section unit is cm, mass kg and force kN.
                Assert.Equal({"4.683", "(cm^3)"}, {dialog.TextBoxWX.Text, dialog.LabelUWX.Text})
                ' 6.916E-5 divided by 0.01² gives 0.6916, shown with the cm^2 label; WX likewise
                ' gives 4.683E-6 / 0.01³ = 4.683.
                Assert.Equal({"0.6916", "(cm^2)"}, {dialog.TextBoxWY.Text, dialog.LabelUWY.Text})
                Assert.Equal({"3.747", "(cm^4)"}, {dialog.TextBoxIX.Text, dialog.LabelUIX.Text})
                ' 15.7 times 1000 gives 15700.
                Assert.Equal({"15700", "(kg/kN)"}, {dialog.TextBoxMASS.Text, dialog.LabelUMASS.Text})
            End Sub)
    End Sub

End Class
