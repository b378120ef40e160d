Imports System.Drawing.Imaging
Imports System.Reflection
Imports PicsCopyManager
Imports PicsCopyManager.My

''' <summary>
''' What the tests share: a temporary folder of small images drawn here, which stands in for a
''' drive as Windows names one ("...\"), the main window as My.Forms makes it, the controls' own
''' events, and answers to the modal boxes that a step opens.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "pcm" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Drive As String = Root & "\"
    Protected ReadOnly Main As Form1

    Protected Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "pics", "sub"))
        Directory.CreateDirectory(Path.Combine(Root, "other"))
        Draw("top.jpg", ImageFormat.Jpeg)
        Draw("pics/a.jpg", ImageFormat.Jpeg)
        Draw("pics/b.jpeg", ImageFormat.Jpeg)
        Draw("pics/c.png", ImageFormat.Png)
        Draw("pics/d.gif", ImageFormat.Gif)
        Draw("pics/e.tif", ImageFormat.Tiff)
        Draw("pics/f.bmp", ImageFormat.Bmp)
        Draw("pics/sub/s.jpg", ImageFormat.Jpeg)
        File.WriteAllText(Path.Combine(Root, "pics", "notes.txt"), "not an image")
        targetf = Nothing
        targetfNew = Nothing
        targetImage = Nothing
        Main = Forms.Form1
        Main.Show()
    End Sub

    ''' <summary>Draws a 40 x 20 image under the temporary folder.</summary>
    Protected Sub Draw(name As String, format As ImageFormat)
        Using img As New Bitmap(40, 20)
            img.Save(Path.Combine(Root, name), format)
        End Using
    End Sub

    ''' <summary>Chooses the temporary folder in the drive list, as a user chooses a drive.</summary>
    Protected Sub ChooseDrive()
        Main.DriversList.Items.Add(Drive)
        Main.DriversList.SelectedItem = Drive
    End Sub

    ''' <summary>Chooses the drive and double-clicks each folder in turn.</summary>
    Protected Sub OpenFolders(ParamArray names() As String)
        ChooseDrive()
        For Each name In names
            Main.FolderList.SelectedItem = name
            Raise(Main.FolderList, "OnDoubleClick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Clicks a file in FileList, which opens it, and lets the window paint it.</summary>
    Protected Sub ClickFile(name As String)
        Main.FileList.SelectedItem = name
        Raise(Main.FileList, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Application.DoEvents()
    End Sub

    Protected Sub CheckFiles(ParamArray names() As String)
        For Each name In names
            Main.FileList2.SetItemChecked(Main.FileList2.Items.IndexOf(name), True)
        Next
    End Sub

    Protected Function Files(folder As String) As String()
        Return Directory.GetFiles(Path.Combine(Root, folder)).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>Raises a control's event through its protected On... method.</summary>
    Protected Shared Sub Raise(target As Control, onEvent As String, e As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Runs a step that may open modal boxes. While it runs, a timer on the same thread hands
    ''' each new box of the program's to answer (closed when answer is Nothing), and answers each
    ''' message box with the button named yes, or closes it. Returns the boxes' captions in order.
    ''' </summary>
    Protected Shared Function WithModals(stepToRun As Action, Optional answer As Action(Of Form) = Nothing, Optional yes As String = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim seen As New Dictionary(Of Form, Date)
        Dim failure As Exception = Nothing
        Using clock As New Timer With {.Interval = 50}
            AddHandler clock.Tick,
                Sub()
                    ' A box still open five seconds after its answer is closed, so that no test hangs.
                    For Each late In seen.Where(Function(s) s.Key.Visible AndAlso Date.Now > s.Value.AddSeconds(5)).ToList()
                        failure = New Exception("left open: " & late.Key.Text)
                        late.Key.Close()
                    Next
                    Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.ContainsKey(f))
                    If box Is Nothing Then Return
                    seen.Add(box, Date.Now)
                    captions.Add(box.Text)
                    ' Posted, so that a box the answer opens in turn is met by a later tick.
                    box.BeginInvoke(New MethodInvoker(
                        Sub()
                            Try
                                Dim button = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = yes)
                                If box.GetType().Assembly Is GetType(Form1).Assembly AndAlso answer IsNot Nothing Then
                                    answer(box)
                                ElseIf button IsNot Nothing Then
                                    button.PerformClick()
                                Else
                                    box.Close()
                                End If
                            Catch ex As Exception
                                failure = ex
                                box.Close()
                            End Try
                        End Sub))
                End Sub
            clock.Start()
            stepToRun()
        End Using
        If failure IsNot Nothing Then Throw New Exception("answering a box failed", failure)
        Return captions
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.FormCopy = Nothing
        Forms.FormRename = Nothing
        Forms.FormMultipleR = Nothing
        Forms.Form1 = Nothing
        Dim info As New DirectoryInfo(Root)
        For Each f In info.GetFiles("*", SearchOption.AllDirectories)
            f.Attributes = FileAttributes.Normal
        Next
        info.Delete(True)
    End Sub
End Class
