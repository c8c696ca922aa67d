''' <summary>
''' Holds the program-wide state shared by the forms and parses one capture of a live-timing text
''' into it. TexReader reads the capture file line by line. From each driver line it takes position,
''' car number, lap, gap, interval, lap time, sector texts, pit stop and status, and writes them
''' into Data by driver slot, lap and column, while LiveTimingText keeps the raw lines for display.
''' The first driver capture fills VectorInitialDriverNo, which later lines use to map a car number
''' to its slot. A rise in the lap number makes the open history forms refill and Save_DataArray
''' run. CommaToPoint and PointToComma swap the first decimal separator, and DriverSeries builds a
''' chart series from the per-slot name, colour and size tables.
''' </summary>
Module modGeneral

#Region "Global Variables"

	''' <summary>
	''' The array bounds below are taken from these three limits when the module's fields are
	''' initialised, so changing them at run time does not resize the arrays. VB bounds are
	''' inclusive, so 22 gives slots 0 to 22.
	''' </summary>
	Public MaxNoDriver As Integer = 22
	Public MaxNoLaps As Integer = 100
	Public MaxNoPitstops As Integer = 20

	'Data input
	Public DriverNo As Long
	Public InternalDriverNo As Long
	Public DriverName As String

	'Capture Data File
	Public TextFile As String

	Public CaptureRate As String

	''' <summary>
	''' Assigned from an Integer, so it holds the text "10".
	''' </summary>
	Public oldCaptureRate As String = 10

	Public Running As Boolean
	Public CaptureOffline As Boolean
	''' <summary>
	''' Capture table indexed by driver slot, lap and column. Lines whose car number is not in
	''' VectorInitialDriverNo land in slot 0. TexReader fills columns 0 to 6 and 10 to 16, and lap 0
	''' also holds the initial number and the name.
	''' </summary>
	Public Data(MaxNoDriver, MaxNoLaps, 16)
	Public Data2(MaxNoDriver, MaxNoLaps, 16)
	Public RectangleSize(4)
	Public DoAnalysis As Integer
	Public DoNostradamus As Integer
	Public TimeCounter As Integer
	Public CircuitPointsCounter As Integer
	Public FileID As Long
	Public oldFileID As Long
	Public MinSlope_F As Single
	Public MaxSlope_F As Single
	Public MinLapTime_F As Single
	Public MaxLapTime_F As Single

	'Number of Laps
	Public LapNo As Long = 0

	'="L46  5 PEREZ        56.469 3.861  19.6  33.0    19.6   33.0  18.134 19.808  18.527"
	Public Position As Long
	''' <summary>
	''' Row 2 is the display name per slot. TexReader replaces the name parsed from a line with it,
	''' and DriverSeries uses it for the series name and label.
	''' </summary>
	Public DriverNames(2, MaxNoDriver + 10) As String
	Public Gap As String
	Public Interval
	Public LapTime
	Public Pitstop
	Public HelpPos As Long

	Public LapTimeLimited(MaxNoDriver) As Boolean
	Public m(MaxNoDriver) As Single
	Public K(MaxNoDriver) As Single

	''' <summary>
	''' Row 1 is used as the marker colour and row 2 as the line colour, both as ARGB integers.
	''' </summary>
	Public DriverColors(2, MaxNoDriver + 10) As Integer
	Public DriverNumbers(MaxNoDriver + 10) As Integer
	Public DriverDrawSize(MaxNoDriver + 10) As String
	Public CalcFirstPitStop(MaxNoDriver + 10) As Integer

	''' <summary>
	''' Counts the lines read by TexReader across calls. Once the initial driver list is captured it
	''' is set to MaxNoDriver + 1, and only values above that let a line be stored in Data.
	''' </summary>
	Public HelpFirstCapturing As Long
	Public HelpPitstopCapturing
	''' <summary>
	''' Previous pit stop text, shared across all drivers rather than kept per slot.
	''' </summary>
	Public HelpHelpPitstopCapturing

	Public TextVirtualResult As String

#End Region

#Region "Circuit Variables"

	Public Develop As Boolean

	'Circuit Variables
	Public Customer As String
	Public MainDirectory As String
	Public CaptureDirectory As String
	Public DataArrayDirectory As String
	Public CircleDiam As Integer = 230
	Public CircleMidX As Integer = 62
	Public CircleMidY As Integer = 68
	Public CircuitBackImage As Bitmap
	Public CircuitBackBuffer As Bitmap
	Public CircuitMiddleImage As Bitmap

	Public CircuitVector(3000, 3) As Single
	Public LogoFileName As String
	Public CircuitFileName As String
	''' <summary>
	''' Car numbers by slot. TexReader looks a car number up here to find its slot, so a driver's
	''' slot is the index of that number after the ascending sort at the end of TexReader.
	''' </summary>
	Public VectorInitialDriverNo(MaxNoDriver) As Integer
	Public XMinimumCircuit As Single
	Public XMaximumCircuit As Single
	Public YMinimumCircuit As Single
	Public YMaximumCircuit As Single
	Public PosS1_Circuit As Integer
	Public PosS2_Circuit As Integer
	''' <summary>
	''' Index 1 holds the same token as Data column 11, and 2 to 5 those of columns 12 to 15. Only
	''' non-empty tokens are written here, so earlier values stay in place.
	''' </summary>
	Public SectorHelp(MaxNoDriver, MaxNoLaps, 5) As String

#End Region

#Region "Additional Variables"

	Public CaptureHelper As Boolean = False

	''' <summary>
	''' One entry per capture line, index n - 1 for line n; TexReader never writes the last slot.
	''' </summary>
	Public LiveTimingText(MaxNoDriver + 1) As String

	Public IsThisFirstCapturing As Boolean = False
	Public IsThisFirstEventLoad As Boolean = False

	''' <summary>
	''' Per slot and stop number: the lap text (PitStops) and the time (PitStopTimes) parsed from
	''' the text after OUT.
	''' </summary>
	Public PitStops(MaxNoDriver, MaxNoPitstops) As Integer
	Public PitStopTimes(MaxNoDriver, MaxNoPitstops) As Double
	Public CalcPitStops(MaxNoDriver, MaxNoPitstops) As Integer
	Public CalcPitStopTimes(MaxNoDriver, MaxNoPitstops) As Double
	Public CalibratePitStops(MaxNoDriver, MaxNoPitstops) As Integer
	Public PitStopNo(MaxNoDriver) As Integer

	Public multiplicateUnitLiter As Double = 1
	Public multiplicateUnitKilogramm As Double = 1

	Public lastSize2FIntervalGraph(4) As Integer
	Public lastSizeCalibrate(4) As Integer
	Public lastSizeFGapGraph(4) As Integer
	Public lastSizeFGapTable(4) As Integer
	Public lastSizeFIntervalGraph(4) As Integer
	Public lastSizeFReferencedGapGraph(4) As Integer
	Public lastSizeFLapTimeGraph(4) As Integer
	Public lastSizeFLapTimeTable(4) As Integer
	Public lastSizeGapGraph(4) As Integer
	Public lastSizeGapHist(4) As Integer
	Public lastSizeInitialDriver(4) As Integer
	Public lastSizeInterval(4) As Integer
	Public lastSizeIntervalGraph(4) As Integer
	Public lastSizeReferencedGapGraph(4) As Integer
	Public lastSizeLapTimeGraph(4) As Integer
	Public lastSizePitstops(4) As Integer
	Public lastSizePosition(4) As Integer
	Public lastSizeTimeHistAbs(4) As Integer
	Public lastSizeVirtualResult(4) As Integer

	Public minLapTimeGraph As Double = 0
	Public maxLapTimeGraph As Double = 100

	Public StartDrawingAfterLoadHoleRace As Double
	Public LiveTimingWindowLeft As Integer
	Public FourtyTimesTryingIfNewCaptureFile As Integer

	Public LiveTimingWindowHeight As Integer

