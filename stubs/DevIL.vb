' Stand-in for the DevIL.NET wrapper, which no registry here serves. It holds only the member
' that MapConv calls, DevIL.LoadBitmap, written over the DevIL image library itself (libIL.so.1,
' Debian package libdevil1c2) by P/Invoke, so it really decodes DDS and TGA files.
Imports System.Runtime.InteropServices

Namespace Global.DevIL.Unmanaged
    Public Module IL
        Public Const IL_BGRA As Integer = &H80E1
        Public Const IL_UNSIGNED_BYTE As Integer = &H1401
        Public Const IL_ORIGIN_SET As Integer = &H600
        Public Const IL_ORIGIN_UPPER_LEFT As Integer = &H602
        Public Const IL_IMAGE_WIDTH As Integer = &HDE4
        Public Const IL_IMAGE_HEIGHT As Integer = &HDE5

        <DllImport("libIL.so.1")> Public Sub ilInit()
        End Sub
        <DllImport("libIL.so.1")> Public Sub ilGenImages(ByVal num As Integer, ByRef image As Integer)
        End Sub
        <DllImport("libIL.so.1")> Public Sub ilBindImage(ByVal image As Integer)
        End Sub
        <DllImport("libIL.so.1")> Public Sub ilDeleteImages(ByVal num As Integer, ByRef image As Integer)
        End Sub
        <DllImport("libIL.so.1")> Public Function ilEnable(ByVal mode As Integer) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function
        <DllImport("libIL.so.1")> Public Function ilOriginFunc(ByVal mode As Integer) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function
        <DllImport("libIL.so.1", CharSet:=CharSet.Ansi)> Public Function ilLoadImage(ByVal fileName As String) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function
        <DllImport("libIL.so.1")> Public Function ilGetInteger(ByVal mode As Integer) As Integer
        End Function
        <DllImport("libIL.so.1")> Public Function ilCopyPixels(ByVal xOff As Integer, ByVal yOff As Integer, ByVal zOff As Integer, ByVal width As Integer, ByVal height As Integer, ByVal depth As Integer, ByVal format As Integer, ByVal type As Integer, ByVal data As IntPtr) As Integer
        End Function
    End Module
End Namespace

Namespace Global.DevIL
    Public Class DevIL
        ''' <summary>
        ''' Decodes any image file DevIL reads (DDS, TGA, ...) into a 32-bit ARGB bitmap.
        ''' </summary>
        Public Shared Function LoadBitmap(ByVal path As String) As Bitmap
            Dim image As Integer
            Unmanaged.ilInit()
            Unmanaged.ilEnable(Unmanaged.IL_ORIGIN_SET)
            Unmanaged.ilOriginFunc(Unmanaged.IL_ORIGIN_UPPER_LEFT)
            Unmanaged.ilGenImages(1, image)
            Unmanaged.ilBindImage(image)
            Try
                If Not Unmanaged.ilLoadImage(path) Then Throw New IO.IOException("DevIL could not load " & path)
                Dim width As Integer = Unmanaged.ilGetInteger(Unmanaged.IL_IMAGE_WIDTH)
                Dim height As Integer = Unmanaged.ilGetInteger(Unmanaged.IL_IMAGE_HEIGHT)
                Dim result As New Bitmap(width, height, Imaging.PixelFormat.Format32bppArgb)
                Dim data As Imaging.BitmapData = result.LockBits(New Rectangle(0, 0, width, height), Imaging.ImageLockMode.WriteOnly, Imaging.PixelFormat.Format32bppArgb)
                Unmanaged.ilCopyPixels(0, 0, 0, width, height, 1, Unmanaged.IL_BGRA, Unmanaged.IL_UNSIGNED_BYTE, data.Scan0)
                result.UnlockBits(data)
                Return result
            Finally
                Unmanaged.ilDeleteImages(1, image)
            End Try
        End Function
    End Class
End Namespace
