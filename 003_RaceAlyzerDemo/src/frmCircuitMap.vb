''' <summary>
''' Draws live race positions on pnlCircuit, either as cars on a ring or as cars on a map of the
''' track, and lists pit, stop and retirement states in txtStatus. On each tmr_Cars tick,
''' tmr_Cars_Tick takes the best recent sector times and sums them into LapTime. Then, per the menu
''' choice, CalibrateAndCalculate_Circle or CalibrateAndCalculate_Circuit places each driver, and
''' DrawCar_Circle or DrawCar_Circuit paints it. Both drawing methods share CircuitBackBuffer:
''' drawing driver 1 swaps in a fresh clone of CircuitBackImage, so driver 1 must come first in each
''' pass, and later drivers draw onto the same frame. The per-driver arrays below carry each car's
''' progress from one tick to the next.
''' </summary>
Public Class frmCircuitMap

    ''' <summary>
    ''' Centre of the ring in panel pixels, with Rad its radius. DrawCar_Circle and
    ''' CalibrateAndCalculate_Circle both set them from CircleMidX, CircleMidY and CircleDiam, and
    ''' SetSectorMark_Circle reads them.
    ''' </summary>
    Private XM As Single
    Private YM As Single
    Private Rad As Single

    ''' <summary>
    ''' Per driver, the ring angle in degrees clockwise from S/F and the DateAndTime.Timer reading
    ''' of the last placement. They persist across ticks, so each car moves on from where it was.
    ''' </summary>
    Private LastAngle(MaxNoDriver + 2) As Single
    Private LastRuntime(MaxNoDriver + 2) As Single
    ''' <summary>
    ''' Set on each ring tick from column 2 of Data for the current lap. A positive value shows the
    ''' car, and a value of 1 marks the leader, whose name gets a box.
    ''' </summary>
    Private VisibleDriver(MaxNoDriver + 2) As Boolean
    Private LeadDriver(MaxNoDriver + 2) As Boolean

    '--------------------------------------------
    'Circuit Map
    '--------------------------------------------
    Private PosS1_Circle(6) As Single
    ''' <summary>
    ''' Like PosS1_Circle, one array per sector mark on the ring. SetSectorMark_Circle puts the ends
    ''' of the mark line in indexes 1 to 4 and the label position in 5 and 6; index 0 stays unused.
    ''' </summary>
    Private PosS2_Circle(6) As Single
    Private PosS3_Circle(6) As Single
    Private PosS4_Circle(6) As Single
    Private PosS5_Circle(6) As Single

    ''' <summary>
    ''' Pixel offsets and the divisor that map track coordinates from CircuitVector onto the panel.
    ''' calculate_ShiftAndZoomFactor replaces these starting values each time DrawCar_Circuit draws
    ''' driver 1.
    ''' </summary>
    Private ShiftFactorX As Integer = 225
    Private ShiftFactorY As Integer = 225
    Private ZoomFactor As Single = 3.5

    ''' <summary>
    ''' Per driver, the index into CircuitVector where the car currently is on the map.
    ''' </summary>
    Private PointNo(MaxNoDriver + 2) As Integer

    ''' <summary>
    ''' Per driver, the ticks counted since the car entered sector 1, 2 or 3. Dividing by the
    ''' matching step width gives how many track points the car has moved into that sector.
    ''' </summary>
    Private StepNoS1(MaxNoDriver + 2) As Integer
    Private StepNoS2(MaxNoDriver + 2) As Integer
    Private StepNoS3(MaxNoDriver + 2) As Integer
    ''' <summary>
    ''' Per driver, column 1 holds the ticks needed per track point in the sector. Column 2 holds
    ''' the lap in which column 1 was last recalibrated, so the reset to 1 happens once per lap.
    ''' </summary>
    Private StepWidthCircuitS1(MaxNoDriver, 2) As Single
    Private StepWidthCircuitS2(MaxNoDriver, 2) As Single
    Private StepWidthCircuitS3(MaxNoDriver, 2) As Single
    Private StepCounter As Integer = 0

    ''' <summary>
    ''' Status lines for cars in the pits, out of the pits, stopped or retired, rebuilt on each tick
    ''' and shown in txtStatus.
    ''' </summary>
    Private TextOutCircuit As String = ""

    ''' <summary>
    ''' Number of sectors per lap. With 3, the marks S1 and S2 are drawn and the third sector ends
    ''' at S/F.
    ''' </summary>
    Private MaxNoS As Integer = 3
    ''' <summary>
    ''' Best sector times over the current and previous lap, in indexes 1 to 5. tmr_Cars_Tick fills
    ''' them, and CalibrateAndCalculate_Circle uses them to place the ring marks.
    ''' </summary>
    Private MinSector(5) As Double
    '--------------------------------------------

    Private Sub frmCircuitMap_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Passes activation straight on to the mdiRaceAlyzer window whenever this form is
        ' activated.
        mdiRaceAlyzer.Activate()
    End Sub 'frmCircuitMap_Activated


    Private Sub frmCircuitMap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Places the form to the right of the first 440 px of the primary screen, spanning the
        ' rest of its width.
        Me.Top = 0
        Me.Left = 440
        Me.Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width - 440
        Me.Height = LiveTimingWindowHeight
        ' Leaves 55 px below txtStatus within the form height.
        txtStatus.Height = Me.Height - 55

        ' CircuitBackImage stays unchanged. Every redraw starts from a clone of it in
        ' CircuitBackBuffer. File.OpenRead throws if the file is missing.
        CircuitBackImage = System.Drawing.Image.FromStream(System.IO.File.OpenRead(MainDirectory & "\SetupDemo\circuit.jpg"))
        CircuitBackBuffer = CircuitBackImage.Clone
        pnlCircuit.BackgroundImage = CircuitBackImage
        pnlCircuit.Visible = True
        pnlCircuit.Left = 200

        ' Keeps txtDemo in the bottom right corner with a 12 px margin.
        txtDemo.Left = Me.Width - txtDemo.Width - 12
        txtDemo.Top = Me.Height - txtDemo.Height - 12

        lblCarSpeedAdjust.Top = LiveTimingWindowHeight - 15
        lblCarSpeedAdjust.Left = pnlCircuit.Left + 5

        ' A logo is used only when a file name is set and Dir finds that file. Otherwise the box
        ' shows its error image at 20 by 20 px.
        If LogoFileName <> vbNullString And Dir(LogoFileName) <> "" Then
            CircuitMiddleImage = System.Drawing.Image.FromFile(LogoFileName)

            ' Scales the logo to at most 135 px in each direction while keeping its aspect.
            ' Example: a 270 by 180 image first becomes 202.5 by 135, which is too wide, so it
            ' ends at 135 by 90.
            If CircuitMiddleImage.Height > 135 Then
                pbxTeamLogo.Height = 135
                pbxTeamLogo.Width = CircuitMiddleImage.Width / CircuitMiddleImage.Height * 135
            Else
                pbxTeamLogo.Height = CircuitMiddleImage.Height
                pbxTeamLogo.Width = CircuitMiddleImage.Width
            End If

            If pbxTeamLogo.Width > 135 Then
                pbxTeamLogo.Width = 135
                pbxTeamLogo.Height = CircuitMiddleImage.Height / CircuitMiddleImage.Width * 135
            End If

            ' Centres the logo box on the panel, over the middle of the drawing area.
            pbxTeamLogo.Top = pnlCircuit.Top + pnlCircuit.Height / 2 - pbxTeamLogo.Height / 2
            pbxTeamLogo.Left = pnlCircuit.Left + pnlCircuit.Width / 2 - pbxTeamLogo.Width / 2

            pbxTeamLogo.Image = CircuitMiddleImage
            pbxTeamLogo.SizeMode = PictureBoxSizeMode.Zoom
        Else
            pbxTeamLogo.Image = pbxTeamLogo.ErrorImage
            pbxTeamLogo.Width = 20
            pbxTeamLogo.Height = 20
            pbxTeamLogo.Top = (pnlCircuit.Top + pnlCircuit.Height / 2) - (pbxTeamLogo.Height / 2) 'Die Mitte des Kreises, deswegen geteilt durch die Hälfte
            pbxTeamLogo.Left = (pnlCircuit.Left + pnlCircuit.Width / 2) - (pbxTeamLogo.Width / 2) 'Die Mitte des Kreises, deswegen geteilt durch die Hälfte
        End If

        ' Passing driver 1 makes DrawCar_Circuit clone a fresh buffer, compute zoom and shift, and
        ' draw the track outline and marks, so the map shows before the first tick. The car itself
        ' goes at pixel 0, 0.
        DrawCar_Circuit(1, 0, 0, 0, 0)
        ' The logo box ends hidden whichever branch ran above.
        pbxTeamLogo.Visible = False
    End Sub 'frmCircuitMap_Load

    ''' <summary>
    ''' Draws driver N on the ring at Angle degrees clockwise from S/F and at Rad_Loc thousandths of
    ''' the radius from the centre, as CalibrateAndCalculate_Circle supplies them. A Position of 1
    ''' starts a new frame from CircuitBackImage with rings, S/F and sector marks; other values add
    ''' the car to the current frame. The parameters are untyped, so the arithmetic on them runs
    ''' late bound.
    ''' </summary>
    Public Sub DrawCar_Circle(ByVal Position, ByVal N, ByVal Angle, ByVal Rad_Loc)

        Dim CosAngle As Object
        Dim RadOffset As Object
        Dim CarSize As Double
        Dim PosXgName, PosXdName, PosYgName, PosYdName As Single
        Dim PenLapNo As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim FontLapNo As New System.Drawing.Font("Arial", CInt(CircleDiam / 17))
        Dim PenCarSurround1 As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim PenCarSurround2 As New System.Drawing.Pen(System.Drawing.Brushes.Black)
        Dim FontCarText As New System.Drawing.Font("Arial", CInt(CircleDiam / 19))
        Dim GraphicsLapNo As System.Drawing.Graphics
        Dim LapTime_Acc As Double
        Dim PenCircleLine1 As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim PenCircleLine2 As New System.Drawing.Pen(System.Drawing.Brushes.Black)
        Dim PenCircleLine3 As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim OldBuffer As System.Drawing.Bitmap = Nothing

        ' A row of x left empty gives no driver, and nothing is drawn.
        If N Is Nothing Then Exit Sub

        LapTime_Acc = DateAndTime.Timer

        'Graphics-Class initialisieren
        GraphicsLapNo = System.Drawing.Graphics.FromImage(CircuitBackBuffer)

        'Stift-Dicke festlegen
        PenCarSurround1.Width = 4
        ' Line widths scale with the ring. Example: with CircleDiam 230 these come to 4 px and 1
        ' px.
        PenCircleLine2.Width = CInt(CircleDiam / 58.75)
        PenCircleLine3.Width = CInt(CircleDiam / 174)

        'Black circle around the circle
        If Position = 0 Then
            ' Draws a black band between two thin white rings, all concentric, since each ring is
            ' inset by half of what its diameter shrinks. This path draws onto the buffer as it
            ' stands, with no reset.
            GraphicsLapNo.DrawEllipse(PenCircleLine2, CircleMidX + CInt(CircleDiam / 117.5) - 5, CircleMidY + CInt(CircleDiam / 117.5) - 5, CInt(CircleDiam - CircleDiam / 58.75), CInt(CircleDiam - CircleDiam / 58.75))
            GraphicsLapNo.DrawEllipse(PenCircleLine3, CircleMidX + CInt(CircleDiam / 58.75) - 5, CircleMidY + CInt(CircleDiam / 58.75) - 5, CInt(CircleDiam - CircleDiam / 29.375), CInt(CircleDiam - CircleDiam / 29.375))
            GraphicsLapNo.DrawEllipse(PenCircleLine3, CircleMidX - 5, CircleMidY - 5, CircleDiam, CircleDiam)
            GraphicsLapNo.DrawString("S/F", FontCarText, System.Drawing.Brushes.Black, CInt(CircleMidX + CircleDiam / 2 - CircleDiam / 23), CInt(CircleMidY - CircleDiam / 18 + CircleDiam / 8.5))
            ' The S/F tick crosses the top of the ring, where angle 0 puts a car.
            GraphicsLapNo.DrawLine(PenCarSurround1, CInt(CircleMidX + CircleDiam / 2), CInt(CircleMidY + CircleDiam / 18), CInt(CircleMidX + CircleDiam / 2), CInt(CircleMidY - CircleDiam / 18 + CircleDiam / 58.75))
        End If

        'Radius bestimmen
        Rad = (CircleDiam - 4) * 0.5 'Radius
        ' These match the centre of the outer ring. That ring starts at CircleMidX - 5 with
        ' diameter CircleDiam = 2 * Rad + 4, so its centre is CircleMidX + Rad - 3.
        XM = CircleMidX + Rad - 3 'X-Mittelwert
        YM = CircleMidY + Rad - 3   'Y-Mittelwert

        ' Missing colours and names get fallbacks that are written back into the shared arrays, so
        ' DrawCar_Circuit and later ticks see them too.
        If DriverColors(1, N) = 0 Then
            DriverColors(1, N) = &HFF9F9F9F
        End If

        If DriverColors(2, N) = 0 Then
            DriverColors(2, N) = &HFFFFFFFF
        End If

        If DriverNames(1, N) = "" Then
            DriverNames(1, N) = "D" & N.ToString
        End If

        ' The long name comes from column 1 of Data for the current lap when that column is set.
        If DriverNames(2, N) = "" Then
            If Data(N, LapNo, 1) = "" Then
                DriverNames(2, N) = "Driver" & N.ToString
            Else
                DriverNames(2, N) = Data(N, LapNo, 1)
            End If
        End If

        If DriverDrawSize(N) = "" Then
            DriverDrawSize(N) = "small"
        End If

        If CalcFirstPitStop(N) = 0 Then
            ' Val gives 0 when txtRaceLaps holds no number, so the value can stay 0.
            CalcFirstPitStop(N) = Val(mdiRaceAlyzer.txtRaceLaps.Text)
        End If

        PenCircleLine1.Width = 2
        PenCarSurround2.Width = CInt(CircleDiam / 117.5)
        PenCarSurround2.Color = System.Drawing.Color.FromArgb(DriverColors(2, N))
        PenLapNo.Color = System.Drawing.Color.FromArgb(DriverColors(1, N))

        ' The old buffer is kept until the panel shows the new one and is disposed at the end.
        If Position = 1 Then
            OldBuffer = CircuitBackBuffer
            CircuitBackBuffer = CircuitBackImage.Clone
        End If

        'Graphics-Class initialisieren
        GraphicsLapNo.Dispose()
        ' The Graphics made above may still target the previous buffer, so it is replaced to make
        ' all further drawing land on the current CircuitBackBuffer.
        GraphicsLapNo = System.Drawing.Graphics.FromImage(CircuitBackBuffer)


        If Position = 1 Then
            'Black circle around the circle
            PenCarSurround1.Width = 4
            PenCircleLine2.Width = CInt(CircleDiam / 58.75)
            PenCircleLine3.Width = CInt(CircleDiam / 174)

            If mdiRaceAlyzer.TVfeedToolStripMenuItem.Checked Then
                ' With the TV feed option the rings are drawn 5 px larger and 2 to 3 px further up
                ' and left, which keeps their centre within about half a pixel of XM, YM.
                GraphicsLapNo.DrawEllipse(PenCircleLine2, CircleMidX + CInt(CircleDiam / 117.5) - 7, CircleMidY + CInt(CircleDiam / 117.5) - 8, CInt(CircleDiam - CircleDiam / 58.75) + 5, CInt(CircleDiam - CircleDiam / 58.75) + 5)
                GraphicsLapNo.DrawEllipse(PenCircleLine3, CircleMidX + CInt(CircleDiam / 58.75) - 7, CircleMidY + CInt(CircleDiam / 58.75) - 8, CInt(CircleDiam - CircleDiam / 29.375) + 5, CInt(CircleDiam - CircleDiam / 29.375) + 5)
                GraphicsLapNo.DrawEllipse(PenCircleLine3, CircleMidX - 7, CircleMidY - 8, CircleDiam + 5, CircleDiam + 5)
            Else
                GraphicsLapNo.DrawEllipse(PenCircleLine2, CircleMidX + CInt(CircleDiam / 117.5) - 5, CircleMidY + CInt(CircleDiam / 117.5) - 5, CInt(CircleDiam - CircleDiam / 58.75), CInt(CircleDiam - CircleDiam / 58.75))
                GraphicsLapNo.DrawEllipse(PenCircleLine3, CircleMidX + CInt(CircleDiam / 58.75) - 5, CircleMidY + CInt(CircleDiam / 58.75) - 5, CInt(CircleDiam - CircleDiam / 29.375), CInt(CircleDiam - CircleDiam / 29.375))
                GraphicsLapNo.DrawEllipse(PenCircleLine3, CircleMidX - 5, CircleMidY - 5, CircleDiam, CircleDiam)
            End If

            GraphicsLapNo.DrawString("S/F", FontCarText, System.Drawing.Brushes.Black, CInt(CircleMidX + CircleDiam / 2 - CircleDiam / 23), CInt(CircleMidY - CircleDiam / 18 + CircleDiam / 8.5))
            GraphicsLapNo.DrawLine(PenCarSurround1, CInt(CircleMidX + CircleDiam / 2), CInt(CircleMidY + CircleDiam / 18), CInt(CircleMidX + CircleDiam / 2), CInt(CircleMidY - CircleDiam / 18 + CircleDiam / 58.75))

            ' S1 to S4 are drawn while their number is below MaxNoS. S5 is drawn only when MaxNoS
            ' is 5, where CalibrateAndCalculate_Circle puts it at 360 degrees, on S/F.
            If MaxNoS > 1 Then
                GraphicsLapNo.DrawLine(PenCircleLine1, PosS1_Circle(1), PosS1_Circle(2), PosS1_Circle(3), PosS1_Circle(4))
                GraphicsLapNo.DrawString("S1", FontLapNo, System.Drawing.Brushes.Black, PosS1_Circle(5), PosS1_Circle(6))
            End If
            If MaxNoS > 2 Then
                GraphicsLapNo.DrawLine(PenCircleLine1, PosS2_Circle(1), PosS2_Circle(2), PosS2_Circle(3), PosS2_Circle(4))
                GraphicsLapNo.DrawString("S2", FontLapNo, System.Drawing.Brushes.Black, PosS2_Circle(5), PosS2_Circle(6))
            End If
            If MaxNoS > 3 Then
                GraphicsLapNo.DrawLine(PenCircleLine1, PosS3_Circle(1), PosS3_Circle(2), PosS3_Circle(3), PosS3_Circle(4))
                GraphicsLapNo.DrawString("S3", FontLapNo, System.Drawing.Brushes.Black, PosS3_Circle(5), PosS3_Circle(6))
            End If
            If MaxNoS > 4 Then
                GraphicsLapNo.DrawLine(PenCircleLine1, PosS4_Circle(1), PosS4_Circle(2), PosS4_Circle(3), PosS4_Circle(4))
                GraphicsLapNo.DrawString("S4", FontLapNo, System.Drawing.Brushes.Black, PosS4_Circle(5), PosS4_Circle(6))
            End If
            If MaxNoS = 5 Then
                GraphicsLapNo.DrawLine(PenCircleLine1, PosS5_Circle(1), PosS5_Circle(2), PosS5_Circle(3), PosS5_Circle(4))
                GraphicsLapNo.DrawString("S5", FontLapNo, System.Drawing.Brushes.Black, PosS5_Circle(5), PosS5_Circle(6))
            End If
        End If

        LapTime_Acc = DateAndTime.Timer
        'Step-formula explanation:
        'XM, YM: coordinates of the circle middle
        'Angle - 90 in order to start at the top of the circle
        'X = XM + Cos((Angle - 90) * 3.1416 / 180) * Rad
        'Y = YM + Sin((Angle - 90) * 3.1416 / 180) * Rad
        CosAngle = Angle - 90
        ' Example: Rad_Loc 1000 puts the car on the ring, and 750 puts it at three quarters of the
        ' radius.
        RadOffset = Rad_Loc * 0.001 * Rad

        ' VisibleDriver comes from CalibrateAndCalculate_Circle, so a driver with no position in
        ' this lap gets no dot or name.
        If VisibleDriver(N) = True Then
            If DriverDrawSize(N) = "big" Then
                ' Example: with CircleDiam 230 a big car is about 15 px across and a small one
                ' about 10 px.
                CarSize = CircleDiam / 15
            Else
                CarSize = CircleDiam / 23.5
            End If

            ' The name point lies 2.1 car sizes outside the car along the radius (the g pair) or
            ' 2.1 inside (the d pair). It is then pulled left and up so the text sits roughly
            ' centred on that point.
            PosXgName = XM + (CarSize * 2.1 + RadOffset) * Math.Cos(CosAngle * 3.1416 / 180) - CarSize * 1.4
            PosYgName = YM + (CarSize * 2.1 + RadOffset) * Math.Sin(CosAngle * 3.1416 / 180) - CarSize * 0.5

            PosXdName = XM + (-CarSize * 2.1 + RadOffset) * Math.Cos(CosAngle * 3.1416 / 180) - CarSize * 1.4
            PosYdName = YM + (-CarSize * 2.1 + RadOffset) * Math.Sin(CosAngle * 3.1416 / 180) - CarSize * 0.5

            Dim FontDriverName As System.Drawing.Font

            ' The dot is centred on the car point by an offset of 0.53 car sizes, filled in colour
            ' 1 and outlined in colour 2.
            GraphicsLapNo.FillEllipse(PenLapNo.Brush, New System.Drawing.Rectangle(CInt(XM + RadOffset * Math.Cos(CosAngle * 3.1416 / 180) - CarSize * 0.53), CInt(YM + RadOffset * Math.Sin(CosAngle * 3.1416 / 180) - CarSize * 0.53), CarSize, CarSize))
            GraphicsLapNo.DrawEllipse(PenCarSurround2, New Rectangle(CInt(XM + RadOffset * Math.Cos(CosAngle * 3.1416 / 180) - CarSize * 0.53), CInt(YM + RadOffset * Math.Sin(CosAngle * 3.1416 / 180) - CarSize * 0.53), CarSize, CarSize))

            FontDriverName = New System.Drawing.Font("Arial", CInt(CarSize * 1.2))

            ' Driver numbers up to MaxNoDriver get the outside name, and higher numbers get the
            ' inside one.
            If N <= MaxNoDriver Then
                GraphicsLapNo.DrawString(DriverNames(1, N), FontDriverName, PenLapNo.Brush, PosXgName, PosYgName)

                If LeadDriver(N) = True Then
                    ' The label only measures the name in this font, and the leader box is drawn
                    ' at 70 % of its size.
                    lblDriverNameLength.Text = DriverNames(1, N)
                    lblDriverNameLength.Font = FontDriverName
                    GraphicsLapNo.DrawRectangle(System.Drawing.Pens.Black, CInt(PosXgName), CInt(PosYgName), CInt(lblDriverNameLength.Width * 0.7), CInt(lblDriverNameLength.Height * 0.7))
                End If
            Else
                GraphicsLapNo.DrawString(DriverNames(1, N), FontDriverName, PenLapNo.Brush, PosXdName, PosYdName)

                If LeadDriver(N) = True Then
                    lblDriverNameLength.Text = DriverNames(1, N)
                    GraphicsLapNo.DrawRectangle(System.Drawing.Pens.Black, CInt(PosXdName), CInt(PosYdName), CInt(lblDriverNameLength.Width * 0.7), CInt(lblDriverNameLength.Height * 0.7))
                End If
            End If
        End If

        ' Example: lap 12 of 50 shows as L 12 / 50.
        lblLapBack.Text = "L " & Trim(Str(LapNo)) & " / " & mdiRaceAlyzer.txtRaceLaps.Text
        pnlCircuit.BackgroundImage = CircuitBackBuffer
        ' The buffer it replaces is no longer shown. FontDriverName may stay with the label.
        GraphicsLapNo.Dispose()
        If OldBuffer IsNot Nothing Then OldBuffer.Dispose()
        PenLapNo.Dispose() : PenCarSurround1.Dispose() : PenCarSurround2.Dispose() : PenCircleLine1.Dispose() : PenCircleLine2.Dispose() : PenCircleLine3.Dispose()
        FontLapNo.Dispose() : FontCarText.Dispose()
        pnlCircuit.Show()
        LapTime_Acc = 0
    End Sub 'DrawCar_Circle

    ''' <summary>
    ''' Drives one refresh. It finds the best sector times of the last two laps and sums them into
    ''' the global LapTime. It then places and draws every driver from 1 upward, either on the
    ''' circuit map or on the ring.
    ''' </summary>
    Public Sub tmr_Cars_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr_Cars.Tick
        Dim DriverNo As Integer
        Dim LapCounter As Integer
        Dim x(MaxNoDriver, 10) As Object
        Dim y(4) As Single

        ' Any failing step is skipped and the tick carries on, so a failure for one driver does
        ' not stop the others being drawn.
        On Error Resume Next

        ' Once StartDrawingAfterLoadHoleRace holds a Timer reading, the timer stops itself from 2
        ' seconds after it; this tick still draws.
        If DateAndTime.Timer > StartDrawingAfterLoadHoleRace + 2 And StartDrawingAfterLoadHoleRace <> 0 Then
            tmr_Cars.Enabled = False
        End If

        ' 99 stands for no time, and only positive times below it replace it. With LapNo 1 or
        ' less, all five stay 99.
        MinSector(1) = 99 : MinSector(2) = 99 : MinSector(3) = 99 : MinSector(4) = 99 : MinSector(5) = 99
        If LapNo > 1 Then
            ' Scans the previous and the current lap, so a best time stays while the current lap
            ' still fills in.
            For LapCounter = Val(LapNo) - 1 To Val(LapNo)
                For DriverNo = 1 To MaxNoDriver
                    If MinSector(1) > Val(SectorHelp(DriverNo, LapCounter, 1)) And Val(SectorHelp(DriverNo, LapCounter, 1)) > 0 Then
                        MinSector(1) = Val(SectorHelp(DriverNo, LapCounter, 1))
                    End If
                    If MinSector(2) > Val(SectorHelp(DriverNo, LapCounter, 2)) And Val(SectorHelp(DriverNo, LapCounter, 2)) > 0 Then
                        MinSector(2) = Val(SectorHelp(DriverNo, LapCounter, 2))
                    End If
                    If MinSector(3) > Val(SectorHelp(DriverNo, LapCounter, 3)) And Val(SectorHelp(DriverNo, LapCounter, 3)) > 0 Then
                        MinSector(3) = Val(SectorHelp(DriverNo, LapCounter, 3))
                    End If
                    If MinSector(4) > Val(SectorHelp(DriverNo, LapCounter, 4)) And Val(SectorHelp(DriverNo, LapCounter, 4)) > 0 Then
                        MinSector(4) = Val(SectorHelp(DriverNo, LapCounter, 4))
                    End If
                    If MinSector(5) > Val(SectorHelp(DriverNo, LapCounter, 5)) And Val(SectorHelp(DriverNo, LapCounter, 5)) > 0 Then
                        MinSector(5) = Val(SectorHelp(DriverNo, LapCounter, 5))
                    End If
                Next
            Next
        End If

        ' Sums the best time of each of the first MaxNoS sectors. Example: MaxNoS 3 and bests of
        ' 30.1, 31.2 and 29.7 give 91.0; before lap 2 the sum is 297.
        LapTime = MinSector(1)
        If MaxNoS >= 2 Then
            LapTime = MinSector(1) + MinSector(2)
        End If
        If MaxNoS >= 3 Then
            LapTime = MinSector(1) + MinSector(2) + MinSector(3)
        End If
        If MaxNoS >= 4 Then
            LapTime = MinSector(1) + MinSector(2) + MinSector(3) + MinSector(4)
        End If
        If MaxNoS = 5 Then
            LapTime = MinSector(1) + MinSector(2) + MinSector(3) + MinSector(4) + MinSector(5)
        End If

        ' The menu option picks the map; otherwise the ring is shown.
        If mdiRaceAlyzer.CircuitMapInsteadOfCircleToolStripMenuItem.Checked = True Then
            'Show Circuit Map
            For DriverNo = 1 To MaxNoDriver
                'Call Sub CalibrateAndCalculate_Circuit...
                y = CalibrateAndCalculate_Circuit(DriverNo)

                'Call Sub DrawCar_Circuit...
                DrawCar_Circuit(DriverNo, y(1), y(2), y(3), y(4))
            Next
        Else
            'Show Circle
            x = CalibrateAndCalculate_Circle(x, LapTime)
            ' CalibrateAndCalculate_Circle has filled one row of x per driver, with the driver
            ' number in column 1.
            For DriverNo = 1 To MaxNoDriver
                ' DriverNo goes in as Position, so driver 1 opens a new frame.
                DrawCar_Circle(DriverNo, x(DriverNo, 1), x(DriverNo, 2), x(DriverNo, 3))
            Next
        End If
    End Sub 'tmr_Cars_Tick

    ''' <summary>
    ''' Moves a driver one step along the track points of CircuitVector and returns y: y(1) and y(2)
    ''' give the pixel position, and y(3) and y(4) a unit vector across the track for placing the
    ''' name. The car advances within the sector given by its latest sector time and waits at the
    ''' sector end until the next time arrives; that waiting recalibrates the step width for the
    ''' next lap. Drivers must come in rising order, as driver 1 clears the status text and the
    ''' stacking check looks at lower drivers.
    ''' </summary>
    Public Function CalibrateAndCalculate_Circuit(ByVal DriverNo As Integer)
        Dim PrevStep As Integer
        Dim Step_Idicator As Integer

        Dim y(4) As Single
        Dim mChange As Single
        Dim mOrtho As Single
        Dim cXS As Single
        Dim cYS As Single

        ' PrevStep is the point from the previous tick. It decides below whether the car is
        ' already in the sector or must jump to its start.
        PrevStep = PointNo(DriverNo)

        ' Driver 1 starts the status list afresh, and later drivers append to it.
        If DriverNo = 1 Then
            TextOutCircuit = ""
        End If

        Rem **** ADJUSTMENT !
        cXS = CircuitVector(PointNo(DriverNo), 1) - CircuitVector(PointNo(DriverNo) + 1, 1) 'Difference x
        ' This is the unit vector from the next point to the current one, so a point must exist
        ' after PointNo. Example: differences 3 and 4 give ModulCS 0.2, mChange 0.6 and mOrtho
        ' 0.8.
        cYS = CircuitVector(PointNo(DriverNo), 2) - CircuitVector(PointNo(DriverNo) + 1, 2) 'Diff. y
        Dim ModulCS As Single : ModulCS = System.Math.Sqrt(1 / (cXS ^ 2 + cYS ^ 2))

        mChange = cXS * ModulCS
        mOrtho = cYS * ModulCS
        Rem *****

        Step_Idicator = 1

        ' The last filled column from 11 to 15 wins: 11 to 14 give sections 2 to 5, and 15 sets it
        ' back to 1 for a finished lap.
        If Data(DriverNo, LapNo, 11) <> "" Then
            Step_Idicator = 2
        End If
        If Data(DriverNo, LapNo, 12) <> "" Then
            Step_Idicator = 3
        End If
        If Data(DriverNo, LapNo, 13) <> "" Then
            Step_Idicator = 4
        End If
        If Data(DriverNo, LapNo, 14) <> "" Then
            Step_Idicator = 5
        End If
        If Data(DriverNo, LapNo, 15) <> "" Then
            Step_Idicator = 1
        End If

        ' With MaxNoS 3 this turns 4 and 5 into 1, so only cases 1 to 3 below occur.
        If MaxNoS >= 2 And Step_Idicator > 3 Then
            Step_Idicator = 1
        End If

        If MaxNoS >= 3 And Step_Idicator > 4 Then
            Step_Idicator = 1
        End If
        If MaxNoS >= 4 And Step_Idicator > 5 Then
            Step_Idicator = 1
        End If


        Select Case Step_Idicator
            Case 1
                ' Clears the counter of the sector just left, so it starts from 0 the next time
                ' the car enters it.
                StepNoS3(DriverNo) = Nothing
                If PrevStep >= 0 Then
                    'Calibrate car position on circuit line
                    If StepWidthCircuitS1(DriverNo, 1) = 0 Then
                        ' An unset width of 0 becomes 1 before it is divided by.
                        StepWidthCircuitS1(DriverNo, 1) = 1
                    End If

                    'increase StepNo
                    StepNoS1(DriverNo) += 1

                    'calculate current position and change of position on circuit line
                    'nach den ersten Runden , wenn Rundendurchschnitt bekannt, Stepwidth auf (Circuit length / RounfTime) * Reafresh-Faktor
                    PointNo(DriverNo) = CInt(StepNoS1(DriverNo) / StepWidthCircuitS1(DriverNo, 1))
                    ' PrevStep takes the new point, so the checks below test where the car is now.
                    PrevStep = PointNo(DriverNo)
                Else
                    PointNo(DriverNo) = 0
                    StepNoS2(DriverNo) = Nothing
                    StepWidthCircuitS1(DriverNo, 1) = 1.3
                End If

                ' A point at or past S2 in sector 1 is left over from the previous lap, so the car
                ' restarts from S/F.
                If PrevStep >= PosS2_Circuit Then
                    StepNoS1(DriverNo) = 0
                    PointNo(DriverNo) = 0
                    PrevStep = 0
                End If

                ' Having reached S1 before its S1 time came in, the car waits on that point.
                If PrevStep >= PosS1_Circuit Then
                    PointNo(DriverNo) = PosS1_Circuit

                    If LapNo >= 2 Then
                        If LapNo <> StepWidthCircuitS1(DriverNo, 2) Then
                            ' On the first waiting tick of a new lap the width restarts at 1, and
                            ' each waiting tick then adds 1 / PosS1_Circuit. Example: with
                            ' PosS1_Circuit 50, 10 waiting ticks give 1.2 ticks per point, slowing
                            ' the car in the next lap.
                            StepWidthCircuitS1(DriverNo, 1) = PosS1_Circuit / PosS1_Circuit
                        End If
                        StepWidthCircuitS1(DriverNo, 1) = (StepWidthCircuitS1(DriverNo, 1) * PosS1_Circuit + 1) / PosS1_Circuit
                        StepWidthCircuitS1(DriverNo, 2) = LapNo
                    End If

                End If

            Case 2
                StepNoS1(DriverNo) = Nothing
                ' A car already past S1 advances from there; one that had not reached S1 when its
                ' time came in jumps onto it.
                If PrevStep >= PosS1_Circuit Then
                    If StepWidthCircuitS2(DriverNo, 1) = 0 Then
                        StepWidthCircuitS2(DriverNo, 1) = 1
                    End If

                    'increase StepNo
                    StepNoS2(DriverNo) += 1

                    'calculate current position and change of position on circuit line
                    PointNo(DriverNo) = PosS1_Circuit + CInt((StepNoS2(DriverNo) / StepWidthCircuitS2(DriverNo, 1)))
                Else
                    PointNo(DriverNo) = PosS1_Circuit
                    StepNoS2(DriverNo) = Nothing
                    StepWidthCircuitS1(DriverNo, 1) = 1.3
                End If

                ' At S2 the car waits, and the width for sector 2 is recalibrated over its length
                ' PosS2_Circuit - PosS1_Circuit, as for sector 1.
                If PrevStep >= PosS2_Circuit Then
                    PointNo(DriverNo) = PosS2_Circuit

                    If LapNo >= 2 Then
                        If LapNo <> StepWidthCircuitS2(DriverNo, 2) Then
                            StepWidthCircuitS2(DriverNo, 1) = (PosS2_Circuit - PosS1_Circuit) / (PosS2_Circuit - PosS1_Circuit)
                        End If
                        StepWidthCircuitS2(DriverNo, 1) = (StepWidthCircuitS2(DriverNo, 1) * (PosS2_Circuit - PosS1_Circuit) + 1) / (PosS2_Circuit - PosS1_Circuit)
                        StepWidthCircuitS2(DriverNo, 2) = LapNo
                    End If
                End If


            Case 3
                ' Sector 3 runs from S2 to the last track point, CircuitPointsCounter, which is
                ' the finish line.
                StepNoS2(DriverNo) = Nothing
                'Normal case.
                'Calibrate car position on circuit line 
                If PrevStep >= PosS2_Circuit Then
                    If StepWidthCircuitS3(DriverNo, 1) = 0 Then
                        StepWidthCircuitS3(DriverNo, 1) = 1
                    End If

                    'increase StepNo
                    StepNoS3(DriverNo) += 1

                    'calculate current position and change of position on circuit line
                    PointNo(DriverNo) = PosS2_Circuit + CInt((StepNoS3(DriverNo) / StepWidthCircuitS3(DriverNo, 1)))
                Else
                    PointNo(DriverNo) = PosS2_Circuit
                    StepNoS3(DriverNo) = Nothing
                    StepWidthCircuitS2(DriverNo, 1) = 1.2
                End If

                If PrevStep >= CircuitPointsCounter Then 'Finish line
                    ' The car waits on the last point until the lap completes, recalibrating
                    ' sector 3 over CircuitPointsCounter - PosS2_Circuit points.
                    PointNo(DriverNo) = CircuitPointsCounter

                    If LapNo >= 2 Then
                        If LapNo <> StepWidthCircuitS3(DriverNo, 2) Then
                            StepWidthCircuitS3(DriverNo, 1) = (CircuitPointsCounter - PosS2_Circuit) / (CircuitPointsCounter - PosS2_Circuit)
                        End If
                        StepWidthCircuitS3(DriverNo, 1) = (StepWidthCircuitS3(DriverNo, 1) * (CircuitPointsCounter - PosS2_Circuit) + 1) / (CircuitPointsCounter - PosS2_Circuit)
                        StepWidthCircuitS3(DriverNo, 2) = LapNo
                    End If
                End If
        End Select

        'Shift and zoom factor of all circuit coordinates.
        y(1) = CInt(CircuitVector(PointNo(DriverNo), 1) / ZoomFactor) + ShiftFactorX
        y(2) = -(CInt(CircuitVector(PointNo(DriverNo), 2) / ZoomFactor)) + ShiftFactorY 'Minus because clokwise y-coordinate give peak. (+) down

        'Cars with the same position
        Dim DriverNoHelp As Integer
        Dim k As Integer
        Dim StackPoint As Integer
        DriverNoHelp = 0
        ' Each driver with a lower index at the same point moves this car a further 3 points back,
        ' so stacked cars spread along the track. Behind point 0 the track goes on from its last
        ' point. Slot 0 is no driver.
        For k = 1 To DriverNo - 1
            If PointNo(k) = PointNo(DriverNo) Then
                DriverNoHelp += 1
                ' Example: with CircuitPointsCounter 99, a car at point 1 behind one other gives
                ' -2, which wraps to 98.
                StackPoint = (PointNo(DriverNo) - 3 * DriverNoHelp) Mod (CircuitPointsCounter + 1)
                If StackPoint < 0 Then StackPoint += CircuitPointsCounter + 1
                y(1) = CInt(CircuitVector(StackPoint, 1) / ZoomFactor) + ShiftFactorX
                y(2) = -(CInt(CircuitVector(StackPoint, 2) / ZoomFactor)) + ShiftFactorY 'Minus because clokwise y-coordinate give peak. (+) down
            End If
        Next k
        ' Direction across the track for the name offset. Screen y runs downward, so (cYS, cXS) is
        ' at right angles to the segment as drawn.
        y(3) = mOrtho
        y(4) = mChange

        ' Status overrides the track position. A car in the pits is shown 30 px above S/F, with
        ' the direction of the first segment.
        If Data(DriverNo, LapNo, 10) = "PIT" Then
            TextOutCircuit = TextOutCircuit & DriverNames(1, DriverNo) & "   PIT IN" & vbCrLf

            y(1) = CInt(CircuitVector(0, 1) / ZoomFactor) + ShiftFactorX
            y(2) = -(CInt(CircuitVector(0, 2) / ZoomFactor)) + ShiftFactorY - 30 'Minus because clokwise y-coordinate give peak. (+) down

            cXS = CircuitVector(0, 1) - CircuitVector(1, 1) 'Difference x
            cYS = CircuitVector(0, 2) - CircuitVector(1, 2) 'Diff. y
            ModulCS = System.Math.Sqrt(1 / (cXS ^ 2 + cYS ^ 2))

            mChange = cXS * ModulCS
            mOrtho = cYS * ModulCS
        End If

        If Data(DriverNo, LapNo, 10) = "RETIRED" Then
            TextOutCircuit = TextOutCircuit & DriverNames(1, DriverNo) & "   RETIRED" & vbCrLf
            ' Retired and stopped cars both go 40 px above track point 15 and take the direction
            ' of the first segment.
            y(1) = CInt(CircuitVector(15, 1) / ZoomFactor) + ShiftFactorX
            y(2) = -(CInt(CircuitVector(15, 2) / ZoomFactor)) + ShiftFactorY - 40 'Minus because clokwise y-coordinate give peak. (+) down

            cXS = CircuitVector(0, 1) - CircuitVector(1, 1) 'Difference x
            cYS = CircuitVector(0, 2) - CircuitVector(1, 2) 'Diff. y
            ModulCS = System.Math.Sqrt(1 / (cXS ^ 2 + cYS ^ 2))

            mChange = cXS * ModulCS
            mOrtho = cYS * ModulCS

        End If

        If Data(DriverNo, LapNo, 10) = "OUT" Then
            TextOutCircuit = TextOutCircuit & DriverNames(1, DriverNo) & "   PIT OUT" & vbCrLf
            ' A car leaving the pits stays at its track point, pushed 5 px sideways along the
            ' cross-track direction.
            y(1) = CInt(CircuitVector(PointNo(DriverNo), 1) / ZoomFactor) + ShiftFactorX + mOrtho * 5
            y(2) = -(CInt(CircuitVector(PointNo(DriverNo), 2) / ZoomFactor)) + ShiftFactorY + mChange * 5 'Minus because clokwise y-coordinate give peak. (+) down
        End If

        If Data(DriverNo, LapNo, 10) = "STOP" Then
            TextOutCircuit = TextOutCircuit & DriverNames(1, DriverNo) & "   STOP" & vbCrLf
            y(1) = CInt(CircuitVector(15, 1) / ZoomFactor) + ShiftFactorX
            y(2) = -(CInt(CircuitVector(15, 2) / ZoomFactor)) + ShiftFactorY - 40 'Minus because clokwise y-coordinate give peak. (+) down

            cXS = CircuitVector(0, 1) - CircuitVector(1, 1) 'Difference x
            cYS = CircuitVector(0, 2) - CircuitVector(1, 2) 'Diff. y
            ModulCS = System.Math.Sqrt(1 / (cXS ^ 2 + cYS ^ 2))

            mChange = cXS * ModulCS
            mOrtho = cYS * ModulCS

        End If

        ' Set again so that a direction recomputed by an override above reaches the caller.
        y(3) = mOrtho
        y(4) = mChange

        ' The list so far shows after each driver; after the last driver it holds the whole tick.
        txtStatus.Text = TextOutCircuit

        Return y
    End Function

    ''' <summary>
    ''' Fills row p of x for DrawCar_Circle with driver p: x(p, 1) the driver, x(p, 2) the angle
    ''' clockwise from S/F and x(p, 3) the distance from the centre in thousandths of the radius.
    ''' Row 1 is always filled, so the picture is reset on every tick.
    ''' </summary>
    Public Function CalibrateAndCalculate_Circle(ByVal x(,) As Object, ByVal LapTime As Double)
        Dim DriverNo As Integer
        Dim k As Integer
        Dim Step_Idicator As Integer
        Dim DriverNoHelp As Integer
        Dim RunTime As Single
        Dim MarkAngle(5) As Single

        ' One timer reading serves all drivers, so every car moves by the same interval this tick.
        RunTime = DateAndTime.Timer
        ' The status list is rebuilt each tick.
        TextOutCircuit = ""

        ' Each mark sits at the share of LapTime that the best sectors up to it take, and the last
        ' sector ends at S/F. Example: best sectors 30, 30 and 30 put S1 at 120 and S2 at 240.
        For k = 1 To 5
            ' With MaxNoS 3, only S1 and S2 get their own angle. MarkAngle(0) stays 0, the start
            ' of the lap.
            If k < MaxNoS Then
                MarkAngle(k) = MarkAngle(k - 1) + MinSector(k) / LapTime * 360
            Else
                MarkAngle(k) = 360
            End If
        Next

        ' The same circle as in DrawCar_Circle.
        Rad = (CircleDiam - 4) * 0.5
        XM = CircleMidX + Rad - 3
        YM = CircleMidY + Rad - 3
        ' Arrays are reference types, so SetSectorMark_Circle writes straight into these fields,
        ' which DrawCar_Circle then draws.
        SetSectorMark_Circle(PosS1_Circle, MarkAngle(1))
        SetSectorMark_Circle(PosS2_Circle, MarkAngle(2))
        SetSectorMark_Circle(PosS3_Circle, MarkAngle(3))
        SetSectorMark_Circle(PosS4_Circle, MarkAngle(4))
        SetSectorMark_Circle(PosS5_Circle, MarkAngle(5))

        For DriverNo = 1 To MaxNoDriver
            x(DriverNo, 1) = DriverNo
            ' Only drivers with a position in the current lap are drawn, so the tick at start
            ' draws the rings and marks alone.
            VisibleDriver(DriverNo) = Val(Data(DriverNo, LapNo, 2)) > 0
            LeadDriver(DriverNo) = Val(Data(DriverNo, LapNo, 2)) = 1

            ' As in CalibrateAndCalculate_Circuit, the highest filled column from 11 to 14 picks
            ' the section, and a filled column 15 or a complete lap sets it back to 1.
            Step_Idicator = 1
            For k = 11 To 14
                If Data(DriverNo, LapNo, k) <> "" Then
                    ' Example: columns 11 and 12 filled give section 3, the one after S2.
                    Step_Idicator = k - 9
                End If
            Next
            If Data(DriverNo, LapNo, 15) <> "" Or Step_Idicator > MaxNoS Then
                Step_Idicator = 1
            End If

            ' A car still at or beyond the S2 mark in section 1 has crossed the line.
            If Step_Idicator = 1 And LastAngle(DriverNo) >= MarkAngle(2) Then
                LastAngle(DriverNo) = 0
            End If

            ' The car moves on by the time since its last call at the pace of LapTime. Example:
            ' LapTime 90 and 10 seconds give 40 degrees. A car seen for the first time stays.
            If VisibleDriver(DriverNo) And LastRuntime(DriverNo) > 0 Then
                LastAngle(DriverNo) = LastAngle(DriverNo) + (RunTime - LastRuntime(DriverNo)) / LapTime * 360
            End If
            ' Stored for hidden cars too, so a car that becomes visible moves only by the time
            ' since the last tick.
            LastRuntime(DriverNo) = RunTime

            ' The car waits at the next mark until its sector time comes in. A time that comes in
            ' earlier puts the car on the mark it has passed.
            If LastAngle(DriverNo) < MarkAngle(Step_Idicator - 1) Then
                LastAngle(DriverNo) = MarkAngle(Step_Idicator - 1)
            End If
            ' Example: in section 2 with marks at 120 and 240, a car at 250 is held at 240, and
            ' one at 100 is moved to 120.
            If LastAngle(DriverNo) > MarkAngle(Step_Idicator) Then
                LastAngle(DriverNo) = MarkAngle(Step_Idicator)
            End If

            ' Each lower driver at the same angle moves this car 5 degrees back, so waiting cars
            ' spread along the ring.
            DriverNoHelp = 0
            For k = 1 To DriverNo - 1
                If VisibleDriver(k) And LastAngle(k) = LastAngle(DriverNo) Then
                    DriverNoHelp += 1
                End If
            Next k
            ' Example: a car at 2 degrees behind one other ends at 357, as the sum is kept within
            ' 0 to 360.
            x(DriverNo, 2) = (LastAngle(DriverNo) - 5 * DriverNoHelp + 360) Mod 360
            ' 1000 thousandths of the radius puts the car on the ring.
            x(DriverNo, 3) = 1000

            ' As on the circuit map, cars in the pits, stopped or retired leave the line and are
            ' listed: the pits inside S/F, stopped and retired cars together a quarter lap on, about
            ' 30 and 40 px inside the ring of CircleDiam 230. A car leaving the pits runs just
            ' inside the ring.
            Select Case Data(DriverNo, LapNo, 10)
                Case "PIT"
                    TextOutCircuit = TextOutCircuit & DriverNames(1, DriverNo) & "   PIT IN" & vbCrLf
                    x(DriverNo, 2) = 0
                    x(DriverNo, 3) = 750
                Case "OUT"
                    TextOutCircuit = TextOutCircuit & DriverNames(1, DriverNo) & "   PIT OUT" & vbCrLf
                    x(DriverNo, 3) = 950
                Case "STOP", "RETIRED"
                    TextOutCircuit = TextOutCircuit & DriverNames(1, DriverNo) & "   " & Data(DriverNo, LapNo, 10) & vbCrLf
                    x(DriverNo, 2) = 90
                    x(DriverNo, 3) = 650
            End Select
        Next

        ' Shows only the states found in this tick.
        txtStatus.Text = TextOutCircuit

        Return x
    End Function

    ''' <summary>
    ''' Indexes 1 to 4 get the ends of a line across the ring at Angle, 5 and 6 the label
    ''' position inside the ring, as S/F has it.
    ''' </summary>
    Private Sub SetSectorMark_Circle(ByVal PosS() As Single, ByVal Angle As Single)
        ' Angle 0 points to the top, and because screen y grows downward the marks run clockwise.
        Dim CosAngle As Double

        CosAngle = (Angle - 90) * 3.1416 / 180
        ' Example: with Angle 90 the mark runs horizontally on the right side, from 0.9 to 1.05 of
        ' the radius.
        PosS(1) = XM + Rad * 0.9 * Math.Cos(CosAngle)
        PosS(2) = YM + Rad * 0.9 * Math.Sin(CosAngle)
        PosS(3) = XM + Rad * 1.05 * Math.Cos(CosAngle)
        PosS(4) = YM + Rad * 1.05 * Math.Sin(CosAngle)
        ' The label sits at 0.75 of the radius, pulled up and left by CircleDiam / 23, so the text
        ' box lands near that point.
        PosS(5) = XM + Rad * 0.75 * Math.Cos(CosAngle) - CircleDiam / 23
        PosS(6) = YM + Rad * 0.75 * Math.Sin(CosAngle) - CircleDiam / 23
    End Sub

    ''' <summary>
    ''' Draws one car and its name at pixel XPosDriver, YPosDriver, offsetting the name by the
    ''' cross-track direction in the last two arguments. For driver 1 it first swaps in a fresh copy
    ''' of CircuitBackImage, recomputes zoom and shift, and draws the track outline with S/F, S1 and
    ''' S2, so driver 1 must come first each tick.
    ''' </summary>
    Private Sub DrawCar_Circuit(ByVal DriverNo As Integer, ByVal XPosDriver As Single, ByVal YPosDriver As Single, ByVal deltaXPosDriverName As Single, ByVal deltaYPosDriverName As Single)

        Dim GraphicsLapNo As System.Drawing.Graphics
        Dim CarSize As Integer
        Dim PenCircleLine1 As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim PenCircleLine2 As New System.Drawing.Pen(System.Drawing.Brushes.Black)
        Dim FontLapNo As New System.Drawing.Font("Arial", 12)
        Dim FontCarText As New System.Drawing.Font("Arial", 12, FontStyle.Regular)
        Dim FontCarText1 As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
        Dim FontCarText2 As New System.Drawing.Font("Arial", 12, FontStyle.Regular)
        Dim s As Integer
        Dim s2, s3 As Integer
        Dim PenLines1 As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim ModulS2_0, ModulS2_1 As Single
        Dim ModulS3_1, ModulS3_0 As Single
        Dim PenLines2 As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim PenLines3 As New System.Drawing.Pen(System.Drawing.Brushes.Black)
        Dim PenLines4 As New System.Drawing.Pen(System.Drawing.Brushes.White)
        Dim OldBuffer As System.Drawing.Bitmap = Nothing

        'Line widths for the circuit map
        PenLines1.Width = 4
        PenLines2.Width = 2
        PenLines3.Width = 3
        PenLines4.Width = 5

        If DriverNo = 1 Then
            OldBuffer = CircuitBackBuffer
            CircuitBackBuffer = CircuitBackImage.Clone
        End If

        'Initialize Graphics-Class
        GraphicsLapNo = System.Drawing.Graphics.FromImage(CircuitBackBuffer)

        If DriverNo = 1 Then
            'Calculate zoom- and shift factor for the circuit map
            calculate_ShiftAndZoomFactor()

            'Draw circuit structure
            s = 0
            ' Each track edge is drawn twice, a 5 px white line and a 3 px black one on top,
            ' giving a black line with a white rim. The first segment runs from point 0 to point
            ' 2.
            GraphicsLapNo.DrawLine(PenLines4, CInt(CircuitVector(s, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s, 2) / ZoomFactor) + ShiftFactorY, CInt(CircuitVector(s + 2, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s + 2, 2) / ZoomFactor) + ShiftFactorY)
            GraphicsLapNo.DrawLine(PenLines3, CInt(CircuitVector(s, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s, 2) / ZoomFactor) + ShiftFactorY, CInt(CircuitVector(s + 2, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s + 2, 2) / ZoomFactor) + ShiftFactorY)
            'Apply a loop to draw all marks
            s = 1
            ' Drawing stops at the first point whose x or y is exactly 0. A real point lying on an
            ' axis ends the outline there. Past the last point the lines go on from point 0, since
            ' the track is a loop.
            Do Until CircuitVector(s, 1) = 0 Or CircuitVector(s, 2) = 0
                s2 = (s + 2) Mod (CircuitPointsCounter + 1)
                s3 = (s + 3) Mod (CircuitPointsCounter + 1)
                ' Each point is joined to the points two and three ahead rather than to the next
                ' one.
                GraphicsLapNo.DrawLine(PenLines4, CInt(CircuitVector(s, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s, 2) / ZoomFactor) + ShiftFactorY, CInt(CircuitVector(s2, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s2, 2) / ZoomFactor) + ShiftFactorY)
                GraphicsLapNo.DrawLine(PenLines4, CInt(CircuitVector(s, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s, 2) / ZoomFactor) + ShiftFactorY, CInt(CircuitVector(s3, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s3, 2) / ZoomFactor) + ShiftFactorY)
                GraphicsLapNo.DrawLine(PenLines3, CInt(CircuitVector(s, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s, 2) / ZoomFactor) + ShiftFactorY, CInt(CircuitVector(s2, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s2, 2) / ZoomFactor) + ShiftFactorY)
                GraphicsLapNo.DrawLine(PenLines3, CInt(CircuitVector(s, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s, 2) / ZoomFactor) + ShiftFactorY, CInt(CircuitVector(s3, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(s3, 2) / ZoomFactor) + ShiftFactorY)
                s += 1
            Loop

            ' The difference between each sector point and the point after it gives the track
            ' direction there, used to draw the S1 and S2 marks across the track.
            ModulS2_0 = CircuitVector(PosS1_Circuit, 1) - CircuitVector(PosS1_Circuit + 1, 1) ' Difference x
            ModulS2_1 = CircuitVector(PosS1_Circuit, 2) - CircuitVector(PosS1_Circuit + 1, 2) ' Diff. y

            ModulS3_0 = CircuitVector(PosS2_Circuit, 1) - CircuitVector(PosS2_Circuit + 1, 1) ' Difference x
            ModulS3_1 = CircuitVector(PosS2_Circuit, 2) - CircuitVector(PosS2_Circuit + 1, 2) ' Diff. y

            Dim mSChange_0, mSOrtho_0, mSChange_1, mSOrtho_1 As Single
            ' Dividing by the segment length gives the unit direction, also where the segment is
            ' vertical. Example: differences -4 and 3 give -0.8 and 0.6.
            mSChange_0 = ModulS2_0 / System.Math.Sqrt(ModulS2_0 ^ 2 + ModulS2_1 ^ 2)
            mSOrtho_0 = ModulS2_1 / System.Math.Sqrt(ModulS2_0 ^ 2 + ModulS2_1 ^ 2)

            mSChange_1 = ModulS3_0 / System.Math.Sqrt(ModulS3_0 ^ 2 + ModulS3_1 ^ 2)
            mSOrtho_1 = ModulS3_1 / System.Math.Sqrt(ModulS3_0 ^ 2 + ModulS3_1 ^ 2)


            'Mark start/finishline
            GraphicsLapNo.DrawLine(PenLines1, CInt(CircuitVector(0, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(0, 2) / ZoomFactor) + ShiftFactorY + 10, CInt(CircuitVector(0, 1) / ZoomFactor) + ShiftFactorX, -CInt(CircuitVector(0, 2) / ZoomFactor) + ShiftFactorY - 10)
            ' The label sits 10 px left of point 0 and 10 px below it, at the lower end of the S/F
            ' line drawn just above.
            GraphicsLapNo.DrawString("S/F", FontLapNo, System.Drawing.Brushes.Black, CInt(CircuitVector(0, 1) / ZoomFactor) + ShiftFactorX - 10, -CInt(CircuitVector(0, 2) / ZoomFactor) + ShiftFactorY + 10)

            ' The mark runs 19 track units to each side of the sector point, at right angles to
            ' the track, and the label sits 60 units to one side. Both are in track units, so they
            ' shrink with ZoomFactor.
            GraphicsLapNo.DrawLine(PenLines2, CInt((CircuitVector(PosS1_Circuit, 1) + mSOrtho_0 * 19) / ZoomFactor) + ShiftFactorX, -CInt((CircuitVector(PosS1_Circuit, 2) - mSChange_0 * 19) / ZoomFactor) + ShiftFactorY, CInt((CircuitVector(PosS1_Circuit, 1) - mSOrtho_0 * 19) / ZoomFactor) + ShiftFactorX, -CInt((CircuitVector(PosS1_Circuit, 2) + mSChange_0 * 19) / ZoomFactor) + ShiftFactorY)
            GraphicsLapNo.DrawString("S1", FontLapNo, System.Drawing.Brushes.Black, CInt((CircuitVector(PosS1_Circuit, 1) - mSOrtho_0 * 60) / ZoomFactor) + ShiftFactorX - 8, -CInt((CircuitVector(PosS1_Circuit, 2) + mSChange_0 * 60) / ZoomFactor) + ShiftFactorY - 6)
            GraphicsLapNo.DrawLine(PenLines2, CInt((CircuitVector(PosS2_Circuit, 1) + mSOrtho_1 * 19) / ZoomFactor) + ShiftFactorX, -CInt((CircuitVector(PosS2_Circuit, 2) - mSChange_1 * 19) / ZoomFactor) + ShiftFactorY, CInt((CircuitVector(PosS2_Circuit, 1) - mSOrtho_1 * 19) / ZoomFactor) + ShiftFactorX, -CInt((CircuitVector(PosS2_Circuit, 2) + mSChange_1 * 19) / ZoomFactor) + ShiftFactorY)
            GraphicsLapNo.DrawString("S2", FontLapNo, System.Drawing.Brushes.Black, CInt((CircuitVector(PosS2_Circuit, 1) - mSOrtho_1 * 60) / ZoomFactor) + ShiftFactorX - 8, -CInt((CircuitVector(PosS2_Circuit, 2) + mSChange_1 * 60) / ZoomFactor) + ShiftFactorY - 6)
        End If
        PenLines2.Width = 2
        ' Small cars get a 2 px rim, and others a 3 px rim.
        If DriverDrawSize(DriverNo) = "small" Then
            PenCircleLine2.Width = 2
        Else
            PenCircleLine2.Width = 3
        End If
        PenCircleLine2.Color = System.Drawing.Color.FromArgb(DriverColors(2, DriverNo))
        PenCircleLine1.Color = System.Drawing.Color.FromArgb(DriverColors(1, DriverNo))
        ' The car diameter is 10 px for "small", 15 px otherwise.
        If DriverDrawSize(DriverNo) = "small" Then
            CarSize = 10
            FontCarText = FontCarText2
        Else
            CarSize = 15
            FontCarText = FontCarText1
        End If
        PenCircleLine2.Color = System.Drawing.Color.FromArgb(DriverColors(2, DriverNo))
        PenCircleLine1.Color = System.Drawing.Color.FromArgb(DriverColors(1, DriverNo))

        'Print driver on position of circuit map.
        GraphicsLapNo.FillEllipse(PenCircleLine1.Brush, New System.Drawing.Rectangle(XPosDriver - CInt(CarSize / 2), YPosDriver - CInt(CarSize / 2), CarSize, CarSize))
        ' The outline in colour 2 goes over the fill in colour 1, both centred on the car point.
        GraphicsLapNo.DrawEllipse(PenCircleLine2, New System.Drawing.Rectangle(XPosDriver - CInt(CarSize / 2), YPosDriver - CInt(CarSize / 2), CarSize, CarSize))

        'Print driver name on driver position (of circuit map).
        Dim deltaXPosDriverNameTotal, deltaYPosDriverNameTotal As Single
        ' The label measures the name in the car font. The name is then moved a quarter of that
        ' size along the cross-track direction and back by 1/3.5 of it. Example: width 40,
        ' direction 1 and CarSize 10 give 8 + 10 - 11.4, about 7 px to the right of the car.
        lblDriverNameLength.Text = DriverNames(1, DriverNo)
        lblDriverNameLength.Font = FontCarText
        deltaXPosDriverNameTotal = (lblDriverNameLength.Width / 4) * deltaXPosDriverName - (lblDriverNameLength.Width / 3.5)
        deltaYPosDriverNameTotal = (lblDriverNameLength.Height / 4) * deltaYPosDriverName - (lblDriverNameLength.Height / 3.5)
        GraphicsLapNo.DrawString(DriverNames(1, DriverNo), FontCarText, PenCircleLine1.Brush, CInt(XPosDriver + deltaXPosDriverName * CarSize * 0.8 + deltaXPosDriverNameTotal), CInt(YPosDriver + deltaYPosDriverName * CarSize * 0.8 + deltaYPosDriverNameTotal))
        ' Position 1 in column 2 of Data marks the leader, whose name gets a box at 70 % of the
        ' label size.
        If Data(DriverNo, LapNo, 2) = 1 Then
            GraphicsLapNo.DrawRectangle(System.Drawing.Pens.Black, CInt(XPosDriver + deltaXPosDriverName * CarSize * 0.8 + deltaXPosDriverNameTotal), CInt(YPosDriver + deltaYPosDriverName * CarSize * 0.8 + deltaYPosDriverNameTotal), CInt(lblDriverNameLength.Width * 0.7), CInt(lblDriverNameLength.Height * 0.7))
        End If
        ' Example: lap 12 of 50 shows as L 12 / 50.
        lblLapBack.Text = "L " & Trim(Str(LapNo)) & " / " & mdiRaceAlyzer.txtRaceLaps.Text
        pnlCircuit.BackgroundImage = CircuitBackBuffer
        ' The buffer it replaces is no longer shown. The car fonts may stay with the label.
        GraphicsLapNo.Dispose()
        If OldBuffer IsNot Nothing Then OldBuffer.Dispose()
        PenCircleLine1.Dispose() : PenCircleLine2.Dispose() : PenLines1.Dispose() : PenLines2.Dispose() : PenLines3.Dispose() : PenLines4.Dispose()
        FontLapNo.Dispose()
    End Sub 'DrawCar_Circuit

    ''' <summary>
    ''' Picks ZoomFactor, in track units per pixel, so the extent between XMinimumCircuit,
    ''' XMaximumCircuit, YMinimumCircuit and YMaximumCircuit fits pnlCircuit with a margin. It then
    ''' sets ShiftFactorX and ShiftFactorY to centre the track. The longer side of the track
    ''' normally decides, but when the aspect ratios show the other side would overflow, that side
    ''' decides instead.
    ''' </summary>
    Private Sub calculate_ShiftAndZoomFactor()
        Dim CircuitView As Single
        Dim HLMoutVLMout As Single
        Dim ZoomShiftDiff As Single

        ' The panel aspect is widened by 1.2 before it is compared with the track aspect.
        CircuitView = (pnlCircuit.Width * 1.2) / pnlCircuit.Height
        HLMoutVLMout = (XMaximumCircuit - XMinimumCircuit) / (YMaximumCircuit - YMinimumCircuit)

        ' The margin is a sixth of the panel width or a seventh of its height.
        If (XMaximumCircuit - XMinimumCircuit) > (YMaximumCircuit - YMinimumCircuit) Then
            ZoomShiftDiff = pnlCircuit.Width / 6
            ZoomFactor = (XMaximumCircuit - XMinimumCircuit) / (pnlCircuit.Width - ZoomShiftDiff)
        Else
            ZoomShiftDiff = pnlCircuit.Height / 7
            ZoomFactor = (YMaximumCircuit - YMinimumCircuit) / (pnlCircuit.Height - ZoomShiftDiff)
        End If

        ' Example: panel 600 by 400 and track 1000 by 800. The width first gives 2.0, but 1.25 is
        ' below 1.8, so the height decides: 800 / (400 - 57.1) is about 2.33, and the track spans
        ' about 429 by 343 px.
        If HLMoutVLMout < CircuitView And (XMaximumCircuit - XMinimumCircuit) > (YMaximumCircuit - YMinimumCircuit) Then
            ZoomShiftDiff = pnlCircuit.Height / 7
            ZoomFactor = (YMaximumCircuit - YMinimumCircuit) / (pnlCircuit.Height - ZoomShiftDiff)
        ElseIf HLMoutVLMout > CircuitView And (XMaximumCircuit - XMinimumCircuit) < (YMaximumCircuit - YMinimumCircuit) Then
            ZoomShiftDiff = pnlCircuit.Width / 6
            ZoomFactor = (XMaximumCircuit - XMinimumCircuit) / (pnlCircuit.Width - ZoomShiftDiff)
        End If

        ' Every coordinate is divided by this factor, so a zero falls back to 1.
        If ZoomFactor = 0 Then
            ZoomFactor = 1
        End If

        'Shift all coordinates (x, y) of the circuit points.
        ShiftFactorX = CInt(-XMinimumCircuit / ZoomFactor + (pnlCircuit.Width - (XMaximumCircuit - XMinimumCircuit) / ZoomFactor) / 2)
        ' Screen y is the negated track y plus ShiftFactorY, so YMaximumCircuit maps to the top of
        ' the vertically centred picture. The extra 10 px moves the picture down.
        ShiftFactorY = CInt(YMaximumCircuit / ZoomFactor + (pnlCircuit.Height - ((YMaximumCircuit - YMinimumCircuit) / ZoomFactor)) / 2 + 10)
    End Sub

End Class
