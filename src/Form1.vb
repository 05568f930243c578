''' <summary>
''' Draws water-wave results from Depth, Period, Hheight and Eps on PictureBox1. The three wave
''' inputs go to a Dispersion object. Its k, L, C and Cg values are shown as text. The same object
''' then supplies the surface height and, for each grid node, a dot, a red line and a light-blue
''' line. Button1 draws one still frame at the phase's time. Button2 redraws the same picture every
''' 500 ms while advancing time, and Button6 clears the box and stops it. Every handler draws
''' through g, pen and brush, which Form1_Load must set up first.
''' </summary>
Public Class Form1
    Dim g As Graphics                  '宣告畫布變數
    ''' <summary>
    ''' Scratch points shared by both drawing handlers; each grid node overwrites them before
    ''' reading.
    ''' </summary>
    Dim pt, cpt As Point
    ''' <summary>
    ''' Shared pen and brush: every drawing block sets Color (and pen Width) first, because the
    ''' previous block leaves them changed.
    ''' </summary>
    Dim pen As Pen = New Pen(Color.Blue)
    Dim brush As SolidBrush = New SolidBrush(Color.Black)

    Dim x, z, i, j As Integer
    Dim vlines As Integer = 9
    Dim hlines As Integer = 4
    ''' <summary>
    ''' vlines1 = 10 splits the width into ten columns and hlines1 = 5 splits the depth into five
    ''' rows; field initializers run once, so changing vlines or hlines later leaves these
    ''' unchanged.
    ''' </summary>
    Dim vlines1 As Integer = vlines + 1
    Dim hlines1 As Integer = hlines + 1
    ''' <summary>
    ''' Pixel diameter of each particle dot.
    ''' </summary>
    Dim dot As Integer = 8
    Dim animation As Integer           ' Button2's current animation; another number ends it

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Taken once; what it draws is not kept when PictureBox1 repaints, so a hidden or resized
        ' box loses the picture.
        g = PictureBox1.CreateGraphics()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        g.Clear(SystemColors.Control)

        Dim h, d, T, phase, time, w As Double
        Dim x1, y1, x2, y2, z1, z2 As Integer
        Dim bx, bz As Double

        ' Blank or non-numeric text, such as the single space Button6 leaves behind, gets a message
        ' and no result.
        If Not (Double.TryParse(Depth.Text, d) And Double.TryParse(Period.Text, T) And      '輸入波浪特性
                Double.TryParse(Hheight.Text, h) And Double.TryParse(Eps.Text, phase)) Then '相位角輸入
            MsgBox("請輸入數值")
            Exit Sub
        End If
        phase = (phase * Math.PI) / 180.0       '弧度化

        w = (2 * Math.PI) / T                   '角頻率w

        ' The phase becomes a time offset, passed to GetZ and GetPos where the animation passes its
        ' time. For example, T = 8 s and 90° give w = 0.785 and time = 2 s.
        time = phase / w

        ' SetParameter must run before k, L, C or Cg are read; the same object then answers every
        ' GetZ, GetPos, GetVector and GetOvalTrace call below.
        Dim mwav As Dispersion = New Dispersion
        mwav.SetParameter(d, T, h)                     '計算結果
        Freq.Text = mwav.k.ToString("f3")
        Length.Text = mwav.L.ToString("f3")
        Velocity.Text = mwav.C.ToString("f3")
        Group.Text = mwav.Cg.ToString("f3")
        ' Ratio of depth to wavelength, e.g. d = 10 and L = 40 show 0.250.
        dL.Text = (d / mwav.L).ToString("f3")

        Dim k = mwav.k
        Dim L = mwav.L

        Dim height As Integer = PictureBox1.Height - 20  '繪圖範圍
        Dim width As Integer = PictureBox1.Width

        ' Integer assignment rounds the Double quotient: a 420-pixel box gives height 400, xgrid =
        ' 2 × 57.14 → 114, y0 = 286, ygrid = 57, so xgrid + 5 × ygrid = 399 reaches the bottom.
        Dim xgrid As Integer = 2 * (height / (hlines1 + 2))
        Dim x0 As Integer = width / vlines1
        Dim y0 As Integer = height - xgrid
        Dim ygrid As Integer = y0 / hlines1

        ' bL spreads one wavelength over 80% of the width (L = 40 on 600 pixels gives about 0.083
        ' per pixel); bd and br map metres of depth to pixels, e.g. 286 / 10 = 28.6.
        Dim bL = L / (width * 0.8)
        Dim bd = y0 / d
        Dim br = bd

        pen.Color = Color.LightGray
        pen.Width = 1                                  '繪灰色格線(線長)

        ' The line at xgrid is the still-water level; the vertical lines run from it to the bottom
        ' of the drawing area.
        g.DrawLine(pen, 0, xgrid, width, xgrid)         '繪灰色格線(直)
        For i = 0 To vlines
            g.DrawLine(pen, i * x0, xgrid, i * x0, height)
        Next

        For i = 0 To hlines1                          '繪灰色格線(橫)
            g.DrawLine(pen, 0, xgrid + i * ygrid, width, xgrid + i * ygrid)
        Next

        ' Each pixel column is joined to the next by one segment, so GetZ runs twice per column
        ' and retZ must be read right after each call.
        For x1 = 0 To width
            pen.Color = Color.Blue
            pen.Width = 2
            x2 = x1 + 1
            mwav.GetZ(time, x1, bL, bd, T, k, h)
            z1 = mwav.retZ
            mwav.GetZ(time, x2, bL, bd, T, k, h)
            z2 = mwav.retZ
            ' Screen y grows downward, so a positive retZ is drawn above the still-water line.
            y1 = xgrid - z1
            y2 = xgrid - z2
            g.DrawLine(pen, x1, y1, x2, y2)
        Next

        For i = 0 To hlines1
            Dim z As Integer = xgrid + i * ygrid
            ' Rows run from the surface to the bottom: d = 10 gives bz = 0, −2, …, −10.
            bz = (-i * d) / hlines1
            For j = 0 To vlines1
                Dim x As Integer = j * x0
                ' Screen columns are width/10 apart, but bx steps by L/8, so column 8 lies one
                ' wavelength from column 0.
                bx = (j * L) / (vlines - 1)

                brush.Color = Color.Black
                mwav.GetPos(time, bx, bz)
                pt = mwav.retPos
                ' Offsets from retPos are scaled by br around the node's rest position, with Y
                ' negated for screen coordinates.
                x1 = x + pt.X * br
                z1 = z - pt.Y * br
                ' FillEllipse treats (x1, z1) as the top-left corner, so the dot sits down and
                ' right of the point.
                g.FillEllipse(brush, x1, z1, dot, dot)

                pen.Color = Color.Red
                pen.Width = 2
                mwav.GetVector(time, bx, bz)
                cpt = mwav.Vector
                x2 = x1 + cpt.X * br
                z2 = z1 - cpt.Y * br
                g.DrawLine(pen, x1, z1, x2, z2)

                pen.Color = Color.LightBlue
                ' Does not depend on time; the line is drawn through the node's rest position,
                ' from (x − X, z + Y) to (x + X, z − Y).
                mwav.GetOvalTrace(bx, bz)
                cpt = mwav.Cpt
                x2 = cpt.X * br
                z2 = cpt.Y * br
                Dim x_1 = x - x2
                Dim z_1 = z + z2
                Dim x_2 = x + x2
                Dim z_2 = z - z2
                g.DrawLine(pen, x_1, z_1, x_2, z_2)
            Next
        Next
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Changes the counter so that a running Button2 loop fails its check and stops after its
        ' current delay.
        animation += 1
        g.Clear(SystemColors.Control)

        Freq.Text = " "
        Length.Text = " "
        Velocity.Text = " "
        Group.Text = " "
        Depth.Text = " "
        Period.Text = " "
        Hheight.Text = " "
        dL.Text = " "
    End Sub

    ''' <summary>
    ''' Await keeps the form responsive. A further click ends this loop and starts another, and
    ''' Button6 ends it. Eps is not read here, so the animation always starts at phase 0.
    ''' </summary>
    Private Async Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim h, d, T As Double
        Dim x1, y1, x2, y2, z1, z2 As Integer
        Dim bx, bz As Double

        If Not (Double.TryParse(Depth.Text, d) And Double.TryParse(Period.Text, T) And      '輸入波浪特性
                Double.TryParse(Hheight.Text, h)) Then
            MsgBox("請輸入數值")
            Exit Sub
        End If

        Dim mwav As Dispersion = New Dispersion
        mwav.SetParameter(d, T, h)                     '計算結果
        Freq.Text = mwav.k.ToString("f3")
        Length.Text = mwav.L.ToString("f3")
        Velocity.Text = mwav.C.ToString("f3")
        Group.Text = mwav.Cg.ToString("f3")
        dL.Text = (d / mwav.L).ToString("f3")

        Dim k = mwav.k
        Dim L = mwav.L

        Dim height As Integer = PictureBox1.Height - 20  '繪圖範圍
        Dim width As Integer = PictureBox1.Width

        Dim xgrid As Integer = 2 * (height / (hlines1 + 2))
        Dim x0 As Integer = width / vlines1
        Dim y0 As Integer = height - xgrid
        Dim ygrid As Integer = y0 / hlines1

        Dim time, timeStep As Double
        ' With 32 steps every 500 ms, one period takes 16 seconds on screen whatever T is.
        timeStep = T / 32
        time = 0

        Dim bL = L / (width * 0.8)
        Dim bd = y0 / d
        Dim br = bd

        animation += 1
        ' Any later click on Button2 or Button6 changes animation, which ends this loop at its
        ' next check.
        Dim mine As Integer = animation
        Do
            pen.Color = Color.LightGray
            pen.Width = 1                                  '繪灰色格線(線長)

            ' The grid is redrawn every pass because the clear after each delay erases it.
            g.DrawLine(pen, 0, xgrid, width, xgrid)         '繪灰色格線(直)
            For i = 0 To vlines
                g.DrawLine(pen, i * x0, xgrid, i * x0, height)
            Next

            For i = 0 To hlines1                          '繪灰色格線(橫)
                g.DrawLine(pen, 0, xgrid + i * ygrid, width, xgrid + i * ygrid)
            Next

            For x1 = 0 To width
                pen.Color = Color.Blue
                pen.Width = 2
                x2 = x1 + 1
                mwav.GetZ(time, x1, bL, bd, T, k, h)
                z1 = mwav.retZ
                mwav.GetZ(time, x2, bL, bd, T, k, h)
                z2 = mwav.retZ
                y1 = xgrid - z1
                y2 = xgrid - z2
                g.DrawLine(pen, x1, y1, x2, y2)
            Next

            For i = 0 To hlines1
                Dim z As Integer = xgrid + i * ygrid
                bz = (-i * d) / hlines1
                For j = 0 To vlines1
                    Dim x As Integer = j * x0
                    bx = (j * L) / (vlines - 1)

                    brush.Color = Color.Black
                    mwav.GetPos(time, bx, bz)
                    pt = mwav.retPos
                    x1 = x + pt.X * br
                    z1 = z - pt.Y * br
                    g.FillEllipse(brush, x1, z1, dot, dot)

                    pen.Color = Color.Red
                    pen.Width = 2
                    mwav.GetVector(time, bx, bz)
                    cpt = mwav.Vector
                    x2 = x1 + cpt.X * br
                    z2 = z1 - cpt.Y * br
                    g.DrawLine(pen, x1, z1, x2, z2)

                    pen.Color = Color.LightBlue
                    mwav.GetOvalTrace(bx, bz)
                    cpt = mwav.Cpt
                    x2 = cpt.X * br
                    z2 = cpt.Y * br
                    Dim x_1 = x - x2
                    Dim z_1 = z + z2
                    Dim x_2 = x + x2
                    Dim z_2 = z - z2
                    g.DrawLine(pen, x_1, z_1, x_2, z_2)
                Next
            Next
            ' The frame stays visible for the delay; the clear and the next drawing follow
            ' straight after.
            Await Task.Delay(500)
            g.Clear(SystemColors.Control)
            time = time + timeStep
            ' Keeps time within one period: T = 8 gives steps of 0.25, and the 32nd step turns 8
            ' back into 0.
            If time >= T Then
                time = time - T
            End If
        Loop While mine = animation
    End Sub
End Class
