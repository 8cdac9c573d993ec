''' <summary>
''' Checks the add and remove buttons against the model's four starting labels, listed in Model, of
''' which HEA 200 and IPE 100 are used by bars. Every check compares both the dialog's label list
''' and the host's model, so a change has to reach both. Question boxes are answered by Answering,
''' whose result counts how many boxes were shown.
''' </summary>
Public Class LabelTests

    Private Shared ReadOnly Model As String() = {"HEA 200", "L 50x5", "IPE 100", "RHS 100x50x5"}

    ' After a change the label list holds the model's labels, in its order.
    Private Shared Sub AssertLabels(ByVal dialog As frmSectionLabelManager, ByVal expected As String())
        Assert.Equal(expected, Items(dialog.ListBox2))
        Assert.Equal(expected, ModelLabels())
    End Sub

    <Fact>
    Sub AddStoresTheChosenSizesThatAreNoLabelsYet()
        RunDialog(
            Sub(dialog)
                Assert.False(dialog.btnAdd.Enabled)
                ' The first three sizes of the family shown include HEA 200, already a label, and
                ' HEA 100 and HEA 1000, which are not yet labels.
                For i As Integer = 0 To 2
                    dialog.ListBox1.SetSelected(i, True)
                Next
                Assert.True(dialog.btnAdd.Enabled)
                ' A single question covers the whole click rather than one per size, and Yes
                ' stores only the new sizes after the model's four.
                Assert.Equal(1, Answering(DialogResult.Yes, AddressOf dialog.btnAdd.PerformClick))
                AssertLabels(dialog, Model.Concat({"HEA 1000", "HEA 100"}).ToArray())
            End Sub)
    End Sub

    <Fact>
    Sub NoToTheDuplicateQuestionAddsNothing()
        RunDialog(
            Sub(dialog)
                dialog.ListBox1.SetSelected(0, True)
                dialog.ListBox1.SetSelected(1, True)
                ' No cancels the whole add: HEA 100, though not yet a label, is not stored either.
                Assert.Equal(1, Answering(DialogResult.No, AddressOf dialog.btnAdd.PerformClick))
                AssertLabels(dialog, Model)
            End Sub)
    End Sub

    <Fact>
    Sub AddAllMakesEverySizeOfTheFamilyALabel()
        RunDialog(
            Sub(dialog)
                ' Of the L family only L 100x10 is new, since L 50x5 is already a label; the
                ' number of questions is not checked here.
                dialog.families.Text = "L"
                Answering(DialogResult.Yes, AddressOf dialog.btnAddAll.PerformClick)
                AssertLabels(dialog, Model.Concat({"L 100x10"}).ToArray())
            End Sub)
    End Sub

    <Fact>
    Sub RemoveTakesOutTheChosenUnusedLabels()
        RunDialog(
            Sub(dialog)
                ' Positions 1 and 3 hold L 50x5 and RHS 100x50x5, both unused. The click runs
                ' without Answering, so it must show no question.
                dialog.ListBox2.SetSelected(1, True)
                dialog.ListBox2.SetSelected(3, True)
                Assert.True(dialog.btnRemove.Enabled)
                dialog.btnRemove.PerformClick()
                AssertLabels(dialog, {"HEA 200", "IPE 100"})
            End Sub)
    End Sub

    <Fact>
    Sub AUsedLabelStays()
        RunDialog(
            Sub(dialog)
                ' HEA 200 is used, so choosing it alone leaves Remove off. Adding an unused label
                ' turns Remove on, and the click takes out only L 50x5.
                dialog.ListBox2.SetSelected(0, True)
                Assert.False(dialog.btnRemove.Enabled)
                dialog.ListBox2.SetSelected(1, True)
                Assert.True(dialog.btnRemove.Enabled)
                dialog.btnRemove.PerformClick()
                AssertLabels(dialog, {"HEA 200", "IPE 100", "RHS 100x50x5"})
            End Sub)
    End Sub

    <Fact>
    Sub RemoveAllTakesOutEveryUnusedLabel()
        RunDialog(
            Sub(dialog)
                ' One question for the whole click; both used labels stay.
                Assert.Equal(1, Answering(DialogResult.Yes, AddressOf dialog.btnRemoveAll.PerformClick))
                AssertLabels(dialog, {"HEA 200", "IPE 100"})
            End Sub)
    End Sub

    <Fact>
    Sub UsedLabelsAreDrawnInRed()
        RunDialog(
            Sub(dialog)
                Assert.Equal({True, False, True, False}, Enumerable.Range(0, 4).Select(Function(i) HasRed(dialog.ListBox2, i)))
            End Sub)
    End Sub

    ' Whether the list draws its item index with red pixels.
    Private Shared Function HasRed(ByVal list As ListBox, ByVal index As Integer) As Boolean
        ' The bounds don't depend on the index, so every item is drawn at the bitmap's origin, one
        ' item high.
        Dim bounds As New Rectangle(0, 0, list.ClientSize.Width, list.ItemHeight)
        Using img As New Bitmap(bounds.Width, bounds.Height), g As Graphics = Graphics.FromImage(img)
            ' OnDrawItem is protected, so reflection calls it just as painting would, raising
            ' DrawItem with the index but onto a bitmap.
            GetType(ListBox).GetMethod("OnDrawItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                list, {New DrawItemEventArgs(g, list.Font, bounds, index, DrawItemState.None)})
            ' A pixel counts as red when its red channel is above 150 and green and blue are below
            ' 100: (200, 30, 30) counts, (200, 150, 150) doesn't.
            Return Enumerable.Range(0, bounds.Width * bounds.Height).Select(Function(i) img.GetPixel(i Mod bounds.Width, i \ bounds.Width)).
                Any(Function(c) c.R > 150 AndAlso c.G < 100 AndAlso c.B < 100)
        End Using
    End Function

End Class
