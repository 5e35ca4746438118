Partial Public Class frmTournament
    Inherits System.Windows.Forms.Form

    Private TournamentName As String
    Private aScores(,) As Long 'Array for Scores
    Private aRank(,) As Integer 'Array for Machine Ranking
    Private aTotalRank() As Integer 'Array for Player Overall Ranking
    Private PlayerPoints() As Integer 'CURRENT POINT TOTALS
    Private GamesCompleted() As Integer 'NUM OF GAMES COMPLETED BY EACH PLAYER...VALUE CAN NEVER BE > NUM OF MACHINES
    Private TotalScore() As Long 'Only in use on user input screen

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''MACHINE OPTION CONTROLS'''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function RemoveMachine()
        Dim szLine As String
        Dim iCurrentMachines As Integer
        Dim iNewMachines As Integer
        Dim szRemove As String

        'ABORT THE TOURNEY UNLESS IT'S ACTIVE
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Function
        End If

        'PREPARE FOR ISSUES
        If cbOriginalMachine.SelectedItem = Nothing Then
            MsgBox("Please select the machine to be removed in the tournament.")
            Exit Function
        End If

        'VERIFY THAT THE MANAGER WANT TO PURGE THE ENTIRE MACHINE'S DATA FROM THE TOURNEY
        If MsgBox("You are about to remove " & cbOriginalMachine.SelectedItem & " from the tournament.  All data for this machine will be deleted." & vbCrLf & vbCrLf & "Do you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Function
        End If

        'CREATE A VARIABLE IN CASE SOMEBODY'S CLUMSY ENOUGH TO CLICK THE SURRENDER BUTTON
        szRemove = cbOriginalMachine.SelectedItem

        ' File numbers 7 to 10 are fixed and shared with ReplaceMachine. Each is closed before the
        ' next step reuses the backup.
        FileOpen(7, txtTourFile.Text, OpenMode.Input)
        ' szTRNDirectory is joined to the file name with no separator, so it must already end with
        ' one.
        FileOpen(8, szTRNDirectory & "TourFileBackup.txt", OpenMode.Output)
        Do Until EOF(7)
            szLine = LineInput(7)
            If InStr(szLine, "MachineCount||") > 0 Then
                ' "MachineCount||" is 14 characters long, so the text after it is the count. For
                ' example, "MachineCount||6" reads 6 and is written back as "MachineCount||5".
                iCurrentMachines = FormatNumber(szLine.Substring(14, szLine.Length - 14))  'Read the old count from the line
                iNewMachines = iCurrentMachines - 1  'Subtract the removed machine from the machine count for this tournament
                PrintLine(8, "MachineCount||" & iNewMachines)
            Else    'We don't care about machine codelines: they're always last
                ' A line is dropped only when it is the removed name itself or a score row whose
                ' machine field is that name.
                If szLine = szRemove Or InStr(szLine, "||" & szRemove & "||") > 0 Then 'Block this line
                Else
                    PrintLine(8, szLine)
                End If
            End If
        Loop
        MsgBox(szRemove & " has been Removed from the tournament.")
        'Close all files
        FileClose(7)
        FileClose(8)

        'Dump the master backup into TRN file
        FileOpen(9, txtTourFile.Text, OpenMode.Output)
        FileOpen(10, szTRNDirectory & "TourFileBackup.txt", OpenMode.Input)
        ' Opening the tour file for Output has already emptied it, so until this loop ends the
        ' backup in the tournament folder is the only complete copy.
        Do Until EOF(10)
            PrintLine(9, LineInput(10))
        Loop
        'Fold it up!
        FileClose(9)
        FileClose(10)
        Call RefreshTournament()

    End Function
    Public Function ReplaceMachine()
        Dim szLine As String
        Dim szOldMachine As String

        'ABORT THE TOURNEY UNLESS IT'S ACTIVE
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Function
        End If

        'PREPARE FOR ISSUES
        If cbOriginalMachine.SelectedItem = Nothing Then
            MsgBox("Please select the machine to be replaced in the tournament.")
            Exit Function
        End If
        If txtReplacementMachine.Text = "" Then
            MsgBox("Please enter a replacement machine.")
            Exit Function
        End If

        'CREATE A VARIABLE IN CASE SOMEBODY'S CLUMSY ENOUGH TO CLICK THE SURRENDER BUTTON
        szOldMachine = cbOriginalMachine.SelectedItem

        FileOpen(7, txtTourFile.Text, OpenMode.Input)
        ' As in RemoveMachine, the tour file is rewritten only from this finished and closed
        ' backup.
        FileOpen(8, szTRNDirectory & "TourFileBackup.txt", OpenMode.Output)        'Replace all the contents with the new file
        Do Until EOF(7)
            szLine = LineInput(7)
            If InStr(szLine, "||" & szOldMachine & "||") > 0 Then
                ' InStr is 1-based, so adding 1 gives the length of the text through the "||" before
                ' the old name. The old name and everything after it become the new name plus
                ' "||0". For example, "aa||Old||55" becomes "aa||New||0".
                szLine = szLine.Substring(0, InStr(szLine, "||" & szOldMachine & "||") + 1) & txtReplacementMachine.Text & "||0"
            Else
                ' The machine list line that is the old name is replaced whole by the new name.
                If szLine = szOldMachine Then  'Replace this line with the new one
                    szLine = txtReplacementMachine.Text
                End If
            End If
            PrintLine(8, szLine)
        Loop
        MsgBox(szOldMachine & " has been replaced by " & txtReplacementMachine.Text & ".")
        'Close all files
        FileClose(7)
        FileClose(8)

        'Dump the master backup into TRN file
        FileOpen(9, txtTourFile.Text, OpenMode.Output)
        FileOpen(10, szTRNDirectory & "TourFileBackup.txt", OpenMode.Input)
        Do Until EOF(10)
            PrintLine(9, LineInput(10))
        Loop
        'Fold it up!
        FileClose(9)
        FileClose(10)
        Call RefreshTournament()
    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''MARQUEE CONTROLS'''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function CheckMarqueeStatus()
        ' When the ticker is off, the breakout form's ticker is reset to a fixed heading.
        If cbTickerEnabled.Checked Then
            StartTicker()
        Else
            StopTicker()
            frmStandingsBreakout.txtTicker1.Text = "TOURNAMENT STANDINGS"
        End If
    End Function
    Public Function GenerateMarqueeContent()
        ' Without an active tournament the list box keeps whatever it held before.
        If ActiveTournament() = True Then
            If rbMarqueeDataPlayers.Checked Then
                GenerateMarqueeContentByPlayer()
            Else
                If rbMarqueeDataMachines.Checked Then
                    GenerateMarqueeContentByMachine()
                Else 'Backup plan if nothing's checked
                    GenerateMarqueeContentByPlayer()
                End If
            End If
        End If
    End Function
    Public Function GenerateMarqueeContentByMachine()
        Dim m As Integer    'TO LOOP THROUGH MACHINES
        Dim p As Integer    'TO LOOP THROUGH PLAYERS

        TickerListbox1.Items.Clear()
        TickerListbox1.Items.Add(UCase(TournamentName))
        TickerListbox1.Items.Add("CURRENT LEADERS")
        For m = 1 To iMachines
            For p = 1 To iPlayers
                ' Machines with no nonzero leading score are skipped. Each player tied at rank 1
                ' gets a line. "#,###" writes 1234567 as "1,234,567".
                If aRank(m, p) = 1 And aScores(m, p) <> 0 Then
                    TickerListbox1.Items.Add(UCase(aMachineName(m) & ": " & aPlayerName(p) & vbCrLf & Format(aScores(m, p), "#,###")))
                End If
            Next
        Next
    End Function
    Public Function GenerateMarqueeContentByPlayer()
        Dim h As Integer    'TO LOOP THROUGH ACHIEVERS
        Dim p As Integer    'TO LOOP THROUGH PLAYERS
        Dim m As Integer    'TO LOOP THROUGH MACHINES
        Dim iDisplayCount As Integer
        Dim szHighScoreMachine As String 'Machine Code of High Score
        Dim szHighScorePlayer As String 'Player of High Score
        Dim lHighScore As Long 'High Score
        Dim szLowScoreMachine As String 'Machine of Low Score
        Dim szLowScorePlayer As String 'Player of Low Score
        Dim lLowScore As Long 'Low Score
        Dim iLastPoint As Integer 'LOWEST POINT TOTAL RANK AWARDED

        ' The NumericUpDown value is converted to Integer. Only places 1 through 8 have blocks
        ' below, so any count above 8 shows eight places.
        iDisplayCount = txtPlayerDisplayCount.Value
        iLastPoint = 0
        TickerListbox1.Items.Clear()
        TickerListbox1.Items.Add(UCase(TournamentName))

        'ADD POINT LEADERS TO THE MARQUEE WITH FULLY UPDATED DATA
        If iDisplayCount >= 1 Then
            For h = 1 To iPlayers
                ' Players with no total score are left off even if they hold a rank. Every player
                ' tied at a rank gets a line. The line reads like "3-5 GAMES PLAYED", meaning 3
                ' games completed of 5 machines.
                If aTotalRank(h) = 1 And TotalScore(h) > 0 Then ' Add the 1st place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("1st Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If
        If iDisplayCount >= 2 Then
            For h = 1 To iPlayers
                If aTotalRank(h) = 2 And TotalScore(h) > 0 Then ' Add the 2nd place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("2nd Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If
        If iDisplayCount >= 3 Then
            For h = 1 To iPlayers
                If aTotalRank(h) = 3 And TotalScore(h) > 0 Then ' Add the 3rd place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("3rd Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If
        If iDisplayCount >= 4 Then
            For h = 1 To iPlayers
                If aTotalRank(h) = 4 And TotalScore(h) > 0 Then ' Add the 4th place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("4th Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If
        If iDisplayCount >= 5 Then
            For h = 1 To iPlayers
                If aTotalRank(h) = 5 And TotalScore(h) > 0 Then ' Add the 5th place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("5th Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If
        If iDisplayCount >= 6 Then
            For h = 1 To iPlayers
                If aTotalRank(h) = 6 And TotalScore(h) > 0 Then ' Add the 6th place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("6th Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If
        If iDisplayCount >= 7 Then
            For h = 1 To iPlayers
                If aTotalRank(h) = 7 And TotalScore(h) > 0 Then ' Add the 7th place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("7th Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If
        If iDisplayCount >= 8 Then
            For h = 1 To iPlayers
                If aTotalRank(h) = 8 And TotalScore(h) > 0 Then ' Add the 8th place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("8th Place: " & aPlayerName(h) & vbCrLf & PlayerPoints(h) & " points | " & GamesCompleted(h) & "-" & iMachines & " games played"))
                End If
            Next
        End If

        'GET THE HIGH SCORE
        ' GENERATE A PRIME SUSPECT TO TEST AGAINST
        szHighScoreMachine = aMachineName(1)
        ' Seeding from element (1, 1) requires at least one machine and one player. Because the
        ' test is strictly greater, ties keep the first score found in machine order.
        szHighScorePlayer = aPlayerName(1)
        lHighScore = aScores(1, 1)
        For m = 1 To iMachines
            For p = 1 To iPlayers
                If aScores(m, p) > lHighScore Then
                    szHighScoreMachine = aMachineName(m)
                    szHighScorePlayer = aPlayerName(p)
                    lHighScore = aScores(m, p)
                End If
            Next
        Next
        ' Nothing is shown until some score is above zero.
        If lHighScore > 0 Then ' HIGH SCORE EXISTS
            TickerListbox1.Items.Add(UCase("High Score: " & szHighScorePlayer & vbCrLf & Format(lHighScore, "#,###") & " on " & szHighScoreMachine))
        End If 'ELSE: THE TOURNEY ISN'T READY FOR THIS QUESTION YET

        If cbFunnyStats.Checked = True Then
            szLowScoreMachine = "" 'Blank it out again in case a higher place can't find who's below the original prime suspect
            szLowScorePlayer = ""
            ' This starting value sits above any real score. If it is still there after the loop,
            ' no low score was found.
            lLowScore = 1000000000000 'Give the low score a high bar to beat the first time through
            For m = 1 To iMachines
                For p = 1 To iPlayers
                    ' Only scores above 1 count, so zero and 1 never become the lowest score.
                    If aScores(m, p) > 1 And aScores(m, p) < lLowScore Then
                        szLowScoreMachine = aMachineName(m)
                        szLowScorePlayer = aPlayerName(p)
                        lLowScore = aScores(m, p)
                    End If
                Next
            Next
            If (szLowScoreMachine <> "") And (szLowScorePlayer <> "") And (lLowScore > 0) And (lLowScore <> 1000000000000) Then 'Add it to ticker
                TickerListbox1.Items.Add(UCase("Lowest Score: " & szLowScorePlayer & vbCrLf & Format(lLowScore, "#,###") & " on " & szLowScoreMachine))
            End If

            'FIND THE LAST-PLACE GUY TO CHEER AND HONOR THEM
            'MY ASSUMPTION HERE IS THAT THE LOWEST POINT TOTAL IS LAST PLACE
            For p = 1 To iPlayers
                ' Last place is the largest rank number held by any player. If no player has a
                ' rank above 0, iLastPoint stays 0.
                If aTotalRank(p) > iLastPoint Then 'Find the high place in the tournament
                    iLastPoint = aTotalRank(p)
                End If
            Next
            'Add the last place guy to the ticker.  Whoo!
            For p = 1 To iPlayers
                ' Only the first player at the last rank is shown. If that rank's players have no
                ' points, no last-place line is added.
                If aTotalRank(p) = iLastPoint And PlayerPoints(p) > 0 Then ' Add the absolute last-place achiever to our ticker array
                    TickerListbox1.Items.Add(UCase("Last Place: " & aPlayerName(p) & vbCrLf & PlayerPoints(p) & " points | " & GamesCompleted(p) & "-" & iMachines & " games played"))
                    Exit For
                End If
            Next
        End If
    End Function
    Public Function LoadListboxFromTextFile(ListboxName As ListBox, TextFilePath As String, Optional ByVal ClearFirst As Boolean = True, Optional ByVal SortAfterLoad As Boolean = False, Optional ByVal AllowDuplicates As Boolean = True, Optional ByVal AllowBlanks As Boolean = False)
        ' FreeFile picks an unused file number, so this call does not collide with the fixed
        ' numbers used elsewhere.
        Dim FileNum As Integer = FreeFile() 'Set up the file to be created/written
        Dim strLine As String = "" 'The line we're pulling from the configuration file
        Dim alData As New ArrayList 'The arraylist where we'll create the content for the listbox
        Dim i As Integer 'To load the arraylist into the listbox

        ' Any failing statement is skipped and the next one runs.
        On Error Resume Next
        ' A missing file leaves the list box untouched, and it is not cleared.
        If Not FileExists(TextFilePath) Then
            'Error.
        Else
            If ClearFirst Then
                ListboxName.Items.Clear()
            End If

            'Install file data into arraylist
            FileOpen(FileNum, TextFilePath, OpenMode.Input)
            ' A file that cannot be opened, such as a locked one, leaves here, because EOF would
            ' then fail on every pass and the loop would never end.
            If Err.Number <> 0 Then Exit Function
            Do Until EOF(FileNum)
                strLine = LineInput(FileNum)
                If strLine = "" And AllowBlanks = False Then
                    Continue Do 'Don't bother even looking at the data
                End If
                If (ListboxName.Items.Contains(strLine) Or alData.Contains(strLine)) And AllowDuplicates = False Then
                    Continue Do 'On the off chance that we DON'T want dupes, check the file and just ignore dupes here
                Else
                    alData.Add(strLine) 'If it all checks out then go ahead and add it!
                End If
            Loop
            ' Only the lines read in this call are sorted. When ClearFirst is False they are added
            ' after the items already in the box.
            If SortAfterLoad Then
                alData.Sort() 'Sort before adding to listbox!
            End If
            'Install arraylist data into listbox
            For i = 0 To alData.Count - 1
                ListboxName.Items.Add(alData(i))
            Next
        End If
        'close the file before cleaving
        FileClose(FileNum)
    End Function
    ''' <summary>
    ''' Items are added to whatever the file already holds, one line each, so exporting twice writes
    ''' the list twice.
    ''' </summary>
    Public Function ExportListboxToTextFile(Listboxname As ListBox, TextFilePath As String)
        For Each item In Listboxname.Items
            Call AppendToFile(TextFilePath, item.ToString())
        Next
    End Function
    Public Function AppendToFile(FilePath As String, FileContent As String)
        Dim FileNum As Integer = FreeFile() 'Set up the file to be created/written

        If Not FileExists(FilePath) Then
            'Error - we can't append to a file that doesn't exist!
        End If
        ' Opening in Append mode creates the file when it does not exist.
        FileOpen(FileNum, FilePath, OpenMode.Append)
        PrintLine(FileNum, FileContent)
        'tell the program we're done
        FileClose(FileNum)
    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''FORM CONTROLS'''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function FormControls(ByVal bEnabled As Boolean)
        ' The first assignment that raises an error skips all those after it.
        On Error GoTo L0
        txtScore.Enabled = bEnabled
        btSubmit.Enabled = bEnabled
        MainMenuStrip.Enabled = bEnabled
        TabControl1.Enabled = bEnabled
L0:
    End Function
    Function ActiveTournament() As Boolean
        ' Active only means a tour file name is present. The file itself is not checked here.
        If txtTourFile.Text = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''SYSTEM STUFF'''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function FolderExists(ByVal FolderPath As String) As Boolean
        ' Any error building the DirectoryInfo, such as a malformed path, returns False.
        On Error GoTo L0
        Dim di As New System.IO.DirectoryInfo(FolderPath)
        Return di.Exists
