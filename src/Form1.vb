' Lets the user pick an image through a directory tree and a file list, shows it in _PB, and
' writes out a trimmed and optionally resized result through _Wrt, either to a file or, with
' _RB_CB checked, without a save dialog. The selection rectangle and output size are kept in step
' between _PB and the up-down controls, with limits set from the loaded image's size. _NoWk is
' shared by the event handlers: a handler that sets other controls raises it first, so the events
' those controls fire back return early instead of re-entering. Settings are read at load after
' _FmEnb is set, and written at closing. Every handler catches its own exceptions and hands them
' to _LogOut, so a failure is logged and the form keeps running.
Partial Public Class Form1
    ''' <summary>
    ''' Set True by a handler just before it changes controls whose events lead back to these
    ''' handlers, and set False when it finishes; the selection, rectangle and value-changed
    ''' handlers return at once while it is True.
    ''' </summary>
    Dim _NoWk As Boolean            '処理中はイベントを無効
    Dim _WMod As Boolean            '画像に変更が加えられたかどうか
    Dim _PrvRct As Rectangle        '以前の矩形範囲

#Region "コントロールイベント"
    '-------------------------------------------------------------------------------
    '　フォームロード
    '-------------------------------------------------------------------------------
    Private Sub Me_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Fixed pixel layout for the three split containers, set in code on every load.
            _SC01.SplitterDistance = 170
            _SC02.SplitterDistance = 260
            _SC03.SplitterDistance = 438
            ' Stops the second pane of _SC01 from being dragged narrower than 620 pixels.
            _SC01.Panel2MinSize = 620
            _PB.OzAllowMenu = False
            _PB.OzAllowWheel = False
            ' 9999 is the open upper bound for the output size; it is restored whenever resizing
            ' is on or no image is loaded.
            _UD_OutW.Maximum = 9999
            _UD_OutH.Maximum = 9999

            ' Set before _ReadIni, because _DirTV_DirectoryChanged ignores every event while
            ' _FmEnb is False. A directory change raised from here on, including during _ReadIni,
            ' therefore reaches the file list.
            _FmEnb = True       'フォームイベント有効
            _ReadIni()

        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    '　フォームクロース
    '-------------------------------------------------------------------------------
    Private Sub Me_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The exception is only logged and e.Cancel is never set, so a failure here does not
            ' keep the form open.
            _WrtIni()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    '　書出し
    '-------------------------------------------------------------------------------
    Private Sub _B_Wrt_Click(sender As Object, e As System.EventArgs) Handles _B_Wrt.Click
        Try
            ' The dialog's suggested name keeps the source file's folder and base name and swaps
            ' in the extension for the checked format. For example, C:\img\a.png with JPEG checked
            ' gives C:\img\a.jpg.
            _SavDlg.InitialDirectory = System.IO.Path.GetDirectoryName(_ReadFile)
            If _RB_Jpeg.Checked = True Then
                _SavDlg.FileName = System.IO.Path.GetDirectoryName(_ReadFile) & "\" & System.IO.Path.GetFileNameWithoutExtension(_ReadFile) & ".jpg"
            ElseIf _RB_Bmp.Checked = True Then
                _SavDlg.FileName = System.IO.Path.GetDirectoryName(_ReadFile) & "\" & System.IO.Path.GetFileNameWithoutExtension(_ReadFile) & ".bmp"
            ElseIf _RB_Gif.Checked = True Then
                _SavDlg.FileName = System.IO.Path.GetDirectoryName(_ReadFile) & "\" & System.IO.Path.GetFileNameWithoutExtension(_ReadFile) & ".gif"
            ElseIf _RB_Png.Checked = True Then
                _SavDlg.FileName = System.IO.Path.GetDirectoryName(_ReadFile) & "\" & System.IO.Path.GetFileNameWithoutExtension(_ReadFile) & ".png"
            ElseIf _RB_CB.Checked = True Then
                _Wrt()
                Exit Sub
            End If

            ' Any result other than Cancel counts as accepted, and an empty name is also refused
            ' before writing.
            If _SavDlg.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                _OutFile = _SavDlg.FileName
                If _OutFile <> "" Then
                    _Wrt()
                End If
            End If

        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    '　終了
    '-------------------------------------------------------------------------------
    Private Sub _B_End_Click(sender As System.Object, e As System.EventArgs) Handles _B_End.Click
        Try
            ' Closing raises FormClosing, so settings are saved through Me_FormClosing whether the
            ' form is closed by this button or by other means.
            Me.Close()
        Catch ex As Exception
            _LogOut(ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    '　背景色
    '-------------------------------------------------------------------------------
    Private Sub _B_Col_Click(sender As System.Object, e As System.EventArgs) Handles _B_Col.Click
        Try
            ' The button's own BackColor holds the chosen colour. The dialog opens on it, and the
            ' button keeps it unchanged when the dialog is cancelled.
            _ColDlg.Color = _B_Col.BackColor
            If _ColDlg.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                _B_Col.BackColor = _ColDlg.Color
            End If

        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　リサイズチェック
    '-------------------------------------------------------------------------------
    Private Sub _ChkB_Resz_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _ChkB_Resz.CheckedChanged
        Try
            ' With resizing off, the output cannot be larger than the source image. For example, a
            ' 1200x800 image caps the width at 1200 and the height at 800.
            If _ChkB_Resz.Checked = False Then
                ' With no image loaded, or a reported size of 0, the cap stays at or returns to
                ' 9999 rather than being set to zero.
                If _PB.OzImageFile <> "" Then
                    Dim Siz As Size = _PB.OzImageSize
                    If Siz.Width > 0 Then _UD_OutW.Maximum = Siz.Width
                    If Siz.Height > 0 Then _UD_OutH.Maximum = Siz.Height
                Else
                    _UD_OutW.Maximum = 9999
                    _UD_OutH.Maximum = 9999
                End If
            Else
                _UD_OutW.Maximum = 9999
                _UD_OutH.Maximum = 9999
            End If
            ' The limits have changed, so the derived rectangle and output values are
            ' recalculated.
            _RctChg()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　余白チェック
    '-------------------------------------------------------------------------------
    Private Sub _ChkB_Yhk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _ChkB_Yhk.CheckedChanged
        Try
            ' _ChkB_Furi and the colour button only apply when _ChkB_Yhk is checked, so they are
            ' enabled and disabled along with it.
            If _ChkB_Yhk.Checked = True Then
                _ChkB_Furi.Enabled = True
                _B_Col.Enabled = True
            Else
                _ChkB_Furi.Enabled = False
                _B_Col.Enabled = False
            End If
            _RctChg()

        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　出力形式クリック
    '-------------------------------------------------------------------------------
    Private Sub _RB_Click(sender As Object, e As System.EventArgs) Handles _RB_Jpeg.Click, _RB_Bmp.Click, _RB_Png.Click, _RB_Gif.Click, _RB_CB.Click
        Try
            ' The quality setting is used only for JPEG, so it is enabled only for _RB_Jpeg.
            ' sender is Object, so .name is resolved late-bound at run time.
            If sender.name = "_RB_Jpeg" Then
                _UD_WrtQty.Enabled = True
            Else
                _UD_WrtQty.Enabled = False
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
#End Region

#Region "コントロールカスタムイベント"
    '-------------------------------------------------------------------------------
    '　ディレクトリー変更
    '-------------------------------------------------------------------------------
    Private Sub _DirTV_DirectoryChanged(ByVal sender As Object, ByVal e As OzDirTV.OzDirectoryChangedEventArgs) Handles _DirTV.OzDirectoryChanged
        Try
            ' Events raised before Me_Load finishes its setup are dropped.
            If _FmEnb = False Then Exit Sub
            ' A link entry gives its target folder through LinkDirectory; otherwise the selected
            ' folder itself is used.
            If e.DirectoryLink Then
                _CurDir = e.LinkDirectory
            Else
                _CurDir = e.SelectedDirectory
            End If
            ' An empty path leaves the file list showing its current folder.
            If _CurDir <> "" Then
                _FileLV.OzDirectory = _CurDir
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　ファイル一覧作成完了
    '-------------------------------------------------------------------------------
    Private Sub _FileLV_MakeCompleted(ByVal sender As Object, ByVal e As OzTNLV.OzMakeListViewCompletedEventArgs) Handles _FileLV.OzMakeListViewCompleted
        Try
            ' The file count is kept as the upper bound that _FileLVSel checks before reselecting
            ' an item.
            _ThumNum = e.AllFiles.Length
            ' Invoke runs _FileLVSel on the form's thread and waits for it to finish, so the list
            ' item is selected from that thread even when the list finishes building on another
            ' one.
            Invoke(New _Delegate(AddressOf _FileLVSel))

        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　ファイル一覧選択
    '-------------------------------------------------------------------------------
    Private Sub _FileLV_SelectedChanged(ByVal sender As Object, ByVal e As OzTNLV.OzSelectedIndexChangedEventArgs) Handles _FileLV.OzSelectedIndexChanged
        Try
            ' Selection changes that arrive while another handler is updating controls are
            ' ignored.
            If _NoWk = True Then Exit Sub

            ' Only the first selected file and index are used, even when several items are
            ' selected.
            _ReadFile = e.SelectedFile(0)      '選択ファイルを表示
            _SelIdx = e.SelectedIndex(0)      '選択インデックス保持
            ' The limits that depend on the image are set in _PB_OzImageFileChanged, not here.
            _PB.OzImageFile = _ReadFile

        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　ファイル一覧選択表示(別スレッド)
    '-------------------------------------------------------------------------------
    Private Sub _FileLVSel()
        Try
            ' Reselects the remembered item after the list is rebuilt. An index of -1 or one past
            ' the new count is skipped; for example, _SelIdx 5 with only 3 files does nothing.
            If _SelIdx > -1 AndAlso _SelIdx < _ThumNum Then _FileLV.Items(_SelIdx).Selected = True
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
#End Region

#Region "コントロールカスタムイベント"
    '-------------------------------------------------------------------------------
    '　ファイル選択
    '-------------------------------------------------------------------------------
    Private Sub _PB_OzImageFileChanged(sender As System.Object, e As OzImageFileChangedEventArgs) Handles _PB.OzImageFileChanged
        Try
            ' _NoWk guards only the file name and status text updates. It is cleared before the
            ' directory tree is moved, so the tree's own change event is processed.
            _NoWk = True
            _ReadFile = e.ImageFile
            _StsFile.Text = _ReadFile
            _NoWk = False
            ' Moves the directory tree to the loaded file's folder.
            _DirTV.OzSelectedDirectory = System.IO.Path.GetDirectoryName(_ReadFile)

            Dim Siz As Size = _PB.OzImageSize
            ' _OrgW and _OrgH keep the source size, which _UD_ValueChanged uses to clamp the
            ' output size while resizing is off.
            _OrgW = Siz.Width
            _OrgH = Siz.Height
            _LOrgW.Text = Siz.Width.ToString
            _LOrgH.Text = Siz.Height.ToString
            _PB.OzMaximumWidth = Siz.Width
            _PB.OzMaximumHeight = Siz.Height
            ' The rectangle up-downs follow the same rule as the output caps: limited to the image
            ' size when resizing is off, and 9999 when it is on.
            If _ChkB_Resz.Checked = False Then
                _UD_RctW.Maximum = Siz.Width
                _UD_RctH.Maximum = Siz.Height
            Else
                _UD_RctW.Maximum = 9999
                _UD_RctH.Maximum = 9999
            End If
            ' A rectangle from an earlier image is applied again to the new one, so the same crop
            ' carries over between files. A zero width or height, as before any selection, leaves
            ' _PB's rectangle untouched.
            If _CurRct.Width <> 0 AndAlso _CurRct.Height <> 0 Then
                _PB.OzSelectedRectangle = _CurRct
            End If
            _RctChg()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    '　矩形選択
    '-------------------------------------------------------------------------------
    Private Sub _PB_RectangleChanged(ByVal sender As Object, ByVal e As OzSelectedRectangleChangedEventArgs) Handles _PB.OzSelectedRectangleChanged
        Try
            If _NoWk = True Then Exit Sub
            ' Holding _NoWk True means the ValueChanged events raised when the up-downs are filled
            ' in below return early instead of running _UD_ValueChanged.
            _NoWk = True
            ' _RctChgd marks that the change came from the rectangle. It stays True only until the
            ' end of this handler.
            _RctChgd = True
            _CurRct = e.SelectedRectangle
            ' The rectangle event may arrive off the form's thread, so the up-down update is sent
            ' through Invoke in that case.
            If InvokeRequired Then
                Invoke(New _RctDelegate(AddressOf _UD_RctChg), _CurRct)
            Else
                _UD_RctChg(_CurRct)
            End If
            _RctChg()
            _NoWk = False
            _RctChgd = False
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　設定値変更時
    '-------------------------------------------------------------------------------
    Private Sub _UD_ValueChanged(ByVal sender As Object, ByVal e As OzUD.ValueChangedEventArgs) Handles _UD_RctX.ValueChanged, _UD_RctY.ValueChanged, _UD_RctH.ValueChanged, _UD_RctW.ValueChanged, _UD_OutW.ValueChanged, _UD_OutH.ValueChanged
        Try
            If _NoWk = True Then Exit Sub
            _NoWk = True
            ' Only the up-downs whose names begin with _UD_Rct count as a rectangle change; the
            ' two output up-downs do not.
            If CType(sender, OzUD.OzUD).Name.StartsWith("_UD_Rct") Then   '矩形変更の場合
                _RctChgd = True
            Else
                _RctChgd = False
            End If
            ' All six values are read back every time, whichever control changed, so the fields
            ' always match the controls.
            _RctX = Convert.ToInt32(_UD_RctX.Value)       '矩形座標
            _RctY = Convert.ToInt32(_UD_RctY.Value)
            _RctW = Convert.ToInt32(_UD_RctW.Value)
            _RctH = Convert.ToInt32(_UD_RctH.Value)
            _OutW = Convert.ToInt32(_UD_OutW.Value)       '出力サイズ
            _OutH = Convert.ToInt32(_UD_OutH.Value)
            If _ChkB_Resz.Checked Then          'リサイズが有効の時は
                _UD_OutW.Maximum = 9999         '最大値を再設定
                _UD_OutH.Maximum = 9999
            Else
                ' The output is clamped first to the source image, then to the rectangle when the
                ' rectangle is non-empty. For example, with a 1200x800 source and a 640x480
                ' rectangle, a typed 1000x900 becomes 1000x800 after the first step and 640x480
                ' after the second.
                If _OutW > _OrgW Then _OutW = _OrgW
                If _OutH > _OrgH Then _OutH = _OrgH
                If _RctW > 0 AndAlso _RctH > 0 Then
                    If _OutW > _RctW Then _OutW = _RctW
                    If _OutH > _RctH Then _OutH = _RctH
                End If
                ' The caps are set to the clamped values before the values are written back, so
                ' the assignments below stay within range. Their ValueChanged events return early
                ' because _NoWk is True.
                _UD_OutW.Maximum = _OutW
                _UD_OutH.Maximum = _OutH
                _UD_OutW.Value = _OutW
                _UD_OutH.Value = _OutH
                _LOutW.Text = _OutW.ToString
                _LOutH.Text = _OutH.ToString
            End If
            ' _RctChg runs before _CurRct is sent back to _PB, so _PB gets the rectangle after
            ' that recalculation.
            _RctChg()
            _PB.OzSelectedRectangle = _CurRct   '矩形更新
            _NoWk = False
            _RctChgd = False
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　矩形選択処理
    '-------------------------------------------------------------------------------
    Private Sub _UD_RctChg(ByVal _Rct As Rectangle)
        Try
            ' The fields are updated before the controls, so the fields hold the new rectangle
            ' even if setting a control value fails and is logged.
            _RctX = _Rct.X
            _RctY = _Rct.Y
            _RctW = _Rct.Width
            _RctH = _Rct.Height
            _UD_RctX.Value = _RctX
            _UD_RctY.Value = _RctY
            _UD_RctW.Value = _RctW
            _UD_RctH.Value = _RctH
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　矩形調整後
    '-------------------------------------------------------------------------------
    Public Sub _UD_Mod()
        Try
            ' Refreshes only the two labels from the current _OutW and _OutH fields; the up-downs
            ' are not touched.
            _LOutW.Text = _OutW.ToString
            _LOutH.Text = _OutH.ToString
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
#End Region

#Region "コンテキストメニュー"
    '切り出し用
    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 640*480
    '-------------------------------------------------------------------------------
    Private Sub _MI_640_Sel_Click(sender As Object, e As EventArgs) Handles _MI_640_Sel.Click
        Try
            ' Only the up-downs are set, and any further limits are left to _UD_ValueChanged.
            ' Width is set before height, so if each assignment raises ValueChanged, the handler
            ' first sees the new width with the old height.
            _UD_RctW.Value = 640
            _UD_RctH.Value = 480
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 800*600
    '-------------------------------------------------------------------------------
    Private Sub _MI_800_Sel_Click(sender As Object, e As EventArgs) Handles _MI_800_Sel.Click
        Try
            ' Same preset pattern as the other crop sizes: width first, then height.
            _UD_RctW.Value = 800
            _UD_RctH.Value = 600
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 1024*768
    '-------------------------------------------------------------------------------
    Private Sub _MI_1024_Sel_Click(sender As Object, e As EventArgs) Handles _MI_1024_Sel.Click
        Try
            _UD_RctW.Value = 1024
            _UD_RctH.Value = 768
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 1280*960
    '-------------------------------------------------------------------------------
    Private Sub _MI_1280_Sel_Click(sender As Object, e As EventArgs) Handles _MI_1280_Sel.Click
        Try
            ' Landscape preset; the items from 480 onwards swap width and height for portrait.
            _UD_RctW.Value = 1280
            _UD_RctH.Value = 960
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 480*640
    '-------------------------------------------------------------------------------
    Private Sub _MI_480_Sel_Click(sender As Object, e As EventArgs) Handles _MI_480_Sel.Click
        Try
            ' Portrait preset: the width is smaller than the height.
            _UD_RctW.Value = 480
            _UD_RctH.Value = 640
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 600*800
    '-------------------------------------------------------------------------------
    Private Sub _MI_600_Sel_Click(sender As Object, e As EventArgs) Handles _MI_600_Sel.Click
        Try
            _UD_RctW.Value = 600
            _UD_RctH.Value = 800
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 768*1024
    '-------------------------------------------------------------------------------
    Private Sub _MI_768_Sel_Click(sender As Object, e As EventArgs) Handles _MI_768_Sel.Click
        Try
            _UD_RctW.Value = 768
            _UD_RctH.Value = 1024
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 960*1280
    '-------------------------------------------------------------------------------
    Private Sub _MI_960_Sel_Click(sender As Object, e As EventArgs) Handles _MI_960_Sel.Click
        Try
            _UD_RctW.Value = 960
            _UD_RctH.Value = 1280
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '出力サイズ
    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 640*480
    '-------------------------------------------------------------------------------
    Private Sub _MI_640_Out_Click(sender As Object, e As EventArgs) Handles _MI_640_Out.Click
        Try
            ' Output presets go through _UD_ValueChanged like typed values. With resizing off,
            ' that handler clamps them to the source image and the rectangle.
            _UD_OutW.Value = 640
            _UD_OutH.Value = 480
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 800*600
    '-------------------------------------------------------------------------------
    Private Sub _MI_800_Out_Click(sender As Object, e As EventArgs) Handles _MI_800_Out.Click
        Try
            ' Same output pattern: width first, then height.
            _UD_OutW.Value = 800
            _UD_OutH.Value = 600
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 1024*768
    '-------------------------------------------------------------------------------
    Private Sub _MI_1024_Out_Click(sender As Object, e As EventArgs) Handles _MI_1024_Out.Click
        Try
            _UD_OutW.Value = 1024
            _UD_OutH.Value = 768
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 1280*960
    '-------------------------------------------------------------------------------
    Private Sub _MI_1280_Out_Click(sender As Object, e As EventArgs) Handles _MI_1280_Out.Click
        Try
            _UD_OutW.Value = 1280
            _UD_OutH.Value = 960
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 480*640
    '-------------------------------------------------------------------------------
    Private Sub _MI_480_Out_Click(sender As Object, e As EventArgs) Handles _MI_480_Out.Click
        Try
            ' Portrait output preset; the same clamping applies.
            _UD_OutW.Value = 480
            _UD_OutH.Value = 640
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 600*800
    '-------------------------------------------------------------------------------
    Private Sub _MI_600_Out_Click(sender As Object, e As EventArgs) Handles _MI_600_Out.Click
        Try
            _UD_OutW.Value = 600
            _UD_OutH.Value = 800
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 768*1024
    '-------------------------------------------------------------------------------
    Private Sub _MI_768_Out_Click(sender As Object, e As EventArgs) Handles _MI_768_Out.Click
        Try
            _UD_OutW.Value = 768
            _UD_OutH.Value = 1024
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　サイズ変更クリック 960*1280
    '-------------------------------------------------------------------------------
    Private Sub _MI_960_Out_Click(sender As Object, e As EventArgs) Handles _MI_960_Out.Click
        Try
            _UD_OutW.Value = 960
            _UD_OutH.Value = 1280
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　クリップボードにコピー
    '-------------------------------------------------------------------------------
    Private Sub _MI_CB_Click(sender As Object, e As EventArgs) Handles _MI_CB_Out.Click
        Try
            ' The trimmed part goes out as CB output; the chosen output type comes back afterwards.
            Dim Typ As RadioButton = _GB_OutType.Controls.OfType(Of RadioButton).First(Function(R) R.Checked)
            _RB_CB.Checked = True
            ' _Wrt reads the checked radio button, so _RB_CB must be checked before this call.
            _Wrt()
            Typ.Checked = True
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

#End Region

End Class
