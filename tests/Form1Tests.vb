''' <summary>
''' Drives Form1 through its controls as a user does. The tests share the X clipboard, so they stay
''' in this one class and run one after another.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test gets its own fresh Form1, shown
    ''' here and disposed in Dispose.
    ''' </summary>
    Private ReadOnly form As New showdatany.Form1

    Public Sub New()
        ' PerformClick raises Click only on a button that can be selected, which needs the form
        ' shown.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private ReadOnly Property Log As String
        Get
            Return form.Controls("TextBox1").Text
        End Get
    End Property

    Private Sub Press(button As String)
        ' A disabled button ignores PerformClick, so pressing Button2 before an image is pasted
        ' changes nothing.
        CType(form.Controls(button), Button).PerformClick()
    End Sub

    ''' <summary>OnMouseMove and the like are protected: no public call raises them.</summary>
    Private Sub Raise(control As String, handler As String, e As EventArgs)
        Dim c = form.Controls(control)
        ' The protected On* methods are inherited, and a NonPublic instance lookup also finds them
        ' on base types.
        c.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Private Sub ClickAt(x As Integer, y As Integer)
        ' OnClick's EventArgs carry no position, so a move to (x, y) is raised first and the click
        ' then acts at that point.
        Raise("PictureBox1", "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
        Raise("PictureBox1", "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Sub Xclip(target As String, path As String)
        ' The file's bytes go onto the clipboard under the given target type, and the test waits
        ' for xclip to exit before going on.
        Process.Start("xclip", "-selection clipboard -t " & target & " -i " & path).WaitForExit()
    End Sub

    Private Sub Paste()
        Dim path = IO.Path.GetTempFileName()
        Using chart As New Bitmap(30, 20)
            chart.Save(path, Imaging.ImageFormat.Png)
        End Using
        ' The blank 30 by 20 bitmap goes on as image/png, the one target the paste accepts.
        Xclip("image/png", path)
        Press("Button1")
    End Sub

    ''' <summary>The example in Form1.vb: corners (100,50) and (300,250), x 0 to 10, y 0 to 20.</summary>
    Private Sub Calibrate()
        Paste()
        form.Controls("TextBox2").Text = "0"
        form.Controls("TextBox3").Text = "10"
        form.Controls("TextBox4").Text = "0"
        form.Controls("TextBox5").Text = "20"
        Press("Button2")
        ClickAt(100, 50)
        ClickAt(300, 250)
    End Sub

    <Fact>
    Public Sub PasteTakesOnlyAnImage()
        Dim text = IO.Path.GetTempFileName()
        IO.File.WriteAllText(text, "not a chart")
        ' This is text only, so the paste must leave the picture empty, Button2 disabled and the
        ' log untouched.
        Xclip("UTF8_STRING", text)
        Press("Button1")
        Assert.Null(CType(form.Controls("PictureBox1"), PictureBox).Image)
        Assert.False(form.Controls("Button2").Enabled)
        Assert.Equal("", Log)

        Paste()
        Assert.Equal(New Size(30, 20), CType(form.Controls("PictureBox1"), PictureBox).Image.Size)
        Assert.Contains("新图片", Log)
        Assert.True(form.Controls("Button2").Enabled)
    End Sub

    <Fact>
    Public Sub CalibratedClicksLogAxisValuesFlooredToTwoDecimals()
        Calibrate()
        ' Clicking (200,150) gives x = (200-100)/200*10 = 5, and y, measured up from the second
        ' corner, = (250-150)/200*20 = 10.
        ClickAt(200, 150)
        Assert.EndsWith("获取数据为:" & vbTab & "5" & vbTab & "10", Log)

        ' Edited ranges apply without recalibrating; 0.015 is floored, not rounded.
        form.Controls("TextBox3").Text = "1"
        form.Controls("TextBox5").Text = "3"
        ' x = 3/200*1 = 0.015 and y = (250-249)/200*3 = 0.015, and both are logged as 0.01.
        ClickAt(103, 249)
        Assert.EndsWith("获取数据为:" & vbTab & "0.01" & vbTab & "0.01", Log)
    End Sub

    <Fact>
    Public Sub DoubleClickCopiesTheLogLessDataLabelsAndCopyNotices()
        Calibrate()
        ClickAt(200, 150)
        Dim read = Log
        Raise("TextBox1", "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(read & vbCrLf & "数据复制至剪贴板完成！", Log)
        Raise("TextBox1", "OnDoubleClick", EventArgs.Empty)
        ' The first copy's notice was already in the log, yet the clipboard matches the earlier
        ' reading, so notices are dropped from what is copied.
        Assert.Equal(read.Replace("获取数据为:", "") & vbCrLf, Clipboard.GetText())
        Assert.EndsWith("Y值" & vbCrLf & vbTab & "5" & vbTab & "10" & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub ResizeAfterCalibrationAsksForANewOne()
        Calibrate()
        form.Width += 50
        Assert.Equal("SDA-ObvaLor-窗口已改变，需重新校正", form.Text)
        Dim before = Log
        ClickAt(200, 150)
        Assert.Equal(before, Log)

        ' Button2 clears the warning title, and the next two clicks set the corners again.
        Press("Button2")
        Assert.Equal("SDA-ObvaLor", form.Text)
        ClickAt(100, 50)
        ClickAt(300, 250)
        ClickAt(200, 150)
        Assert.EndsWith(vbTab & "5" & vbTab & "10", Log)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheLogAndReadingGoesOn()
        Calibrate()
        ClickAt(200, 150)
        Press("Button3")
        Assert.Equal("", Log)
        ClickAt(200, 150)
        ' Each entry starts with a line break, so even the first entry after a clear begins with
        ' vbCrLf.
        Assert.Equal(vbCrLf & "获取数据为:" & vbTab & "5" & vbTab & "10", Log)
    End Sub
End Class
