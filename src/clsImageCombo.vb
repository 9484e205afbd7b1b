''' <summary>
''' Owner-draws a drop-down-list combo box whose rows show an optional image from ImageList,
''' indented text and per-item colors and font taken from clsImageComboItem entries. Items of other
''' types are wrapped in a temporary item holding their display text. OnMeasureItem grows row height
''' to fit the images and records a drop-down height, which OnDrawItem then applies. The public Font
''' property holds the font used to draw text, while the base font is kept at 9 points or more.
''' </summary>
Public NotInheritable Class clsImageCombo
    Inherits Global.System.Windows.Forms.ComboBox

    Public Sub New()
        MyBase.New()
        MyBase.DrawMode = DrawMode.OwnerDrawVariable
        MyBase.DropDownStyle = ComboBoxStyle.DropDownList
        MyBase.DisplayMember = "Text"

        cFont = MyBase.Font.Clone
        MyBase.Font = New System.Drawing.Font(Font.Name, 9)
    End Sub

    Private cFont As Drawing.Font
    Private iImageList As ImageList
    Private iMaxDropDownHeight As Integer

    Public Overloads Property Font() As Drawing.Font
        'Returns the combo's current font
        Get
            Return cFont
        End Get
        'Set the combo's font, setting the size to 9 if the font is smaller than that
        Set(ByVal Value As Drawing.Font)
            cFont = Value
            ' The base font keeps its own name and only takes the size: a 12 pt font makes it 12
            ' pt, while an 8 pt font leaves it at 9 pt and text is still drawn in 8 pt from cFont.
            If cFont.Size > 9 Then MyBase.Font = New System.Drawing.Font(MyBase.Font.Name, cFont.Size) Else MyBase.Font = New System.Drawing.Font(MyBase.Font.Name, 9)
        End Set
    End Property

    Public Property ImageList() As ImageList
        Get
            Return iImageList
        End Get
        Set(ByVal Value As ImageList)
            iImageList = Value
        End Set
    End Property

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim iImage As Drawing.Image = Nothing
        Dim iCustomItem As clsImageComboItem
        ' Index -1 is the edit area with no row, so the selected item or the combo's Text is drawn
        ' instead.
        If e.Index = -1 Then
            If TypeOf SelectedItem Is clsImageComboItem Then
                iCustomItem = CType(SelectedItem, clsImageComboItem)
            Else
                iCustomItem = New clsImageComboItem(Me.Text)
            End If
        Else
            If TypeOf Items(e.Index) Is clsImageComboItem Then
                iCustomItem = CType(Items(e.Index), clsImageComboItem)
            Else
                iCustomItem = New clsImageComboItem(Me.GetItemText(Items(e.Index)))
            End If
        End If
        Dim iSize As Drawing.Size
        If iImageList IsNot Nothing Then iSize = iImageList.ImageSize
        Dim iLeft As Integer = 0
        Dim iImageLeft As Integer = iSize.Width
        ' Only drop-down rows are indented: with 16 px images and Indentation 2, iImageLeft is 37
        ' and the image goes at x 21. The edit area keeps the image at 0.
        If (e.State And DrawItemState.ComboBoxEdit) = 0 Then
            iImageLeft = 10 * iCustomItem.Indentation + iSize.Width + 1
            iLeft = iImageLeft - iSize.Width
        End If
        Dim iFont As Drawing.Font
        If iCustomItem.Font Is Nothing Then
            iFont = cFont
        Else
            iFont = iCustomItem.Font
        End If
        Dim iForeColor As Drawing.Color
        ' Item colors apply only to unselected rows, so the selection highlight keeps the system
        ' colors.
        If (e.State And DrawItemState.Selected) = 0 AndAlso (iCustomItem.ForeColor <> Drawing.Color.Empty) Then
            iForeColor = iCustomItem.ForeColor
        Else
            iForeColor = e.ForeColor
        End If
        If ImageList IsNot Nothing Then
            With ImageList.Images
                ' ImageKey takes precedence; ImageIndex is used only when it falls inside the
                ' image list.
                If .ContainsKey(iCustomItem.ImageKey) Then
                    iImage = .Item(iCustomItem.ImageKey)
                ElseIf iCustomItem.ImageIndex <> -1 AndAlso iCustomItem.ImageIndex < .Count Then
                    iImage = .Item(iCustomItem.ImageIndex)
                End If
            End With
        End If
        If (e.State And DrawItemState.Selected) = 0 AndAlso (iCustomItem.BackColor <> Drawing.Color.Empty) Then
            Using iBrush As New Drawing.SolidBrush(iCustomItem.BackColor)
                e.Graphics.FillRectangle(iBrush, e.Bounds)
            End Using
        Else
            e.DrawBackground()
        End If
        If iImage IsNot Nothing Then
            e.Graphics.DrawImage(iImage, e.Bounds.X + iLeft, e.Bounds.Y)
        End If
        ' Text starts 5 px right of the image column and is kept on one line, trimmed with an
        ' ellipsis.
        Dim iRectangle As New Drawing.Rectangle(e.Bounds.X + iImageLeft + 5, e.Bounds.Y, e.Bounds.Width - iImageLeft, e.Bounds.Height)
        Dim iFormat As New Drawing.StringFormat(Drawing.StringFormatFlags.NoWrap)
        iFormat.Alignment = Drawing.StringAlignment.Near
        iFormat.LineAlignment = Drawing.StringAlignment.Center
        iFormat.Trimming = Drawing.StringTrimming.EllipsisCharacter
        Using iBrush As New Drawing.SolidBrush(iForeColor)
            e.Graphics.DrawString(iCustomItem.Text, iFont, iBrush, iRectangle, iFormat)
        End Using
        iFormat.Dispose()
        MyBase.OnDrawItem(e)
        ' The height comes from OnMeasureItem and stays 0 until a row has been measured.
        If iMaxDropDownHeight <> 0 Then DropDownHeight = iMaxDropDownHeight
    End Sub

    Protected Overrides Sub OnMeasureItem(ByVal e As System.Windows.Forms.MeasureItemEventArgs)
        Dim iImageSize As Drawing.Size
        Dim iItemHeight As Integer
        If ImageList IsNot Nothing Then
            iImageSize = ImageList.ImageSize
            iItemHeight = iImageSize.Height + 2
        End If
        ' Height only grows: 16 px images give 18, which replaces any smaller default.
        If iItemHeight > e.ItemHeight Then e.ItemHeight = iItemHeight
        Dim iItemCount As Integer = Items.Count
        If iItemCount > MaxDropDownItems Then iItemCount = MaxDropDownItems
        ' With 20 items, MaxDropDownItems 8 and rows 18 px high, this gives 18 × 8 + 3 = 147.
        iMaxDropDownHeight = e.ItemHeight * iItemCount + 3
        MyBase.OnMeasureItem(e)
    End Sub

End Class
