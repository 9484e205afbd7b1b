Imports CydeDor
Imports System.Drawing.Drawing2D

Namespace Global.App
	Partial Friend Module ImageScaler

		''' <summary>
		''' A size x size picture of the image file, scaled to fit with its aspect ratio kept and
		''' centred on a transparent square. A file that is not an image throws, and the caller
		''' then shows the placeholder.
		''' </summary>
		Friend Function GetThumbnail(ByVal path As String, ByVal size As Integer) As Image
			Dim bmpThumb As New Bitmap(size, size)
			Dim dblScale As Double

			' The stream is read without locking the file against renames.
			Using objStream As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite Or IO.FileShare.Delete)
				Using imgSource As Image = Image.FromStream(objStream)
					dblScale = Math.Min(size / imgSource.Width, size / imgSource.Height)
					Using g As Graphics = Graphics.FromImage(bmpThumb)
						g.InterpolationMode = InterpolationMode.HighQualityBicubic
						g.DrawImage(imgSource, CSng((size - imgSource.Width * dblScale) / 2), CSng((size - imgSource.Height * dblScale) / 2), CSng(imgSource.Width * dblScale), CSng(imgSource.Height * dblScale))
					End Using
				End Using
			End Using
			Return bmpThumb
		End Function

	End Module
End Namespace
