' The jobs of Form1 as Main joins them: the window is made and shown, and START and the
' image are pressed as a user presses them.
Public Class Form1Tests
    Private form As dualpix.Form1

    <SetUp>
    Public Sub ShowForm()
        form = New dualpix.Form1()
        form.Show()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        form.Dispose()
    End Sub

    Private Function Ctl(Of T As Control)(name As String) As T
        Return CType(form.Controls(name), T)
    End Function

    Private Sub Start()
        Ctl(Of Button)("Button1").PerformClick()
    End Sub

    ' The image has no public way to be clicked, so its protected OnClick is raised.
    Private Sub ClickImage()
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(Ctl(Of PictureBox)("PictureBox1"), New Object() {EventArgs.Empty})
    End Sub

    Private Sub TypeIn(iterations As String, top As String, left As String, right As String)
        Ctl(Of TextBox)("TextBox1").Text = iterations
        Ctl(Of TextBox)("TextBox4").Text = top
        Ctl(Of TextBox)("TextBox2").Text = left
        Ctl(Of TextBox)("TextBox3").Text = right
    End Sub

    Private Function Pixel(x As Integer, y As Integer) As Integer
        Return CType(Ctl(Of PictureBox)("PictureBox1").Image, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    Private Function Text(name As String) As String
        Return Ctl(Of Control)(name).Text
    End Function

    <Test>
    Public Sub FirstStartFillsTheDefaultsAndDrawsThePattern()
        Start()
        Assert.That({Text("TextBox1"), Text("TextBox4"), Text("TextBox2"), Text("TextBox3")},
                    [Is].EqualTo({"200", "1.5", "-1.5", "1.5"}))
        Assert.That(Ctl(Of Label)("Label8").Visible, [Is].True)
        Assert.That(Text("Label5"), Does.StartWith("The x and y coordinates"))
        Assert.That(Ctl(Of PictureBox)("PictureBox1").Image.Size, [Is].EqualTo(New Size(541, 541)))
        ' The step is 3/540 = 1/180: column 270 is x 0, row 180 is y 0.5, the upper disc's centre.
        Assert.That(Pixel(1, 1), [Is].EqualTo(Color.Black.ToArgb()))
        Assert.That(Pixel(540, 540), [Is].EqualTo(Color.Black.ToArgb()))
        Assert.That(Pixel(270, 180), [Is].EqualTo(Color.Magenta.ToArgb()))
        Assert.That(Pixel(274, 176), [Is].EqualTo(Color.Silver.ToArgb()))
        ' x -0.94 on the axis escapes at the second step.
        Assert.That(Pixel(100, 270), [Is].EqualTo(Color.Red.ToArgb()))
        For n = 2 To 10
            Assert.That(Ctl(Of PictureBox)("PictureBox" & n).Visible, [Is].True, "PictureBox" & n)
        Next
    End Sub

    <Test>
    Public Sub StartOnTypedValuesDrawsTheUpperDiscWithGridLinesEvery005()
        Start()
        TypeIn("30.4", "1.0", "-0.5", "0.5")
        Start()
        ' The count is a whole number, and the box shows the one that was used.
        Assert.That(Text("TextBox1"), [Is].EqualTo("30"))
        ' The step is 1/540: column 270 is x 0 and row 270 is y 0.5, the disc's centre; row 257
        ' (y 0.524) lies between two horizontal lines.
        Assert.That(Pixel(270, 270), [Is].EqualTo(Color.Magenta.ToArgb()))
        Assert.That(Pixel(284, 257), [Is].EqualTo(Color.Silver.ToArgb()), "x 0.026")
        Assert.That(Pixel(297, 257), [Is].EqualTo(Color.Magenta.ToArgb()), "x 0.05")
        Assert.That(Pixel(311, 257), [Is].EqualTo(Color.Silver.ToArgb()), "x 0.076")
        Assert.That(Pixel(324, 257), [Is].EqualTo(Color.Magenta.ToArgb()), "x 0.1")
        ' The disc reaches the window's sides at y 0.5 and leaves its corners out.
        Assert.That(Pixel(3, 270), [Is].AnyOf(Color.Silver.ToArgb(), Color.Magenta.ToArgb()))
        Assert.That(Pixel(1, 1), [Is].Not.AnyOf(Color.Silver.ToArgb(), Color.Magenta.ToArgb()))
    End Sub

    <Test>
    Public Sub EachStartShowsTheNextHelpPage()
        Dim headings = {"Label8", "Label9", "Label10", "Label11", "Label12", "Label13", "Label13"}
        Dim texts As New List(Of String)
        For n = 0 To headings.Length - 1
            Start()
            TypeIn("30", "1.0", "-0.5", "0.5")
            For Each name In headings.Distinct()
                Assert.That(Ctl(Of Label)(name).Visible, [Is].EqualTo(name = headings(n)), "START " & n + 1 & ": " & name)
            Next
            texts.Add(Text("Label5"))
        Next
        Assert.That(texts.Take(6), [Is].Unique)
        Assert.That(texts(6), [Is].EqualTo(texts(5)))
        Assert.That(Text("Label13"), [Is].EqualTo("About Automatic Mode"))
    End Sub

    <Test>
    Public Sub ClickingTheImageTurnsAutomaticModeOnAndOff()
        Start()
        ClickImage()
        Assert.That(Ctl(Of Label)("Label7").Visible, [Is].True)
        Start()
        Assert.That(CInt(Text("TextBox1")), [Is].AnyOf(30, 31, 38, 57, 94, 155, 246, 373, 542, 759))
        Dim top = CDbl(Text("TextBox4")), left = CDbl(Text("TextBox2")), right = CDbl(Text("TextBox3"))
        Assert.That(top, [Is].InRange(0.0, 1.0))
        Assert.That(right - left, [Is].GreaterThan(0.0).And.LessThan(0.1))
        Dim edge = Math.Sqrt(0.25 - (top - 0.5) ^ 2)
        Assert.That((left <= edge And edge <= right) Or (left <= -edge And -edge <= right), [Is].True,
                    $"edge {edge} outside {left} to {right}")
        ClickImage()
        Assert.That(Ctl(Of Label)("Label7").Visible, [Is].False)
        TypeIn("30", "1.0", "-0.5", "0.5")
        Start()
        Assert.That({Text("TextBox1"), Text("TextBox4"), Text("TextBox2"), Text("TextBox3")},
                    [Is].EqualTo({"30", "1.0", "-0.5", "0.5"}))
    End Sub

    <Test>
    Public Sub TextThatIsNotANumberMakesStartAskForNumbersAndNotCount()
        Start()
        Dim image = Ctl(Of PictureBox)("PictureBox1").Image
        Ctl(Of TextBox)("TextBox2").Text = "left"
        ' START's message box is modal, so a timer on the window's thread closes it.
        Dim dialog As String = Nothing
        Dim closer As New Timer() With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open IsNot form Then dialog = open.Text : open.Close() : Exit For
                                    Next
                                End Sub
        closer.Start()
        Start()
        closer.Dispose()
        Assert.That(dialog, [Is].Not.Null, "no message box")
        Assert.That(Ctl(Of PictureBox)("PictureBox1").Image, [Is].SameAs(image))
        Assert.That(Ctl(Of Label)("Label8").Visible, [Is].True)
        TypeIn("30", "1.0", "-0.5", "0.5")
        Start()
        Assert.That(Ctl(Of Label)("Label9").Visible And Not Ctl(Of Label)("Label8").Visible, [Is].True)
    End Sub
End Class
