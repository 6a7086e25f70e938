''' <summary>
''' A short example of the library: one form with a ComDataGridView filled from a Shift_JIS CSV file
''' and a two-column ComComboBox filled from the same rows.
''' </summary>
Module Example

    Sub Main()
        Dim table As DataTable = solleNo.ComAppFunction.CsvInTable(IO.Path.Combine(Application.StartupPath, "example.csv"))
        Dim form As New Form With {.Text = "helraNex example", .ClientSize = New Size(420, 240)}
        Dim grid As New solleNo.ComDataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        Dim combo As New solleNo.ComComboBox With {.Dock = DockStyle.Top, .MaxColCount = 2, .ColumnWidth = "60;140"}
        form.Controls.Add(grid)
        form.Controls.Add(combo)

        ' AutoDesign binds the table and hides every column; SetCellType shows, sizes and titles one.
        ' Both run once the form is loading, as the grid's columns are made again when it is shown.
        AddHandler form.Load, Sub()
                                  grid.AutoDesign(table)
                                  grid.SetCellType("Code", "コード", 80)
                                  grid.SetCellType("Name", "商品名", 160)
                                  grid.SetCellType("Price", "単価", 80)
                              End Sub

        ' Each AddItem is one row of the list: code, then name. BoundColumn 1 puts the code in the box.
        For Each row As DataRow In table.Rows
            combo.AddItem({row("Code"), row("Name")})
        Next

        Application.Run(form)
    End Sub

End Module
