''' <summary>
''' Job 7: the input controls that colour themselves on focus, and their checks.
''' </summary>
Public Class InputTests

    ''' <summary>
    ''' Lets a test give the box focus, validate it, paste into it, and see the pastes it passes on.
    ''' </summary>
    Private Class TestNumericUpDown
        Inherits ComNumericUpDown

        ''' <summary>
        ''' Counts paste messages that reach default window handling, that is, the ones the box did
        ''' not swallow.
        ''' </summary>
        Public Pasted As Integer

        Public Sub Focused()
            ' OnGotFocus is protected; this runs the box's focus handling directly, without a real
            ' focus change.
            OnGotFocus(EventArgs.Empty)
        End Sub

        Public Sub Validate()
            OnValidating(New ComponentModel.CancelEventArgs())
        End Sub

        Public Sub Paste()
            ' &H302 is the Windows paste message (WM_PASTE); it goes through the box's WndProc as
            ' a real paste would.
            WndProc(Windows.Forms.Message.Create(Handle, &H302, IntPtr.Zero, IntPtr.Zero))
        End Sub

        Protected Overrides Sub DefWndProc(ByRef m As Windows.Forms.Message)
            ' Only pastes that get this far are counted, so a paste the box's WndProc drops leaves
            ' Pasted unchanged.
            If m.Msg = &H302 Then Pasted += 1
            MyBase.DefWndProc(m)
        End Sub
    End Class

    ''' <summary>
    ''' Lets a test validate a date box.
    ''' </summary>
    Private Class TestDateBox
        Inherits ComDateBox

        Public Sub Validate()
            OnValidating(New ComponentModel.CancelEventArgs())
        End Sub
    End Class

    <Fact>
    Public Sub Controls_ShowTheActiveColourWhileFocusedAndTheBaseColourAfter()
        OnUiThread(
            Sub()
                Dim controls() As Control = {New ComTextBox With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure},
                                             New ComRichTextBox With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure},
                                             New ComNumericUpDown With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure},
                                             New ComDateBox With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure},
                                             New ComCheckBox With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure},
                                             New ComRadioButton With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure},
                                             New ComButton With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure},
                                             New ComComboBox With {.ActiveBackColor = Color.Pink, .BaseBackColor = Color.Azure}}
                Using form As New Form()
                    Dim top As Integer = 0
                    For Each ctl As Control In controls
                        ctl.Top = top
                        top += 30
                        form.Controls.Add(ctl)
                    Next
                    form.Show()
                    For i As Integer = 0 To controls.Length - 1
                        controls(i).Focus()
                        ' DoEvents lets the focus change, and the previous control's loss of
                        ' focus, be handled before the colours are read.
                        Application.DoEvents()
                        ' The index rides in the tuple so that a failing assert names which
                        ' control it was.
                        Assert.Equal((i, Color.Pink), (i, controls(i).BackColor))
                        If i > 0 Then Assert.Equal((i - 1, Color.Azure), (i - 1, controls(i - 1).BackColor))
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TextChecks_WarnFocusAndFailOnEmptyOrNonNumericText()
        OnUiThread(
            Sub()
                For Each box As TextBoxBase In {CType(New ComTextBox, TextBoxBase), New ComRichTextBox}
                    ' The two checks are called late-bound by name, because TextBoxBase does not
                    ' declare them; NumericCheak takes the message and whether an empty box
                    ' passes.
                    Dim numeric As Func(Of String, Boolean, Boolean) = Function(m, emptyOk) CallByName(box, "NumericCheak", CallType.Method, m, emptyOk)
                    Dim input As Func(Of String, Boolean) = Function(m) CallByName(box, "InputCheak", CallType.Method, m)
                    Dim result As Boolean = True
                    box.Text = "12.5"
                    ' With 12.5 both checks pass and show nothing; AndAlso runs InputCheak only
                    ' because the numeric check passed.
                    Assert.Empty(Answering(Sub() result = numeric("数値", False) AndAlso input("入力")))
                    Assert.True(result)
                    box.Text = "12a"
                    Assert.Equal({"数値"}, Answering(Sub() result = numeric("数値", False)))
                    Assert.False(result)
                    box.Text = ""
                    ' Empty text passes the numeric check only when empty is allowed, and
                    ' InputCheak fails on it with its own message.
                    Assert.Empty(Answering(Sub() result = numeric("数値", True)))
                    Assert.True(result)
                    Assert.Equal({"数値"}, Answering(Sub() result = numeric("数値", False)))
                    Assert.Equal({"入力"}, Answering(Sub() result = input("入力")))
                    Assert.False(result)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub NumericUpDown_DropsAPastedNonNumber_PutsZeroBackForATypedOne_AndSelectsOnFocus()
        OnUiThread(
            Sub()
                Using form As New Form(), box As New TestNumericUpDown With {.Maximum = 1000}
                    form.Controls.Add(box)
                    form.Show()
                    ' A non-number on the clipboard is dropped by the box, so nothing reaches
                    ' default handling, while 12 is passed on.
                    Clipboard.SetText("abc")
                    box.Paste()
                    Assert.Equal(0, box.Pasted)
                    Clipboard.SetText("12")
                    box.Paste()
                    Assert.Equal(1, box.Pasted)

                    box.Text = "x1"
                    box.Validate()
                    ' A typed non-number is replaced by 0 on validation.
                    Assert.Equal("0", box.Text)

                    box.Value = 345
                    ' The NumericUpDown's text sits in a child TextBox, whose selection shows what
                    ' focus selected.
                    Dim inner As TextBox = box.Controls.OfType(Of TextBox).First()
                    inner.SelectionLength = 0
                    box.Focused()
                    ' With TextActiveSelect at its default, focus selects all three characters of
                    ' 345.
                    Assert.Equal(3, inner.SelectionLength)
                    box.TextActiveSelect = False
                    inner.SelectionLength = 0
                    box.Focused()
                    ' With TextActiveSelect off, focus leaves the selection as it was.
                    Assert.Equal(0, inner.SelectionLength)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub DateBox_FormatsATypedDateToItsDateFormat()
        Using box As New TestDateBox()
            box.Text = "2026/3/5"
            box.Validate()
            ' The default DateFormat gives yyyy/MM/dd, with the month and day padded to two
            ' digits.
            Assert.Equal("2026/03/05", box.Text)
            box.DateFormat = "yyyy年MM月dd日"
            ' Eight digits with no slashes are read as yyyyMMdd and written in the new format.
            box.Text = "20260305"
            box.Validate()
            Assert.Equal("2026年03月05日", box.Text)
            box.Text = ""
            box.Validate()
            ' Empty text stays empty.
            Assert.Equal("", box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckChange_FlipsAVisibleBoxOnly()
        Using box As New ComCheckBox()
            ' CheckChange flips Checked on each call while the box is visible; once it is hidden,
            ' Checked is left alone.
            box.CheckChange()
            Assert.True(box.Checked)
            box.CheckChange()
            Assert.False(box.Checked)
            box.Visible = False
            box.CheckChange()
            Assert.False(box.Checked)
        End Using
    End Sub

End Class
