' Handles the main tournament window's events. Score entry writes a player's score into the
' tournament text file, where score lines take the form player||machine||score. Menu items open,
' back up and export tournaments, and timers drive the standings grids and the scrolling ticker on
' the breakout window. SubmitScore rewrites the file through a backup copy and then calls
' RefreshTournament, which many option and menu handlers also call to redraw. Two pairs of timers
' share form-level state: scroll index and direction fields for the two standings grids, and the
' ticker line and caret position, where every ticker tick restarts the scroll timer.
Imports System.Net.Mail
Imports System.IO.Ports
Imports BetaBrite
Imports System.Drawing



Imports System.IO

Partial Public Class frmTournament
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assembly version read once when the form is created; only the About box shows it.
    ''' </summary>
    Dim CurrentVersion As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

    ''' <summary>
    ''' Row index the first standings grid is scrolled to next. It starts at 0 with bScrollDown
    ''' False, so the first tick shows row 0 and steps to -1. The next tick clamps it back to 0 and
    ''' turns the direction downward.
    ''' </summary>
    Dim iScrollIndex As Integer
    Dim bScrollDown As Boolean
    ''' <summary>
    ''' Same bouncing scroll state as the pair above, used only by the pivot grid's timer.
    ''' </summary>
    Dim iScrollIndex2 As Integer
    Dim bScrollDown2 As Boolean

#Region "Form Event Handlers"

    ''' <summary>
    ''' Runs the guard checks, optionally confirms, then rewrites the matching player||machine line
    ''' with the new score. Each failed check shows a message and returns Nothing without touching
    ''' the file.
    ''' </summary>
    Public Function SubmitScore()
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Return Nothing
        End If

        ' IsNumeric also accepts forms such as thousands separators, so the score is parsed with
        ' CLng below, and that number, not the raw text, is what gets written to the file.
        If IsNumeric(txtScore.Text) = False Then
            MsgBox("Please enter only numbers in the score field.")
            Return Nothing
        End If

        ' Both combo boxes must still have a selection, because together they build the key used
        ' to find the score line.
        If cbPlayerName.SelectedItem = Nothing Then
            MsgBox("Please reselect a player and press submit again.")
            Return Nothing
        End If

        If cbMachineName.SelectedItem = Nothing Then
            MsgBox("Please reselect a machine and press submit again.")
            Return Nothing
        End If

        ' CLng rounds to a whole number, so an entry of 1234.6 is stored as 1235. The confirmation
        ' box formats it with thousands separators, for example 1234567 as 1,234,567.
        Dim lScore As Long = CLng(txtScore.Text)
        If cbScoreValidation.Checked Then
            If MsgBox("Are you sure you would like to submit the following score?" & vbCrLf & vbCrLf & "Player: " & cbPlayerName.SelectedItem & vbCrLf & "Score:  " & Format(lScore, "#,###"), MsgBoxStyle.YesNo) = vbNo Then
                Return Nothing
            End If
        End If

        Dim SearchText As String
        ' The trailing separator stops a player or machine whose name is a prefix of another from
        ' matching the wrong line. For example, the key "Al||MM||" cannot match "Al||MMX||".
        SearchText = cbPlayerName.SelectedItem & "||" & cbMachineName.SelectedItem & "||"

        'Write Tournament File Here

        FileOpen(3, txtTourFile.Text, OpenMode.Input)
        Dim strTestLine As String
        Dim strOriginalScore As String

        ' Every line of the tournament file is copied to the backup file, and only the matching
        ' lines are replaced on the way.
        FileOpen(4, szTRNDirectory & "TourFileBackup.txt", OpenMode.Output)

        Do While Not EOF(3)
            strTestLine = LineInput(3)
            ' The match must start at position 1 and is case-sensitive (Binary), so the key cannot
            ' hit a name that appears later in the line.
            If InStr(strTestLine, SearchText, CompareMethod.Binary) = 1 Then
                ' Val of the text after the key gives the stored score, which becomes "0" for a
                ' score of zero. Only a nonzero old score triggers the overwrite warning.
                strOriginalScore = Val(strTestLine.Substring(SearchText.Length, strTestLine.Length - SearchText.Length))
                If (cbScoreOverwiteWarning.Checked = True) And (strOriginalScore <> "0") Then
                    ' Answering No keeps the line as read, so the old score is written back
                    ' unchanged.
                    If MsgBox("You are about to overwrite an original score of " & strOriginalScore & " with " & txtScore.Text & "." & vbCrLf & vbCrLf & "Do you want to continue?", MsgBoxStyle.YesNo) = vbNo Then
                    Else
                        strTestLine = cbPlayerName.SelectedItem & "||" & cbMachineName.SelectedItem & "||" & lScore
                    End If
                Else
                    strTestLine = cbPlayerName.SelectedItem & "||" & cbMachineName.SelectedItem & "||" & lScore
                End If
            End If
            PrintLine(4, strTestLine)
        Loop

        FileClose(3)
        FileClose(4)

        'Below copies the backup file into the original file.
        'This is done to avoid errors that could possibly damage the original file if I did not use a third file to copy them to.

        FileOpen(5, txtTourFile.Text, OpenMode.Output)
        FileOpen(6, szTRNDirectory & "TourFileBackup.txt", OpenMode.Input)

        Do While Not EOF(6)
            PrintLine(5, LineInput(6))
        Loop

        FileClose(5)
        FileClose(6)

        Dim iPlayerIndex As Integer
        Dim iMachineIndex As Integer

        ' The indices are captured before RefreshTournament so the same player, and the machine
        ' after the one just scored, can be reselected once the window is redrawn.
        iPlayerIndex = cbPlayerName.SelectedIndex
        iMachineIndex = cbMachineName.SelectedIndex

        RefreshTournament()
        txtScore.Text = ""

        cbPlayerName.SelectedIndex = iPlayerIndex

        'Places user on next machine when submit score is pressed. If at the last machine it stays there.
        If iMachineIndex + 1 < cbMachineName.Items.Count Then
            cbMachineName.SelectedIndex = iMachineIndex + 1
        Else
            cbMachineName.SelectedIndex = iMachineIndex
        End If

        txtScore.Focus()

    End Function

    ''' <summary>
    ''' Scans the file at the given path and shows a message box with the value of each
    ''' TournamentName, TournamentDate, PlayerCount or MachineCount line it meets. The two counts
    ''' pass through Val, so non-numeric text shows as 0.
    ''' </summary>
    Public Function RepairTrnFile(ByVal szRepairTrnFilePath As String) As Boolean
        'Repairs a potentially corrupted .trn file and makes a tournament file which can be opened in the program.
        Dim iFileNumber As Integer = FreeFile()
        Dim szLineFromFile As String = ""
        FileOpen(iFileNumber, szRepairTrnFilePath, OpenMode.Input)

        'Each time we get a new line, we cascade down through a series of tests
        'to see exactly what we're looking at
        Do While Not EOF(iFileNumber)
            szLineFromFile = LineInput(iFileNumber)
            ' InStr returns a position above 0 wherever the key appears in the line, not only at
            ' its start.
            If InStr(szLineFromFile, "TournamentName||") > 0 Then
                MsgBox(ReturnDataAfterFirstSeparator(szLineFromFile))

            ElseIf InStr(szLineFromFile, "TournamentDate||") > 0 Then
                MsgBox(ReturnDataAfterFirstSeparator(szLineFromFile))
            ElseIf InStr(szLineFromFile, "PlayerCount||") > 0 Then
                MsgBox(CInt(Val(ReturnDataAfterFirstSeparator(szLineFromFile))))

            ElseIf InStr(szLineFromFile, "MachineCount||") > 0 Then
                MsgBox(CInt(Val(ReturnDataAfterFirstSeparator(szLineFromFile))))

            End If
        Loop

        FileClose(iFileNumber)

        'We're finished, so close up shop and get out of here
    End Function

    ''' <summary>
    ''' Returns the text after the first "||". For "PlayerCount||12", InStr finds "||" at 1-based
    ''' position 12, so iSearchPos is 13, which as a 0-based index is the character after the
    ''' separator; the length is 15, so Substring(13, 2) gives "12".
    ''' </summary>
    Public Function ReturnDataAfterFirstSeparator(ByVal szSearchLine As String) As String
        'Grabs trailing data 
        Dim iSearchPos As Integer = InStr(szSearchLine, "||") + 1
        ' InStr returns 0 when the separator is missing, which makes iSearchPos 1. That case
        ' returns an empty string.
        If iSearchPos > 1 Then
            'Found the first occurence of our separator sequence
            Return szSearchLine.Substring(iSearchPos, szSearchLine.Length - iSearchPos)
        Else
            Return ""
        End If
    End Function

    Public Function OpenExistingTournament()
        Me.CD1Open.InitialDirectory = szTRNDirectory
        ' Presetting FileName to "*.trn" filters the dialog. On cancel the name stays "*.trn",
        ' which is how the open tournament is kept: its file is replaced and refreshed only when
        ' a file was picked.
        CD1Open.FileName = "*.trn"
        CD1Open.ShowDialog()
        If (CD1Open.FileName <> "*.trn") Then
            txtTourFile.Text = CD1Open.FileName
            RefreshTournament()
        End If
        Exit Function
    End Function

    ''' <summary>
    ''' Sets the breakout window's ticker font by profile name. Any name other than the two listed,
    ''' including Nothing, falls back to the 48-point DMD-style font. Both fonts are created on
    ''' every call.
    ''' </summary>
    Public Function ChangeMarqueeFont(ByVal FontProfile As String)
        Dim PinballDMDFont As New Font("Pinball Data", 48, FontStyle.Regular)
        Dim ArcadeFont As New Font("Karmatic Arcade", 34, FontStyle.Regular)

        Select Case FontProfile
            Case "Pinball DMD"
                frmStandingsBreakout.txtTicker1.Font = PinballDMDFont
            Case "Arcade"
                frmStandingsBreakout.txtTicker1.Font = ArcadeFont
            Case Else
                frmStandingsBreakout.txtTicker1.Font = PinballDMDFont
        End Select
    End Function

    Private Sub frmTournament_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    ''' <summary>
    ''' Application startup runs from the form's Load event, so the rest of the setup runs before
    ''' the window is first shown.
    ''' </summary>
    Private Sub frmTournament_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeApplication()
    End Sub

    Private Sub btSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSubmit.Click
        SubmitScore()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ShutdownApplication()
    End Sub

    Private Sub OpenExistingTournamentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenExistingTournamentToolStripMenuItem.Click
        OpenExistingTournament()
    End Sub

    Private Sub NewTournamentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTournamentToolStripMenuItem.Click
        frmSetupNewTour.Show()
    End Sub

    Private Sub DONATEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DONATEToolStripMenuItem.Click
        ShowNagScreen()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("Fenmenix's Arcade Tournament Manager" & vbCrLf & vbCrLf & "Version: " & CurrentVersion & vbCrLf & vbCrLf & "Created by Fenmenix Dorrevio / Dorrevio Designs, www.scottdanesi.example", , "About")
    End Sub

    Private Sub CheckForUpgradeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpgradeToolStripMenuItem.Click
        Process.Start("http://scottdanesi.example/WP/?page_id=161")
    End Sub

    ''' <summary>
    ''' Shows the breakout window only if it is hidden, then refreshes so the new window starts with
    ''' current standings.
    ''' </summary>
    Private Sub StandingsBreakoutWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandingsBreakoutWindowToolStripMenuItem.Click
        If frmStandingsBreakout.Visible = False Then
            frmStandingsBreakout.Show()
            RefreshTournament()
        End If
    End Sub

    ''' <summary>
    ''' Each checked scoring option triggers one refresh and a message naming it. If no option is
    ''' checked, nothing happens beyond the file check.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Sub
        End If

        If rbLinearPoints.Checked = True Then
            RefreshTournament()
            MsgBox("Tournament refreshed using Linear scoring.")
        End If

        If rbProgressivePoints.Checked = True Then
            RefreshTournament()
            MsgBox("Tournament refreshed using IFPA scoring.")
        End If

        If rbCustomScoring.Checked = True Then
            RefreshTournament()
            MsgBox("Tournament refreshed using Custom scoring.")
        End If
    End Sub

    Private Sub btAddPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AddPlayer()
    End Sub

    ''' <summary>
    ''' Clicking a grid cell selects the player from column 0 of that row and the machine from that
    ''' column's header. Any error, such as no current row, jumps to Err_Error and the click is
    ''' ignored.
    ''' </summary>
    Private Sub dgScores_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgScores.CellClick
        On Error GoTo Err_Error
        Dim CurrentRow As Integer
        Dim CurrentColumn As Integer

        CurrentRow = dgScores.CurrentRow.Index
        CurrentColumn = dgScores.CurrentCell.ColumnIndex

        'Place the selected player in the combobox.
        cbPlayerName.SelectedItem = dgScores(0, CurrentRow).Value

        'Place the selected Machine in the combobox.
        cbMachineName.SelectedItem = dgScores.Columns(CurrentColumn).HeaderText

        'Sets the focus to the textbox for score entry.
        txtScore.Focus()

Err_Error:

    End Sub

    Private Sub dgScores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgScores.CellContentClick
    End Sub

    Private Sub dgScores_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgScores.CellEnter
    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("Score Entry Validation, when enabled, will display a confirmation after the 'Submit Score' button is pressed.  The other option is a failsafe check to ensure you do not overwrite a score by mistake.  These are enabled by default to limit the amount of score entry errors during a tournament, but can be disabled for fast score entry.")
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Uses ActiveTournament rather than checking for an empty file path, unlike the other menu
        ' handlers here.
        If ActiveTournament() <> True Then
            NoActiveTournamentNotification()
            Exit Sub
        End If
        RefreshTournament()

    End Sub

    Private Sub TournamentPayoutResultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TournamentPayoutResultsToolStripMenuItem.Click
        ViewPayoutResults()
    End Sub

    Private Sub rbCustomScoring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomScoring.CheckedChanged
        ' Choosing custom scoring clears the other two options and loads the custom scoring file.
        ' Clearing them re-enters their handlers, which do nothing when unchecked.
        If rbCustomScoring.Checked = True Then
            'Load the Custom Scoring File
            rbLinearPoints.Checked = False
            rbProgressivePoints.Checked = False
            LoadCustomScoringFile()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadCustomScoringFile()
    End Sub

    Private Sub rbLinearPoints_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLinearPoints.CheckedChanged
        ' Selecting linear or progressive scoring only has to clear the custom option. Those two
        ' handlers never load or unload the custom file.
        If rbLinearPoints.Checked = True Then
            rbCustomScoring.Checked = False
        End If
    End Sub

    Private Sub rbProgressivePoints_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbProgressivePoints.CheckedChanged
        If rbProgressivePoints.Checked = True Then
            rbCustomScoring.Checked = False
        End If
    End Sub

    Private Sub btAddPlayer_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddPlayer.Click
        AddPlayer()
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        frmCustomScoreHelp.Show()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        ' The tab is chosen by position, so reordering the tabs changes which one this and the
        ' next menu item open.
        TabControl1.SelectedIndex = 3 'Switches to a specified tab when menu selection is made.
    End Sub

    Private Sub RuntimeUtilitiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeUtilitiesToolStripMenuItem.Click
        TabControl1.SelectedIndex = 4 'Switches to a specified tab when menu selection is made.
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Copies the open tournament file, under its own file name, into a folder the user picks.
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Sub
        End If

        ' A cancelled dialog, or an empty path, means no folder was chosen.
        If FolderBrowser.ShowDialog() <> DialogResult.OK Then Exit Sub
        If FolderBrowser.SelectedPath = "" Then Exit Sub

        ' A trailing backslash is added so the folder and file name join into one path.
        If FolderBrowser.SelectedPath.EndsWith("\") = False Then
            FolderBrowser.SelectedPath = FolderBrowser.SelectedPath & "\"
        End If

        Dim szTrnFileName As String
        ' Forward slashes, as in a path picked in the open dialog under Mono, count as backslashes.
        szTrnFileName = Replace(txtTourFile.Text, "/", "\")
        ' Each pass drops everything up to and including the first backslash, leaving only the
        ' file name. For "C:\T\a.trn", InStr gives 3 and Substring(3) leaves "T\a.trn", then
        ' "a.trn".
        While InStr(szTrnFileName, "\") > 0
            szTrnFileName = szTrnFileName.Substring(InStr(szTrnFileName, "\"))
        End While
        FileCopy(txtTourFile.Text, FolderBrowser.SelectedPath & szTrnFileName)
        MsgBox("Tournament Data has been backed up as the following 'TRN' file:" & vbCrLf & vbCrLf & FolderBrowser.SelectedPath & szTrnFileName)

    End Sub

    Private Sub btRemovePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemovePlayer.Click
        RemovePlayer()
    End Sub

    Private Sub txtScore_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScore.KeyPress
        'If the enter key gets pressed while entering the score, automaticly process it.
        If e.KeyChar = ChrW(Keys.Return) Then
            btSubmit.PerformClick()
        End If
    End Sub

    Private Sub txtScore_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScore.TextChanged

    End Sub

    Private Sub cbHighlights_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHighlights.CheckedChanged
        RefreshTournament()
    End Sub

    Private Sub bReplace_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bReplace.Click
        ReplaceMachine()
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        RefreshTournament()
        ViewPayoutResults()
    End Sub

    Private Sub GeneratePrintableScoreSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneratePrintableScoreSheetToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Writes the breakout standings grid as tab-separated text into the tournament folder. The
    ''' file name is built from TournamentName and TournamentDate, and Process.Start then opens the
    ''' file with whatever program is associated with its extension.
    ''' </summary>
    Private Sub GenerateFinalStatsSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateFinalStatsSheetToolStripMenuItem.Click
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Sub
        End If

        subExportDGVToCSV(szTRNDirectory & TournamentName & " - " & TournamentDate & " - Final Results.xls", frmStandingsBreakout.dgStandingsBreakout, True, vbTab)
        MsgBox("Final results sheet saved as " & TournamentName & " - " & TournamentDate & " - Final Results.xls" & vbCrLf & vbCrLf & "Located in the folder:" & vbCrLf & szTRNDirectory)
        Process.Start(szTRNDirectory & TournamentName & " - " & TournamentDate & " - Final Results.xls")
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        RemoveMachine()
    End Sub

    Private Sub bAddMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddMachine.Click
        AddMachine()
    End Sub

    Private Sub cbOlympicColoring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOlympicColoring.CheckedChanged
        RefreshTournament()
    End Sub