#End Region

	#Region "Texreader"

	Public Sub TexReader(ByVal TextFile)

		Dim HelpString As String = ""
		Dim Sign As String = ""
		Dim Status As String
		Dim HelpCounter As Integer
		Dim GapAhead As Object
		Dim HelpPos2 As Integer
		Dim HelpEnd As Long
		Dim Start As Integer
		Dim HelpStart As Integer
		Dim L As Long
		Dim Sec1 As String
		Dim Sec2 As String
		Dim Sec3 As String
		Dim Sec4 As String
		Dim ColonPos As Integer
		Dim Minutes As Double
		Dim Seconds As Double
		Dim PreviousBest As Double
		Dim LapSeconds As Double

		On Error GoTo err_TexReader

		' File number 1 is fixed, so it must not already be open under that number.
		FileOpen(1, CStr(TextFile), OpenMode.Input)

		For n = 1 To MaxNoDriver + 1

			Dim Text As String = ""

			If (EOF(1) = True) Then
				Exit For
			End If

			Text = LineInput(1)

			HelpFirstCapturing = HelpFirstCapturing + 1

			LiveTimingText(n - 1) = ""
			LiveTimingText(n - 1) = Text

			If (n <> 1) Then

				HelpPos = InStr(1, Text, "  ")

				' Each pass turns one double space into a single one, which makes the fixed
				' offsets work. Example: "5 11 PEREZ" gives position "5" from chars 1-2 and car 11
				' from Val of chars 3-7.
				While (HelpPos <> 0)

					Text = Trim(Left(Text, HelpPos - 1) & " " & Mid(Text, HelpPos + 2))

					HelpPos = InStr(1, Text, "  ")

				End While

				HelpString = Trim(Mid(Text, 1, 2))

				' A line counts only if its leading number equals its row (line n is position n -
				' 1). A line with STOP or RETIRED that fails this check keeps the Position of the
				' line before. Any other mismatch sets Position to 0 and skips the line.
				If (Val(HelpString) = n - 1) Then

					Position = Val(HelpString)

				Else

					If (InStr(1, Text, "STOP") > 0 Or InStr(1, Text, "RETIRED") > 0) Then

					Else

						Position = 0

						mdiRaceAlyzer.sbrStatusbar2.Text = "Warning: Capture Error!!!"

						GoTo NextLine

					End If

				End If

				'seek position of lap nomber in text
				Start = InStr(7, Text, "LAP") + 4

				' No LAP token, fewer than MaxNoDriver lines seen, and the leader's line: the
				' capture is taken as the initial driver list. The inner loop reads the following
				' lines itself and stores each car number in order, stopping at end of file or at
				' a line without a number.
				If (Start < 5) And (HelpFirstCapturing < MaxNoDriver) And (Position = 1) Then

					For HelpCounter = 1 To MaxNoDriver

						HelpString = Val(Mid(Text, 3, 5))
						If HelpString > 0 Then

							DriverNo = HelpString

						Else

							DriverNo = 50
							GoTo NextLine

						End If

						VectorInitialDriverNo(HelpCounter) = DriverNo

						If EOF(1) = True Then
							GoTo ReadEnd
						End If

						Text = LineInput(1)

					Next HelpCounter

					' Marks the initial list as captured; the next line read lifts the counter
					' above this value, so storing starts.
					HelpFirstCapturing = MaxNoDriver + 1

				End If

				If Position = 1 And n = 2 Then

					'Erkennung, um welchen LiveTimingtyp
					'es sich handelt. Qualismodus oder Lapmode
					Start = InStr(7, Text, "LAP") + 4

					If Start < 5 Then

						mdiRaceAlyzer.sbrStatusbar3.Text = "Warning: Wrong Capture Type!!"
						Exit For

					Else

						mdiRaceAlyzer.sbrStatusbar3.Text = ""

						'seek position of start of DriverName in Text.
						HelpEnd = InStr(7, Text, ":") - 2

						If HelpEnd < 1 Then
							If InStr(7, Text, "PIT") > 0 Then

								HelpEnd = InStr(7, Text, "PIT") - 4

							ElseIf InStr(7, Text, "OUT") > 0 Then

								HelpEnd = InStr(7, Text, "OUT") - 1

							ElseIf InStr(7, Text, "STOP") > 0 Then

								HelpEnd = InStr(7, Text, "STOP") - 1

							Else

								' Without a colon or a PIT, OUT or STOP marker, only lap 1 is read
								' (two characters). Any other value gives a zero length and so
								' LapNo 0.
								If Val(Mid(Text, Start, 2)) = 1 Then

									HelpEnd = Start + 2

								Else

									HelpEnd = Start

								End If

							End If

						End If

						' Example: "LAP 12 1:23.456" with LAP at p gives Start p+4 and colon p+8,
						' so HelpEnd p+6 and length 2, which reads "12".
						L = HelpEnd - Start

					End If

					'search only numeric laps.
					HelpString = Trim(Mid(Text, Start, L))

					' A rising lap number means the previous lap is complete. The open history
					' forms refill, the load-whole-race progress shows the old lap, Save_DataArray
					' runs and the captions show the next lap. A missing or zero lap resets LapNo
					' to 0 and skips the leader's line.
					If Val(HelpString) > 0 Then

						If Val(HelpString) > LapNo Then

							For ChildNo = 1 To mdiRaceAlyzer.MdiChildren.Length

								If (mdiRaceAlyzer.MdiChildren(ChildNo - 1).Name = "Time Hist Abs") Then

									CType(mdiRaceAlyzer.MdiChildren(ChildNo - 1), frmTimeHistAbs).Fill_TimeHistAbs()

								End If

								If (mdiRaceAlyzer.MdiChildren(ChildNo - 1).Name = "Gap Hist") Then

									CType(mdiRaceAlyzer.MdiChildren(ChildNo - 1), frmGapHist).Fill_GapHist()

								End If

								If (mdiRaceAlyzer.MdiChildren(ChildNo - 1).Name = "Interval") Then

									CType(mdiRaceAlyzer.MdiChildren(ChildNo - 1), frmInterval).Fill_Interval()

								End If

								If (mdiRaceAlyzer.MdiChildren(ChildNo - 1).Name = "Position") Then

									CType(mdiRaceAlyzer.MdiChildren(ChildNo - 1), frmPosition).Fill_Position()

								End If

							Next

							If (mdiRaceAlyzer.LoadWholeRaceToolStripMenuItem.Checked = True) Then
								frmLoadHoleRace.pgbLoadHoleRace.Value = LapNo
								frmLoadHoleRace.lblLapBack.Text = Trim(Str(LapNo)) & " / " & mdiRaceAlyzer.txtRaceLaps.Text
							End If

							Call Save_DataArray(n)
							mdiRaceAlyzer.Text = "RaceAlyzer_Demo - Lap " & CStr(LapNo + 1)
							frmCircuitMap.Text = "RaceAlyzer_Demo - Lap " & CStr(LapNo + 1)

						End If

						LapNo = Val(HelpString)

					Else

						LapNo = 0
						GoTo NextLine

					End If

				End If

				' A line without a car number in chars 3 to 7 skips to NextLine.
				HelpString = Val(Mid(Text, 3, 5))

				If HelpString > 0 Then

					DriverNo = HelpString

				Else

					DriverNo = 50
					GoTo NextLine

				End If

				InternalDriverNo = 0

				' The slot is the index of the car number in VectorInitialDriverNo; an unknown
				' number leaves slot 0.
				For HelpCounter = 1 To MaxNoDriver

					If (VectorInitialDriverNo(HelpCounter) = DriverNo) Then

						InternalDriverNo = HelpCounter
						Exit For

					End If

				Next

				'seek start of DriverName in Text.
				Start = InStr(1, Text, ".") - 1

				HelpPos2 = Start + 2

				Sign = Trim(Mid(Text, HelpPos2, 1))

				While IsNumeric(Sign) = False

					HelpPos2 = HelpPos2 + 1
					Sign = Trim(Mid(Text, HelpPos2, 1))

					If HelpPos2 > 40 Then

						Exit While

					End If

				End While

				HelpEnd = HelpPos2 - 1

				If HelpEnd = 0 Then

					HelpEnd = Len(Text) + 1

				End If

				'seek chars between Points and space.
				L = HelpEnd - Start

				If L < 2 Then

					L = 2

				End If

				'seek only DriverName in Text.
				HelpString = Trim(Mid(Text, Start, L))

				'Kontrolle ob Contraintfahrer vergessen!!!!
				DriverName = HelpString

				' The parsed name is only compared. In both branches DriverName ends as the slot's
				' stored name, so the table decides what is written.
				If (DriverName <> DriverNames(2, InternalDriverNo)) Then

					mdiRaceAlyzer.sbrStatusbar3.Text = ""
					DriverName = DriverNames(2, InternalDriverNo)

				Else

					mdiRaceAlyzer.sbrStatusbar3.Text = ""

				End If

				If Position = 1 Then

					Gap = 0

				End If

				' Gap is module-wide, so before it is overwritten GapAhead holds the value from
				' the car on the line above (0 for the leader).
				GapAhead = Gap

				' Gap and interval are the next two space-delimited tokens after the name; the
				' leader has neither, and its Interval stays 0.
				If Position > 1 And n > 2 Then

					Start = HelpEnd + 1
					HelpEnd = InStr(Start, Text, " ")

					L = HelpEnd - Start

					If L > 0 Then

						HelpString = Trim(Mid(Text, Start, L))
						Gap = HelpString

					Else

						Gap = ""

					End If

				End If

				Interval = 0

				If Position > 1 And n > 2 Then

					Start = HelpEnd + 1
					HelpEnd = InStr(Start, Text, " ")

					L = HelpEnd - Start

					If L > 0 Then

						HelpString = Trim(Mid(Text, Start, L))
						Interval = HelpString

					Else

						Interval = ""

					End If

				End If

				' When this car is a lap or more behind ("L") but the car ahead and the interval
				' are in seconds, the gap is rebuilt. GapAhead still holds the previous line's gap,
				' so ahead 12.3 plus interval 1.5 gives 13.8.
				If (InStr(1, Gap, "L") > 0) And (InStr(1, GapAhead, "L") = 0) And (InStr(1, Interval, "L") = 0) Then
					Gap = Val(GapAhead) + Val(Interval)
				End If

				LapTime = ""

				' The Position = n - 1 test excludes STOP or RETIRED lines that kept an earlier
				' position. The lap time starts two characters before the first colon. Without a
				' colon, the stored time of this lap is reused only if it has a colon and differs
				' from the previous lap's.
				If n > 1 And Position = n - 1 Then

					HelpPos = InStr(1, Text, ":")

					If HelpPos > 0 Then

						Start = HelpPos - 2

						HelpEnd = InStr(Start + 3, Text, " ")

						If HelpEnd < 2 Then

							LapTime = ""

						Else
							'exact length time string
							L = HelpEnd - Start
							HelpString = Trim(Mid(Text, Start, L))
							LapTime = HelpString

						End If

					Else

						'Lap_time isnt delivered
						'Programmier Vorschlag aufgrund zeitvergleich
						'Fehlerabfrage ob zeitdoopel is bei qualifikation!!!!!
						If LapNo > 1 AndAlso (InStr(1, Data(InternalDriverNo, LapNo, 3), ":") > 0 And Data(InternalDriverNo, LapNo, 3) <> Data(InternalDriverNo, LapNo - 1, 3)) Then
							LapTime = Data(InternalDriverNo, LapNo, 3)
						End If

					End If

				End If

				Sign = ""

				If n > 1 And Position = n - 1 Then

					Start = HelpEnd + 1

					'Alle Leerezeichen suchen um Sectortimes abzurufen
					'problem, wenn out an erste stelle
					HelpPos2 = InStr(1, Text, "OUT")

					If HelpPos2 > 0 Then

						'OUT gefunden

						'checken ob zeit oder position out
						If InStr(HelpPos2 + 3, Text, "L") = 0 Then

							Start = HelpPos2 + 3

						Else

							'Out Pitstop ausserhalb der Laptime
							Start = Len(Text) + 1

						End If

					End If

					HelpEnd = InStr(Start + 1, Text, " ")

					If HelpEnd = 0 Then

						HelpEnd = Len(Text) + 1

					End If

					L = HelpEnd - Start

					If L > 0 Then

						HelpString = Trim(Mid(Text, Start, L))

						' Only tokens containing a point are kept, so words such as PIT never
						' become sector values.
						If InStr(1, HelpString, ".") > 0 Then
							Sign = HelpString

						End If

					End If

				End If

				' Sec1 to Sec4 repeat the same step, each starting after the end of the previous
				' token.
				Sec1 = ""

				If n > 1 And Position = n - 1 Then

					Start = HelpEnd + 1
					HelpEnd = InStr(Start + 1, Text, " ")

					If HelpEnd = 0 Then

						HelpEnd = Len(Text) + 1

					End If

					L = HelpEnd - Start

					If L > 0 Then

						HelpString = Trim(Mid(Text, Start, L))

						If InStr(1, HelpString, ".") > 0 Then
							Sec1 = HelpString

						End If

					End If

				End If

				Sec2 = ""

				If n > 1 And Position = n - 1 Then

					Start = HelpEnd + 1
					HelpEnd = InStr(Start + 1, Text, " ")

					If HelpEnd = 0 Then

						HelpEnd = Len(Text) + 1

					End If

					L = HelpEnd - Start

					If L > 0 Then

						HelpString = Trim(Mid(Text, Start, L))

						If InStr(1, HelpString, ".") > 0 Then
							Sec2 = HelpString

						End If

					End If

				End If

				Sec3 = ""

				If n > 1 And Position = n - 1 Then

					Start = HelpEnd + 1
					HelpEnd = InStr(Start + 1, Text, " ")

					If HelpEnd = 0 Then

						HelpEnd = Len(Text) + 1

					End If

					L = HelpEnd - Start

					If L > 0 Then

						HelpString = Trim(Mid(Text, Start, L))

						If InStr(1, HelpString, ".") > 0 Then
							Sec3 = HelpString

						End If

					End If

				End If

				Sec4 = ""

				If n > 1 And Position = n - 1 Then

					Start = HelpEnd + 1
					HelpEnd = InStr(Start + 1, Text, " ")

					If HelpEnd = 0 Then

						HelpEnd = Len(Text) + 1

					End If

					L = HelpEnd - Start

					If L > 0 Then

						HelpString = Trim(Mid(Text, Start, L))

						If InStr(1, HelpString, ".") > 0 Then
							Sec4 = HelpString

						End If

					End If

				End If

				'Abfangen mit kontrolle, ob alle sectorN = "" wenn eine sector = ""
				If (Sign = "") Then
					Sec1 = ""
				End If
				If (Sec1 = "") Then
					Sec2 = ""
				End If
				If (Sec2 = "") Then
					Sec3 = ""
				End If
				If (Sec3 = "") Then
					Sec4 = ""
				End If

				Pitstop = ""

				If n > 1 And Position = n - 1 Then

					HelpPos = InStr(1, Text, "OUT")

					If HelpPos = 0 Then

						Pitstop = ""

					Else

						Pitstop = (Mid(Text, HelpPos + 3))
						HelpPos = InStr(1, Pitstop, "L")

						'no valid time String. almost "PIT RETIRE" or "PIT IN"
						If HelpPos = 0 Then
							Pitstop = ""
						End If

					End If

				End If

				' The first match wins: a line with both PIT and OUT gets PIT.
				If InStr(1, Text, "PIT") > 0 Then

					Status = "PIT"

				ElseIf InStr(1, Text, "OUT") > 0 Then

					Status = "OUT"

				ElseIf InStr(1, Text, "STOP") > 0 Then

					Status = "STOP"

				ElseIf InStr(1, Text, "RETIRED") > 0 Then

					Status = "RETIRED"

				Else

					Status = ""

				End If

				'change comma to point
				Call CommaToPoint(Gap)
				Call CommaToPoint(Interval)
				Call CommaToPoint(Sign)
				Call CommaToPoint(Sec1)
				Call CommaToPoint(Sec2)
				Call CommaToPoint(Sec3)
				Call CommaToPoint(Sec4)

				' Lines with Position 0 are not stored.
				If (Position <> 0) Then

					If (IsThisFirstCapturing = False) Then

						IsThisFirstCapturing = True

					End If

					' Until the initial list is complete, the car number is recorded for its row
					' instead of the line being stored.
					If HelpFirstCapturing > MaxNoDriver + 1 Then

						'(Security to make sure that captures from other events
						'wont produce errors if captured wrong)

						If (DriverName <> "") Then

							'detecting missing driverName in capturing
							Data(InternalDriverNo, 0, 1) = DriverName

						End If

						Data(InternalDriverNo, LapNo, 0) = DriverNo			'no
						Data(InternalDriverNo, 0, 0) = DriverNo			'initial no
						Data(InternalDriverNo, LapNo, 1) = DriverName		'name
						Data(InternalDriverNo, LapNo, 2) = Position		'position
						Data(InternalDriverNo, LapNo, 3) = LapTime			'laptime
						Data(InternalDriverNo, LapNo, 4) = Gap				'gap
						Data(InternalDriverNo, LapNo, 5) = Interval		'interval

						' The pit text is split at its last L. The five characters starting six
						' before it are the stop time, and the characters up to the next space go
						' into PitStops. The two characters after that space become PitStopNo,
						' replacing the count made just above.
						If Pitstop <> "" Then
							Data(InternalDriverNo, LapNo, 6) = Pitstop

							HelpPitstopCapturing = Pitstop

							If HelpPitstopCapturing <> HelpHelpPitstopCapturing Then
								PitStopNo(InternalDriverNo) = PitStopNo(InternalDriverNo) + 1
							End If

							HelpHelpPitstopCapturing = Pitstop

							HelpStart = InStrRev(Pitstop, "L")
							HelpString = Trim(Mid(Pitstop, HelpStart - 6, 5))
							' PitStopTimes is Double and the string is converted with the current
							' culture, so the point is turned into a comma first.
							Call PointToComma(HelpString)
							HelpPos2 = InStr(HelpStart, Pitstop, " ")
							PitStopNo(InternalDriverNo) = Trim(Mid(Pitstop, HelpPos2, 2))
							PitStopTimes(InternalDriverNo, PitStopNo(InternalDriverNo)) = HelpString
							PitStops(InternalDriverNo, PitStopNo(InternalDriverNo)) = Trim(Mid(Pitstop, HelpStart + 1, HelpPos2 - HelpStart))

						End If

						Data(InternalDriverNo, LapNo, 10) = Status										'text

						If Sign <> "" Then

							Data(InternalDriverNo, LapNo, 11) = Sign										'text
							SectorHelp(InternalDriverNo, LapNo, 1) = Sign										'text

						Else

							Data(InternalDriverNo, LapNo, 11) = ""										'text

						End If

						If Sec1 <> "" Then

							Data(InternalDriverNo, LapNo, 12) = Sec1				'sector1
							SectorHelp(InternalDriverNo, LapNo, 2) = Sec1				'sector1

						Else

							Data(InternalDriverNo, LapNo, 12) = ""

						End If

						If Sec2 <> "" Then

							Data(InternalDriverNo, LapNo, 13) = Sec2				'sector2
							SectorHelp(InternalDriverNo, LapNo, 3) = Sec2				'sector2

						Else

							Data(InternalDriverNo, LapNo, 13) = ""

						End If

						If Sec3 <> "" Then

							Data(InternalDriverNo, LapNo, 14) = Sec3				'sector3
							SectorHelp(InternalDriverNo, LapNo, 4) = Sec3				'sector3

						Else

							Data(InternalDriverNo, LapNo, 14) = ""

						End If

						If Sec4 <> "" Then

							Data(InternalDriverNo, LapNo, 15) = Sec4				'sector4
							SectorHelp(InternalDriverNo, LapNo, 5) = Sec4				'sector4

						Else

							Data(InternalDriverNo, LapNo, 15) = ""

						End If

						' Column 16 keeps the best lap in seconds so far. Example: a previous best
						' of 84.1 and a lap of 1:23.456 give 60 + 23.456 = 83.456, which replaces
						' it. A lap without a colon keeps 84.1, and with no previous best the lap
						' is taken as is.
						If LapNo >= 2 Then

							If Data(InternalDriverNo, LapNo - 1, 16) > 0 Then

								PreviousBest = Data(InternalDriverNo, LapNo - 1, 16)

							Else

								PreviousBest = 0

							End If

							'Kontrollieren ob bessere laptime erzielt wurde und übertragen
							ColonPos = InStr(1, LapTime, ":")

							If ColonPos > 0 Then

								Minutes = Val(Left(Data(InternalDriverNo, LapNo, 3), ColonPos - 1))
								Seconds = Val(Mid(Data(InternalDriverNo, LapNo, 3), ColonPos + 1))

								LapSeconds = Minutes * 60 + Seconds

							Else

								LapSeconds = 0

							End If

						End If

						If LapSeconds = 0 And PreviousBest > 0 Then

							Data(InternalDriverNo, LapNo, 16) = PreviousBest

						Else

							If (PreviousBest = 0) And (LapSeconds > 0) Then

								Data(InternalDriverNo, LapNo, 16) = LapSeconds

							Else

								If PreviousBest > 0 And LapSeconds > 0 And PreviousBest >= LapSeconds Then
									Data(InternalDriverNo, LapNo, 16) = LapSeconds
								Else
									If PreviousBest > 0 And LapSeconds > 0 And PreviousBest <= LapSeconds Then
										Data(InternalDriverNo, LapNo, 16) = PreviousBest
									Else
										Data(InternalDriverNo, LapNo, 16) = 0
									End If
								End If
							End If

						End If

					Else

						'falls neustart des programms notwending wenn auf capturierung gedrückt wird

						VectorInitialDriverNo(n - 1) = DriverNo

					End If

				End If

			End If

