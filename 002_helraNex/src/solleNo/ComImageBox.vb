Namespace solleNo
Public Class ComImageBox

    ''' <summary>
    ''' イメージの読み込む
    ''' </summary>
    ''' <param name="strPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImageShow(ByVal strPath As String) As Boolean

        Try
            ' Image.FromFile keeps the file open until the image is disposed, as ImageDelete does,
            ' and as is done here with the image it replaces. On failure the current image stays and
            ' False is returned.
            Dim imgOld As Image = pcbPictureBox.Image
            pcbPictureBox.Image = Image.FromFile(strPath)
            If Not imgOld Is Nothing Then imgOld.Dispose()
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' イメージの削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ImageDelete()

        If Not pcbPictureBox.Image Is Nothing Then
            pcbPictureBox.Image.Dispose()
            pcbPictureBox.Image = Nothing
        End If

    End Sub

End Class
End Namespace