#End Region


    ''' <summary>
    ''' Scrolls the standings grid one row per tick, bouncing between the top and the last row that
    ''' can be the first one displayed. DisplayedRowCount(False) counts only fully visible rows, so
    ''' with 20 rows and 8 visible the highest first row is 12.
    ''' </summary>
    Private Sub DataGridScroller_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridScroller.Tick
        On Error GoTo Err_Error
        Dim RowCount As Integer
        'Captures the RowCount of the datagridview control
        RowCount = frmStandingsBreakout.dgStandingsBreakout.RowCount - frmStandingsBreakout.dgStandingsBreakout.DisplayedRowCount(False)

        ' When every row fits on screen there is nothing to scroll, and the index and direction
        ' are left untouched.
        If RowCount = 0 Then
            Exit Sub
        End If

        If iScrollIndex <= RowCount And iScrollIndex >= 0 Then
            frmStandingsBreakout.dgStandingsBreakout.FirstDisplayedScrollingRowIndex = iScrollIndex
            Application.DoEvents()
            If bScrollDown Then
                iScrollIndex = iScrollIndex + 1
            Else
                iScrollIndex = iScrollIndex - 1
            End If
        ElseIf iScrollIndex > RowCount Then
            iScrollIndex = RowCount
            bScrollDown = False
        ElseIf iScrollIndex < 0 Then
            iScrollIndex = 0
            bScrollDown = True
        End If
        Exit Sub
' On any error the timer is switched off before the message box, so the error is shown once
' instead of on every later tick.
Err_Error:
        DataGridScroller.Enabled = False

        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Same bouncing logic as the grid scroller above, applied to the pivot grid with its own index
    ''' and direction.
    ''' </summary>
    Private Sub DataGridScroller2_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridScroller2.Tick
        On Error GoTo Err_Error
        Dim RowCount As Integer
        'Captures the RowCount of the datagridview control
        RowCount = frmStandingsBreakout.dgStandingsBreakoutPivot.RowCount - frmStandingsBreakout.dgStandingsBreakoutPivot.DisplayedRowCount(False)

        If RowCount = 0 Then
            Exit Sub
        End If

        If iScrollIndex2 <= RowCount And iScrollIndex2 >= 0 Then
            frmStandingsBreakout.dgStandingsBreakoutPivot.FirstDisplayedScrollingRowIndex = iScrollIndex2
            Application.DoEvents()
            If bScrollDown2 Then
                iScrollIndex2 = iScrollIndex2 + 1
            Else
                iScrollIndex2 = iScrollIndex2 - 1
            End If
        ElseIf iScrollIndex2 > RowCount Then
            iScrollIndex2 = RowCount
            bScrollDown2 = False
        ElseIf iScrollIndex2 < 0 Then
            iScrollIndex2 = 0
            bScrollDown2 = True
        End If
        Exit Sub
Err_Error:
        DataGridScroller2.Enabled = False

        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' CurrentTickerLine is 1-based. With 3 lines the ticks show items 0, 1 and then 2, the last;
    ''' the third tick finds 3 &gt;= 3 and resets the counter to 1, so the list cycles.
    ''' </summary>
    Private Sub TickerTimer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TickerTimer1.Tick
        If CurrentTickerLine >= (TickerListbox1.Items.Count) Then
            frmStandingsBreakout.txtTicker1.Text = TickerListbox1.Items((TickerListbox1.Items.Count - 1))
            CurrentTickerLine = 1
        Else
            frmStandingsBreakout.txtTicker1.Text = TickerListbox1.Items((CurrentTickerLine - 1))
            CurrentTickerLine = CurrentTickerLine + 1
        End If
        ' Every new line restarts the scroll from its first character, and the scroll timer then
        ' runs until it passes the end of that line.
        iTickerScrollPosition = 1
        ScrollTimer1.Enabled = True
    End Sub

    Private Sub ScrollTimer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollTimer1.Tick
        ' Clearing the selection keeps the moving caret from highlighting text while it scrolls.
        frmStandingsBreakout.txtTicker1.SelectionLength = 0

        ' iTickerScrollPosition is 1-based and SelectionStart is 0-based. Moving the caret one
        ' character per tick scrolls the text, and the timer stops itself once past the end.
        If iTickerScrollPosition <= (Len(frmStandingsBreakout.txtTicker1.Text)) Then
            frmStandingsBreakout.txtTicker1.SelectionStart = (iTickerScrollPosition - 1)
            frmStandingsBreakout.txtTicker1.ScrollToCaret()
            Application.DoEvents()
            iTickerScrollPosition = iTickerScrollPosition + 1
        Else
            ScrollTimer1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The numeric box value is stored in iComPort, the port number the sign code reads.
    ''' </summary>
    Private Sub txtBetaBritePort_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBetaBritePort.ValueChanged
        'Com Port Selection
        iComPort = txtBetaBritePort.Value
    End Sub
    Private Sub cbBetaBriteEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBetaBriteEnabled.CheckedChanged
        If cbBetaBriteEnabled.Checked Then
            ' Initialization only runs after the user confirms. Declining unchecks the box, which
            ' re-enters this handler through its Else branch and also re-enables the port box.
            If MsgBox("Please make sure your sign is plugged in via serial port and the correct COM port is selected.  If your sign is not plugged in, this application could potentially freeze up and you will need to restart it.  " & vbCrLf & vbCrLf & "Do you want to continue?", MsgBoxStyle.YesNo) = vbYes Then
                InitializeBetaBrite()
            Else
                cbBetaBriteEnabled.Checked = False
                ShutdownBetaBrite()
            End If
        Else
            ShutdownBetaBrite()
            txtBetaBritePort.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Changing the transition, the custom message or the PSA selection each pushes the current
    ''' settings to the sign straight away.
    ''' </summary>
    Private Sub cbTourNameTransition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTourNameTransition.SelectedIndexChanged
        UpdateBetaBrite()
    End Sub

    Private Sub bBetaBriteCustomMessageSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bBetaBriteCustomMessageSet.Click
        UpdateBetaBrite()
        MsgBox("Custom Message Saved.")
    End Sub

    Private Sub cbBetaBritePSA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBetaBritePSA.SelectedIndexChanged
        UpdateBetaBrite()
    End Sub

    Private Sub bSecondaryBetaBriteHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSecondaryBetaBriteHelp.Click
        MsgBox("This enables the functionality for a secondary BetaBrite Display.  This display will be a clone of the first one and must be used on a different serial port.")
    End Sub

    ''' <summary>
    ''' The standby message is sent by re-running the sign initialization, so it is refused while a
    ''' tournament is loaded.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ActiveTournament() = True Then
            MsgBox("This feature is only available when there is no active tournament loaded.")
            Exit Sub
        End If
        InitializeBetaBrite()
        MsgBox("Standby Message Updated.")
    End Sub

    Private Sub cbMarqueeFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMarqueeFont.SelectedIndexChanged
        ChangeMarqueeFont(cbMarqueeFont.SelectedItem)
    End Sub

    Private Sub cbTickerSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTickerSpeed.SelectedIndexChanged
        ' Intervals are in milliseconds: 1.5, 2.5 or 5 seconds between ticker lines. Any other
        ' selection leaves the current interval unchanged.
        If cbTickerSpeed.SelectedItem = "Fast" Then
            TickerTimer1.Interval = 1500
        ElseIf cbTickerSpeed.SelectedItem = "Medium" Then
            TickerTimer1.Interval = 2500
        ElseIf cbTickerSpeed.SelectedItem = "Slow" Then
            TickerTimer1.Interval = 5000
        End If
    End Sub

End Class
