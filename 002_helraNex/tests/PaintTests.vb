''' <summary>
''' Jobs 8 and 9: gradients, hover swaps, tab colours, the image box, and the menus' font.
''' </summary>
Public Class PaintTests

    ''' <summary>
    ''' Lets a test move the mouse over a label and away.
    ''' </summary>
    Private Class HoverLabel
        Inherits ComLabel

        ''' <summary>
        ''' Hover raises the protected mouse-enter or mouse-leave handler directly, so a test can
        ''' drive hover without a real pointer; tests reach it through CallByName because the label
        ''' and button types share only Control.
        ''' </summary>
        Public Sub Hover(ByVal over As Boolean)
            If over Then OnMouseEnter(EventArgs.Empty) Else OnMouseLeave(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' Lets a test move the mouse over a button and away.
    ''' </summary>
    Private Class HoverButton
        Inherits ComButton

        Public Sub Hover(ByVal over As Boolean)
            If over Then OnMouseEnter(EventArgs.Empty) Else OnMouseLeave(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' Renders the control at its current size into a new bitmap via DrawToBitmap, so a test can
    ''' check pixels of what its paint code draws; the caller owns the returned bitmap.
    ''' </summary>
    Private Shared Function Drawn(ByVal ctl As Control) As Bitmap
        Dim picture As New Bitmap(ctl.Width, ctl.Height)
        ctl.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
        Return picture
    End Function

    <Fact>
    Public Sub LabelAndPanel_PaintAGradientInsideABorderWhenGradationFlagIsSet()
        OnUiThread(
            Sub()
                Using form As New Form(),
                      label As New ComLabel With {.Size = New Size(100, 20), .BackColor = Color.White},
                      panel As New ComPanel With {.Size = New Size(100, 40), .Top = 30, .BackColor = Color.White}
                    form.Controls.AddRange({label, panel})
                    form.Show()
                    ' The cast makes the array a Control array, and the gradient properties are
                    ' set by name because Control does not declare them.
                    For Each ctl As Control In {CType(label, Control), panel}
                        ' Before the flag is set, the centre pixel shows only the plain white
                        ' BackColor.
                        Assert.Equal(Color.White.ToArgb(), Drawn(ctl).GetPixel(50, 10).ToArgb())
                        CallByName(ctl, "GradationFlag", CallType.Let, True)
                        CallByName(ctl, "GradationColor1", CallType.Let, Color.Red)
                        CallByName(ctl, "GradationColor2", CallType.Let, Color.Blue)
                        CallByName(ctl, "GradationBorderColor", CallType.Let, Color.Black)
                        CallByName(ctl, "GradationDirection", CallType.Let, Drawing2D.LinearGradientMode.Horizontal)
                        Dim picture As Bitmap = Drawn(ctl)
                        ' Column 0 belongs to the border, so it must be exactly the border colour.
                        Assert.Equal(Color.Black.ToArgb(), picture.GetPixel(0, 10).ToArgb())
                        ' With horizontal mode the gradient runs from colour 1 at the left to
                        ' colour 2 at the right, so x=3 is mostly red and x=95 mostly blue; the
                        ' loose thresholds allow for blending.
                        Assert.True(picture.GetPixel(3, 10).R > 200 AndAlso picture.GetPixel(3, 10).B < 60)
                        Assert.True(picture.GetPixel(95, 10).B > 200 AndAlso picture.GetPixel(95, 10).R < 60)
                        ' At width 1 the gradient area inside the border has no width, and the
                        ' test expects painting still to succeed with the single column in the
                        ' border colour.
                        ctl.Width = 1
                        Assert.Equal(Color.Black.ToArgb(), Drawn(ctl).GetPixel(0, 10).ToArgb())
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LabelAndButton_SwapTextFontAndColourWhileTheMouseIsOver()
        Dim bold As New Font(FontFamily.GenericSansSerif, 11, FontStyle.Bold)
        For Each ctl As Control In {CType(New HoverLabel, Control), New HoverButton}
            ctl.Text = "在庫"
            CallByName(ctl, "MouseLeaveChangeText", CallType.Let, "在庫を見る")
            CallByName(ctl, "MouseLeaveChangeFont", CallType.Let, bold)
            CallByName(ctl, "MouseLeaveChangeFontColor", CallType.Let, Color.Blue)
            ' Until MouseLeaveChangeFlag is set, hovering must leave the text unchanged.
            CallByName(ctl, "Hover", CallType.Method, True)
            Assert.Equal("在庫", ctl.Text)
            CallByName(ctl, "MouseLeaveChangeFlag", CallType.Let, True)
            CallByName(ctl, "Hover", CallType.Method, True)
            Assert.Equal(("在庫を見る", bold, Color.Blue), (ctl.Text, ctl.Font, ctl.ForeColor))
            CallByName(ctl, "Hover", CallType.Method, False)
            ' On leave the text goes back to the original, and the fore colour is expected to be
            ' black rather than blue.
            Assert.Equal(("在庫", Color.Black.ToArgb()), (ctl.Text, ctl.ForeColor.ToArgb()))
            ' After leaving, the control no longer uses the hover font instance.
            Assert.NotSame(bold, ctl.Font)
            ' These controls are never put on a form, so each is disposed here.
            ctl.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub TabsImageBoxAndMenus_DrawTabsInTheirPagesColours_ShowAndDropAnImage_AndCarryTheFont()
        OnUiThread(
            Sub()
                ' A fixed temp path is overwritten on each run with a blank 30×20 PNG for the
                ' image box to load.
                Dim image As String = Path.Combine(Path.GetTempPath(), "App.Tests.png")
                Using bitmap As New Bitmap(30, 20)
                    bitmap.Save(image, Imaging.ImageFormat.Png)
                End Using
                Using form As New Form(), tabs As New ComTabControl With {.Size = New Size(200, 100)}, box As New ComImageBox With {.Top = 110}
                    tabs.TabPages.Add(New TabPage("赤") With {.BackColor = Color.Red, .ForeColor = Color.White})
                    tabs.TabPages.Add(New TabPage("青") With {.BackColor = Color.Blue})
                    form.Controls.AddRange({tabs, box})
                    form.Show()
                    Dim picture As Bitmap = Drawn(tabs)
                    Dim first As Rectangle = tabs.GetTabRect(0)
                    ' Sampling 3 pixels inside each tab's rectangle avoids its edges and checks
                    ' that the tab is filled with its page's BackColor.
                    Assert.Equal(Color.Red.ToArgb(), picture.GetPixel(first.Left + 3, first.Top + 3).ToArgb())
                    Dim second As Rectangle = tabs.GetTabRect(1)
                    Assert.Equal(Color.Blue.ToArgb(), picture.GetPixel(second.Left + 3, second.Top + 3).ToArgb())

                    ' The picture box sits inside the image box's first child control; First
                    ' throws if there is none.
                    Dim shown As PictureBox = box.Controls(0).Controls.OfType(Of PictureBox).First()
                    Assert.True(box.ImageShow(image))
                    Assert.Equal(New Size(30, 20), shown.Image.Size)
                    ' A path that does not exist returns False and, as the next assertion checks,
                    ' keeps the image already shown.
                    Assert.False(box.ImageShow(image & ".missing"))
                    Assert.NotNull(shown.Image)
                    box.ImageDelete()
                    Assert.Null(shown.Image)
                End Using
                Using container As New ComponentModel.Container(), menu As New ComMenu()
                    Dim item As New ComMenuItem(container)
                    ' Passing the container to the item's constructor is expected to add the item
                    ' to it, giving a count of 1, and to give the item a 9.75-point default font.
                    Assert.Equal((1, "ＭＳ ゴシック", 9.75F), (container.Components.Count, item.Font.OriginalFontName, item.Font.Size))
                    ' A context menu's default font has the same name but a 9-point size.
                    Assert.Equal(("ＭＳ ゴシック", 9.0F), (New ComContextMenu().Font.OriginalFontName, New ComContextMenu().Font.Size))
                    Assert.Equal("ＭＳ ゴシック", menu.Font.OriginalFontName)
                End Using
            End Sub)
    End Sub

End Class
