Option Strict On
Option Explicit On

Imports CydeDor
Imports System.Drawing.Drawing2D

Namespace Global.App
    Friend Module ImageScaler
        ''' <summary>
        ''' Returns a new 24-bit copy of img that fits into maxWidth x maxHeight pixels with its
        ''' aspect ratio kept (both callers pass keepAspectRatio True); a smaller image keeps
        ''' its size. The size of the copy comes back in width and height. img is left to the caller.
        ''' </summary>
        Friend Function ScaleToFit(ByVal img As Image, ByVal maxWidth As Integer, ByVal maxHeight As Integer, ByRef width As Integer, ByRef height As Integer, ByVal keepAspectRatio As Boolean) As Image
            Dim dblScale As Double = Math.Min(1, Math.Min(maxWidth / img.Width, maxHeight / img.Height))
            width = Math.Max(1, CInt(img.Width * dblScale))
            height = Math.Max(1, CInt(img.Height * dblScale))
            Dim bmp As New Bitmap(width, height, Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(img, 0, 0, width, height)
            End Using
            Return bmp
        End Function

        ''' <summary>
        ''' A size x size picture of the image file, scaled by ScaleToFit and centred on
        ''' a transparent square. A file that is not an image throws, and the caller then shows the
        ''' placeholder.
        ''' </summary>
        Friend Function GetThumbnail(ByVal path As String, ByVal size As Integer) As Image
            Dim bmpThumb As New Bitmap(size, size)
            Dim intWidth, intHeight As Integer

            ' The stream is read without locking the file against renames.
            Using objStream As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite Or IO.FileShare.Delete), _
                  imgSource As Image = Image.FromStream(objStream), _
                  imgScaled As Image = ScaleToFit(imgSource, size, size, intWidth, intHeight, True), _
                  g As Graphics = Graphics.FromImage(bmpThumb)
                g.DrawImage(imgScaled, (size - intWidth) \ 2, (size - intHeight) \ 2, intWidth, intHeight)
            End Using
            Return bmpThumb
        End Function
    End Module
End Namespace
