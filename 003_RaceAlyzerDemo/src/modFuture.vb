Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module modFuture
	
	
	''' <summary>
	''' Fits lap time against lap number from two laps after the pit stop, then refits using only
	''' the faster laps.
	''' </summary>
	Private Sub SlopeOffset(ByVal InternalDriverNo As Integer, ByVal PitstopForSlope As Integer)
		Dim tmp(MaxNoLaps) As Integer
		Dim tmp2 As Single
		Dim i As Integer
		Dim sekyi As Single
		Dim Sekxi As Single
		Dim SekxiSum As Single
		Dim D As Single
		Dim J(MaxNoLaps) As Integer
		Dim NoPoints As Integer
		Dim Offset As Single
		
		' With three laps or fewer, the slope defaults to 0 and the offset to 90.
		If LapNo <= 3 Then
			'Default
			m(InternalDriverNo - 1) = 0
			K(InternalDriverNo - 1) = 90
		Else
			' Zero lap times are filled from the following lap, working backwards so that one
			' value can carry back across several zeros.
			If Data2(InternalDriverNo, PitstopForSlope + 4, 3) = 0 Then Data2(InternalDriverNo, PitstopForSlope + 4, 3) = Data2(InternalDriverNo, PitstopForSlope + 5, 3)
			If Data2(InternalDriverNo, PitstopForSlope + 3, 3) = 0 Then Data2(InternalDriverNo, PitstopForSlope + 3, 3) = Data2(InternalDriverNo, PitstopForSlope + 4, 3)
			If Data2(InternalDriverNo, PitstopForSlope + 2, 3) = 0 Then Data2(InternalDriverNo, PitstopForSlope + 2, 3) = Data2(InternalDriverNo, PitstopForSlope + 3, 3)
			
			tmp2 = Data2(InternalDriverNo, PitstopForSlope + 2, 3)
			For i = PitstopForSlope + 3 To LapNo
				If (Data2(InternalDriverNo, i, 3) <> 0 And Data2(InternalDriverNo, i, 3) < tmp2) Then
					tmp2 = Data2(InternalDriverNo, i, 3)
				End If
			Next i
			SekxiSum = 0
			Sekxi = 0
			For i = PitstopForSlope + 2 To LapNo
				SekxiSum = SekxiSum + i
				Sekxi = Sekxi + i ^ 2
			Next i
			
			sekyi = 0
			Offset = 0
			D = 0
			For i = PitstopForSlope + 2 To LapNo
				sekyi = sekyi + ((LapNo - PitstopForSlope - 1) * i - SekxiSum) * Data2(InternalDriverNo, i, 3)
				Offset = Offset + (-i * SekxiSum + Sekxi) * Data2(InternalDriverNo, i, 3)
			Next i
			D = (Sekxi * (LapNo - PitstopForSlope - 1)) - SekxiSum ^ 2
			
			sekyi = sekyi / D
			Offset = Offset / D
			'Doorschuif
			Offset = Offset + PitstopForSlope * sekyi
			
			NoPoints = 0
			For i = PitstopForSlope + 2 To LapNo
				' Keeps laps below the first line and within 6 of the fastest lap.
				If (Data2(InternalDriverNo, i, 3) <> 0) And (Data2(InternalDriverNo, i, 3) - (sekyi * (i - PitstopForSlope) + Offset)) < 0 And (Data2(InternalDriverNo, i, 3) < tmp2 + 6) Then
					tmp(NoPoints) = i
					NoPoints = NoPoints + 1
				End If
			Next i
			SekxiSum = 0
			Sekxi = 0
			For i = 0 To NoPoints - 1
				SekxiSum = SekxiSum + tmp(i)
				Sekxi = Sekxi + tmp(i) ^ 2
			Next i
			' With fewer than two laps kept, m and K keep their previous values.
			If NoPoints >= 2 Then
				sekyi = 0
				Offset = 0
				D = 0
				For i = 0 To NoPoints - 1
					sekyi = sekyi + ((NoPoints * tmp(i)) - SekxiSum) * Data2(InternalDriverNo, tmp(i), 3)
					Offset = Offset + ((-tmp(i)) * SekxiSum + Sekxi) * Data2(InternalDriverNo, tmp(i), 3)
				Next i
				D = (Sekxi * NoPoints) - SekxiSum ^ 2
				
				m(InternalDriverNo - 1) = sekyi / D
				K(InternalDriverNo - 1) = Offset / D
				
				'Doorschuif
				K(InternalDriverNo - 1) = K(InternalDriverNo - 1) + PitstopForSlope * m(InternalDriverNo - 1)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Predicts the rest of the race for every driver: Data2 column 3 (lap time in seconds) and
	''' column 4 (gap to the leader in seconds) for laps 1 to the race laps, m and K, the next six
	''' pit stops and the virtual result. The driven laps come from Data; each later lap follows the
	''' fitted line m * (lap - lap of the stint's pit stop) + K, and a predicted stop adds the
	''' pit-lane time to its lap. A stopped or retired driver gets no predicted laps.
	''' </summary>
	Public Sub CalcRemainingLaps()
		Dim d As Integer
		Dim i As Integer
		Dim p As Integer
		Dim a As Integer
		Dim RaceLaps As Integer
		Dim LastPitstop As Integer
		Dim StintLaps As Integer
		Dim PredictedLapTime As Single
		Dim Leader As Single
		Dim RaceTime(MaxNoDriver) As Single
		Dim Running(MaxNoDriver) As Boolean
		
		RaceLaps = VB.Val(mdiRaceAlyzer.txtRaceLaps.Text)
		Dim PitlaneTime As Single = VB.Val(mdiRaceAlyzer.txtPitTime.Text)
		Dim DriveThrough As Single = VB.Val(mdiRaceAlyzer.txtDriveThru.Text)
		Dim FuelFlowRate As Single = VB.Val(mdiRaceAlyzer.txtFlowRate.Text) * multiplicateUnitLiter
		Dim FuelLap As Single = VB.Val(mdiRaceAlyzer.txtFuelPerLap.Text) * multiplicateUnitLiter
		
		For d = 1 To MaxNoDriver
			' Driven laps in seconds ("1:31.204" gives 91.204, 0 without a time) and their gaps; a
			' gap that is no number ("2L") keeps the lap before's. Later laps start empty.
			For i = 1 To RaceLaps
				Data2(d, i, 3) = Nothing
				Data2(d, i, 4) = Nothing
				If i <= LapNo Then
					a = InStr(1, Data(d, i, 3), ":")
					Data2(d, i, 3) = 0
					If a > 0 Then Data2(d, i, 3) = CSng(VB.Val(Left(Data(d, i, 3), a - 1)) * 60 + VB.Val(Mid(Data(d, i, 3), a + 1)))
					If IsNumeric(Data(d, i, 4)) Then
						Data2(d, i, 4) = CSng(VB.Val(Data(d, i, 4)))
					Else
						Data2(d, i, 4) = Data2(d, i - 1, 4)
					End If
				End If
			Next i
			Running(d) = (Data(d, LapNo, 10) <> "STOP" And Data(d, LapNo, 10) <> "RETIRED")
			
			' SlopeOffset keeps m and K when too few laps since the stop are left to fit, so the fit
			' since the stop before (or the start) stands in for a stint just begun.
			LastPitstop = 0
			If PitStopNo(d) > 1 Then SlopeOffset(d, PitStops(d, PitStopNo(d) - 1)) Else If PitStopNo(d) = 1 Then SlopeOffset(d, 0)
			If PitStopNo(d) > 0 Then LastPitstop = PitStops(d, PitStopNo(d))
			SlopeOffset(d, LastPitstop)
			
			LapTimeLimited(d - 1) = False
			If m(d - 1) < MinSlope_F Then m(d - 1) = MinSlope_F : LapTimeLimited(d - 1) = True
			If m(d - 1) > MaxSlope_F Then m(d - 1) = MaxSlope_F : LapTimeLimited(d - 1) = True
			
			' The next stops: the planned first one, or after a driven stop the lap range that its
			' fuel gives (frmCalibrate's rule); each later stop comes as many laps on, and its time
			' is the drive-thru plus the fuel for the laps up to the next stop or the end.
			If PitStopNo(d) > 0 Then
				StintLaps = (PitStopTimes(d, PitStopNo(d)) - DriveThrough) * FuelFlowRate / FuelLap
			Else
				StintLaps = CalcFirstPitStop(d)
			End If
			For p = 1 To 6
				CalcPitStops(d, p) = 0
				CalcPitStopTimes(d, p) = 0
				If Running(d) Then
					If p = 1 Then CalcPitStops(d, p) = LastPitstop + StintLaps Else CalcPitStops(d, p) = CalcPitStops(d, p - 1) + StintLaps
					' A stop that is due and not driven yet comes on the next lap.
					If CalcPitStops(d, p) <= LapNo Then CalcPitStops(d, p) = LapNo + 1
					CalcPitStopTimes(d, p) = DriveThrough + Math.Min(StintLaps, RaceLaps - CalcPitStops(d, p)) * FuelLap / FuelFlowRate
				End If
			Next p
			
			If Running(d) Then
				p = 1
				For i = LapNo + 1 To RaceLaps
					PredictedLapTime = m(d - 1) * (i - LastPitstop) + K(d - 1)
					If PredictedLapTime < MinLapTime_F Then PredictedLapTime = MinLapTime_F : LapTimeLimited(d - 1) = True
					If PredictedLapTime > MaxLapTime_F Then PredictedLapTime = MaxLapTime_F : LapTimeLimited(d - 1) = True
					If i = CalcPitStops(d, p) Then
						PredictedLapTime = PredictedLapTime + PitlaneTime
						LastPitstop = i
						p = p + 1
					End If
					Data2(d, i, 3) = PredictedLapTime
				Next i
			End If
		Next d
		
		' The gaps of the predicted laps: each running driver's time behind the leader of the last
		' driven lap, plus his predicted laps, less that of the first of them at each lap.
		For d = 1 To MaxNoDriver
			RaceTime(d) = VB.Val(Data2(d, LapNo, 4))
		Next d
		For i = LapNo + 1 To RaceLaps
			Leader = -1
			For d = 1 To MaxNoDriver
				If Running(d) Then
					RaceTime(d) = RaceTime(d) + Data2(d, i, 3)
					If Leader < 0 Or RaceTime(d) < Leader Then Leader = RaceTime(d)
				End If
			Next d
			For d = 1 To MaxNoDriver
				If Running(d) Then Data2(d, i, 4) = RaceTime(d) - Leader
			Next d
		Next i
		
		FinalResult()
	End Sub
	
	Private Sub FinalResult()
		Dim FinalResultClock(,) As Object
		Dim d As Integer
		Dim i As Integer
		Dim e As Integer
		Dim best As Single
		Dim h As Integer
		Dim t As Integer
		Dim TextResult As String
		
		t = VB.Val(mdiRaceAlyzer.txtRaceLaps.Text)
		h = 0
		ReDim FinalResultClock(3, h)
		For i = 1 To MaxNoDriver
			If VB.Val(Data2(i, t, 3)) > 0 Then
				h = h + 1
				ReDim Preserve FinalResultClock(3, h)
				FinalResultClock(1, h) = DriverNames(1, i)
				FinalResultClock(2, h) = i
				FinalResultClock(3, h) = CSng(Data2(i, t, 4))
			End If
		Next i
		
		TextResult = ""
		' Each pass takes the largest remaining time and prepends it, so the smallest time ends up
		' listed first as position 1.
		For i = 1 To h
			best = -1
			For d = 1 To h
				If best < CSng(FinalResultClock(3, d)) Then
					best = CSng(FinalResultClock(3, d))
					e = d
				End If
			Next d
			If Not LapTimeLimited(FinalResultClock(2, e) - 1) Then
				TextResult = FinalResultClock(1, e) + Chr(9) + VB.Format(CSng(FinalResultClock(3, e)), "0.000") + TextResult
			Else
				TextResult = FinalResultClock(1, e) + Chr(9) + VB.Format(CSng(FinalResultClock(3, e)), "0.000") + " *" + TextResult
			End If
			TextResult = vbNewLine & VB.Format(h - i + 1, "0") & "." & Chr(9) & TextResult
			
			Data2(FinalResultClock(2, e), t, 2) = h - i + 1
			' -5 is below the starting best of -1, so an entry that has been placed is never
			' picked again.
			FinalResultClock(3, e) = "-5"
			
			CommaToPoint(TextResult)
		Next i
		
		' Drops the leading two-character vbNewLine.
		TextResult = Mid(TextResult, 3)
		If LapNo <= 5 Then
			TextVirtualResult = "Not enough laps driven to calculate the virtual result!"
		ElseIf LapNo >= t Then
			TextVirtualResult = "Race is over!"
		Else
			TextVirtualResult = TextResult
		End If
	End Sub
	''' <summary>
	''' Fills a future table: a frozen grey "driver" column, one row per driver, then after
	''' CalcRemainingLaps one column per lap of the race with Data2's Column (3 lap times, 4 gaps),
	''' driven and predicted. Clearing the columns also removes the rows; below five driven laps, as
	''' in the Future Lap Time Graph, only the notice shows.
	''' </summary>
	Public Sub FillFutureTable(ByVal Grid As DataGridView, ByVal NotEnoughLaps As Label, ByVal Column As Integer)
		Grid.Columns.Clear()
		NotEnoughLaps.Visible = LapNo < 5
		If LapNo < 5 Then Exit Sub
		
		Grid.Columns.Add("driver", "driver")
		Grid.Columns("driver").Frozen = True
		Grid.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray
		For d As Integer = 1 To MaxNoDriver
			Grid.Rows.Add()
			Grid.Rows(d - 1).Cells("driver").Value = DriverNames(2, d)
		Next d
		
		CalcRemainingLaps()
		
		For lap As Integer = 1 To VB.Val(mdiRaceAlyzer.txtRaceLaps.Text)
			Dim colLap As New DataGridViewTextBoxColumn
			colLap.HeaderText = lap
			colLap.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			colLap.Width = 60
			Grid.Columns.Add(colLap)
			For d As Integer = 1 To MaxNoDriver
				Dim value As String = ""
				If Not IsNothing(Data2(d, lap, Column)) Then value = VB.Format(Data2(d, lap, Column), "0.000")
				CommaToPoint(value)
				Grid.Rows(d - 1).Cells(lap).Value = value
			Next d
		Next lap
	End Sub
	
End Module
