''' <summary>
''' A PictureBox that loads a picture file into its own bitmap, draws it scaled to fit and centred,
''' and lets a left-button drag mark a selection rectangle kept in picture pixels. Setting
''' OzImageFile loads the file, repaints and raises OzImageFileChanged. Setting OzSelectedRectangle
''' clips the value to the picture and to OzMaximumWidth and OzMaximumHeight, and raises
''' OzSelectedRectangleChanged only when the clipped result differs from the current one. _Scale and
''' _Origin give the fit factor and the top-left corner of the drawn picture; OnPaint uses them to
''' map picture coordinates to the screen, and _ToImage uses them to map mouse points back. The two
''' event argument classes carry the new file name and the new rectangle.
''' </summary>
Public Class OzImageFileChangedEventArgs
    Inherits System.EventArgs
    Public Property ImageFile As String
End Class

Public Class OzSelectedRectangleChangedEventArgs
    Inherits System.EventArgs
    Public Property SelectedRectangle As Rectangle
End Class

'-------------------------------------------------------------------------------
'　画像表示と矩形選択
'-------------------------------------------------------------------------------
Public Class OzPB
    Inherits PictureBox

    ''' <summary>
    ''' Starts as Nothing, which VB's = treats as equal to "", so OzImageSize is empty until a file
    ''' is loaded.
    ''' </summary>
    Dim _ImageFile As String            '表示中のファイル ("*" はファイルなし)
    Dim _SelRct As Rectangle            '選択矩形 (画像の座標)
    Dim _DrgPnt As Point                'ドラッグ開始点 (画像の座標)

    ''' <summary>
    ''' Of these properties, the class itself reads only OzAllowSelect, OzDotLine, OzMaximumWidth,
    ''' OzMaximumHeight, OzSelectedRectangleColor, OzSelectedRectangleWidth and OzSrcBitmap; the
    ''' others only hold what they are given.
    ''' </summary>
    Public Property OzAlignBottom As Boolean
    Public Property OzAlignHightCenter As Boolean
    Public Property OzAlignLeft As Boolean
    Public Property OzAlignRight As Boolean
    Public Property OzAlignTop As Boolean
    Public Property OzAlignWidthCenter As Boolean
    Public Property OzAllowClear As Boolean
    Public Property OzAllowCopyClipBoard As Boolean
    Public Property OzAllowKeyMove As Boolean
    Public Property OzAllowMenu As Boolean
    Public Property OzAllowOuterDrag As Boolean
    Public Property OzAllowPaste As Boolean
    Public Property OzAllowReset As Boolean
    Public Property OzAllowSelect As Boolean
    Public Property OzAllowWheel As Boolean
    Public Property OzAllowZip As Boolean
    Public Property OzAlpha As Single
    Public Property OzAspectRatio As Single
    Public Property OzCommentColor As Color
    Public Property OzCommentFont As Font
    Public Property OzCommentText As String
    Public Property OzCurrentScale As Single
    Public Property OzDisplayRectangle As Rectangle
    Public Property OzDotLine As Boolean
    Public Property OzDragOuter As Boolean
    Public Property OzEnableComment As Boolean
    Public Property OzEnableTooltip As Boolean
    Public Property OzFlipHorizontal As Boolean
    Public Property OzFlipVertical As Boolean
    Public Property OzGripHandleColor As Color
    Public Property OzInnerFit As Boolean
    ''' <summary>
    ''' Both limits start at 0, and the rectangle setter takes the minimum with them, so every
    ''' selection has zero size until they are raised.
    ''' </summary>
    Public Property OzMaximumHeight As Integer
    Public Property OzMaximumWidth As Integer
    Public Property OzMinimumHeight As Integer
    Public Property OzMinimumWidth As Integer
    Public Property OzNormalDrop As Boolean
    Public Property OzOuterFit As Boolean
    Public Property OzRotateLeft As Boolean
    Public Property OzRotateRight As Boolean
    Public Property OzSelectedRectangleColor As Color
    Public Property OzSelectedRectangleWidth As Integer
    Public Property OzSrcBitmap As Bitmap

    Public Event OzImageFileChanged(ByVal sender As Object, ByVal e As OzImageFileChangedEventArgs)
    Public Event OzSelectedRectangleChanged(ByVal sender As Object, ByVal e As OzSelectedRectangleChangedEventArgs)

    '-------------------------------------------------------------------------------
    '　画像ファイル
    '-------------------------------------------------------------------------------
    Public Property OzImageFile As String
        Get
            Return _ImageFile
        End Get
        Set(ByVal value As String)
            ' Setting the same name again does nothing: no reload, no repaint and no event.
            If value = _ImageFile Then Exit Property
            ' "*" leaves OzSrcBitmap as it is; OzImageSize then reports no picture, so nothing is
            ' drawn.
            If value <> "*" Then
                ' The image is copied into a new Bitmap so the stream and the file can be closed
                ' at once; a missing or unreadable file throws here, before _ImageFile changes.
                Using Fs As New System.IO.FileStream(value, System.IO.FileMode.Open, System.IO.FileAccess.Read), Img As Image = Image.FromStream(Fs)
                    OzSrcBitmap = New Bitmap(Img)
                End Using
            End If
            _ImageFile = value
            Invalidate()
            ' Only a real file raises the event.
            If value <> "*" Then RaiseEvent OzImageFileChanged(Me, New OzImageFileChangedEventArgs With {.ImageFile = value})
        End Set
    End Property

    '-------------------------------------------------------------------------------
    '　画像サイズ (ファイルなしは 0)
    '-------------------------------------------------------------------------------
    Public ReadOnly Property OzImageSize As Size
        Get
            If _ImageFile = "*" OrElse _ImageFile = "" Then Return Size.Empty
            Return OzSrcBitmap.Size
        End Get
    End Property

    '-------------------------------------------------------------------------------
    '　選択矩形 (画像内、最大サイズ以下に収める)
    '-------------------------------------------------------------------------------
    Public Property OzSelectedRectangle As Rectangle
        Get
            Return _SelRct
        End Get
        Set(ByVal value As Rectangle)
            ' Clips to the picture: with a 400x300 picture, (300, 250, 200, 100) becomes (300,
            ' 250, 100, 50). With no picture the result is empty.
            Dim Rct As Rectangle = Rectangle.Intersect(value, New Rectangle(Point.Empty, OzImageSize))
            Rct.Width = Math.Min(Rct.Width, OzMaximumWidth)
            Rct.Height = Math.Min(Rct.Height, OzMaximumHeight)
            ' An unchanged result raises nothing, so a handler that sets the same rectangle back
            ' causes no further event.
            If Rct = _SelRct Then Exit Property
            _SelRct = Rct
            Invalidate()
            RaiseEvent OzSelectedRectangleChanged(Me, New OzSelectedRectangleChangedEventArgs With {.SelectedRectangle = Rct})
        End Set
    End Property

    '-------------------------------------------------------------------------------
    '　表示倍率と表示位置 (縦横比を保って中央に収める)
    '-------------------------------------------------------------------------------
    Private Function _Scale() As Single
        Dim Siz As Size = OzImageSize
        ' Zero means no picture; the callers that divide by the scale or draw with it check for
        ' zero first.
        If Siz.Width = 0 OrElse Siz.Height = 0 Then Return 0
        ' The smaller ratio fits the whole picture: a 400x300 picture in a 500x600 client gives
        ' min(1.25, 2) = 1.25.
        Return Math.Min(ClientSize.Width / Siz.Width, ClientSize.Height / Siz.Height)
    End Function

    Private Function _Origin() As PointF
        Dim Scl As Single = _Scale()
        ' Centres the scaled picture: in that example it is drawn at 500x375, so the origin is (0,
        ' 112.5).
        Return New PointF((ClientSize.Width - OzImageSize.Width * Scl) / 2, (ClientSize.Height - OzImageSize.Height * Scl) / 2)
    End Function

    Private Function _ToImage(ByVal Pnt As Point) As Point
        Dim Org As PointF = _Origin()
        Dim Scl As Single = _Scale()
        ' The inverse of the drawing map, clamped to the picture, so a point in the margin lands
        ' on the picture's edge; continuing the example, (250, 300) maps to (200, 150).
        Return New Point(Math.Max(0, Math.Min(OzImageSize.Width, CInt((Pnt.X - Org.X) / Scl))), Math.Max(0, Math.Min(OzImageSize.Height, CInt((Pnt.Y - Org.Y) / Scl))))
    End Function

    '-------------------------------------------------------------------------------
    '　マウスでの矩形選択
    '-------------------------------------------------------------------------------
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Left AndAlso OzAllowSelect AndAlso _Scale() > 0 Then _DrgPnt = _ToImage(e.Location)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If e.Button <> MouseButtons.Left OrElse Not OzAllowSelect OrElse _Scale() = 0 Then Exit Sub
        Dim Pnt As Point = _ToImage(e.Location)
        ' Orders the corners so that a drag in any direction gives a non-negative width and
        ' height; the setter then clips the rectangle and raises the event.
        OzSelectedRectangle = Rectangle.FromLTRB(Math.Min(Pnt.X, _DrgPnt.X), Math.Min(Pnt.Y, _DrgPnt.Y), Math.Max(Pnt.X, _DrgPnt.X), Math.Max(Pnt.Y, _DrgPnt.Y))
    End Sub

    '-------------------------------------------------------------------------------
    '　描画
    '-------------------------------------------------------------------------------
    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
        MyBase.OnPaint(pe)
        Dim Scl As Single = _Scale()
        If Scl = 0 Then Exit Sub
        Dim Org As PointF = _Origin()
        pe.Graphics.DrawImage(OzSrcBitmap, Org.X, Org.Y, OzImageSize.Width * Scl, OzImageSize.Height * Scl)
        ' An empty selection draws no frame.
        If _SelRct.Width = 0 OrElse _SelRct.Height = 0 Then Exit Sub
        Using Pn As New Pen(OzSelectedRectangleColor, OzSelectedRectangleWidth)
            If OzDotLine Then Pn.DashStyle = Drawing2D.DashStyle.Dot
            ' Maps the selection to the screen with the same scale and origin as the picture.
            pe.Graphics.DrawRectangle(Pn, Org.X + _SelRct.X * Scl, Org.Y + _SelRct.Y * Scl, _SelRct.Width * Scl, _SelRct.Height * Scl)
        End Using
    End Sub
End Class
