''' <summary>
''' Draws a 3D wireframe of a water surface made by two waves and animates it. Each button handler
''' follows the same path: it reads the text boxes, gets each wave's length, speed and period from a
''' Wave object, and samples the surface elevation on a pixel grid. It then rotates and
''' perspective-projects each sample into the screen arrays sxx and syy, draws the outline, and
''' draws the grid lines behind a floating horizon. Button1 draws one frame at time 0. Button2
''' redraws every 500 ms with time advanced, and the shared animation counter stops older loops.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Shared drawing surface from PictureBox1.CreateGraphics. Each draw handler disposes the old
    ''' one and creates a new one, and the animation loop reads this field on every frame.
    ''' </summary>
    Dim g As Graphics
    ''' <summary>
    ''' Reused for every line. Its colour is set to blue before each drawing pass.
    ''' </summary>
    Dim pen As Pen = New Pen(Color.Blue)
    Dim brush As SolidBrush = New SolidBrush(Color.Black)
    ''' <summary>
    ''' Loop counters shared by both handlers. Button2 only yields at its delay, after every loop
    ''' that uses them has finished, so the two handlers never interleave inside these loops.
    ''' </summary>
    Dim i, j As Integer
    Dim x, y, z As Double
    Dim Xe, Ye, Ze As Double
    Dim a, b, c, d As Double
    Dim xx, yy As Double
    Dim Sx0, Sy0, Sx, Sy As Integer
    ''' <summary>
    ''' Sine and cosine of minus the view angle, used for the first rotation of each grid point.
    ''' </summary>
    Dim STheta, CTheta As Double
    ''' <summary>
    ''' Pixel position of the sample in PictureBox1, stepped by the cell width and height.
    ''' </summary>
    Dim ix, iy As Integer
    Dim R As Double
    Dim Dummy As Double
    ''' <summary>
    ''' Vertical exaggeration: each elevation from GetZ is multiplied by 10 before projection.
    ''' </summary>
    Dim ratio As Double = 10
    ''' <summary>
    ''' Wave time passed to GetZ. Both handlers reset it to 0, and Button2 advances it by T1/16 per
    ''' frame.
    ''' </summary>
    Dim time As Double
    ''' <summary>
    ''' Incremented on each Button2 click. A running loop compares it with its own copy and ends
    ''' when they differ.
    ''' </summary>
    Dim animation As Integer
    Dim retZ As Double
    ''' <summary>
    ''' Trig of the view angles, recomputed from the inputs on each click and used in the viewing
    ''' transform.
    ''' </summary>
    Dim SinTheta, CosTheta As Double
    Dim SinPhi, CosPhi As Double



    Private Sub Form_Load()
        g = PictureBox1.CreateGraphics
    End Sub

    ''' <summary>
    ''' Draws one still frame at time 0, using the same steps as one pass of the Button2 loop.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Releases the previous surface before creating a fresh one sized to the current box.
        If g IsNot Nothing Then g.Dispose()
        g = PictureBox1.CreateGraphics
        Dim wdx, wdy, Le, Ls As Integer
        Dim Theta, Phi, WaveType, WDepth, H1, Angle1 As Double
        Dim H2, Angle2 As Double
        ' Integer.Parse and Double.Parse throw FormatException on blank or non-numeric text, which
        ' is reported instead of drawing.
        Try
            wdx = Integer.Parse(Xdis.Text)  '儲存格寬
            wdy = Integer.Parse(Ydis.Text)  '儲存格高
            Le = Integer.Parse(Lee.Text)  '視點距離
            Ls = Integer.Parse(Lss.Text)  '透視距離   
            Theta = Double.Parse(Thetaa.Text) '決定視點方向
            Phi = Double.Parse(Phii.Text) '決定視點方向
            WaveType = Double.Parse(Wtype.Text) '波面類型
            WDepth = Double.Parse(Depth.Text) '水深
            H1 = Double.Parse(Wheight1.Text) '波形高
            Angle1 = Double.Parse(Incident1.Text)    '入射角
            H2 = Double.Parse(Wheight2.Text) '波形高
            Angle2 = Double.Parse(Incident2.Text)    '入射角
        Catch ex As FormatException
            MessageBox.Show("輸入條件須填入數值")
            Exit Sub
        End Try
        ' Soliton fills L, C and T. They are copied out at once because the second call overwrites
        ' them.
        Dim tu As New Wave
        tu.Soliton(H1, WDepth)
        Dim L1, C1, T1 As Double
        L1 = tu.L
        C1 = tu.C
        T1 = tu.T
        tu.Soliton(H2, WDepth)
        Dim L2, C2, T2 As Double
        L2 = tu.L
        C2 = tu.C
        T2 = tu.T
        length1.Text = L1.ToString("f3")
        Period1.Text = T1.ToString("f3")
        length2.Text = L2.ToString("f3")
        Period2.Text = T2.ToString("f3")
        '轉成徑度
        Theta = Math.PI * Theta / 180.0
        Phi = Math.PI * Phi / 180.0
        Angle1 = Math.PI * Angle1 / 180.0
        Angle2 = Math.PI * Angle2 / 180.0
        Dim Height, Width As Integer
        Height = PictureBox1.Height '取得Picturebox高
        Width = PictureBox1.Width '取得Picturebox寬
        ' Screen origin at the box centre. For a 636x391 box, 636/2 gives 318, and 195.5 rounds to
        ' even as 196.
        Sx0 = PictureBox1.Width / 2 ' 計算螢幕原點
        Sy0 = PictureBox1.Height / 2
        SinTheta = Math.Sin(Theta)
        SinPhi = Math.Sin(Phi)
        CosTheta = Math.Cos(Theta)
        CosPhi = Math.Cos(Phi)
        STheta = Math.Sin(-Theta)
        CTheta = Math.Cos(-Theta)
        Dim itmx, itmy As Integer
        Dim sxx(,), syy(,) As Integer
        ' Cell counts per axis, rounded to Integer. At spacing 5 in a 636x391 box, 127.2 becomes
        ' 127 and 78.2 becomes 78.
        itmx = Width / wdx
        itmy = Height / wdy
        ' Indices run to itmx+1 and itmy+1 because the sampling loop below reaches 1+Width/wdx.
        ' With a width of 636 and a step of 5, ix stops at 635, so i reaches 128, which is itmx+1.
        ReDim sxx(itmx + 1, itmy + 1)
        ReDim syy(itmx + 1, itmy + 1)
        Dim MinY(), MaxY() As Integer
        ReDim MinY(itmx * itmy)
        ReDim MaxY(itmx * itmy)
        time = 0
        ' Cell (i, j) is sampled at pixel (ix, iy) = ((i-1)*wdx, (j-1)*wdy). The values are
        ' 1-based, so index 0 of each array stays unused.
        For ix = 0 To Width Step wdx
            i = 1 + ix / wdx
            x = (Width / 2 - ix)
            For iy = 0 To Height Step wdy
                j = 1 + iy / wdy
                y = (Height / 2 - iy)
                ' Elevation is the sum of both waves, each scaled by ratio. retZ is read right
                ' after each GetZ call, before the next call replaces it.
                tu.GetZ(C1, H1, WDepth, -ix, -iy, Angle1, time)
                Dim Z1 = tu.retZ * ratio
                ' The second wave's y is measured from the opposite edge. iy = 0 passes Height
                ' (391), and iy = 390 passes 1.
                tu.GetZ(C2, H2, WDepth, -ix, -iy + Height, Angle2, time)
                Dim Z2 = tu.retZ * ratio
                retZ = Z1 + Z2
                ' Rotates the negated pixel position by Theta about the origin at pixel (0, 0).
                xx = -(ix * CTheta - iy * STheta)
                yy = -(ix * STheta + iy * CTheta)
                ' Viewing transform: Theta and Phi turn the rotated point and its elevation into
                ' eye coordinates, and Le sets the eye distance along Ze.
                Xe = -xx * SinTheta + yy * CosTheta
                Ye = -xx * CosTheta * SinPhi - yy * SinTheta * CosPhi + retZ * SinPhi
                Ze = -xx * CosTheta * SinPhi - yy * SinTheta * SinPhi - retZ * CosPhi + Le
                ' Perspective divide. Pixel (0, 0) at zero elevation gives Xe = 0 and Ye = 0, so
                ' it lands on (Sx0, Sy0). With Xe = 100, Ze = 1200 and Ls = 900, Sx = 318 + 75 =
                ' 393.
                Sx = Sx0 + Ls * Xe / Ze ' 求三度空間=>二度空間的Sx
                Sy = Sy0 - Ls * Ye / Ze ' 求三度空間=>二度空間的Sy
                sxx(i, j) = Sx '記錄座標值
                syy(i, j) = Sy '記錄座標值
            Next iy
        Next ix
        pen.Color = Color.Blue
        Dim x1, y1, x2, y2 As Integer
        ' Outline of the grid: rows itmy and 1, then columns itmx and 1, drawn without any hiding.
        For i = 1 To itmx - 1
            x1 = sxx(i, itmy)
            y1 = syy(i, itmy)
            x2 = sxx(i + 1, itmy)
            y2 = syy(i + 1, itmy)
            g.DrawLine(pen, x1, y1, x2, y2) '後牆
            x1 = sxx(i, 1)
            y1 = syy(i, 1)
            x2 = sxx(i + 1, 1)
            y2 = syy(i + 1, 1)
            g.DrawLine(pen, x1, y1, x2, y2) '前牆
        Next
        For j = 1 To itmy - 1
            x1 = sxx(itmx, j)
            y1 = syy(itmx, j)
            x2 = sxx(itmx, j + 1)
            y2 = syy(itmx, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2) '右牆
            x1 = sxx(1, j)
            y1 = syy(1, j)
            x2 = sxx(1, j + 1)
            y2 = syy(1, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2) '左牆
        Next
        ' Both arrays are reset every frame. The tests below index them by projected screen x and
        ' keep the highest and lowest y drawn there. Their length is itmx*itmy + 1, which is 9907
        ' for the default 636x391 box at spacing 5. A line whose x2 falls outside them is drawn.
        For i = 0 To itmx * itmy
            MinY(i) = 0
            MaxY(i) = PictureBox1.Height
        Next
        pen.Color = Color.Blue
        ' Type 1 draws the lines that run along iy, column by column. Other values of Wtype draw
        ' only the outline.
        If (WaveType = 1) Then
            For i = 1 To itmx
                For j = 1 To itmy - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i, j + 1)
                    y2 = syy(i, j + 1)
                    ' An end point whose x lies outside the horizon arrays has no entry there, so
                    ' its line is drawn unconditionally.
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If
        ' Type 2 draws the lines that run along ix, row by row, with the same horizon test.
        If (WaveType = 2) Then
            For j = 1 To itmy
                For i = 1 To itmx - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i + 1, j)
                    y2 = syy(i + 1, j)
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If
        ' Type 3 draws both line sets, running the type 1 pass first and then the type 2 pass.
        If (WaveType = 3) Then
            For i = 1 To itmx
                For j = 1 To itmy - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i, j + 1)
                    y2 = syy(i, j + 1)
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
            ' The grid lines get their own horizons, as every end point below was stored above.
            For i = 0 To itmx * itmy
                MinY(i) = 0
                MaxY(i) = PictureBox1.Height
            Next
            For j = 1 To itmy
                For i = 1 To itmx - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i + 1, j)
                    y2 = syy(i + 1, j)
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the picture and restores the default view and grid inputs.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If g IsNot Nothing Then
            g.Clear(SystemColors.Control)
        End If
        ' These boxes hold a single space. Double.Parse rejects it with a FormatException, so the
        ' depth and wave heights must be typed in before a draw works.
        Depth.Text = " "
        Period1.Text = " "
        Wheight1.Text = " "
        Period2.Text = " "
        Wheight2.Text = " "
        Xdis.Text = "5"
        Ydis.Text = "5"
        Thetaa.Text = "25"
        Phii.Text = "20"
        Lee.Text = "1200"
        Lss.Text = "900"
        Incident1.Text = "30"
        Incident2.Text = "-30"
        Wtype.Text = "1"
    End Sub

    ''' <summary>
    ''' Runs the same draw as Button1 and then loops forever, redrawing every 500 ms with time
    ''' advanced. Button1 does not change the animation counter, so a running loop goes on after a
    ''' still draw and clears it on its next frame.
    ''' </summary>
    Private Async Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Each click starts a new loop; the number tells an earlier loop to end.
        animation += 1
        Dim loopNumber = animation
        ' Replacing g here also changes the surface used by any older loop that is still waiting.
        If g IsNot Nothing Then g.Dispose()
        g = PictureBox1.CreateGraphics
        Dim wdx, wdy, Le, Ls As Integer
        Dim Theta, Phi, WaveType, WDepth, H1, Angle1 As Double
        Dim H2, Angle2 As Double
        Try
            wdx = Integer.Parse(Xdis.Text)  '儲存格寬
            wdy = Integer.Parse(Ydis.Text)  '儲存格高
            Le = Integer.Parse(Lee.Text)  '視點距離
            Ls = Integer.Parse(Lss.Text)  '透視距離   
            Theta = Double.Parse(Thetaa.Text) '決定視點方向
            Phi = Double.Parse(Phii.Text) '決定視點方向
            WaveType = Double.Parse(Wtype.Text) '波面類型
            WDepth = Double.Parse(Depth.Text) '水深
            H1 = Double.Parse(Wheight1.Text) '波形高
            Angle1 = Double.Parse(Incident1.Text)    '入射角
            H2 = Double.Parse(Wheight2.Text) '波形高
            Angle2 = Double.Parse(Incident2.Text)    '入射角
        Catch ex As FormatException
            MessageBox.Show("輸入條件須填入數值")
            Exit Sub
        End Try
        Dim tu As New Wave
        tu.Soliton(H1, WDepth)
        Dim L1, C1, T1 As Double
        L1 = tu.L
        C1 = tu.C
        T1 = tu.T
        tu.Soliton(H2, WDepth)
        Dim L2, C2, T2 As Double
        L2 = tu.L
        C2 = tu.C
        T2 = tu.T
        length1.Text = L1.ToString("f3")
        Period1.Text = T1.ToString("f3")
        length2.Text = L2.ToString("f3")
        Period2.Text = T2.ToString("f3")
        '轉成徑度
        Theta = Math.PI * Theta / 180.0
        Phi = Math.PI * Phi / 180.0
        Angle1 = Math.PI * Angle1 / 180.0
        Angle2 = Math.PI * Angle2 / 180.0
        Dim Height, Width As Integer
        Height = PictureBox1.Height '取得Picturebox高
        Width = PictureBox1.Width '取得Picturebox寬
        Sx0 = PictureBox1.Width / 2 ' 計算螢幕原點
        Sy0 = PictureBox1.Height / 2
        SinTheta = Math.Sin(Theta)
        SinPhi = Math.Sin(Phi)
        CosTheta = Math.Cos(Theta)
        CosPhi = Math.Cos(Phi)
        STheta = Math.Sin(-Theta)
        CTheta = Math.Cos(-Theta)
        Dim itmx, itmy As Integer
        Dim sxx(,), syy(,) As Integer
        itmx = Width / wdx
        itmy = Height / wdy
        ReDim sxx(itmx + 1, itmy + 1)
        ReDim syy(itmx + 1, itmy + 1)
        Dim MinY(), MaxY() As Integer
        ReDim MinY(itmx * itmy)
        ReDim MaxY(itmx * itmy)
        time = 0
        ' One frame advances time by a sixteenth of the first wave's period.
        Dim dt As Double = T1 / 16 '抽取16個 時間點值 之回圈

