Partial Public Class Form1
    ''' <summary>
    ''' Set only by _RctChg and read by _Wrt as the size of the bitmap it writes; if it is left at
    ''' zero, New Bitmap throws and _Wrt logs the error instead of writing.
    ''' </summary>
    Dim _FmEnb As Boolean           'フォームイベント有効
    Dim _ReadFile As String         '表示中のファイル
    Dim _OutFile As String          '出力ファイル
    Dim _CurDir As String           '現在のディレクトリー
    Dim _ThumNum As Integer         'サムネイル数
    ''' <summary>
    ''' Written as SelIdx by _WrtIni and read back by _ReadIni before the folder is restored.
    ''' </summary>
    Dim _SelIdx As Integer = -1     '選択インデックス (-1 は未選択)
    ''' <summary>
    ''' Built by _RctChg from _RctX, _RctY, _RctW and _RctH; _Wrt crops with it and _WrtIni saves
    ''' it, so both use the values from the last _RctChg call.
    ''' </summary>
    Dim _CurRct As Rectangle        '現在の矩形範囲
    Dim _RctChgd As Boolean         '矩形からの変更かどうか
    Dim _RctX As Integer            '矩形座標
    Dim _RctY As Integer
    Dim _RctW As Integer
    Dim _RctH As Integer
    Dim _OutW As Integer            '実際の出力サイズ
    Dim _OutH As Integer
    ''' <summary>
    ''' The size _RctChg falls back to when the rectangle has no width or no height.
    ''' </summary>
    Dim _OrgW As Integer            '元画像サイズ
    Dim _OrgH As Integer

    Delegate Sub _Delegate()
    Delegate Sub _RctDelegate(ByVal _Rct As Rectangle)

    ''' <summary>
    ''' The settings and log files sit beside the program's assembly, with the same name and the
    ''' extension changed to .ini or .log.
    ''' </summary>
    ReadOnly _IniFile As String = System.IO.Path.ChangeExtension(GetType(Form1).Assembly.Location, ".ini")
    ReadOnly _LogFile As String = System.IO.Path.ChangeExtension(GetType(Form1).Assembly.Location, ".log")

