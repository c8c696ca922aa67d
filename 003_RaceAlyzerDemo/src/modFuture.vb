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
		Dim ClimaxLap As Single
		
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
			For i = PitstopForSlope + 3 To LapNo
				SekxiSum = SekxiSum + i
				Sekxi = Sekxi + i ^ 2
			Next i
			
			sekyi = 0
			ClimaxLap = 0
			D = 0
			For i = PitstopForSlope + 3 To LapNo
				sekyi = sekyi + ((LapNo - PitstopForSlope - 1) * i - SekxiSum) * Data2(InternalDriverNo, i, 3)
				ClimaxLap = ClimaxLap + (-i * SekxiSum + Sekxi) * Data2(InternalDriverNo, i, 3)
			Next i
			D = (Sekxi * (LapNo - PitstopForSlope - 1)) - SekxiSum ^ 2
			
			sekyi = sekyi / D
			ClimaxLap = ClimaxLap / D
			'Doorschuif
			ClimaxLap = ClimaxLap + PitstopForSlope * sekyi
			
			NoPoints = 0
			For i = PitstopForSlope + 3 To LapNo
				' Keeps laps below the first line and within 6 of the fastest lap.
				If (Data2(InternalDriverNo, i, 3) <> 0) And (Data2(InternalDriverNo, i, 3) - (sekyi * (i - PitstopForSlope) + ClimaxLap)) < 0 And (Data2(InternalDriverNo, i, 3) < tmp2 + 6) Then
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
				ClimaxLap = 0
				D = 0
				For i = 0 To NoPoints - 1
					sekyi = sekyi + ((NoPoints * tmp(i)) - SekxiSum) * Data2(InternalDriverNo, tmp(i), 3)
					ClimaxLap = ClimaxLap + ((-tmp(i)) * SekxiSum + Sekxi) * Data2(InternalDriverNo, tmp(i), 3)
				Next i
				D = (Sekxi * NoPoints) - SekxiSum ^ 2
				
				m(InternalDriverNo - 1) = sekyi / D
				K(InternalDriverNo - 1) = ClimaxLap / D
				
				'Doorschuif
				K(InternalDriverNo - 1) = K(InternalDriverNo - 1) + PitstopForSlope * m(InternalDriverNo - 1)
			End If
		End If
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
			
			PointToComma(TextResult)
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
End Module
