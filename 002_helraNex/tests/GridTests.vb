''' <summary>
''' Job 5: ComDataGridView.
''' </summary>
Public Class GridTests

    ''' <summary>
    ''' Lets a test press a key as the grid's own key handling sees it.
    ''' </summary>
    Private Class KeyGrid
        Inherits ComDataGridView

        ''' <summary>
        ''' ProcessDataGridViewKey is protected; Press feeds it a key as if typed and returns
        ''' whether the grid handled it.
        ''' </summary>
        Public Function Press(ByVal key As Keys) As Boolean
            Return ProcessDataGridViewKey(New KeyEventArgs(key))
        End Function
    End Class

    Private Shared Function Table() As DataTable
        Dim data As New DataTable()
        ' Amount holds a whole number, a decimal, Nothing and text, so the sum tests see every
        ' case; Flag holds True and False as text.
        For Each name As String In {"Kind", "Name", "Amount", "Flag"}
            data.Columns.Add(name)
        Next
        data.Rows.Add("x", "りんご", "10", "True")
        data.Rows.Add("y", "みかん", "2.5", "False")
        data.Rows.Add("x", "ぶどう", Nothing, "True")
        data.Rows.Add("x", "もも", "n/a", "False")
        Return data
    End Function

    Private Shared Sub OnShownGrid(ByVal body As Action(Of KeyGrid))
        OnUiThread(
            Sub()
                Using form As New Form(), grid As New KeyGrid With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
                    form.Controls.Add(grid)
                    ' The form is shown before AutoDesign, so the columns it sets up are the ones
                    ' that stay.
                    form.Show()
                    grid.AutoDesign(Table())
                    body(grid)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AutoDesignHidesEveryColumn_AndSetCellTypeShowsSizesTitlesAndChangesOne()
        OnShownGrid(
            Sub(grid)
                ' AutoDesign leaves every column hidden until SetCellType shows it.
                Assert.True(grid.Columns.Cast(Of DataGridViewColumn).All(Function(c) Not c.Visible))
                grid.SetCellType("Name", "名前", 120)
                grid.SetCellType(3, "印", 40, True, True, DataGridViewCellType.CheckBoxCell)
                grid.SetCellType("Kind", "種類", 30, True, False, DataGridViewCellType.ButtonCell)
                grid.SetHeaderCellType("Name", Color.White, Color.Navy)

                Dim name As DataGridViewColumn = grid.Columns("Name")
                ' A column set up by name alone is visible, editable and cannot be sorted.
                Assert.Equal(("名前", 120, True, False, DataGridViewColumnSortMode.NotSortable),
                             (name.HeaderText, name.Width, name.Visible, name.ReadOnly, name.SortMode))
                Assert.Equal((Color.White, Color.Navy), (name.HeaderCell.Style.ForeColor, name.HeaderCell.Style.BackColor))
                Assert.IsType(Of DataGridViewCheckBoxColumn)(grid.Columns(3))
                ' Changing Flag to a check box column keeps its name and its values, and with both
                ' flags True it is read-only.
                Assert.Equal(("Flag", "印", True), (grid.Columns(3).Name, grid.Columns(3).HeaderText, grid.Columns(3).ReadOnly))
                Assert.Equal({"True", "False", "True", "False"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)))
                Assert.IsType(Of DataGridViewButtonColumn)(grid.Columns("Kind"))
                Assert.Equal("x", CStr(grid.Rows(0).Cells("Kind").Value))
                ' Amount was never passed to SetCellType, so it stays hidden.
                Assert.False(grid.Columns("Amount").Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub GetColumnSum_AddsTheNumbers_SkipsTheRest_AndTakesAFilter()
        OnShownGrid(
            Sub(grid)
                ' 10 + 2.5 = 12.5; the empty and the n/a cells are skipped.
                Assert.Equal(12.5D, grid.GetColumnSum("Amount"))
                ' The filter keeps rows 0, 2 and 3, of which only row 0 holds a number, 10; index
                ' 2 is Amount.
                Assert.Equal(10D, grid.GetColumnSum(2, "Kind = 'x'"))
                ' A filter that no row meets gives 0.
                Assert.Equal(0D, grid.GetColumnSum("Amount", "Kind = 'z'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RowHeaders_ShowRowNumbersFromOne()
        OnShownGrid(
            Sub(grid)
                grid.SetCellType("Name", "名前", 80)
                Using picture As New Bitmap(grid.Width, grid.Height)
                    grid.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                    Dim header As Rectangle = grid.GetRowDisplayRectangle(0, False)
                    Dim dark As Integer = 0
                    ' Dark pixels are counted in the first row's header, stopping 5 pixels short
                    ' of its right edge; more than 5 means a number was drawn.
                    For x As Integer = header.Left To header.Left + grid.RowHeadersWidth - 5
                        For y As Integer = header.Top To header.Bottom - 1
                            If picture.GetPixel(x, y).GetBrightness() < 0.3 Then dark += 1
                        Next
                    Next
                    Assert.True(dark > 5, "no number was drawn in the first row header")
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Keys_MoveToTheNextEditableVisibleCell_AndDeleteClearsATextCell()
        OnShownGrid(
            Sub(grid)
                grid.SetCellType("Kind", "種類", 40)
                grid.SetCellType("Name", "名前", 80, True, True)
                grid.SetCellType("Amount", "数", 40)
                ' The visible columns are now Kind, Name and Amount, with Name read-only and Flag
                ' hidden.
                grid.CurrentCell = grid.Rows(0).Cells("Kind")

                ' Tab skips the read-only Name and lands on Amount, column 2.
                Assert.True(grid.Press(Keys.Tab))
                Assert.Equal((0, 2), (grid.CurrentCell.RowIndex, grid.CurrentCell.ColumnIndex))
                ' From the last editable visible cell, Enter goes on to the first one in the next
                ' row.
                grid.Press(Keys.Enter)
                Assert.Equal((1, 0), (grid.CurrentCell.RowIndex, grid.CurrentCell.ColumnIndex))
                grid.Press(Keys.Right)
                Assert.Equal((1, 2), (grid.CurrentCell.RowIndex, grid.CurrentCell.ColumnIndex))
                grid.Press(Keys.Left)
                Assert.Equal((0, 2), (grid.CurrentCell.RowIndex, grid.CurrentCell.ColumnIndex))

                grid.Press(Keys.Delete)
                ' Delete on an editable text cell clears it to DBNull.
                Assert.Equal(DBNull.Value, grid.CurrentCell.Value)
                grid.CurrentCell = grid.Rows(0).Cells("Name")
                grid.Press(Keys.Delete)
                ' On the read-only Name cell, Delete leaves the value.
                Assert.Equal("りんご", grid.CurrentCell.Value)

                ' With no current cell, Tab and Left must return without throwing.
                grid.CurrentCell = Nothing
                grid.Press(Keys.Tab)
                grid.Press(Keys.Left)
            End Sub)
    End Sub

End Class
