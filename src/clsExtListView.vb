''' <summary>
''' Draws a blue horizontal marker over the list after each repaint, for example to show where a
''' dragged row would land. WndProc lets the base control paint first, then on WM_PAINT draws along
''' the top edge of row LineBefore or the bottom edge of row LineAfter; setting both to -1 draws
''' nothing.
''' </summary>
Public NotInheritable Class clsExtListView
    Inherits Global.System.Windows.Forms.ListView
    Private Const WM_PAINT As Int32 = &HF

    Public Sub New()
        MyBase.New()
        ' -1 marks no row; WndProc draws only for indices from 0 to Items.Count - 1.
        lngLineBefore = -1
        lngLineAfter = -1
    End Sub

    Private Const DropLineWidth As Int32 = 15
    Private lngLineBefore As Int32
    Private lngLineAfter As Int32
    Public Property LineBefore() As Int32
        Get
            Return lngLineBefore
        End Get
        Set(ByVal Value As Int32)
            ' No repaint is requested here, so a new value appears only at the next paint.
            lngLineBefore = Value
            SetStyle(Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
        End Set
    End Property
    Public Property LineAfter() As Int32
        Get
            Return lngLineAfter
        End Get
        Set(ByVal Value As Int32)
            lngLineAfter = Value
            SetStyle(Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
        End Set
    End Property
    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        Dim iBounds As Drawing.Rectangle
        Dim blnMarked As Boolean = False
        Dim lngLineY As Int32
        If m.Msg = WM_PAINT Then
            If LineBefore >= 0 And LineBefore < Items.Count Then
                iBounds = Items(LineBefore).GetBounds(ItemBoundsPortion.Entire)
                lngLineY = iBounds.Top
                blnMarked = True
            End If
            ' Checked after LineBefore, so when both are valid the later one wins: LineBefore 2
            ' with LineAfter 5 puts the line under row 5.
            If LineAfter >= 0 And LineAfter < Items.Count Then
                iBounds = Items(LineAfter).GetBounds(ItemBoundsPortion.Entire)
                lngLineY = iBounds.Bottom
                blnMarked = True
            End If
            ' With no marker in range no line is drawn.
            If blnMarked Then DrawDropLine(iBounds.Left, iBounds.Right, lngLineY)
        End If
    End Sub
    Private Sub DrawDropLine(ByVal intLeft As Int32, ByVal intRight As Int32, ByVal lngTop As Int32)
        Using objGraphics As Drawing.Graphics = CreateGraphics()
            ' The line runs along the row's top (LineBefore) or bottom (LineAfter) edge. Right is
            ' exclusive, hence the -1.
            objGraphics.DrawLine(Drawing.Pens.Blue, intLeft, lngTop, intRight - 1, lngTop)
        End Using
    End Sub

End Class
