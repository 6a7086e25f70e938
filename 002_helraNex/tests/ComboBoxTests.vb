''' <summary>
''' Job 6: ComComboBox.
''' </summary>
Public Class ComboBoxTests

    ''' <summary>
    ''' Lets a test validate the box and draw one of its rows.
    ''' </summary>
    Private Class TestCombo
        Inherits ComComboBox

        ''' <summary>
        ''' OnValidating is protected, so this wrapper lets a test run the box's own validation
        ''' without moving focus between controls.
        ''' </summary>
        Public Sub Validate()
            OnValidating(New ComponentModel.CancelEventArgs())
        End Sub

        ''' <summary>
        ''' Builds the DrawItemEventArgs by hand, so a row can be painted onto any Graphics, such as
        ''' a bitmap, without the box being shown.
        ''' </summary>
        Public Sub Draw(ByVal g As Graphics, ByVal index As Integer, ByVal bounds As Rectangle,
                        Optional ByVal state As DrawItemState = DrawItemState.None)
            OnDrawItem(New DrawItemEventArgs(g, Font, bounds, index, state))
        End Sub
    End Class

    ''' <summary>
    ''' The second AddItem passes a third value although MaxColCount is 2.
    ''' </summary>
    Private Shared Function Filled() As TestCombo
        Dim combo As New TestCombo With {.MaxColCount = 2, .ColumnWidth = "50;100"}
        combo.AddItem({"A01", "りんご"})
        combo.AddItem({"A02", "みかん", "dropped"})
        Return combo
    End Function

    <Fact>
    Public Sub AddItem_KeepsEveryColumn_AndListsTheBoundOne()
        Using combo As TestCombo = Filled()
            ' Items lists only the bound column, so the codes appear; Fields(1, 1) reads row 1 and
            ' column 1, both counted from zero, which gives みかん.
            Assert.Equal({"A01", "A02"}, combo.Items.Cast(Of Object))
            Assert.Equal((2, "みかん"), (combo.MaxRowCount, combo.Fields(1, 1)))
            Assert.Equal("", combo.Fields(1))
            combo.SelectedIndex = 0
            Assert.Equal("りんご", combo.Fields(1))
            ' BoundColumn counts from one, so with 2 the row added next lists its name rather than
            ' its code.
            combo.BoundColumn = 2
            combo.AddItem({"A03", "ぶどう"})
            Assert.Equal("ぶどう", combo.Items(2))
            ' Raising MaxColCount to 3 appends a width of 0 for the new column to ColumnWidth.
            combo.MaxColCount = 3
            Assert.Equal("50;100;0", combo.ColumnWidth)
        End Using
    End Sub

    <Fact>
    Public Sub FindItem_SelectsTheFirstMatch_OrEmptiesTheText_AndClearEmptiesTheList()
        Using combo As TestCombo = Filled()
            combo.FindItem(1, "みかん")
            Assert.Equal(1, combo.SelectedIndex)
            combo.Text = "A09"
            ' No row holds A09 in column 0, so the typed text is emptied rather than left
            ' standing.
            combo.FindItem(0, "A09")
            Assert.Equal("", combo.Text)
            ' Clear empties both the list and the row count, and a later AddItem starts again from
            ' the first row.
            combo.Clear()
            Assert.Equal((0, 0), (combo.Items.Count, combo.MaxRowCount))
            combo.AddItem({"B01", "もも"})
            Assert.Equal({"B01"}, combo.Items.Cast(Of Object))
        End Using
    End Sub

    <Fact>
    Public Sub LimitToList_EmptiesTextThatIsNotInTheList()
        Using combo As TestCombo = Filled()
            ' With LimitToList off, validating keeps text that matches no row.
            combo.Text = "A09"
            combo.Validate()
            Assert.Equal("A09", combo.Text)
            combo.LimitToList = True
            combo.Validate()
            Assert.Equal("", combo.Text)
            combo.Text = "A02"
            combo.Validate()
            Assert.Equal(1, combo.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub DrawnRow_ShowsEachColumnBehindASeparatorAtItsWidth()
        Using combo As TestCombo = Filled(), picture As New Bitmap(200, 20), g As Graphics = Graphics.FromImage(picture)
            combo.Draw(g, 1, New Rectangle(0, 0, 200, 20))
            Assert.Equal(Color.Gray.ToArgb(), picture.GetPixel(55, 19).ToArgb())
            Assert.Equal(Color.White.ToArgb(), picture.GetPixel(160, 10).ToArgb())
            ' Some dark text pixel must lie between x 58 and 97, inside the second column that
            ' starts after the first column's 50 pixels, where みかん is drawn.
            Assert.Contains(Enumerable.Range(58, 40).Select(Function(x) picture.GetPixel(x, 8).GetBrightness()), Function(b) b < 0.3)
            ' A selected, focused row is expected to fill its background with dark blue.
            combo.Draw(g, 1, New Rectangle(0, 0, 200, 20), DrawItemState.Selected Or DrawItemState.Focus)
            Assert.Equal(Color.DarkBlue.ToArgb(), picture.GetPixel(160, 10).ToArgb())
        End Using
    End Sub

End Class
