''' <summary>
''' Job 4: the file, folder, colour and font dialogs.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Finds the file-type drop-down as the first combo box on the dialog whose first entry
    ''' contains "(*.", and returns its entries trimmed.
    ''' </summary>
    Private Shared Function Filters(ByVal dialog As Form) As String()
        Dim box As ComboBox = dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Items.Count > 0 AndAlso CStr(c.Items(0)).Contains("(*."))
        Return box.Items.Cast(Of Object).Select(Function(o) CStr(o).Trim()).ToArray()
    End Function

    <Fact>
    Public Sub FileDialogs_OfferTheModesFilters_AndGiveThePickedPathOrEmpty()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "App.Tests.dialogs")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "a.csv"), "x")
        OnUiThread(
            Sub()
                Dim shown() As String = Nothing
                Dim picked As String = Nothing
                ' The second callback reads the filters while the dialog is open; the titles
                ' returned are expected to be just 開く.
                Dim titles = Answering(Sub() picked = ComAppFunction.FileOpenDialog("開く", folder, "a.csv", OpenDialogMode.csv, True),
                                       Sub(dialog) shown = Filters(dialog))
                Assert.Equal({"開く"}, titles)
                ' csv mode offers three filters in this order: CSV first, then text, then all
                ' files.
                Assert.Equal({"カンマ区切りCSV ファイル (*.csv)", "テキスト ファイル (*.txt)", "すべてのファイル (*.*)"}, shown)
                ' Accepting the dialog gives the full path of the preset file name in the preset
                ' folder.
                Assert.Equal(Path.Combine(folder, "a.csv"), picked)

                Answering(Sub() picked = ComAppFunction.FileSaveDialog("保存", folder, "b.xls", OpenDialogMode.xls),
                          Sub(dialog) shown = Filters(dialog))
                Assert.Equal({"Microsoft Excel (*.xls)"}, shown)
                Assert.Equal(Path.Combine(folder, "b.xls"), picked)

                ' Cancelling a save dialog gives an empty string rather than Nothing.
                Answering(Sub() picked = ComAppFunction.FileSaveDialog("保存", folder, "b.txt", OpenDialogMode.txt), DialogResult.Cancel)
                Assert.Equal("", picked)
            End Sub)
    End Sub

    <Fact>
    Public Sub FolderColourAndFontDialogs_GiveBackWhatTheDialogEndsWith()
        ' The trailing separator is trimmed because the accepted folder is expected back exactly
        ' as it was given.
        Dim folder As String = Path.GetTempPath().TrimEnd(Path.DirectorySeparatorChar)
        OnUiThread(
            Sub()
                Dim picked As String = Nothing
                Answering(Sub() picked = ComAppFunction.FolderOpenDialog("フォルダ", folder))
                Assert.Equal(folder, picked)
                Answering(Sub() picked = ComAppFunction.FolderOpenDialog("フォルダ", folder), DialogResult.Cancel)
                Assert.Equal("", picked)

                Dim colour As Color
                ' Accepting the colour dialog unchanged gives back the starting colour; it is
                ' compared by ARGB because Color equality also checks the name.
                Answering(Sub() colour = ComAppFunction.ColorChangeDialog(Color.Red))
                Assert.Equal(Color.Red.ToArgb(), colour.ToArgb())
                Dim font As Font = Nothing
                Dim given As New Font(FontFamily.GenericSansSerif, 12)
                Answering(Sub() font = ComAppFunction.FontChangeDialog(given), DialogResult.Cancel)
                ' Cancelling the font dialog hands back the very Font object passed in.
                Assert.Same(given, font)
            End Sub)
    End Sub

End Class