#Region "処理"
    '-------------------------------------------------------------------------------
    '　ログ出力
    '-------------------------------------------------------------------------------
    Public Sub _LogOut(ByVal ex As Exception)
        Try
            ' The status bar gets only the message, and it is set before the file write so it
            ' still shows when logging fails; the log line gets a timestamp and the full exception
            ' text, which contains the same message.
            _StsMsg.Text = ex.Message
            System.IO.File.AppendAllText(_LogFile, Now.ToString("yyyy/MM/dd HH:mm:ss") & " " & ex.ToString & vbCrLf)
        Catch
            ' The log itself can't be reported anywhere else.
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　矩形と実際の出力サイズ
    '-------------------------------------------------------------------------------
    Public Sub _RctChg()
        Try
            _CurRct = New Rectangle(_RctX, _RctY, _RctW, _RctH)
            ' The part to write is the rectangle when it has width and height, else the whole
            ' image; it is scaled to fit the output spinners, and enlarged only with resize on.
            Dim W As Integer = _OrgW
            Dim H As Integer = _OrgH
            If _CurRct.Width > 0 AndAlso _CurRct.Height > 0 Then
                W = _CurRct.Width
                H = _CurRct.Height
            End If
            If W > 0 AndAlso H > 0 Then
                ' The smaller of the two ratios wins. A 200x100 part with 1024x768 output gives
                ' min(5.12, 7.68) = 5.12, so 1024x512 with resize on; without resize the ratio is
                ' capped at 1 and the size stays 200x100. Output 100x100 gives 0.5 and 100x50
                ' either way.
                Dim Rt As Decimal = Math.Min(_UD_OutW.Value / W, _UD_OutH.Value / H)
                If _ChkB_Resz.Checked = False AndAlso Rt > 1 Then Rt = 1
                ' CInt rounds halves to even, so a fractional size can land one pixel away from
                ' plain truncation.
                _OutW = CInt(W * Rt)
                _OutH = CInt(H * Rt)
            Else
                _OutW = 0
                _OutH = 0
            End If
            _UD_Mod()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　書出し処理
    '-------------------------------------------------------------------------------
    Public Sub _Wrt()
        Try
            ' With no picture loaded, Src is Nothing and the next line throws, so the error is
            ' logged and no output file is created.
            Dim Src As Bitmap = _PB.OzSrcBitmap
            Dim Rct As New Rectangle(0, 0, Src.Width, Src.Height)
            If _CurRct.Width > 0 AndAlso _CurRct.Height > 0 Then Rct = _CurRct
            ' The bitmap is _OutW by _OutH as _RctChg computed them, so _RctChg must have run
            ' since the last change to the rectangle or to the output settings.
            Using Bmp As New Bitmap(_OutW, _OutH)
                Using G As Graphics = Graphics.FromImage(Bmp)
                    G.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    ' Scales the chosen source part onto the whole bitmap, for example a 200x100
                    ' part onto 1024x512.
                    G.DrawImage(Src, New Rectangle(0, 0, _OutW, _OutH), Rct, GraphicsUnit.Pixel)
                End Using
                If _RB_CB.Checked = True Then
                    ' Mono keeps the very picture until another program asks for it: hand it a copy that is not disposed.
                    Clipboard.SetImage(New Bitmap(Bmp))
                    ' Leaves the Using block, which disposes Bmp, without writing any file.
                    Exit Sub
                End If
                ' Saved through a stream, so that Mono maps the "\" of the proposed name.
                Using Fs As New System.IO.FileStream(_OutFile, System.IO.FileMode.Create)
                    ' The format follows the checked radio button; PNG is written whenever JPEG,
                    ' GIF and BMP are all unchecked.
                    If _RB_Jpeg.Checked = True Then
                        Dim Prm As New Imaging.EncoderParameters(1)
                        ' The JPEG quality comes from the spinner and is passed as a Long, the
                        ' type this encoder parameter takes.
                        Prm.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, CLng(_UD_WrtQty.Value))
                        Bmp.Save(Fs, Imaging.ImageCodecInfo.GetImageEncoders().First(Function(C) C.FormatID = Imaging.ImageFormat.Jpeg.Guid), Prm)
                    ElseIf _RB_Gif.Checked = True Then
                        Bmp.Save(Fs, Imaging.ImageFormat.Gif)
                    ElseIf _RB_Bmp.Checked = True Then
                        Bmp.Save(Fs, Imaging.ImageFormat.Bmp)
                    Else
                        Bmp.Save(Fs, Imaging.ImageFormat.Png)
                    End If
                End Using
            End Using
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　設定読込み
    '-------------------------------------------------------------------------------
    Private Sub _ReadIni()
        Try
            ' Without a settings file, the designer's values stay as they are.
            If Not System.IO.File.Exists(_IniFile) Then Exit Sub
            Dim Ini As New Dictionary(Of String, String)
            ' Each line is split at its first "=", so a value may itself contain "="; lines with
            ' no key before "=" are skipped, and a repeated key keeps its last value.
            For Each Lin As String In System.IO.File.ReadAllLines(_IniFile)
                Dim Pos As Integer = Lin.IndexOf("=")
                If Pos > 0 Then Ini(Lin.Substring(0, Pos)) = Lin.Substring(Pos + 1)
            Next
            ' The spinners are set with their events off; the picture that the folder brings back
            ' takes the rectangle over through _PB_OzImageFileChanged.
            _NoWk = True
            ' Resize and the output spinners are restored before the rectangle and _RctChg, so the
            ' computed output size uses them. A missing key or a value that can't be converted
            ' throws here or below; the settings applied so far stay, and the catch turns _NoWk
            ' back off.
            _ChkB_Resz.Checked = CBool(Ini("Resz"))
            _UD_OutW.Value = CDec(Ini("OutW"))
            _UD_OutH.Value = CDec(Ini("OutH"))
            _UD_RctChg(New Rectangle(CInt(Ini("RctX")), CInt(Ini("RctY")), CInt(Ini("RctW")), CInt(Ini("RctH"))))
            _RctChg()
            ' The radio button is looked up by the name _WrtIni saved; an unknown name gives
            ' Nothing, and the next line then throws.
            Dim Typ As RadioButton = CType(_GB_OutType.Controls(Ini("Type")), RadioButton)
            Typ.Checked = True
            ' Setting Checked raises no Click, so the handler is called directly; the tests expect
            ' this to leave the quality spinner disabled for PNG.
            _RB_Click(Typ, EventArgs.Empty)
            _UD_WrtQty.Value = CDec(Ini("Qty"))
            _SelIdx = CInt(Ini("SelIdx"))
            _NoWk = False
            _DirTV.OzSelectedDirectory = Ini("Dir")
        Catch ex As Exception
            _NoWk = False
            _LogOut(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　設定書込み
    '-------------------------------------------------------------------------------
    Private Sub _WrtIni()
        Try
            ' First throws when no type button is checked; the error is logged and the settings
            ' file is not written.
            Dim Typ As RadioButton = _GB_OutType.Controls.OfType(Of RadioButton).First(Function(R) R.Checked)
            ' WriteAllLines replaces the whole file. Each key matches one that _ReadIni reads, and
            ' Booleans are written as True or False, which CBool reads back.
            System.IO.File.WriteAllLines(_IniFile, New String() {
                "Dir=" & _CurDir,
                "SelIdx=" & _SelIdx,
                "RctX=" & _CurRct.X,
                "RctY=" & _CurRct.Y,
                "RctW=" & _CurRct.Width,
                "RctH=" & _CurRct.Height,
                "OutW=" & _UD_OutW.Value,
                "OutH=" & _UD_OutH.Value,
                "Resz=" & _ChkB_Resz.Checked,
                "Type=" & Typ.Name,
                "Qty=" & _UD_WrtQty.Value})
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
#End Region

End Class
