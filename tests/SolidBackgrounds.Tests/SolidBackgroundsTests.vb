Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

' Both jobs show a window named Form1, so their tests share one class and never run at once.
Public Class SolidBackgroundsTests

    <Fact>
    Public Sub StartingTheProgramShowsForm1()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SolidBackgrounds.exe")
        Using app = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardError = True})
            Try
                Dim shown = False
                Dim deadline = DateTime.Now.AddSeconds(60)
                Do Until shown OrElse app.HasExited OrElse DateTime.Now > deadline
                    Threading.Thread.Sleep(500)
                    shown = TopLevelWindows().Contains("""Form1""")
                Loop
                Assert.True(shown AndAlso Not app.HasExited, If(app.HasExited, app.StandardError.ReadToEnd(), "no Form1"))
            Finally
                If Not app.HasExited Then app.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Form1ShowsHeaderGroupBoxOnASolidThemedPanel()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Dim box = form.Controls.Find("ThemedGroupBox1", True)(0)
            Using panel = Snapshot(form, "ThemedPanel1"), boxImage = Snapshot(form, "ThemedGroupBox1"),
                  header = Snapshot(form, "GradientFormHeader1")
                Dim solid = panel.GetPixel(panel.Width - 1, panel.Height - 1).ToArgb()
                Assert.NotEqual(form.BackColor.ToArgb(), solid)
                For x = box.Right + 1 To panel.Width - 1 Step 9
                    For y = 0 To panel.Height - 1 Step 9
                        Assert.Equal(solid, panel.GetPixel(x, y).ToArgb())
                    Next
                Next
                Dim body = boxImage.GetPixel(box.Width \ 2, box.Height \ 2).ToArgb()
                Assert.NotEqual(body, boxImage.GetPixel(box.Width \ 2, 8).ToArgb())
                Assert.NotEqual(body, boxImage.GetPixel(box.Width \ 2, box.Height - 1).ToArgb())
                Assert.NotEqual(header.GetPixel(0, 5).ToArgb(), header.GetPixel(header.Width - 1, 5).ToArgb())
            End Using
        End Using
    End Sub

    Private Shared Function Snapshot(ByVal form As Form, ByVal name As String) As Bitmap
        Dim control = form.Controls.Find(name, True)(0)
        Dim image As New Bitmap(control.Width, control.Height)
        control.DrawToBitmap(image, New Rectangle(Point.Empty, control.Size))
        Return image
    End Function

    Private Shared Function TopLevelWindows() As String
        Using xwininfo = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {
                .UseShellExecute = False, .RedirectStandardOutput = True})
            Dim list = xwininfo.StandardOutput.ReadToEnd()
            xwininfo.WaitForExit()
            Return list
        End Using
    End Function

End Class
