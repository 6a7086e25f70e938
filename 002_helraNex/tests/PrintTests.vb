Imports System.Drawing.Printing

''' <summary>
''' Job 10: ComTextDocument's printing. (Job 11, ComSerialPort.SendRead, has no test here: Mono's
''' SerialPort sets DTR on opening, and Linux pseudo-terminals refuse that ioctl.)
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Prints as PrintDocument.Print does, page after page while HasMorePages, onto pictures: Mono's
    ''' Print wants an installed printer, and there is none here.
    ''' </summary>
    Private Class TestDocument
        Inherits ComTextDocument

        Public Function PrintPages(ByVal page As Rectangle, ByVal margins As Rectangle) As Integer
            Dim pages As Integer = 0
            Do
                Using picture As New Bitmap(page.Width, page.Height), g As Graphics = Graphics.FromImage(picture)
                    Dim e As New PrintPageEventArgs(g, margins, page, Nothing)
                    OnPrintPage(e)
                    pages += 1
                    If Not e.HasMorePages Then Return pages
                End Using
            Loop
        End Function
    End Class

    <Fact>
    Public Sub TextDocument_PrintsEveryLineOverAsManyPagesAsItNeeds_InsideTheMargins()
        Dim lines As Integer = 200
        Dim page As New Rectangle(0, 0, 827, 1169)
        Dim margins As New Rectangle(100, 100, 627, 969)
        Using document As New TestDocument With {.ValueString = String.Join(vbCrLf, Enumerable.Range(1, lines).Select(Function(i) "行" & i))}
            Dim perPage As Integer = (margins.Height - 2 * document.SysFont.Height) \ document.ValueFont.Height
            Dim needed As Integer = CInt(Math.Ceiling(lines / perPage))
            Assert.True(needed > 1)
            Assert.Equal(needed, document.PrintPages(page, margins))
            Assert.Equal(needed, document.PrintPages(page, margins))
        End Using
    End Sub

End Class
