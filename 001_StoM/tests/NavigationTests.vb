''' <summary>
''' Jobs 12, 13, 15 and 16: moving between screens, the version screen, ending the program, and the
''' screen position.
''' </summary>
Public Class NavigationTests

    ''' <summary>
    ''' Opening a sub screen hides the main screen. Back disposes the sub screen and shows the main
    ''' screen again.
    ''' </summary>
    <Fact>
    Public Sub Buttons_MoveBetweenScreens_AndReturningReloadsTheMainScreen()
        OnScreens(
            Sub()
                WriteData(Items, Stock)
                Dim main = Screens.MainForm
                main.Show()
                main.btnItem.PerformClick()
                Dim other As Form = Screens.ItemForm
                Assert.Equal((False, True), (main.Visible, other.Visible))
                ' The stock file still says 3 for A01. Seeing 42 after Back means returning
                ' refreshes the grid from the in-memory Mdl_dblStock, not from the file.
                AppLibrary.Mdl_dblStock.Rows(0)("Count") = "42"
                Screens.ItemForm.btnBack.PerformClick()
                Assert.Equal((True, True), (main.Visible, other.IsDisposed))
                Assert.Equal("42", Column(main.dgvStock, "Count")(0))

                main.btnInOut.PerformClick()
                other = Screens.InOutForm
                Assert.Equal((False, True), (main.Visible, other.Visible))
                Screens.InOutForm.btnBack.PerformClick()
                Assert.Equal((True, True), (main.Visible, other.IsDisposed))

                main.btnSetEdit.PerformClick()
                other = Screens.SetEditForm
                Assert.Equal((False, True), (main.Visible, other.Visible))
                Screens.SetEditForm.btnBack.PerformClick()
                Assert.Equal((True, True), (main.Visible, other.IsDisposed))
            End Sub)
    End Sub

    <Fact>
    Public Sub MenuShortcutKeys_MoveBetweenScreens()
        ' A menu item takes its shortcut from a key message sent to a control of its own form.
        Dim processCmdKey = GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        OnScreens(
            Sub()
                WriteData(Items, Stock)
                Dim main = Screens.MainForm
                main.Show()
                ' Ctrl+I, Ctrl+S and Ctrl+E open the item, history and settings screens, and
                ' Ctrl+B on each goes back. &H100 is the key-down message, sent to each form's own
                ' handle.
                For Each move In {(Keys.I, "ItemForm"), (Keys.S, "InOutForm"), (Keys.E, "SetEditForm")}
                    processCmdKey.Invoke(main, {Message.Create(main.Handle, &H100, IntPtr.Zero, IntPtr.Zero), Keys.Control Or move.Item1})
                    Dim other As Form = Application.OpenForms(move.Item2)
                    Assert.Equal((False, True), (main.Visible, other.Visible))
                    processCmdKey.Invoke(other, {Message.Create(other.Handle, &H100, IntPtr.Zero, IntPtr.Zero), Keys.Control Or Keys.B})
                    Assert.Equal((True, True), (main.Visible, other.IsDisposed))
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' The version screen opens over the main screen, and closing it leaves the main screen
    ''' visible.
    ''' </summary>
    <Fact>
    Public Sub Version_ShowsNameVersionAuthorAndHomepage()
        OnScreens(
            Sub()
                WriteData(Items)
                Screens.MainForm.Show()
                Screens.MainForm.mnuVersion.PerformClick()
                With Screens.VersionForm
                    Assert.True(.Visible)
                    Assert.Equal(("在庫管理ツール「在子」", "1.1.0", "サンプル作者", "http://homepage.example/"),
                                 (.txtSystemName.Text, .txtVersion.Text, .txtCreate.Text, .txtHomepage.Text))
                    .Close()
                End With
                Assert.True(Screens.MainForm.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAnyScreenOrTheEndMenu_EndsTheProgram()
        ' Each ending runs in a fresh start: closing the item screen, its End menu or the main
        ' screen must make AppLibrary.Main return with both screens hidden.
        For Each ending As Action In {Sub() Screens.ItemForm.Close(), Sub() Screens.ItemForm.mnuEnd.PerformClick(), Sub() Screens.MainForm.Close()}
            OnScreens(
                Sub()
                    WriteData(Items)
                    ' Main blocks in its message loop, so a one-shot timer inside that loop opens
                    ' the item screen, shows the main screen again and then runs the ending.
                    Dim timer As New Timer With {.Interval = 200}
                    AddHandler timer.Tick,
                        Sub()
                            timer.Stop()
                            Screens.MainForm.btnItem.PerformClick()
                            Screens.MainForm.Show()
                            ending()
                        End Sub
                    timer.Start()
                    AppLibrary.Main()
                    Assert.Equal((False, False), (Screens.MainForm.Visible, Screens.ItemForm.Visible))
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub LocationType_PutsEveryScreenAtTheNineSpotsOfTheScreen()
        Dim screen As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        For type As Integer = 1 To 9
            ' Types run down each column first: 1 is top-left and 3 bottom-left. For type 6,
            ' column 5 \ 3 = 1 and row 5 Mod 3 = 2, which means centred horizontally at the
            ' bottom.
            Dim column As Integer = (type - 1) \ 3
            Dim row As Integer = (type - 1) Mod 3
            OnScreens(
                Sub()
                    WriteData(Items, locationType:=type)
                    For Each frm As Form In {CType(Screens.MainForm, Form), Screens.ItemForm}
                        frm.Show()
                        Dim left As Integer = {0, (screen.Width - frm.Width) \ 2, screen.Width - frm.Width}(column)
                        Dim top As Integer = {0, (screen.Height - frm.Height) \ 2, screen.Height - frm.Height}(row)
                        ' The one-pixel allowance covers rounding when the free space is odd.
                        Assert.InRange(frm.Left, left, left + 1)
                        Assert.InRange(frm.Top, top, top + 1)
                    Next
                End Sub)
        Next
    End Sub

End Class
