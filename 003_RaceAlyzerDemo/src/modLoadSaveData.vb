''' <summary>
''' Reads and writes the demo's settings and race data as plain text files, one value or record per
''' line. Load_Ini has to run first: it finds MainDirectory from mainpath.ini, from the program
''' folder or from a folder dialog, then fills the shared capture settings, including MaxNoDriver,
''' which bounds every per-driver loop here. Load_Driver, Load_Event and Load_DataArray parse files
''' in the exact line order and separators that Save_Driver, Save_Event and Save_DataArray write, so
''' a field added on one side must be added at the same place on the other. The loaded values go
''' into module-level arrays and controls on mdiRaceAlyzer. Load_CircuitVector fills CircuitVector
''' and its bounding box from a separate circuit file.
''' </summary>
Module modLoadSaveData
    Sub Load_Driver()
        ' Uses MainDirectory and MaxNoDriver, both set by Load_Ini. The handler label is also
        ' reached when the load ends normally or the file is missing. Err.Number is 0 then, so the
        ' message appears only after a raised error.
        On Error GoTo ErrHandler

        Dim DriverIndex, C As Integer, Temp As Object, I, K, J As Integer

        If Dir(MainDirectory + "\SetupDemo\" + "Driver.set") = vbNullString Then
            MsgBox("Can't find Driver file", MsgBoxStyle.Exclamation)
        Else

            ' File number 1 is shared with the other routines in this module, and opening a number
            ' that is still open raises, so it is closed first.
            FileClose(1)
            FileOpen(1, MainDirectory + "\SetupDemo\" + "Driver.set", OpenMode.Input)

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)

            If LCase(Trim(Temp)) <> "[driver setup demo parameters]" Then
                FileClose(1)
                MsgBox("wrong Driver file", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'LADEN

            If Not EOF(1) Then Temp = LineInput(1)
            ' The logo name lies between the first ":" and the first ";", as Save_Driver writes
            ' it. If the ";" is absent, K is 0, the length goes negative and Mid raises, which
            ' ends the load through the handler.
            I = InStr(1, Temp, ":")
            K = InStr(1, Temp, ";")
            LogoFileName = Trim(Mid(Temp, I + 1, K - I - 1))

            ' The file must hold MaxNoDriver + 1 driver lines after the logo line; with
            ' MaxNoDriver at 22 that is 23 lines.
            For DriverIndex = 0 To MaxNoDriver
                Temp = ""
                If Not EOF(1) Then Temp = LineInput(1)

                ' get driver names from temp 
                C = InStr(1, Temp, "!")  ' find position of "!" in temp and set C equal to it
                ' The four characters after "=" include the space of the " = " that Save_Driver
                ' writes, so a longer name comes back cut to three characters. For example "= ABCD
                ' ;" gives " ABC", trimmed to "ABC".
                DriverNames(1, DriverIndex) = Trim(Mid(Temp, InStr(1, Temp, "=") + 1, 4))
                ' If a line is missing, Temp is empty, the length here goes negative and Mid
                ' raises. The handler then ends the load with a message, and the remaining drivers
                ' keep their previous values.
                DriverNames(2, DriverIndex) = Trim(Mid(Temp, InStr(1, Temp, ";") + 1, C - InStr(1, Temp, ";") - 2))
                ' Skips the "#" and the space after it, then takes three characters. For "driver #
                ' 007 = ..." that is "007", which CInt turns into 7.
                DriverNumbers(DriverIndex) = CInt(Trim(Mid(Temp, InStr(1, Temp, "#") + 2, 3)))

                If DriverIndex <= MaxNoDriver Then
                    ' Lap 0 of Data holds each driver's number in column 0 and short name in
                    ' column 1.
                    Data(DriverIndex, 0, 1) = DriverNames(1, DriverIndex)
                    Data(DriverIndex, 0, 0) = DriverNumbers(DriverIndex)
                End If


                ' get driver colors from temp 
                DriverColors(1, DriverIndex) = Convert.ToInt32(Trim(Mid(Temp, InStr(1, Temp, "!") + 1, 8)), 16)
                ' Each colour is read as up to eight characters after its marker ("!" or "§") and
                ' parsed as a base-16 integer, matching the Hex text that Save_Driver writes.
                DriverColors(2, DriverIndex) = Convert.ToInt32(Trim(Mid(Temp, InStr(1, Temp, "§") + 1, 8)), 16)
                ' get driver drawsize from temp 
                DriverDrawSize(DriverIndex) = Trim(Mid(Temp, InStr(1, Temp, "$") + 1, 5))

                ' get first pit stop from temp
                CalcFirstPitStop(DriverIndex) = CInt(Trim(Mid(Temp, InStr(1, Temp, "%") + 1, 2)))

            Next DriverIndex

            FileClose(1)
        End If
ErrHandler:   ' Error-handling label
        FileClose(1)
        If Err.Number <> 0 Then MsgBox("Can't read Driver file" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
    End Sub
    Sub Load_Event()
        ' Fills seven controls in the order Save_Event writes them. Each value is everything after
        ' the first "=", trimmed. If a line has no "=", InStr gives 0 and the whole trimmed line
        ' is used; past the end of the file the control gets an empty string. An error only closes
        ' the file and shows no message.
        On Error GoTo ErrHandler

        Dim Temp As String

        If Dir(MainDirectory + "\SetupDemo\" + "Event.set") = vbNullString Then
            MsgBox("Can't find Event file", MsgBoxStyle.Exclamation)
        Else

            FileClose(1)
            FileOpen(1, MainDirectory + "\SetupDemo\" + "Event.set", OpenMode.Input)

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)

            If LCase(Trim(Temp)) <> "[event setup demo parameters]" Then
                FileClose(1)
                MsgBox("wrong Event file", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'LADEN
            IsThisFirstEventLoad = True

            ' IsThisFirstEventLoad is set to True before this step and back to False after the
            ' last control is assigned, so any change handler that these assignments fire sees it
            ' as True.
            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)
            Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
            mdiRaceAlyzer.txtPitTime.Text = Temp

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)
            Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
            mdiRaceAlyzer.txtFuelPerLap.Text = Temp

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)
            Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
            mdiRaceAlyzer.txtFlowRate.Text = Temp

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)
            Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
            mdiRaceAlyzer.txtDriveThru.Text = Temp

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)
            Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
            mdiRaceAlyzer.txtRaceLaps.Text = Temp

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)
            Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
            mdiRaceAlyzer.txtWeightEffect.Text = Temp

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)
            Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
            ' Unlike the text boxes, the unit goes into the combo box as its selected item, not as
            ' its text.
            mdiRaceAlyzer.cmbUnits.SelectedItem = Temp
            IsThisFirstEventLoad = False

            FileClose(1)
        End If
