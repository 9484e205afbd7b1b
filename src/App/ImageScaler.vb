Option Strict On
Option Explicit On

Imports CydeDor
Imports System.Drawing.Drawing2D

Namespace Global.App
    Partial Friend Module ImageScaler
        ''' <summary>
        ''' Returns a new 24-bit copy of img that fits into maxWidth x maxHeight pixels; a smaller
        ''' image keeps its size. With keepAspectRatio False each side is cut to its maximum on its
        ''' own. The size of the copy comes back in width and height. img is left to the caller.
        ''' </summary>
        Friend Function resizePicAndMemStream(ByVal img As Image, ByVal maxWidth As Integer, ByVal maxHeight As Integer, ByRef width As Integer, ByRef height As Integer, ByVal keepAspectRatio As Boolean) As Image
            width = img.Width
            height = img.Height
            If keepAspectRatio Then
                Dim dblScale As Double = Math.Min(1, Math.Min(maxWidth / img.Width, maxHeight / img.Height))
                width = Math.Max(1, CInt(img.Width * dblScale))
                height = Math.Max(1, CInt(img.Height * dblScale))
            Else
                width = Math.Max(1, Math.Min(width, maxWidth))
                height = Math.Max(1, Math.Min(height, maxHeight))
            End If
            Dim bmp As New Bitmap(width, height, Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(img, 0, 0, width, height)
            End Using
            Return bmp
        End Function
    End Module
End Namespace
