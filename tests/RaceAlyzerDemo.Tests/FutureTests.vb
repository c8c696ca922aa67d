Imports RaceAlyzer_Demo.My

''' <summary>
''' Predictions of the remaining race (CalcRemainingLaps and the windows that show them) on a race
''' state set up here: 15 race laps, 8 driven; driver 1 leads with a steady trend and no stop yet
''' (planned on lap 10), driver 2 stopped on lap 2 for 32 s, driver 3 retired on lap 6.
''' </summary>
Public Class FutureTests

    Private Shared ReadOnly Main As mdiRaceAlyzer = MyProject.Forms.mdiRaceAlyzer

    Public Sub New()
        MaxNoDriver = 3
        LapNo = 8
        ReDim modGeneral.Data(22, MaxNoLaps, 16)
        ReDim Data2(22, MaxNoLaps, 16)
        Array.Clear(PitStops, 0, PitStops.Length)
        Array.Clear(PitStopTimes, 0, PitStopTimes.Length)
        Array.Clear(PitStopNo, 0, PitStopNo.Length)
        Array.Clear(m, 0, m.Length)
        Array.Clear(K, 0, K.Length)
        MinLapTime_F = -10000 : MaxLapTime_F = 10000 : MinSlope_F = -100000 : MaxSlope_F = 100000
        multiplicateUnitLiter = 1
        Main.txtRaceLaps.Text = "15"
        Main.txtPitTime.Text = "20"
        Main.txtDriveThru.Text = "20"
        Main.txtFuelPerLap.Text = "3"
        Main.txtFlowRate.Text = "2"
        For d = 1 To 3
            DriverNames(1, d) = "D" & d
            DriverNames(2, d) = "Driver " & d
        Next
        CalcFirstPitStop(1) = 10
        For lap = 1 To 8
            ' Driver 1: 0.2 s slower each lap, its odd laps 0.1 s faster than its even ones.
            modGeneral.Data(1, lap, 3) = LapText(90 + 0.2 * lap + If(lap Mod 2 = 0, 0.05, -0.05))
            modGeneral.Data(1, lap, 4) = 0
            modGeneral.Data(2, lap, 3) = LapText(If(lap = 2, 115, 91 + 0.1 * lap + If(lap Mod 2 = 0, 0.05, -0.05)))
            modGeneral.Data(2, lap, 4) = Format(lap * 1.5, "0.0").Replace(",", ".")
            modGeneral.Data(3, lap, 3) = LapText(92)
            modGeneral.Data(3, lap, 4) = "20.0"
            If lap >= 6 Then modGeneral.Data(3, lap, 10) = "RETIRED" : modGeneral.Data(3, lap, 3) = ""
        Next
        modGeneral.Data(2, 8, 4) = "1L"
        PitStopNo(2) = 1 : PitStops(2, 1) = 2 : PitStopTimes(2, 1) = 32
    End Sub

    Private Shared Function LapText(ByVal seconds As Double) As String
        Return (Fix(seconds / 60) & ":" & Format(seconds - 60 * Fix(seconds / 60), "00.000")).Replace(",", ".")
    End Function

    <Fact>
    Public Sub DrivenLapsAndFitStintByStint()
        CalcRemainingLaps()
        Assert.Equal(90.15, CDbl(Data2(1, 1, 3)), 3)
        ' The fit keeps the faster laps: 89.95 + 0.2 * lap.
        Assert.Equal(0.2, m(0), 3)
        Assert.Equal(89.95, K(0), 3)
        Assert.Equal(89.95 + 0.2 * 9, CDbl(Data2(1, 9, 3)), 3)
        ' Lap 10 is the planned stop: pit-lane time on top, then the line starts again.
        Assert.Equal(89.95 + 0.2 * 10 + 20, CDbl(Data2(1, 10, 3)), 3)
        Assert.Equal(89.95 + 0.2 * 1, CDbl(Data2(1, 11, 3)), 3)
        ' Driver 2's stint since lap 2: 91.15 + 0.1 * (lap - 2).
        Assert.Equal(0.1, m(1), 3)
        Assert.Equal(91.15, K(1), 3)
        Assert.Equal(91.15 + 0.1 * 7, CDbl(Data2(2, 9, 3)), 3)
        Assert.Null(Data2(3, 9, 3))

        ' Driver 1 stops on lap 7: one lap since is too few to fit, so the fit since the start
        ' stands in and its line starts again at the stop.
        PitStopNo(1) = 1 : PitStops(1, 1) = 7 : PitStopTimes(1, 1) = 32
        Array.Clear(m, 0, m.Length)
        CalcRemainingLaps()
        Assert.Equal(0.2, m(0), 3)
        Assert.Equal(89.95 + 0.2 * 2, CDbl(Data2(1, 9, 3)), 3)
    End Sub

    <Fact>
    Public Sub NextPitStopsFollowTheFuelRule()
        CalcRemainingLaps()
        ' Planned first stop on lap 10, fuel for the 5 laps left: 20 + 5 * 3 / 2.
        Assert.Equal({10, 20}, {CalcPitStops(1, 1), CalcPitStops(1, 2)})
        Assert.Equal(27.5, CalcPitStopTimes(1, 1), 3)
        ' 32 s on lap 2: (32 - 20) * 2 / 3 = 8 laps, so laps 10 and 18.
        Assert.Equal({10, 18}, {CalcPitStops(2, 1), CalcPitStops(2, 2)})
        Assert.Equal(0, CalcPitStops(3, 1))
        ' A planned stop already passed comes on the next lap.
        CalcFirstPitStop(1) = 7
        CalcRemainingLaps()
        Assert.Equal(9, CalcPitStops(1, 1))
    End Sub

    <Fact>
    Public Sub GapsAndVirtualResult()
        CalcRemainingLaps()
        ' Lap 8's "1L" keeps lap 7's 10.5 s.
        Assert.Equal(10.5, CDbl(Data2(2, 8, 4)), 3)
        Dim lead As Double = 89.95 + 0.2 * 9
        Assert.Equal(0, CDbl(Data2(1, 9, 4)), 3)
        Assert.Equal(10.5 + 91.15 + 0.1 * 7 - lead, CDbl(Data2(2, 9, 4)), 3)
        ' Both stop on lap 10; driver 2's slower laps add up to the end.
        Assert.True(CDbl(Data2(2, 15, 4)) > 10.5)
        Assert.Equal(0, CDbl(Data2(1, 15, 4)), 3)
        Dim lines() As String = TextVirtualResult.Split({vbNewLine}, StringSplitOptions.None)
        Assert.Equal(2, lines.Length)
        Assert.Equal("1." & vbTab & "D1" & vbTab & "0.000", lines(0))
        Assert.StartsWith("2." & vbTab & "D2" & vbTab, lines(1))
        Assert.Equal(2, Data2(2, 15, 2))

        LapNo = 5
        CalcRemainingLaps()
        Assert.Equal("Not enough laps driven to calculate the virtual result!", TextVirtualResult)
        LapNo = 15
        CalcRemainingLaps()
        Assert.Equal("Race is over!", TextVirtualResult)
    End Sub

    <Fact>
    Public Sub FitOutsideTheLimitsIsHeldAndMarked()
        MaxSlope_F = 0.15
        MaxLapTime_F = 91.5
        CalcRemainingLaps()
        Assert.Equal(0.15, m(0), 3)
        Assert.True(LapTimeLimited(0))
        Assert.Equal(0.1, m(1), 3)
        Assert.Equal(91.5, CDbl(Data2(2, 9, 3)), 3)
        Assert.True(LapTimeLimited(1))
        Assert.EndsWith(" *", TextVirtualResult.Split({vbNewLine}, StringSplitOptions.None)(0))
    End Sub

    ' An empty race laps box counts as no laps: the Calibrate window still opens with every driver.
    <Fact>
    Public Sub CalibrateOpensWithAnEmptyRaceLapsBox()
        Main.txtRaceLaps.Text = ""
        Using calibrate As New frmCalibrate
            calibrate.Show()
            Assert.Equal("Driver 3", calibrate.dgvCalcPitstops.Rows(2).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub FutureTablesShowEveryLapAfterUpdate()
        Using lapTimes As New frmFLapTimeTable, gaps As New frmFGapTable
            lapTimes.Show()
            gaps.Show()
            lapTimes.WindowUpdate.PerformClick()
            gaps.WindowUpdate.PerformClick()
            Assert.False(lapTimes.lblNotEnoughLaps.Visible)
            Assert.Equal(16, lapTimes.dgvFLapTimeTable.Columns.Count)
            Assert.Equal("Driver 1", lapTimes.dgvFLapTimeTable.Rows(0).Cells(0).Value)
            Assert.Equal("90.150", lapTimes.dgvFLapTimeTable.Rows(0).Cells(1).Value)
            Assert.Equal("91.750", lapTimes.dgvFLapTimeTable.Rows(0).Cells(9).Value)
            Assert.Equal("", lapTimes.dgvFLapTimeTable.Rows(2).Cells(9).Value)
            Assert.Equal(16, gaps.dgvFGapTable.Columns.Count)
            Assert.Equal("10.500", gaps.dgvFGapTable.Rows(1).Cells(8).Value)
            Assert.Equal("0.000", gaps.dgvFGapTable.Rows(0).Cells(15).Value)

            LapNo = 4
            lapTimes.WindowUpdate.PerformClick()
            gaps.WindowUpdate.PerformClick()
            Assert.True(lapTimes.lblNotEnoughLaps.Visible)
            Assert.Equal(0, lapTimes.dgvFLapTimeTable.Columns.Count)
            Assert.True(gaps.lblNotEnoughLaps.Visible)
            Assert.Equal(0, gaps.dgvFGapTable.Columns.Count)
        End Using
    End Sub

End Class
