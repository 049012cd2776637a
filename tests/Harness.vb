Imports System.Reflection
Imports System.Threading
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts Form1 as My.Application does, pumps its messages and closes every window.</summary>
Module Harness
    Public ReadOnly SaveFile As String = IO.Path.Combine(Application.StartupPath, "SaveData.xml")

    Public Function Start() As torterix.Form1
        Dim f = torterix.My.MyProject.Forms.Form1
        f.Show()
        Pump()
        Return f
    End Function

    Public Sub Finish(Optional ByVal keepSaveFile As Boolean = False)
        torterix.My.MyProject.Forms.Form1 = Nothing
        torterix.My.MyProject.Forms.Form2 = Nothing
        torterix.My.MyProject.Forms.Form3 = Nothing
        If Not keepSaveFile Then IO.File.Delete(SaveFile)
    End Sub

    ''' <summary>Runs the message loop long enough for Form1's Timer to tick.</summary>
    Public Sub Pump()
        Dim until = DateTime.Now.AddMilliseconds(400)
        While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Raises a window's event as the mouse would, through its protected On method.</summary>
    Public Sub Raise(ByVal w As Form, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w, {e})
    End Sub

    ''' <summary>The caption window showing; exactly one is.</summary>
    Public Function Shown() As Form
        Dim forms = {CType(torterix.My.MyProject.Forms.Form2, Form), torterix.My.MyProject.Forms.Form3}.Where(Function(w) w.Visible)
        Return Assert.Single(forms)
    End Function

    Public Sub AssertShows(ByVal f As torterix.Form1, ByVal text As String)
        Assert.Equal(Png(f.DrawCaption(text)), Png(Shown().BackgroundImage))
        Assert.Equal(Shown().BackgroundImage.Size, Shown().ClientSize)
    End Sub

    Public Function Png(ByVal image As Image) As Byte()
        Using stream As New IO.MemoryStream()
            image.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    ''' <summary>Asserts that the image holds just these colours.</summary>
    Public Sub AssertColors(ByVal image As Bitmap, ByVal ParamArray expected As Color())
        Dim found As New SortedSet(Of Integer)
        For x = 0 To image.Width - 1
            For y = 0 To image.Height - 1
                found.Add(image.GetPixel(x, y).ToArgb())
            Next
        Next
        Assert.Equal(expected.Select(Function(c) c.ToArgb()).OrderBy(Function(c) c), found)
    End Sub
End Module