L0:
        Return False
    End Function
    Public Function FileExists(ByVal FilePath As String) As Boolean
        If System.IO.File.Exists(FilePath) = True Then
            Return True
        End If

        Return False
    End Function
    Public Function IsLowScoreGame(ByVal szGameName As String) As Boolean
        ' The match is case-insensitive and can be anywhere in the name, so "Game (LOW SCORE)"
        ' returns True.
        If InStr(LCase(szGameName), "low score") <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function GetCommands()
        On Error GoTo L0
        ' Element 0 is the program path and element 1 is the first argument. With no argument the
        ' index error jumps to L0 and nothing is opened.
        Dim ArrCommands() As String = System.Environment.GetCommandLineArgs()
        If FileExists(ArrCommands(1)) Then 'An event file has been passed along with our arguments, so let's open it!
            ' Setting the dialog's file name makes the open dialog start at the passed file.
            CD1Open.FileName = ArrCommands(1)
            txtTourFile.Text = ArrCommands(1)
            Call RefreshTournament()
        End If
L0:
    End Function
    Public Function CheckMyDocumentsFolder()
        ' Failures creating the folder or copying the sample files are ignored.
        On Error Resume Next
        'CREATE A TOURNAMENT FILES FOLDER FOR THE LOCAL USER
        If Not FolderExists(szTRNDirectory) Then
            IO.Directory.CreateDirectory(szTRNDirectory)
        End If

        'LOOK FOR THIS USER'S TOURNAMENT FILES FOLDER
        'IF NOT FOUND, CREATE A TOURNAMENT FILES FOLDER
        'AND COPY A COUPLE DEFAULT TOURNAMENT FILES TO IT
        If Not FileExists(szTRNDirectory & "10-26-2010-Fenmenix's Example Tournament.trn") Then
            ' The sample is copied from a path relative to the current working directory. An
            ' existing copy in the folder is never overwritten.
            IO.File.Copy("10-26-2010-Fenmenix's Example Tournament.trn", szTRNDirectory & "10-26-2010-Fenmenix's Example Tournament.trn")
        End If
        If Not FileExists(szTRNDirectory & "Fenmenix's Custom Scoring Example.tcs") Then
            IO.File.Copy("Fenmenix's Custom Scoring Example.tcs", szTRNDirectory & "Fenmenix's Custom Scoring Example.tcs")
        End If
    End Function
    Public Function InitializeApplication()
        ' The tournament folder and samples are set up before any file passed at startup is
        ' opened.
        Call CheckMyDocumentsFolder()
        Call GetCommands()
    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''Entertainment''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function ShowNagScreen()
        If MsgBox("This application is Donationware and cannot survive without help from you.  I have personally put a huge amount of work into this project and I will never charge for it, but I will ask for a donation once in a while.  Thank you very much for those of you that have donated!" & vbCrLf & vbCrLf & "Would you like to make a donation now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The browser opens only when the user answers Yes.
            System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        End If
    End Function
End Class