NextLine:
			If (n = 2) Then
				oldFileID = FileID
			End If

			' The live timing window is redrawn after every line, including skipped ones. Slots not
			' read are Nothing and show as empty lines (Mono's TextBox refuses Nothing).
			frmCircuitMap.txtLiveTiming.Lines = Array.ConvertAll(LiveTimingText, Function(Line) Line & "")

		Next n

' Reached at end of file, on a wrong capture type, or when the initial-list loop runs out of
' lines.
ReadEnd:
		' Only when the counter ends exactly at MaxNoDriver + 1, empty slots get MaxNoDriver and
		' the list is bubble sorted ascending, so slots follow car numbers. Example: 11, 5, 0
		' become 5, 11, 22.
		If (HelpFirstCapturing = (MaxNoDriver + 1)) Then

			For j = 1 To MaxNoDriver

				If VectorInitialDriverNo(j) = 0 Then

					'display problems with nontransfering
					VectorInitialDriverNo(j) = MaxNoDriver

				End If

			Next

			For n = 1 To MaxNoDriver

				For j = 1 To MaxNoDriver - 1

					If VectorInitialDriverNo(j) > VectorInitialDriverNo(j + 1) Then

						HelpPos2 = VectorInitialDriverNo(j + 1)
						VectorInitialDriverNo(j + 1) = VectorInitialDriverNo(j)
						VectorInitialDriverNo(j) = HelpPos2

					End If

				Next j

			Next n

		End If

		FileClose(1)

		' Counts calls while DoNostradamus is 1, wrapping from 20 back to 0.
		If DoNostradamus = 1 Then
			TimeCounter = TimeCounter + 1

			If TimeCounter = 20 Then
				TimeCounter = 0

			End If

		End If

		' Each completed read resets the filter bounds to wide limits.
		MinLapTime_F = -10000
		MaxLapTime_F = 10000

		MinSlope_F = -100000
		MaxSlope_F = 100000

		Exit Sub

