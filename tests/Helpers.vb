Imports System.Reflection

' Windows Forms and list.txt in the current folder are shared by the whole process: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the main window started on a list.txt of their own, photos beside the
''' program, and the mouse input that the user gives.
''' </summary>
Module Helpers

    ' Writes list.txt into a new current folder and shows Form1, whose Load reads it as at the start.
    Function StartWith(ByVal ParamArray Lines() As String) As Form1
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        File.WriteAllLines(Path.Combine(Folder, "list.txt"), Lines)
        Environment.CurrentDirectory = Folder
        ' Starts Mono's timer thread now: the runner's first delay after the last test would start it
        ' while Mono shuts down, and that aborts the process at random.
        Threading.Tasks.Task.Delay(1).Wait()
        Dim Main As New Form1
        Main.Show()
        Return Main
    End Function

    ' Writes a red photo to images\<Name>.jpg beside the program and returns its path.
    Function WritePhoto(ByVal Name As String, ByVal Width As Integer, ByVal Height As Integer) As String
        Dim Photo As String = Path.Combine(Application.StartupPath, "images", Name + ".jpg")
        Using Picture As New Bitmap(Width, Height), G As Graphics = Graphics.FromImage(Picture)
            G.Clear(Color.Red)
            Picture.Save(Photo, Imaging.ImageFormat.Jpeg)
        End Using
        Return Photo
    End Function

    ' Raises OnMouseDown, OnMouseMove, OnMouseUp or OnMouseWheel on a control, as the user's mouse does.
    Sub Mouse(ByVal Target As Control, ByVal Name As String, ByVal Button As MouseButtons, ByVal X As Integer, ByVal Y As Integer, Optional ByVal Delta As Integer = 0)
        GetType(Control).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {New MouseEventArgs(Button, 1, X, Y, Delta)})
    End Sub

    ' The viewer that frmImage makes in its Load.
    Function Viewer(ByVal Control As frmImage) As netPicview
        Return GetType(frmImage).GetField("Viewer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Control)
    End Function
End Module
