Partial Public NotInheritable Class BitmapLocker

    Private m_bits As Byte()
    Private m_bmData As System.Drawing.Imaging.BitmapData
    Private m_intPtr As IntPtr
    Private isLocked As Boolean = False
    Private isPremultiplied As Boolean = False ' Received from Image PixelFormat
    Private _Bitmap As Bitmap
    Private m_Width As Integer
    Private m_Height As Integer
    ''' <summary>
    ''' BitmapLocker prepares a System.Drawing.Bitmap for direct
    ''' access using Byte arrays.
    ''' </summary>
    ''' <param name="p_Bitmap">Refers to the Bitmap to lock in memory.</param>
    Public Sub New(ByVal p_Bitmap As Bitmap)
        ' A format equals itself Or'd with Indexed only when the Indexed flag bit is already set,
        ' so every palette-based format is rejected.
        If p_Bitmap.PixelFormat = (p_Bitmap.PixelFormat Or System.Drawing.Imaging.PixelFormat.Indexed) Then
            Throw New Exception("Bitmap is not in an acceptable pixel format.")
        End If
        _Bitmap = p_Bitmap
        ' Same flag test: true for any format carrying the Alpha bit.
        isPremultiplied = (Bitmap.PixelFormat = (Bitmap.PixelFormat Or System.Drawing.Imaging.PixelFormat.Alpha))

        m_Width = p_Bitmap.Width
        m_Height = p_Bitmap.Height
    End Sub

End Class
