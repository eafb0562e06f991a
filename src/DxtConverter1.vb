''' <summary>
''' Converts a DXT texture (DDS or TGA), opened through DevIL, into a PNG file the user names.
''' </summary>
Public Class DxtConverter1

    Private Sub ConvertButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertButton.Click
        If OpenTextureDialog.ShowDialog() = DialogResult.OK Then
            Try
                Dim texture As Bitmap = DevIL.DevIL.LoadBitmap(OpenTextureDialog.FileName)
                SavePngDialog.FileName = IO.Path.GetFileNameWithoutExtension(OpenTextureDialog.FileName) & ".png"
                If SavePngDialog.ShowDialog() = DialogResult.OK Then
                    texture.Save(SavePngDialog.FileName, Imaging.ImageFormat.Png)
                End If
                texture.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

End Class