' Each frame jumps back here and redoes sampling, projection and drawing with the new time.
Start:
        For ix = 0 To Width Step wdx
            i = 1 + ix / wdx
            x = (Width / 2 - ix)
            For iy = 0 To Height Step wdy
                j = 1 + iy / wdy
                y = (Height / 2 - iy)
                tu.GetZ(C1, H1, WDepth, -ix, -iy, Angle1, time)
                Dim Z1 = tu.retZ * ratio
                tu.GetZ(C2, H2, WDepth, -ix, -iy + Height, Angle2, time)
                Dim Z2 = tu.retZ * ratio
                retZ = Z1 + Z2
                xx = -(ix * CTheta - iy * STheta)
                yy = -(ix * STheta + iy * CTheta)
                Xe = -xx * SinTheta + yy * CosTheta
                Ye = -xx * CosTheta * SinPhi - yy * SinTheta * CosPhi + retZ * SinPhi
                Ze = -xx * CosTheta * SinPhi - yy * SinTheta * SinPhi - retZ * CosPhi + Le
                Sx = Sx0 + Ls * Xe / Ze ' 求三度空間=>二度空間的Sx
                Sy = Sy0 - Ls * Ye / Ze ' 求三度空間=>二度空間的Sy
                sxx(i, j) = Sx '記錄座標值
                syy(i, j) = Sy '記錄座標值
            Next iy
        Next ix
        pen.Color = Color.Blue
        Dim x1, y1, x2, y2 As Integer
        For i = 1 To itmx - 1
            x1 = sxx(i, itmy)
            y1 = syy(i, itmy)
            x2 = sxx(i + 1, itmy)
            y2 = syy(i + 1, itmy)
            g.DrawLine(pen, x1, y1, x2, y2) '後牆
            x1 = sxx(i, 1)
            y1 = syy(i, 1)
            x2 = sxx(i + 1, 1)
            y2 = syy(i + 1, 1)
            g.DrawLine(pen, x1, y1, x2, y2) '前牆
        Next
        For j = 1 To itmy - 1
            x1 = sxx(itmx, j)
            y1 = syy(itmx, j)
            x2 = sxx(itmx, j + 1)
            y2 = syy(itmx, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2) '右牆
            x1 = sxx(1, j)
            y1 = syy(1, j)
            x2 = sxx(1, j + 1)
            y2 = syy(1, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2) '左牆
        Next
        For i = 0 To itmx * itmy
            MinY(i) = 0
            MaxY(i) = PictureBox1.Height
        Next
        pen.Color = Color.Blue
        If (WaveType = 1) Then
            For i = 1 To itmx
                For j = 1 To itmy - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i, j + 1)
                    y2 = syy(i, j + 1)
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If
        If (WaveType = 2) Then
            For j = 1 To itmy
                For i = 1 To itmx - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i + 1, j)
                    y2 = syy(i + 1, j)
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If
        If (WaveType = 3) Then
            For i = 1 To itmx
                For j = 1 To itmy - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i, j + 1)
                    y2 = syy(i, j + 1)
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
            ' The grid lines get their own horizons, as every end point below was stored above.
            For i = 0 To itmx * itmy
                MinY(i) = 0
                MaxY(i) = PictureBox1.Height
            Next
            For j = 1 To itmy
                For i = 1 To itmx - 1
                    x1 = sxx(i, j)
                    y1 = syy(i, j)
                    x2 = sxx(i + 1, j)
                    y2 = syy(i + 1, j)
                    If x2 < 0 OrElse x2 > UBound(MaxY) Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf (y2 < MaxY(x2)) Or (y2 > MinY(x2)) Then
                        MaxY(x2) = Math.Min(MaxY(x2), y2)
                        MinY(x2) = Math.Max(MinY(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If

        ' The UI thread is free during the delay. The handler resumes on it, so the next frame's
        ' drawing is still done on the UI thread.
        Await Task.Delay(500)
        ' Stops this loop if a newer Button2 click has taken over or the form is gone, before the
        ' surface is touched.
        If loopNumber <> animation OrElse IsDisposed Then Exit Sub

        ' 清除畫面
        g.Clear(SystemColors.Control)

        ' 時間推進
        time = time + dt
        ' Time wraps to 0 when it reaches about five periods. With steps of T1/16, that is about
        ' 80 frames, or roughly 40 seconds at 500 ms each.
        If Math.Abs(time - 5 * T1) < 0.2 Then
            time = 0
        End If
        ' The loop ends only when Button2 is clicked again or the form is closed.
        GoTo Start
    End Sub

End Class
