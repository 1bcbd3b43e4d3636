' Each test drives Form1 through its own controls and handlers, as a user would.
Public Class Form1Tests
    ''' <summary>
    ''' Spinner values in the order X, Y, width, height, the order the assertions use.
    ''' </summary>
    Shared Function Rct(ByVal F As Form1) As Decimal()
        Return {F._UD_RctX.Value, F._UD_RctY.Value, F._UD_RctW.Value, F._UD_RctH.Value}
    End Function

    ''' <summary>
    ''' The actual output size as shown in its two labels, joined as "WxH".
    ''' </summary>
    Shared Function Actual(ByVal F As Form1) As String
        Return F._LOutW.Text & "x" & F._LOutH.Text
    End Function

    ''' <summary>
    ''' OnMouseDown and OnMouseMove are Protected, so they are called by reflection with a
    ''' left-button event at the rounded point.
    ''' </summary>
    Shared Sub Mouse(ByVal PB As OzPB, ByVal Name As String, ByVal X As Double, ByVal Y As Double)
        PB.GetType().GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(PB, {New MouseEventArgs(MouseButtons.Left, 1, CInt(X), CInt(Y), 0)})
    End Sub

    <Fact>
    Sub Start_WithoutSettings_OpensWithDesignerValuesAndNoError()
        Using F As Form1 = OpenForm()
            Assert.True(F.Visible)
            Assert.Equal("", F._StsMsg.Text)
            ' No log file means no error was logged while opening; the designer's output of
            ' 1024x768 and quality 85, with JPEG and no resize, are what a start without settings
            ' keeps.
            Assert.False(File.Exists(LogFile))
            Assert.Equal({1024D, 768D, 85D}, {F._UD_OutW.Value, F._UD_OutH.Value, F._UD_WrtQty.Value})
            Assert.True(F._RB_Jpeg.Checked)
            Assert.False(F._ChkB_Resz.Checked)
        End Using
    End Sub

    <Fact>
    Sub Browse_FolderAndLinkToIt_ListTheirPictures()
        Dim Dir As String = NewDir()
        MakePicture(Dir, "p1.png", 40, 30)
        MakePicture(Dir, "p2.png", 40, 30)
        Dim Lnk As String = Path.Combine(Path.GetDirectoryName(Dir), "lnk")
        ' A symbolic link to the same folder; choosing it must list the target's pictures.
        Process.Start("ln", "-s " & Dir & " " & Lnk).WaitForExit()
        Using F As Form1 = OpenForm()
            ChooseFolder(F, Dir)
            Assert.Equal(Dir, F._DirTV.OzSelectedDirectory)
            Assert.Equal(2, F._FileLV.Items.Count)
            ' Cleared so that the next count can only come from listing the link.
            F._FileLV.Items.Clear()
            ChooseFolder(F, Lnk)
            Assert.Equal(2, F._FileLV.Items.Count)
            ' The list is built from the link's target, not from the link's path.
            Assert.Equal(Dir, F._FileLV.OzDirectory)
        End Using
    End Sub

    <Fact>
    Sub Browse_FolderThatCantBeRead_ShowsNoSubfolders()
        Dim Dir As String = NewDir()
        Directory.CreateDirectory(Path.Combine(Dir, "s"))
        Using F As Form1 = OpenForm()
            ChooseFolder(F, Dir)
            F._DirTV.SelectedNode.Expand()
            Dim Nod As TreeNode = F._DirTV.SelectedNode.Nodes(0)
            ' The subfolder's node was added with a placeholder child; deleting the folder makes
            ' loading it fail, which must leave the node with no children.
            Directory.Delete(Path.Combine(Dir, "s"))
            Nod.Expand()
            Assert.Equal(0, Nod.Nodes.Count)
        End Using
    End Sub

    <Fact>
    Sub List_PicturesInNameOrder_ChoiceOpensAndIndexCarriesToNextFolder()
        Dim Dir As String = NewDir()
        MakePicture(Dir, "c.PNG", 40, 30)
        MakePicture(Dir, "a.png", 40, 30)
        MakePicture(Dir, "b.jpg", 20, 10)
        File.WriteAllText(Path.Combine(Dir, "note.txt"), "x")
        Dim Dir2 As String = NewDir()
        MakePicture(Dir2, "x.png", 40, 30)
        MakePicture(Dir2, "y.png", 60, 50)
        Using F As Form1 = OpenForm()
            ChooseFolder(F, Dir)
            ' Ordinal name order, with extensions matched regardless of case, so c.PNG is listed
            ' and note.txt is not.
            Assert.Equal({"a.png", "b.jpg", "c.PNG"}, F._FileLV.Items.Cast(Of ListViewItem).Select(Function(I) I.Text))
            F._FileLV.Items(1).Selected = True
            Assert.Equal(Path.Combine(Dir, "b.jpg"), F._PB.OzImageFile)
            Assert.Equal(F._PB.OzImageFile, F._StsFile.Text)
            Assert.Equal("20x10", F._LOrgW.Text & "x" & F._LOrgH.Text)
            ' The second item was chosen in the first folder, so the second item, y.png, opens in
            ' the next one.
            ChooseFolder(F, Dir2)
            Assert.Equal(Path.Combine(Dir2, "y.png"), F._PB.OzImageFile)
            Assert.Equal("60x50", F._LOrgW.Text & "x" & F._LOrgH.Text)
        End Using
    End Sub

    <Fact>
    Sub Picture_RectangleReachesSpinners_IsKeptInside_AndFollowsDrag()
        Using F As Form1 = OpenForm()
            OpenPicture(F, NewDir())
            ' The assertions take the opened picture to be 400x300.
            F._PB.OzSelectedRectangle = New Rectangle(50, 40, 200, 100)
            Assert.Equal({50D, 40D, 200D, 100D}, Rct(F))
            ' Clipped to the picture: 300 + 100 = 400 and 250 + 50 = 300.
            F._PB.OzSelectedRectangle = New Rectangle(300, 250, 200, 100)
            Assert.Equal({300D, 250D, 100D, 50D}, Rct(F))
            Dim Siz As Size = F._PB.ClientSize
            ' The same scale and centring as the picture box uses, to turn picture points into
            ' client points.
            Dim Scl As Double = Math.Min(Siz.Width / 400, Siz.Height / 300)
            Dim X0 As Double = (Siz.Width - 400 * Scl) / 2, Y0 As Double = (Siz.Height - 300 * Scl) / 2
            ' Drags from picture point (300, 200) back to (100, 50); the corners are ordered into
            ' 100, 50, 200, 150, and the tolerance of 1 allows for rounding to whole pixels in
            ' both directions.
            Mouse(F._PB, "OnMouseDown", X0 + 300 * Scl, Y0 + 200 * Scl)
            Mouse(F._PB, "OnMouseMove", X0 + 100 * Scl, Y0 + 50 * Scl)
            Dim Got As Decimal() = Rct(F)
            For Idx As Integer = 0 To 3
                Assert.InRange(Got(Idx), {100D, 50D, 200D, 150D}(Idx) - 1, {100D, 50D, 200D, 150D}(Idx) + 1)
            Next
        End Using
    End Sub

    <Fact>
    Sub Spinners_ValuesMoveTheRectangleOnThePicture()
        Using F As Form1 = OpenForm()
            OpenPicture(F, NewDir())
            ' Each spinner change must reach the picture box's rectangle.
            F._UD_RctW.Value = 100
            F._UD_RctH.Value = 80
            F._UD_RctX.Value = 10
            F._UD_RctY.Value = 20
            Assert.Equal(New Rectangle(10, 20, 100, 80), F._PB.OzSelectedRectangle)
        End Using
    End Sub

    <Fact>
    Sub Menus_RectanglePresetIsClampedToPicture_OutputPresetSetsOutput()
        Using F As Form1 = OpenForm()
            OpenPicture(F, NewDir())
            ' The 1280 preset is larger than the picture, so it is clipped to the whole 400x300
            ' without an error.
            F._MI_1280_Sel.PerformClick()
            Assert.Equal({0D, 0D, 400D, 300D}, Rct(F))
            Assert.Equal(New Rectangle(0, 0, 400, 300), F._PB.OzSelectedRectangle)
            Assert.Equal("", F._StsMsg.Text)
            F._ChkB_Resz.Checked = True
            ' With resize on, the 400x300 rectangle fits 640x480 at a ratio of 1.6 on both sides.
            F._MI_640_Out.PerformClick()
            Assert.Equal({640D, 480D}, {F._UD_OutW.Value, F._UD_OutH.Value})
            Assert.Equal("640x480", Actual(F))
        End Using
    End Sub

    <Fact>
    Sub ActualSize_FollowsRectangleOutputAndResize()
        Using F As Form1 = OpenForm()
            OpenPicture(F, NewDir())
            ' No rectangle, so the whole 400x300 picture is used, not enlarged because resize is
            ' off.
            Assert.Equal("400x300", Actual(F))
            F._PB.OzSelectedRectangle = New Rectangle(50, 40, 200, 100)
            Assert.Equal("200x100", Actual(F))
            F._ChkB_Resz.Checked = True
            ' 200x100 into 1024x768 gives min(5.12, 7.68) = 5.12.
            Assert.Equal("1024x512", Actual(F))
            F._UD_OutW.Value = 100
            F._UD_OutH.Value = 100
            ' Into 100x100 the ratio is 0.5; turning resize off leaves it as it is, since only
            ' ratios above 1 are capped.
            Assert.Equal("100x50", Actual(F))
            F._ChkB_Resz.Checked = False
            Assert.Equal("100x50", Actual(F))
        End Using
    End Sub

    <Fact>
    Sub Write_TrimsTheRectangle_InEachFormat_JpegAtItsQuality()
        Dim Dir As String = NewDir()
        Using F As Form1 = OpenForm()
            OpenPicture(F, Dir)
            F._PB.OzSelectedRectangle = New Rectangle(50, 40, 200, 100)
            ' The proposed name joins its folder with "\".
            SetField(F, "_OutFile", Dir & "\q85.jpg")
            ' Written at the designer's quality of 85.
            F._Wrt()
            F._UD_WrtQty.Value = 10
            SetField(F, "_OutFile", Path.Combine(Dir, "q10.jpg"))
            F._Wrt()
            Using Img As New Bitmap(Path.Combine(Dir, "q85.jpg"))
                Assert.Equal(New Size(200, 100), Img.Size)
                ' Crop point (75, 50) is picture point (125, 90) and (190, 50) is (240, 90); the
                ' checks expect red left of the middle and lime right of it, with slack for JPEG.
                Assert.True(Img.GetPixel(75, 50).R > 200 AndAlso Img.GetPixel(75, 50).G < 60)
                Assert.True(Img.GetPixel(190, 50).G > 200 AndAlso Img.GetPixel(190, 50).R < 60)
            End Using
            ' Lower quality must give a smaller file.
            Assert.True(New FileInfo(Path.Combine(Dir, "q10.jpg")).Length < New FileInfo(Path.Combine(Dir, "q85.jpg")).Length)

            F._RB_Png.PerformClick()
            ' Choosing PNG disables the quality spinner.
            Assert.False(F._UD_WrtQty.Enabled)
            F._ChkB_Resz.Checked = True
            SetField(F, "_OutFile", Path.Combine(Dir, "o.png"))
            F._Wrt()
            Using Img As New Bitmap(Path.Combine(Dir, "o.png"))
                Assert.Equal(Imaging.ImageFormat.Png, Img.RawFormat)
                ' With resize, the 200x100 part becomes 1024x512 at a ratio of 5.12; pixels 300
                ' and 950 map back to about 108 and 236 in the picture, on either side of 200.
                Assert.Equal(New Size(1024, 512), Img.Size)
                Assert.Equal(Color.Red.ToArgb, Img.GetPixel(300, 256).ToArgb)
                Assert.Equal(Color.Lime.ToArgb, Img.GetPixel(950, 256).ToArgb)
            End Using
            For Each Rb As RadioButton In {F._RB_Gif, F._RB_Bmp}
                Rb.PerformClick()
                ' Each file is named after its button's text.
                SetField(F, "_OutFile", Path.Combine(Dir, Rb.Text))
                F._Wrt()
                Using Img As New Bitmap(Path.Combine(Dir, Rb.Text))
                    Assert.Equal(If(Rb Is F._RB_Gif, Imaging.ImageFormat.Gif, Imaging.ImageFormat.Bmp), Img.RawFormat)
                End Using
            Next
            Assert.Equal("", F._StsMsg.Text)
        End Using
    End Sub

    ' What another program gets from the clipboard: a W x W part centred where the quarters meet.
    Shared Sub CheckClipboard(ByVal W As Integer)
        ' Lets the form process its messages for half a second before another program reads the
        ' clipboard.
        Dim Lim As Date = Now.AddSeconds(0.5)
        Do Until Now > Lim
            Application.DoEvents()
        Loop
        ' xclip prints the clipboard's BITMAP content, which is then read back as a serialized
        ' Bitmap.
        Dim Xc As Process = Process.Start(New ProcessStartInfo("xclip", "-selection clipboard -t BITMAP -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Ms As New MemoryStream
        Dim Cp As Threading.Tasks.Task = Xc.StandardOutput.BaseStream.CopyToAsync(Ms)
        ' Waits until xclip has exited and its output has been fully copied before reading.
        WaitFor(Function() Xc.HasExited AndAlso Cp.IsCompleted)
        Ms.Position = 0
        Using Img As Bitmap = CType(New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(Ms), Bitmap)
            Assert.Equal(New Size(W, W), Img.Size)
            ' The quarter points of the W x W part must be red, lime, blue and yellow, left to
            ' right and top to bottom.
            Assert.Equal({Color.Red.ToArgb, Color.Lime.ToArgb, Color.Blue.ToArgb, Color.Yellow.ToArgb}, {Img.GetPixel(W \ 4, W \ 4).ToArgb, Img.GetPixel(W * 3 \ 4, W \ 4).ToArgb, Img.GetPixel(W \ 4, W * 3 \ 4).ToArgb, Img.GetPixel(W * 3 \ 4, W * 3 \ 4).ToArgb})
        End Using
    End Sub

    <Fact>
    Sub Write_ToClipboard_AnotherProgramGetsTheTrimmedPicture()
        Using F As Form1 = OpenForm()
            Dim Pic As String = OpenPicture(F, NewDir())
            ' A 100x100 part centred at (200, 150).
            F._PB.OzSelectedRectangle = New Rectangle(150, 100, 100, 100)
            F._RB_CB.PerformClick()
            F._Wrt()
            CheckClipboard(100)

            ' The output menu's clipboard item copies too, and keeps the chosen type and picture.
            F._RB_Jpeg.PerformClick()
            ' A 200x200 part centred at the same point.
            F._PB.OzSelectedRectangle = New Rectangle(100, 50, 200, 200)
            F._MI_CB_Out.PerformClick()
            CheckClipboard(200)
            Assert.True(F._RB_Jpeg.Checked AndAlso Not F._RB_CB.Checked)
            ' The picture being shown is still the one that was opened.
            Assert.Equal(Pic, GetType(Form1).GetField("_ReadFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
        End Using
    End Sub

    <Fact>
    Sub Write_WithoutPicture_LogsTheErrorAndWritesNothing()
        ' No picture is opened, so _Wrt fails before any file is made.
        Dim Out As String = Path.Combine(NewDir(), "o.jpg")
        Using F As Form1 = OpenForm()
            SetField(F, "_OutFile", Out)
            F._Wrt()
            Assert.False(File.Exists(Out))
            Assert.NotEqual("", F._StsMsg.Text)
            ' The status message must also appear in the log.
            Assert.Contains(F._StsMsg.Text, File.ReadAllText(LogFile))
        End Using
    End Sub

    <Fact>
    Sub Settings_SavedByEnd_ComeBackAtNextStart()
        Dim Dir As String = NewDir()
        MakePicture(Dir, "p0.png", 400, 300)
        Dim Pic As String = MakePicture(Dir, "p1.png", 400, 300)
        Using F As Form1 = OpenForm()
            ChooseFolder(F, Dir)
            ' Chooses p1, the second picture, whose index is saved with the settings.
            F._FileLV.Items(1).Selected = True
            F._PB.OzSelectedRectangle = New Rectangle(50, 40, 200, 100)
            F._RB_Png.PerformClick()
            F._ChkB_Resz.Checked = True
            F._UD_OutW.Value = 800
            F._UD_OutH.Value = 600
            ' Ending saves the settings and closes the form.
            F._B_End.PerformClick()
            Assert.True(F.IsDisposed)
        End Using
        Using G As Form1 = OpenForm(KeepIni:=True)
            ' The folder's list is built on another thread, so the test waits for the saved
            ' picture to open.
            WaitFor(Function() G._PB.OzImageFile = Pic)
            Assert.Equal(Dir, G._DirTV.OzSelectedDirectory)
            Assert.Equal({50D, 40D, 200D, 100D}, Rct(G))
            Assert.Equal(New Rectangle(50, 40, 200, 100), G._PB.OzSelectedRectangle)
            Assert.Equal({800D, 600D}, {G._UD_OutW.Value, G._UD_OutH.Value})
            Assert.True(G._ChkB_Resz.Checked AndAlso G._RB_Png.Checked AndAlso Not G._UD_WrtQty.Enabled)
            ' 200x100 into 800x600 gives min(4, 6) = 4, so 800x400.
            Assert.Equal("800x400", Actual(G))
        End Using
    End Sub
End Class
