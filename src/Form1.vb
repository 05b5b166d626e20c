' Draws a 540 by 540 pixel picture of a two-variable iteration over a square region of the plane,
' and steps through a series of help texts each time START is clicked. Button1_Click reads the
' iteration count and the left, right and top edges from the text boxes, or picks them at random
' when auto mode is on. It then colours each pixel by how many steps the point takes to escape,
' and puts the bitmap in PictureBox1. Clicking the picture toggles auto mode, and the form's Load
' handler seeds the random generator that auto mode uses.
Partial Public Class Form1

    Public Shared Sub Main()
        ' Application.Run shows the form and runs its message loop, and the program ends when the
        ' form closes.
        Application.Run(New Form1())
    End Sub 'Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub 'New

    ''' <summary>
    ''' These fields keep their values between clicks: startClicks counts START clicks, and
    ''' autoMode is 1 while automatic mode is on.
    ''' </summary>
    Dim i, imageClicks, autoMode, startClicks As Integer
    ''' <summary>
    ''' xn, xx and yx hold the left, right and top edges read from the boxes. xna is set and read
    ''' only within one auto-mode click.
    ''' </summary>
    Dim xn, xx, yx, xna As Double

    'RUN BUTTON
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label1.Text = "Enter Number of Iterations"
        Label2.Text = "Enter LEFT edge location"
        Label3.Text = "Enter RIGHT edge location"
        Label4.Text = "Enter TOP edge location"
        ' The bitmap is 541 pixels wide so that the loop indices 1 to 540 are valid; row 0 and
        ' column 0 are never drawn.
        Dim dpix As New Bitmap(541, 541)
        startClicks = startClicks + 1 '* Number of RUN BUTTON clicks
        If startClicks = 1 Then
            Label8.Visible = True
            TextBox1.Text = 200
            TextBox2.Text = -1.5
            TextBox3.Text = 1.5
            TextBox4.Text = 1.5
            Label5.Text = "The x and y coordinates of this square pattern of stability" & _
            " range from -1.5 units to +1.5 units, as shown in the boxes above. You can change " & _
            "these ranges by changing the numbers in the boxes. For example, if you set the top edge" & _
            " of the pattern to 1.0 and the left edge of the pattern to -.5 and the right edge of " & _
            "the pattern to .5 you will produce the upper main disc when you click the START button. " & _
            "The main discs of the pattern are exactly 1 unit in diameter and the vertical and horizontal " & _
            "magenta lines in these discs are spaced every .05 units along the x and y axes."
        End If
        Dim xs4, xs As Double
        If startClicks > 1 And autoMode = 1 Then
            ' Int(Rnd()*10) is 0 to 9, so the count is one of 30, 31, 38, 57, 94, 155, 246, 373,
            ' 542 or 759; for example, Rnd() = 0.45 gives 4^3+30 = 94.
            TextBox1.Text = Int(Rnd() * 10) ^ 3 + 30
            TextBox4.Text = Rnd()
            ' Reading the value back from the box makes yx the same number the box displays.
            yx = TextBox4.Text
            ' Gives the x where the circle of radius 1/2 centred at (0, 1/2) meets height yx; for
            ' example, yx = 0.5 gives 0.5 and yx = 0.1 gives 0.3.
            xna = (((1 / 2) ^ 2 - (yx - (1 / 2)) ^ 2)) ^ (1 / 2) '* Positive x values along the unit equidistant circle centered at (0, 1/2)
            xs4 = (Rnd()) / 10
            ' The window is xs4 wide (0 to 0.1), with a quarter of it left of the disc edge and
            ' three quarters right of it.
            TextBox2.Text = xna - (1 / 4) * xs4
            TextBox3.Text = xna + (3 / 4) * xs4
        End If
        ' VB's And evaluates every operand, so Rnd() is drawn on every click, even in manual mode.
        ' When it exceeds one half, the window is mirrored onto the left edge of the disc.
        If startClicks > 1 And autoMode = 1 And Rnd() > 1 / 2 Then
            TextBox2.Text = -xna - (3 / 4) * xs4
            TextBox3.Text = -xna + (1 / 4) * xs4
        End If
        ' These are implicit conversions from text. Text that is not numeric stops START with
        ' a message, and the click is not counted, so the next START shows the same help page.
        Try
            i = TextBox1.Text
            xn = TextBox2.Text
            xx = TextBox3.Text
            yx = TextBox4.Text
        Catch ex As InvalidCastException
            startClicks = startClicks - 1
            MsgBox("Please enter a number in each box.")
            Exit Sub
        End Try
        Dim gridSize As Integer = 540
        ' One step size serves both axes, so the region is square: its bottom edge is yx minus (xx
        ' - xn).
        xs = (xx - xn) / gridSize
        Dim lineScale As Double = 100
        Dim z As Integer
        Dim b As Double
        ' This offset shifts the magenta bands so they sit on multiples of 0.05 (see the colour
        ' test below).
        b = .0145
        If startClicks = 2 Then
            Label8.Visible = False
            Label9.Visible = True
            Label5.Text = "Duality's perfection includes its symmetry about the x and y " & _
            "axes and its 1 unit diameter main discs. Within these discs the values to which the " & _
            "two variables of the Duality process converge are perfectly aligned with the x and y " & _
            "axes. For any point within a main disc, one variable converges to " & _
            "a value equal to the horizontal distance between the point and the center of the disc. " & _
            "The other variable converges to a value equal to the vertical distance between the point " & _
            "and the center of the disc. Thus the pattern of these values is a grid of perfectly " & _
            "straight vertical and horizontal lines."
        End If
        If startClicks = 3 Then
            Label9.Visible = False
            Label10.Visible = True
            Label5.Text = "The unit-diameter main discs reflect the fact that in nature " & _
            "and in mathematics two quantities, zero and one, do not change when multiplied by " & _
            "themselves again and again. Duality is closely related to Julia and Mandelbrot patterns. " & _
            "Like Julia patterns, it has two identical halves. Attached to these two subpatterns are " & _
            "smaller scale subpatterns, to which are attached still smaller subpatterns, etc. By altering " & _
            "the Duality process and balanced disturbances the pattern can be changed into Julia patterns " & _
            "or pairs of Mandelbrot-type patterns. When the disturbances are unbalanced, Duality's symmetry " & _
            "and other special features are lost."
        End If
        If startClicks = 4 Then
            Label10.Visible = False
            Label11.Visible = True
            Label5.Text = "Duality reflects important aspects of reality, including the intriguing " & _
            "dualities found throughout nature. It helps understand why natural phenomena and " & _
            "forms of matter have great ranges of complexity. It reflects the fact that " & _
            "complex forms of matter can have causes which are difficult to perceive. It is an " & _
            "example of how our system of mathematics helps understand nature."
        End If
        If startClicks = 5 Then
            Label11.Visible = False
            Label12.Visible = True
            Label5.Text = "Distances to features in the pattern can be estimated by keeping in mind " & _
            "that the vertical and horizontal magenta lines in the main discs are spaced every .05 " & _
            "units along the x and y axes. Most features can be found quickly via trial and " & _
            "error and few iterations (e.g. 100). Caution: The greater the number of iterations, " & _
            "the longer the time to produce a pattern. If you enter large numbers of iterations " & _
            "(e.g. 5000), be prepared to wait for the pattern to appear."
        End If
        If startClicks > 5 Then
            Label12.Visible = False
            Label13.Visible = True
            Label5.Text = "If you click on the Duality pattern you will see a light " & _
            "blue bar appear to the right of the control panel. This bar means that the " & _
            "number of iterations and the coordinates of the image will be randomly selected near " & _
            "the periphery of the upper main disc when you click the START button. If you click " & _
            "on the Duality image again, the light blue bar will disappear and you will again be " & _
            "able to enter the iterations and coordinates manually."
        End If
        Dim m, p As Integer
        Dim xn2, xsr, xsn, xc, yl, yl2, yy, yr, carmag, mag As Double
        Dim ct, cq As Integer
        For ct = 1 To gridSize
            yr = yx - (xs * ct)
            For cq = 1 To gridSize
                xn2 = xn + (xs * cq)
                z = 0 '* Used to count iterations
                xsr = 0 : xsn = 0 : m = 0 : p = 0
                ' These are the two discs of radius 1/2 centred at (0, 1/2) and (0, -1/2). Points
                ' inside them run the full i steps with no escape test.
                If ((yr - .5) ^ 2 + xn2 ^ 2) < (1 / 2) ^ 2 Or ((yr + .5) ^ 2 + xn2 ^ 2) < (1 / 2) ^ 2 Then  '* Left or right circle of Duality
                    dpix.SetPixel(cq, ct, Color.Silver)
                    p = 1
                    Do While ((z < i))
                        z = z + 1
                        xc = xsr + xn2 : yl = xsr - xn2 : yl2 = xsn + yr
                        yy = xsn - yr
                        ' Expanded, the step gives a new xsr of 2·xsr·xsn − 2·x·y and a new xsn of
                        ' xsn² − xsr² + x² − y² + 1/4, where x is xn2 and y is yr.
                        xsr = xc * yy + yl * yl2 '* Square of Real Component
                        xsn = (yl2 * yy) - (xc * yl) + (1 / 4)
                    Loop
                    ' A pixel turns magenta when Int((0.0145+|v|)*100) Mod 5 = 1. For example, |v|
                    ' = 0 gives Int(1.45) = 1, which is a line, and |v| = 0.05 gives Int(6.45) =
                    ' 6, which is also a line, while |v| = 0.02 gives 3, which is not.
                    carmag = Int((b + Math.Abs(xsr)) * lineScale) Mod 5
                    mag = Int((b + Math.Abs(xsn)) * lineScale) Mod 5
                End If
                If ((yr - .5) ^ 2 + xn2 ^ 2) < (1 / 2) ^ 2 And (carmag = 1 Or mag = 1) Then dpix.SetPixel(cq, ct, Color.Magenta)
                If ((yr + .5) ^ 2 + xn2 ^ 2) < (1 / 2) ^ 2 And (carmag = 1 Or mag = 1) Then dpix.SetPixel(cq, ct, Color.Magenta)
                ' Disc points arrive here with z = i, so this loop does not run for them. The
                ' other points start from zero and iterate until the squared size reaches 4 or z
                ' reaches i.
                m = 1
                Do While (z < i And (xsr * xsr + xsn * xsn) < 4)
                    z = z + 1
                    xc = xsr + xn2 : yl = xsr - xn2 : yl2 = xsn + yr
                    yy = xsn - yr
                    xsr = xc * yy + yl * yl2 '* Square of Real Component
                    xsn = (yl2 * yy) - (xc * yl) + (1 / 4)
                Loop
                ' A point that never escaped within i steps is drawn like a disc point. With i =
                ' 0, no loop runs, both values stay 0, and every pixel comes out magenta.
                If z = i And m = 1 Then
                    p = 1
                    carmag = Int((b + Math.Abs(xsr)) * lineScale) Mod 5
                    mag = Int((b + Math.Abs(xsn)) * lineScale) Mod 5
                    dpix.SetPixel(cq, ct, Color.Silver)
                End If
                If p = 1 And (carmag = 1 Or mag = 1) Then dpix.SetPixel(cq, ct, Color.Magenta)
                ' The remaining branches colour escaped points by step count, from black at 1
                ' through to white for 27 up to i-1. Points with z = i were already given p = 1,
                ' so they are skipped here.
                If z = 1 And p = 0 Then dpix.SetPixel(cq, ct, Color.Black)
                If z = 2 And p = 0 Then dpix.SetPixel(cq, ct, Color.Red)
                If z = 3 And p = 0 Then dpix.SetPixel(cq, ct, Color.Orange)
                If z = 4 And p = 0 Then dpix.SetPixel(cq, ct, Color.Yellow)
                If z = 5 And p = 0 Then dpix.SetPixel(cq, ct, Color.Lime)
                If z > 5 And z < 8 And p = 0 Then dpix.SetPixel(cq, ct, Color.Blue)
                If z > 7 And z < 10 And p = 0 Then dpix.SetPixel(cq, ct, Color.Violet)
                If z > 9 And z < 12 And p = 0 Then dpix.SetPixel(cq, ct, Color.MediumPurple)
                If z > 11 And z < 14 And p = 0 Then dpix.SetPixel(cq, ct, Color.DodgerBlue)
                If z > 13 And z < 18 And p = 0 Then dpix.SetPixel(cq, ct, Color.DeepSkyBlue)
                If z > 17 And z < 22 And p = 0 Then dpix.SetPixel(cq, ct, Color.SkyBlue)
                If z > 21 And z < 27 And p = 0 Then dpix.SetPixel(cq, ct, Color.PowderBlue)
                If z < i And z > 26 And p = 0 Then dpix.SetPixel(cq, ct, Color.White)
            Next cq
            ' Hiding one more box roughly every 60 rows serves as a progress indicator; all of
            ' them are shown again after drawing.
            If ct = 60 Then PictureBox2.Visible = False
            If ct = 120 Then PictureBox3.Visible = False
            If ct = 180 Then PictureBox4.Visible = False
            If ct = 240 Then PictureBox5.Visible = False
            If ct = 300 Then PictureBox6.Visible = False
            If ct = 360 Then PictureBox7.Visible = False
            If ct = 420 Then PictureBox8.Visible = False
            If ct = 480 Then PictureBox9.Visible = False
            If ct = 530 Then PictureBox10.Visible = False
            Me.Update() '* Paints the hidden boxes now, as the loop holds the window's thread
        Next ct
        ' The new bitmap is assigned before the old one is disposed, so the picture box never
        ' holds a disposed image.
        Dim oldPix As Image = Me.PictureBox1.Image
        Me.PictureBox1.Image = dpix
        If Not oldPix Is Nothing Then oldPix.Dispose()
        ' Writes back the whole number actually used, because converting the text to an Integer
        ' rounds, so "7.5" becomes 8.
        TextBox1.Text = i
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True
        PictureBox6.Visible = True
        PictureBox7.Visible = True
        PictureBox8.Visible = True
        PictureBox9.Visible = True
        PictureBox10.Visible = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        imageClicks = imageClicks + 1
        ' The parity of the click count turns auto mode on for odd clicks and off for even ones,
        ' and Label7 shows while it is on.
        autoMode = imageClicks Mod 2
        If autoMode = 1 Then
            Label7.Visible = True
        Else
            Label7.Visible = False
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seeds Rnd from the system timer, so auto mode picks differ from one run to the next.
        Randomize()
    End Sub
End Class