' Errors end the read silently; values parsed so far stay in the globals and Data.
err_TexReader:

		FileClose(1)

	End Sub

	#End Region

	#Region "Comma To Point"

	''' <summary>
	''' Only the first comma is replaced, e.g. 1,234,5 becomes 1.234,5; values without a comma are
	''' left alone. The parameter is untyped and ByRef, so the caller's variable changes.
	''' </summary>
	Public Sub CommaToPoint(ByRef TextSearch)

		'Change Comma to Point of Textstring

		Dim HelpPos As Integer

		'search for Comma in TextSearch
		HelpPos = InStr(1, TextSearch, ",")

		If (HelpPos > 0) Then

			TextSearch = Left(TextSearch, HelpPos - 1) & "." & Mid(TextSearch, HelpPos + 1)

		End If

	End Sub

	#End Region

	#Region "Point To Comma"

	''' <summary>
	''' Mirror of CommaToPoint: only the first point becomes a comma.
	''' </summary>
	Public Sub PointToComma(ByRef TextSearch)

		'Change Point to Comma of Textstring

		Dim HelpPos As Integer

		'search for Point in TextSearch
		HelpPos = InStr(1, TextSearch, ".")

		If (HelpPos > 0) Then

			TextSearch = Left(TextSearch, HelpPos - 1) & "," & Mid(TextSearch, HelpPos + 1)

		End If

	End Sub

	#End Region

	''' <summary>
	''' The series of driver slot N for the graph forms: its name and label, the line colour (the
	''' second driver colour), the marker colour (the first) and a marker by its draw size.
	''' </summary>
	Function DriverSeries(ByVal N As Integer) As dotnetCHARTING.WinForms.Series
		DriverSeries = New dotnetCHARTING.WinForms.Series
		DriverSeries.Name = DriverNames(2, N)
		DriverSeries.DefaultElement.Color = Color.FromArgb(DriverColors(2, N))
		DriverSeries.DefaultElement.Marker.Color = Color.FromArgb(DriverColors(1, N))
		' Any draw size other than "small", including Nothing, gets the automatic marker at size
		' 10.
		If DriverDrawSize(N) = "small" Then
			DriverSeries.DefaultElement.Marker.Type = dotnetCHARTING.WinForms.ElementMarkerType.Point
			DriverSeries.DefaultElement.Marker.Size = 6
		Else
			DriverSeries.DefaultElement.Marker.Type = dotnetCHARTING.WinForms.ElementMarkerType.Auto
			DriverSeries.DefaultElement.Marker.Size = 10
		End If
		DriverSeries.DefaultElement.LabelTemplate = DriverNames(2, N)
	End Function
	
End Module
