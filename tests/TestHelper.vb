<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Creates Form1 as the program does and waits on its message loop.
Module TestHelper
    ''' <summary>
    ''' The path is the assembly file that holds Form1 with its extension swapped, so "X.exe" gives
    ''' "X.ini".
    ''' </summary>
    Public ReadOnly IniFile As String = Path.ChangeExtension(GetType(Form1).Assembly.Location, ".ini")
    Public ReadOnly LogFile As String = Path.ChangeExtension(GetType(Form1).Assembly.Location, ".log")

    Function OpenForm(Optional ByVal KeepIni As Boolean = False) As Form1
        ' The ini is deleted before the form is built so each test starts fresh unless KeepIni is
        ' passed. File.Delete does nothing when the file is absent.
        If Not KeepIni Then File.Delete(IniFile)
        File.Delete(LogFile)
        Dim F As New Form1
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Sub WaitFor(ByVal Cond As Func(Of Boolean))
        ' Polls every 10 ms for up to 20 seconds, pumping messages so UI-thread handlers can run.
        ' The final Assert checks Cond once more, so a timeout fails the test.
        Dim Lim As Date = Now.AddSeconds(20)
        Do Until Cond() OrElse Now > Lim
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(Cond())
    End Sub

    ' Runs Act and waits until Form1 has handled the folder list that it starts.
    Sub AwaitList(ByVal F As Form1, ByVal Act As Action)
        Dim Done As Boolean
        Dim H As OzTNLV.OzTNLV.OzMakeListViewCompletedEventHandler = Sub(S, E) Done = True
        ' The handler is attached before Act runs, so a list that completes during Act is still
        ' caught. It is removed afterwards so handlers do not pile up across calls.
        AddHandler F._FileLV.OzMakeListViewCompleted, H
        Act()
        WaitFor(Function() Done)
        RemoveHandler F._FileLV.OzMakeListViewCompleted, H
    End Sub

    Sub ChooseFolder(ByVal F As Form1, ByVal Dir As String)
        AwaitList(F, Sub() F._DirTV.OzSelectedDirectory = Dir)
    End Sub

    ' Opening a picture also chooses its folder in the tree.
    Function OpenPicture(ByVal F As Form1, ByVal Dir As String) As String
        Dim Pic As String = MakePicture(Dir, "p.png", 400, 300)
        AwaitList(F, Sub() F._PB.OzImageFile = Pic)
        Return Pic
    End Function

    ' A picture whose quarters are red, green (top) and blue, yellow (bottom).
    Function MakePicture(ByVal Dir As String, ByVal Name As String, ByVal W As Integer, ByVal H As Integer) As String
        Directory.CreateDirectory(Dir)
        Dim Pth As String = Path.Combine(Dir, Name)
        Using Bmp As New Bitmap(W, H), G As Graphics = Graphics.FromImage(Bmp), Fs As New FileStream(Pth, FileMode.Create)
            G.Clear(Color.Yellow)
            ' For 400×300, red covers 200×150 at the origin. The W - W \ 2 and H - H \ 2 sizes
            ' cover odd sizes too, so W=401 gives halves of 200 and 201. Clear leaves the
            ' bottom-right quarter yellow.
            G.FillRectangle(Brushes.Red, 0, 0, W \ 2, H \ 2)
            G.FillRectangle(Brushes.Lime, W \ 2, 0, W - W \ 2, H \ 2)
            G.FillRectangle(Brushes.Blue, 0, H \ 2, W \ 2, H - H \ 2)
            Bmp.Save(Fs, Imaging.ImageFormat.Png)
        End Using
        Return Pth
    End Function

    Function NewDir() As String
        ' The random segment keeps test runs apart. CreateDirectory in MakePicture builds the
        ' whole a\b chain beneath it.
        Return Path.Combine(Path.GetTempPath(), "oztrim", Path.GetRandomFileName(), "a", "b")
    End Function

    Sub SetField(ByVal F As Form1, ByVal Name As String, ByVal Value As Object)
        ' GetField returns Nothing for a wrong name, so SetValue then throws.
        GetType(Form1).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F, Value)
    End Sub
End Module
