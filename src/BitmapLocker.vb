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
        ' Same flag test: true for any format carrying the premultiplied-alpha bit.
        isPremultiplied = (Bitmap.PixelFormat = (Bitmap.PixelFormat Or System.Drawing.Imaging.PixelFormat.PAlpha))

        m_Width = p_Bitmap.Width
        m_Height = p_Bitmap.Height
    End Sub

    Public ReadOnly Property Bitmap As Bitmap
        Get
            Return _Bitmap
        End Get
    End Property

    ''' <summary>
    ''' Locks the whole bitmap as 32-bit ARGB and copies its bytes into m_bits.
    ''' </summary>
    Public Sub LockBits()
        m_bmData = _Bitmap.LockBits(New Rectangle(0, 0, m_Width, m_Height), System.Drawing.Imaging.ImageLockMode.ReadWrite, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        m_intPtr = m_bmData.Scan0
        m_bits = New Byte(m_bmData.Stride * m_Height - 1) {}
        System.Runtime.InteropServices.Marshal.Copy(m_intPtr, m_bits, 0, m_bits.Length)
        isLocked = True
    End Sub

    Public Function getColor(ByVal x As Integer, ByVal y As Integer) As Color
        Dim i As Integer = y * m_bmData.Stride + x * 4
        Return Color.FromArgb(m_bits(i + 3), m_bits(i + 2), m_bits(i + 1), m_bits(i))
    End Function

    Public Sub SetPixel(ByVal x As Integer, ByVal y As Integer, ByVal c As Color)
        Dim i As Integer = y * m_bmData.Stride + x * 4
        m_bits(i) = c.B
        m_bits(i + 1) = c.G
        m_bits(i + 2) = c.R
        m_bits(i + 3) = c.A
    End Sub

    ''' <summary>
    ''' Copies m_bits back into the bitmap when writeBack is True, then unlocks it.
    ''' </summary>
    Public Sub UnlockBits(ByVal writeBack As Boolean)
        If writeBack Then System.Runtime.InteropServices.Marshal.Copy(m_bits, 0, m_intPtr, m_bits.Length)
        _Bitmap.UnlockBits(m_bmData)
        isLocked = False
    End Sub

End Class