ErrHandler:   ' Error-handling label
        FileClose(1)
    End Sub
    Sub Load_Ini()
        ' Order of work: find MainDirectory, then read Capture.ini one setting per line in the
        ' order Save_Ini writes them. A conversion failure ends the load through the handler with
        ' a message; settings read before it keep their new values.
        On Error GoTo ErrHandler
        Dim Temp As Object

        ' mainpath.ini einlesen
        If Dir(My.Application.Info.DirectoryPath + "\mainpath.ini") <> vbNullString Then
            ' mainpath.ini is optional. If it is missing or its header doesn't match,
            ' MainDirectory keeps its previous value. Otherwise the whole trimmed second line
            ' becomes the folder path.
            FileClose(3)
            FileOpen(3, My.Application.Info.DirectoryPath + "\mainpath.ini", OpenMode.Input)
            If Not EOF(3) Then
                Temp = LineInput(3)
                If LCase(Trim(Temp)) = "[location of main path]" Then
                    If Not EOF(3) Then
                        Temp = LineInput(3)
                        MainDirectory = Trim(Temp)
                    End If
                End If
            End If
            FileClose(3)
        End If
        ' here we are checking to see if capture.ini has ever even been saved 
        ' if not we know where to look for it.
        If Dir(MainDirectory + "\SetupDemo\" + "Capture.ini") = vbNullString Then
            ' teste auf existenz der INI datei
            If Dir(My.Application.Info.DirectoryPath + "\SetupDemo\" + "Capture.ini") = vbNullString Then
                MsgBox("Can't find INI file", MsgBoxStyle.Exclamation)

                ' no .ini file found let the user choose the .ini file
                mdiRaceAlyzer.FolderBrowserDialogMain.Description = "Select main folder containing a 'SetupDemo' folder."
                mdiRaceAlyzer.FolderBrowserDialogMain.ShowDialog()

                ' does the folder containing the .ini file exist?
                If Dir(mdiRaceAlyzer.FolderBrowserDialogMain.SelectedPath.ToString() + "\SetupDemo\") <> vbNullString Then
                    MainDirectory = mdiRaceAlyzer.FolderBrowserDialogMain.SelectedPath
                Else
                    ' No they cancelled out of the selection?
                    Do Until Dir(mdiRaceAlyzer.FolderBrowserDialogMain.SelectedPath.ToString() + "\SetupDemo\") <> vbNullString
                        ' The loop ends only when a folder passes the same Dir test. Before each
                        ' retry the dialog is preset to the current MainDirectory, and
                        ' MainDirectory then takes whatever path the dialog holds afterwards.
                        mdiRaceAlyzer.FolderBrowserDialogMain.Description = "Your previous selection was wrong. Please select main folder containing a 'SetupDemo' folder."
                        mdiRaceAlyzer.FolderBrowserDialogMain.SelectedPath = MainDirectory
                        mdiRaceAlyzer.FolderBrowserDialogMain.ShowDialog()
                        MainDirectory = mdiRaceAlyzer.FolderBrowserDialogMain.SelectedPath
                    Loop
                End If
            Else
                ' Capture.ini was found in the program's own SetupDemo folder, so the program
                ' folder becomes MainDirectory.
                MainDirectory = My.Application.Info.DirectoryPath
            End If
        End If
        CaptureDirectory = MainDirectory

        FileClose(1)
        FileOpen(1, MainDirectory + "\SetupDemo\" + "Capture.ini", OpenMode.Input)

        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)

        If LCase(Trim(Temp)) <> "[program setup demo parameters]" Then
            FileClose(1)
            MsgBox("wrong INI file", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' load capture directory
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        CaptureDirectory = Temp
        ' The stored capture directory is read only to get past its line. The value kept is the
        ' fixed RaceDemo folder under MainDirectory.
        CaptureDirectory = MainDirectory + "\SetupDemo\" + "RaceDemo"

        ' load capture rate from INI file
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        CaptureRate = CStr(Temp)
        ' catch a 0 or no entry in the ini file
        If Val(CaptureRate) < 10 Then
            ' Val reads the leading number, so "5", "abc" and an empty line all give less than 10
            ' and are replaced by 10, while "25" is kept. The result becomes the capture timer's
            ' interval in milliseconds.
            MsgBox("Capture rate not valid setting to default...", MsgBoxStyle.Information)
            CaptureRate = CStr(10)
        End If
        ' set the capture timer to the value of CaptureRate
        mdiRaceAlyzer.tmrCaptureTask.Interval = CInt(CaptureRate)

        ' load file ID
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        ' Val never raises; empty or non-numeric text gives 0.
        FileID = Val(Temp)

        ' load running-status
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        ' Unlike Val, CBool and CInt raise on empty text. The handler then ends the load with a
        ' message, and all later settings keep their previous values.
        Running = CBool(Temp)

        ' load rectangle size
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        ' The four rectangle values come in the order left, top, width, height, as Save_Ini labels
        ' them.
        RectangleSize(1) = Val(Temp)
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        RectangleSize(2) = Val(Temp)
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        RectangleSize(3) = Val(Temp)
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        RectangleSize(4) = Val(Temp)

        ' load analysis status
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        DoAnalysis = Val(Trim(Temp))

        ' load number of laps analyzed
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        LapNo = Val(Trim(Temp))

        ' load HelpFirstCapturing, the count of lines read since capturing first started
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        HelpFirstCapturing = Val(Trim(Temp))

        ' load Directory of Data Arrays
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        ' Like the capture directory, the stored path is read only to pass its line. It is
        ' replaced by the SetupDemo folder under the program folder, not under MainDirectory, and
        ' the data array routines add "\DataArrayL" and the lap number to it.
        DataArrayDirectory = CStr(Temp)

        'Changes made for setup demo
        DataArrayDirectory = My.Application.Info.DirectoryPath + "\SetupDemo\"

        ' load height of the live timing window
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        ' CInt raises on empty or non-numeric text, which ends the load here.
        LiveTimingWindowHeight = CInt(Temp)

        ' load maximum number of drivers on track
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        ' MaxNoDriver is the highest driver index, not a count, because every driver loop runs
        ' from 0 to it. The fallback of 22 for zero, negative or empty input therefore means 23
        ' drivers.
        MaxNoDriver = Val(Temp)
        If MaxNoDriver < 1 Then MaxNoDriver = 22

        ' load position of S1
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        PosS1_Circuit = CInt(Temp)

        ' load position of S2
        Temp = ""
        If Not EOF(1) Then Temp = LineInput(1)
        Temp = Trim(Mid(Temp, (InStr(1, Temp, "=") + 1)))
        PosS2_Circuit = CInt(Temp)

        FileClose(1)
ErrHandler:   ' Error-handling label
        FileClose(1)
        If Err.Number <> 0 Then MsgBox("Can't read INI file" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
    End Sub
    Sub Load_CircuitVector()
        Dim FileNoCircuit As Integer
        ' FreeFile returns an unused number, so this reader does not take file number 1 or 3,
        ' which the other routines use.
        FileNoCircuit = FreeFile()
        Dim VectorCircuit As String
        Dim J, K, M, I As Integer
        Dim SemiColon(3) As Integer
        K = 0

        On Error GoTo ErrorHandler

        ' With min starting at 2000 and max at -2000, the first point whose coordinates lie in
        ' that range sets all four bounds. With no points, min stays above max.
        XMinimumCircuit = 2000
        XMaximumCircuit = -2000
        YMinimumCircuit = 2000
        YMaximumCircuit = -2000

        ' CircuitFileName is opened as given, with no MainDirectory in front.
        FileOpen(FileNoCircuit, CircuitFileName, OpenMode.Input)

        ' First line of file contains info on Developer. not used at the moment
        If Not EOF(FileNoCircuit) Then VectorCircuit = LineInput(FileNoCircuit)

        ' Second line is just text
        If Not EOF(FileNoCircuit) Then VectorCircuit = LineInput(FileNoCircuit)

        ' After the two header lines, each line is one point with four fields separated by ";". K
        ' counts the stored points and is the row in CircuitVector.
        While Not EOF(FileNoCircuit)
            VectorCircuit = LineInput(FileNoCircuit)
            M = 0

            ' After this loop, SemiColon(0) is 0 and SemiColon(1) to SemiColon(3) hold the
            ' positions of the first three ";". For "A;12;34;C" they are 2, 5 and 8; at J = 3, M
            ' is 8, which reaches Length - 1, so the loop stops after storing it.
            For J = 0 To 3

                SemiColon(J) = M

                If M >= VectorCircuit.Length - 1 Then
                    Exit For
                End If

                M = InStr(SemiColon(J) + 1, VectorCircuit, ";", CompareMethod.Text)       '1=VGL,2="D",3="C",4="x/y,c",
            Next J

            'end filling

            I = 0
            ' Each field runs from one stored position + 1 up to the next. In the example, field 0
            ' is Mid(line, 1, 1) = "A", field 1 is Mid(line, 3, 2) = "12" and field 2 is Mid(line,
            ' 6, 2) = "34".
            CircuitVector(K, 0) = Mid(VectorCircuit, (SemiColon(I) + 1), (SemiColon(I + 1) - SemiColon(I) - 1))
            I = 1
            CircuitVector(K, 1) = Mid(VectorCircuit, (SemiColon(I) + 1), (SemiColon(I + 1) - SemiColon(I) - 1))
            I = 2
            CircuitVector(K, 2) = Mid(VectorCircuit, (SemiColon(I) + 1), (SemiColon(I + 1) - SemiColon(I) - 1))
            I = 3
            ' The last field takes the rest of the line: Mid(line, 9, 9 - 8) = "C".
            CircuitVector(K, 3) = Mid(VectorCircuit, (SemiColon(I) + 1), (VectorCircuit.Length - SemiColon(I)))

            ' Fields 1 and 2 are the X and Y values that set the bounding box.
            If CircuitVector(K, 1) < XMinimumCircuit Then XMinimumCircuit = CircuitVector(K, 1)
            If CircuitVector(K, 2) < YMinimumCircuit Then YMinimumCircuit = CircuitVector(K, 2)
            If CircuitVector(K, 1) > XMaximumCircuit Then XMaximumCircuit = CircuitVector(K, 1)
            If CircuitVector(K, 2) > YMaximumCircuit Then YMaximumCircuit = CircuitVector(K, 2)

            K = K + 1
        End While
        FileClose(FileNoCircuit)
        ' CircuitPointsCounter is the index of the last stored point, one less than the count, so
        ' a file with no point lines gives -1.
        CircuitPointsCounter = K - 1
        ' Without this Exit Sub, the normal path would run on into the handler and show an error
        ' box.
        Exit Sub

' On error the bounds and CircuitVector keep whatever was filled so far, and CircuitPointsCounter
' counts the points read before it.
ErrorHandler:
        FileClose(FileNoCircuit)
        CircuitPointsCounter = K - 1
        MsgBox("Can't read circuit file" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)

    End Sub
    Sub Save_Driver()
        Dim I As Integer
        Dim Temp As String = ""
        Dim Temp2 As String = ""
        On Error GoTo ErrHandler
        FileClose(1)
        ' Output mode replaces the file. On the normal path the loop runs on into the handler
        ' label, which closes the file; errors close it there too and report nothing.
        FileOpen(1, MainDirectory + "\SetupDemo\" + "Driver.set", OpenMode.Output)

        'SCHREIBEN
        PrintLine(1, "[driver setup demo parameters]")
        PrintLine(1, "file name of the teamlogo: " & LogoFileName & " ;")
        For I = 0 To MaxNoDriver
            ' Pads the number to the three digits that Load_Driver reads after "# ": 7 becomes
            ' "007", 42 becomes "042" and 123 stays "123".
            If DriverNumbers(I) < 10 Then
                Temp = "00"
            ElseIf DriverNumbers(I) < 100 Then
                Temp = "0"
            Else
                Temp = ""
            End If

            ' The two spaces make "big" five characters long, the width Load_Driver reads after
            ' "$", so the read stops before " %".
            If DriverDrawSize(I) = "big" Then Temp2 = "  " Else Temp2 = ""

            ' The line layout is "driver # NNN = name1 ; name2 !colour1 §colour2 $size %pitstop".
            ' Load_Driver finds each field by its marker and reads two characters after "%" for
            ' the first pit stop.
            PrintLine(1, _
            "driver # " & Temp & DriverNumbers(I) & " = " & _
            DriverNames(1, I) & " ; " & DriverNames(2, I) & " !" & _
            Hex(DriverColors(1, I)) & " §" & Hex(DriverColors(2, I)) & " $" & DriverDrawSize(I) & Temp2 & _
            " %" & CalcFirstPitStop(I))
        Next I

ErrHandler:   ' Error-handling label
        FileClose(1)
    End Sub
    Sub Save_Event()
        ' Writes the seven event values in the order Load_Event reads them, each after "label = ".
        ' There is no error handler, so a failure here raises to the caller.
        FileClose(1)
        FileOpen(1, MainDirectory + "\SetupDemo\" + "Event.set", OpenMode.Output)

        PrintLine(1, "[event setup demo parameters]")
        PrintLine(1, "pitlane time = " + mdiRaceAlyzer.txtPitTime.Text)
        PrintLine(1, "fuel per lap = " + mdiRaceAlyzer.txtFuelPerLap.Text)
        PrintLine(1, "fuel flow rate = " + mdiRaceAlyzer.txtFlowRate.Text)
        PrintLine(1, "drive thru = " + mdiRaceAlyzer.txtDriveThru.Text)
        PrintLine(1, "race laps = " + mdiRaceAlyzer.txtRaceLaps.Text)
        PrintLine(1, "weight effect = " + mdiRaceAlyzer.txtWeightEffect.Text)
        PrintLine(1, "unit = " + mdiRaceAlyzer.cmbUnits.SelectedItem)

        FileClose(1)
    End Sub
    Sub Save_Ini()
        On Error GoTo ErrHandler
        ' first save mainpath.ini
        FileClose(3)
        ' mainpath.ini goes into the program folder and holds only the header and MainDirectory,
        ' which Load_Ini reads before anything else.
        FileOpen(3, My.Application.Info.DirectoryPath + "\mainpath.ini", OpenMode.Output)

        PrintLine(3, "[location of main path]")
        PrintLine(3, MainDirectory)

        FileClose(3)
        FileClose(1)
        FileOpen(1, MainDirectory + "\SetupDemo\" + "Capture.ini", OpenMode.Output)

        ' The line order here is the order Load_Ini reads. Str puts a leading space before a
        ' non-negative number, and Trim removes it.
        PrintLine(1, "[program setup demo parameters]")
        PrintLine(1, "current event = " & CaptureDirectory)
        PrintLine(1, "capture rate = " & CaptureRate)
        PrintLine(1, "current file id = " & Trim(Str(FileID)))
        PrintLine(1, "capture running = " & Trim(Str(Running)))
        PrintLine(1, "capture rectangle left = " & Trim(Str(RectangleSize(1))))
        PrintLine(1, "capture rectangle top = " & Trim(Str(RectangleSize(2))))
        PrintLine(1, "capture rectangle width = " & Trim(Str(RectangleSize(3))))
        PrintLine(1, "capture rectangle height = " & Trim(Str(RectangleSize(4))))
        PrintLine(1, "analysis active = " & Trim(Str(DoAnalysis)))
        PrintLine(1, "Current Lap Number = " & Trim(Str(LapNo)))
        PrintLine(1, "HelpFirstCapturing = " & Trim(Str(HelpFirstCapturing)))
        PrintLine(1, "data array directory = " & DataArrayDirectory)
        PrintLine(1, "live timing window height = " & Trim(Str(LiveTimingWindowHeight)))
        PrintLine(1, "number of drivers = " & Trim(Str(MaxNoDriver)))
        PrintLine(1, "Position of S1 in circuit = " & Trim(Str(PosS1_Circuit)))
        PrintLine(1, "Position of S2 in circuit = " & Trim(Str(PosS2_Circuit)))

        FileClose(1)
ErrHandler:   ' Error-handling label
        FileClose(1)
    End Sub
    Sub Save_DataArray(ByVal I As Integer)
        ' I  = code to save ' 1= empty, 2 = create a new tsv file with empty line
        Dim J As Integer
        Dim K As Integer
        Dim FileNo As Integer
        FileNo = FreeFile()

        FileClose(FileNo)
        ' create a new tsv file with empty line
        If I = 2 Then
            FileOpen(FileNo, DataArrayDirectory + "\DataArrayL" & (LapNo) & ".txt", OpenMode.Output)


        Else
            FileOpen(FileNo, DataArrayDirectory + "\DataArrayL" & (LapNo) & ".txt", OpenMode.Append)
        End If

        ' After the header come MaxNoDriver + 1 driver numbers, then the chosen cells driver by
        ' driver and lap by lap. Load_DataArray depends on this order and on the same MaxNoDriver.
        PrintLine(FileNo, "[data array]")

        For K = 0 To MaxNoDriver
            PrintLine(FileNo, VectorInitialDriverNo(K))
        Next K

        For K = 0 To MaxNoDriver

            For J = 0 To LapNo
                    ' Only columns 0, 2 to 6, 10 and 16 are written, eight lines per driver per
                    ' lap. With MaxNoDriver 22 and LapNo 4 the file gets 1 + 23 + 23*5*8 = 944
                    ' lines.
                    For I = 0 To 16              '        a12345a7a8a9a10a11a12a13a14a15a16
                    If I = 0 Or (I >= 2 And I <= 6) Or I = 10 Or I = 16 Then

                    ' Column 16 is multiplied by 1000 only for writing and divided back right
                    ' after, so 1.234 is written as 1234 and returns to 1.234 in memory.
                    If I = 16 Then Data(K, J, I) = Data(K, J, I) * 1000

                    ' Empty cells are written as the word "Nothing", which Load_DataArray turns
                    ' back into an empty value.
                    If Data(K, J, I) = Nothing Then
                        PrintLine(FileNo, "Nothing")
                    Else

                            PrintLine(FileNo, Data(K, J, I))

                        End If

                    If I = 16 Then Data(K, J, I) = Data(K, J, I) / 1000
                End If
            Next I
            Next J
        Next K
        FileClose(FileNo)
    End Sub
    ''' <summary>
    ''' The inverse of Save_DataArray. It reads the file written when the lap before LapNo ended,
    ''' so the laps 0 to LapNo - 1 come back; "Nothing" gives an empty value and column 16 is
    ''' divided by 1000 again.
    ''' </summary>
    Sub Load_DataArray()
        ' An error closes the file without a message, and the cells read before it keep their new
        ' values.
        On Error GoTo ErrHandler

        Dim Temp As String
        Dim I, J, K As Integer

        If Dir(DataArrayDirectory + "\DataArrayL" & (LapNo - 1) & ".txt") = vbNullString Then
            MsgBox("Can't find Data Array file", MsgBoxStyle.Exclamation)
        Else

            FileClose(1)
            FileOpen(1, DataArrayDirectory + "\DataArrayL" & (LapNo - 1) & ".txt", OpenMode.Input)

            Temp = ""
            If Not EOF(1) Then Temp = LineInput(1)

            If LCase(Trim(Temp)) <> "[data array]" Then
                FileClose(1)
                MsgBox("wrong Data Array file", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' One line per driver index gives the initial driver numbers; Val turns the written
            ' text back into a number.
            For K = 0 To MaxNoDriver
                Temp = ""
                If Not EOF(1) Then Temp = LineInput(1)
                VectorInitialDriverNo(K) = Val(Temp)
            Next K

            For K = 0 To MaxNoDriver
                ' MaxNoDriver must be the value the file was saved with, or every cell after the
                ' driver list shifts to the wrong driver, lap or column.
                For J = 0 To LapNo - 1
                    For I = 0 To 16
                        If I = 0 Or (I >= 2 And I <= 6) Or I = 10 Or I = 16 Then
                            Temp = ""
                            If Not EOF(1) Then Temp = LineInput(1)
                            If Temp = "Nothing" Then
                                Data(K, J, I) = Nothing
                            ElseIf I = 0 Or I = 2 Then
                                ' numbers were written by PrintLine with a space on each side
                                Data(K, J, I) = Val(Temp)
                            ElseIf I = 16 Then
                                Data(K, J, I) = Val(Temp) / 1000
                            Else
                                ' Columns 3 to 6 and 10 are stored as the raw text of their line.
                                Data(K, J, I) = Temp
                            End If
                        End If
                    Next I
                Next J
            Next K

            FileClose(1)
        End If
ErrHandler:   ' Error-handling label
        FileClose(1)
    End Sub


End Module
