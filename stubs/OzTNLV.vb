' Stand-in for the maker's OzTNLV library (not available here): a ListView of a folder's
' pictures as thumbnails, with the members that OzTrim's Form1 and its designer use.
Imports System.Drawing
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

Namespace OzTNLV
    Public Class OzMakeListViewCompletedEventArgs
        Inherits EventArgs
        Public Property AllFiles As String()
    End Class

    Public Class OzSelectedIndexChangedEventArgs
        Inherits EventArgs
        Public Property SelectedFile As String()
        Public Property SelectedIndex As Integer()
    End Class

    Public Class OzTNLV
        Inherits ListView

        Private Shared ReadOnly _Exts As String() = {".jpg", ".jpeg", ".png", ".gif", ".bmp"}
        Private _Dir As String
        Private _Gen As Integer      'リストの世代 (新しいフォルダで古い作成を破棄)

        Public Property OzAutoSaveThumbnail As Boolean
        Public Property OzBackColor As Color
        Public Property OzCheckBox As Boolean
        Public Property OzColorDeapth As ColorDepth
        Public Property OzEnableZip As Boolean
        Public Property OzMultiSelect As Boolean
        Public Property OzSelectedColor As Color
        Public Property OzSelectedFile As String()
        Public Property OzThumbnailSize As Size

        Public Event OzMakeListViewCompleted(ByVal sender As Object, ByVal e As OzMakeListViewCompletedEventArgs)
        Public Event OzSelectedIndexChanged(ByVal sender As Object, ByVal e As OzSelectedIndexChangedEventArgs)

        ' Setting a folder builds its list on another thread; Nothing lists nothing.
        Public Property OzDirectory As String
            Get
                Return _Dir
            End Get
            Set(ByVal value As String)
                _Dir = value
                _Gen += 1
                If value Is Nothing Then Exit Property
                Dim Gen As Integer = _Gen
                Dim Thr As New Thread(Sub() _Make(Gen, value))
                Thr.IsBackground = True
                Thr.Start()
            End Set
        End Property

        Private Sub _Make(ByVal Gen As Integer, ByVal Dir As String)
            Try
                Dim Fls As String() = Directory.GetFiles(Dir).Where(Function(F) _Exts.Contains(Path.GetExtension(F).ToLowerInvariant())).OrderBy(Function(F) F, StringComparer.Ordinal).ToArray()
                Dim Img As New ImageList With {.ImageSize = OzThumbnailSize, .ColorDepth = OzColorDeapth}
                For Each Fl As String In Fls
                    Img.Images.Add(_Thumb(Fl))
                Next
                Dim Done As Boolean = CBool(Invoke(Function() _SetItems(Gen, Fls, Img)))
                If Done Then RaiseEvent OzMakeListViewCompleted(Me, New OzMakeListViewCompletedEventArgs With {.AllFiles = Fls})
            Catch ex As Exception
                ' A folder that can't be read, or a control closed meanwhile, lists nothing.
            End Try
        End Sub

        ' The picture fitted into the thumbnail size, keeping its proportions.
        Private Function _Thumb(ByVal Fl As String) As Bitmap
            Dim Bmp As New Bitmap(OzThumbnailSize.Width, OzThumbnailSize.Height)
            Try
                Using Fs As New FileStream(Fl, FileMode.Open, FileAccess.Read), Src As Image = Image.FromStream(Fs), G As Graphics = Graphics.FromImage(Bmp)
                    Dim Rt As Single = Math.Min(Bmp.Width / Src.Width, Bmp.Height / Src.Height)
                    Dim W As Single = Src.Width * Rt, H As Single = Src.Height * Rt
                    G.DrawImage(Src, (Bmp.Width - W) / 2, (Bmp.Height - H) / 2, W, H)
                End Using
            Catch ex As Exception
                ' A file that is no picture keeps a blank thumbnail.
            End Try
            Return Bmp
        End Function

        ' Runs on the control's thread; a list of an older folder is dropped.
        Private Function _SetItems(ByVal Gen As Integer, ByVal Fls As String(), ByVal Img As ImageList) As Boolean
            If Gen <> _Gen Then Return False
            BeginUpdate()
            Items.Clear()
            LargeImageList = Img
            For Idx As Integer = 0 To Fls.Length - 1
                Items.Add(New ListViewItem(Path.GetFileName(Fls(Idx)), Idx) With {.Tag = Fls(Idx)})
            Next
            EndUpdate()
            Return True
        End Function

        Protected Overrides Sub OnDrawItem(ByVal e As DrawListViewItemEventArgs)
            MyBase.OnDrawItem(e)
            Using Bk As New SolidBrush(OzBackColor)
                e.Graphics.FillRectangle(Bk, e.Bounds)
            End Using
            Dim Thm As Image = LargeImageList.Images(e.Item.ImageIndex)
            e.Graphics.DrawImage(Thm, e.Bounds.X + (e.Bounds.Width - Thm.Width) \ 2, e.Bounds.Y + 2)
            Dim Txt As New Rectangle(e.Bounds.X, e.Bounds.Y + Thm.Height + 4, e.Bounds.Width, e.Bounds.Height - Thm.Height - 4)
            TextRenderer.DrawText(e.Graphics, e.Item.Text, Font, Txt, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
            If e.Item.Selected Then
                Using Pn As New Pen(OzSelectedColor, 2)
                    e.Graphics.DrawRectangle(Pn, e.Bounds.X + 1, e.Bounds.Y + 1, e.Bounds.Width - 2, e.Bounds.Height - 2)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If SelectedItems.Count = 0 Then Exit Sub
            Dim Sel As ListViewItem() = SelectedItems.Cast(Of ListViewItem).ToArray()
            RaiseEvent OzSelectedIndexChanged(Me, New OzSelectedIndexChangedEventArgs With {
                .SelectedFile = Sel.Select(Function(I) CStr(I.Tag)).ToArray(),
                .SelectedIndex = Sel.Select(Function(I) I.Index).ToArray()})
        End Sub
    End Class
End Namespace
