' Handles option controls that style and drive a separate standings breakout window and a
' scrolling marquee, and builds reports: blank RTF score sheets and a published CSV of final
' standings. The breakout font and name-width combos both funnel into RefreshBreakoutFontProfile.
' That routine applies a size profile, then reapplies any fixed name-column width. Marquee source
' changes regenerate the content and push it to the display. The report generators need an open
' tournament file (txtTourFile non-empty) and read the form-level machine list from index 1
' through the machine count. Publishing runs in order: export the grid to CSV, insert a header via
' AppendAtPosition, upload, then delete the temporary file.
Imports System
Imports System.IO
Imports System.Text
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Math
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Data

Partial Public Class frmTournament
    Inherits System.Windows.Forms.Form

    #Region "Declarations"

    #End Region

    ''' <summary>
    ''' Maps the chosen color name to the ticker text color on the breakout window; any other item,
    ''' including no selection, falls through to orange.
    ''' </summary>
    Private Sub cbMarqueeColor_SelectedIndexChanged_1(ByVal Sender As Object, ByVal e As EventArgs) Handles cbMarqueeColor.SelectedIndexChanged
        Select Case cbMarqueeColor.SelectedItem
            Case Is = "Red"
                frmStandingsBreakout.txtTicker1.ForeColor = Color.Red
            Case Is = "Yellow"
                frmStandingsBreakout.txtTicker1.ForeColor = Color.Yellow
            Case Is = "Green"
                frmStandingsBreakout.txtTicker1.ForeColor = Color.Lime
            Case Is = "Blue"
                frmStandingsBreakout.txtTicker1.ForeColor = Color.DeepSkyBlue
            Case Is = "Purple"
                frmStandingsBreakout.txtTicker1.ForeColor = Color.DarkOrchid
            Case Is = "White"
                frmStandingsBreakout.txtTicker1.ForeColor = Color.White
            Case Is = "Pink"
                frmStandingsBreakout.txtTicker1.ForeColor = Color.HotPink
            Case Else
                frmStandingsBreakout.txtTicker1.ForeColor = Color.Orange
        End Select
    End Sub
    'Change the Color of the Marquee Area
    Private Sub cbAutoScroll_CheckedChanged_1(ByVal Sender As Object, ByVal e As EventArgs) Handles cbAutoScroll.CheckedChanged
        ' Both grid scroll timers are switched together, so the breakout grids always scroll or
        ' stop as a pair.
        If cbAutoScroll.Checked = True Then
            DataGridScroller.Enabled = True
            DataGridScroller2.Enabled = True
        Else
            DataGridScroller.Enabled = False
            DataGridScroller2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Intervals are in milliseconds, so a smaller value scrolls faster: Fast steps every 0.7 s and
    ''' Slow every 1.5 s. Any other selection leaves both timers at their current interval.
    ''' </summary>
    Private Sub cbScrollSpeed_SelectedIndexChanged_1(ByVal Sender As Object, ByVal e As EventArgs) Handles cbScrollSpeed.SelectedIndexChanged
        If cbScrollSpeed.SelectedItem = "Fast" Then
            DataGridScroller.Interval = 700
            DataGridScroller2.Interval = 700
        ElseIf cbScrollSpeed.SelectedItem = "Medium" Then
            DataGridScroller.Interval = 1000
            DataGridScroller2.Interval = 1000
        ElseIf cbScrollSpeed.SelectedItem = "Slow" Then
            DataGridScroller.Interval = 1500
            DataGridScroller2.Interval = 1500
        End If
    End Sub
    'Change the speed of the auto-scrollers
    Private Sub cbTickerEnabled_CheckedChanged_1(ByVal Sender As Object, ByVal e As EventArgs) Handles cbTickerEnabled.CheckedChanged
        CheckMarqueeStatus()
    End Sub
    Private Sub rbMarqueeDataMachines_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles rbMarqueeDataMachines.CheckedChanged
        ' CheckedChanged fires on the button being cleared as well as the one being set, so the
        ' Checked test keeps the content from being rebuilt twice per switch.
        If rbMarqueeDataMachines.Checked = True Then
            GenerateMarqueeContent()
            UpdateBetaBrite()
        End If
    End Sub
    Private Sub rbMarqueeDataPlayers_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles rbMarqueeDataPlayers.CheckedChanged
        If rbMarqueeDataPlayers.Checked = True Then
            GenerateMarqueeContent()
            UpdateBetaBrite()
        End If
    End Sub
    Private Sub cbFunnyStats_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles cbFunnyStats.CheckedChanged
        RefreshTournament()
    End Sub
    #Region "BetaBrite Updating Code"
    ''' <summary>
    ''' Works as a one-shot delay: after one display update the timer disables itself, so each
    ''' enabling yields exactly one delayed refresh.
    ''' </summary>
    Private Sub tBetaBriteDelay_Tick(ByVal Sender As Object, ByVal e As EventArgs) Handles tBetaBriteDelay.Tick
        UpdateBetaBrite()
        tBetaBriteDelay.Enabled = False
    End Sub
    Private Sub bSetBetaBriteDelay_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles bSetBetaBriteDelay.Click
        ' Val turns non-numeric text into 0 rather than raising, so the handler below runs only
        ' when the conversion or the interval assignment itself throws; it then restores a default
        ' of 15 seconds.
        On Error GoTo noValue
        Dim i As Integer = Val(txtBetaBriteDelay.Text)
        If i >= 0 Then
            ' Seconds become milliseconds plus 10, e.g. 15 gives 15010 ms. The extra 10 keeps a
            ' 0-second entry at a positive 10 ms interval.
            tBetaBriteDelay.Interval = (i * 1000) + 10
            MsgBox("The Display Delay Time is now set to " & Val(txtBetaBriteDelay.Text) & " seconds.")
        Else
            MsgBox("Please enter a positive number and press the set button again")
        End If
        Exit Sub

noValue:
        MsgBox("Please enter the number of seconds and press the set button again.")
        txtBetaBriteDelay.Text = "15"
    End Sub
    #End Region
    ''' <summary>
    ''' The player count only shapes marquee content in player mode, so nothing is regenerated while
    ''' machine data is selected.
    ''' </summary>
    Private Sub txtPlayerDisplayCount_ValueChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles txtPlayerDisplayCount.ValueChanged
        If rbMarqueeDataPlayers.Checked = True Then
            GenerateMarqueeContent()
            UpdateBetaBrite()
        End If
    End Sub

    Private Sub menuOnlineUserGuide_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles menuOnlineUserGuide.Click
        Process.Start("http://scoreboard.example/WP/?page_id=176")
    End Sub

    'Options
    Private Sub cbBreakoutFont_SelectedIndexChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles cbBreakoutFont.SelectedIndexChanged
        RefreshBreakoutFontProfile()
    End Sub
    ''' <summary>
    ''' Translates the size combo text into profile numbers 1 to 4. An unrecognised or empty
    ''' selection applies no profile, leaving the grids as they were.
    ''' </summary>
    Public Function RefreshBreakoutFontProfile()
        Select Case cbBreakoutFont.SelectedItem
            Case Is = "Small"
                SetBreakoutFontProfile(1)
            Case Is = "Medium"
                SetBreakoutFontProfile(2)
            Case Is = "Large"
                SetBreakoutFontProfile(3)
            Case Is = "Extra Large"
                SetBreakoutFontProfile(4)
        End Select
    End Function
    ''' <summary>
    ''' Sets one font for the three breakout grids and widths for their columns. Column 0 and column
    ''' 2 get fixed widths, and column 1 (the name) is sized here only in Automatic mode. Machine
    ''' columns run from index 3 to iMachines + 2, e.g. 4 machines gives columns 3 to 6. The pivot
    ''' grids get one column per player, indexes 0 to iPlayers - 1. Any error, such as a grid with
    ''' fewer columns than these counts, jumps to badFont and silently ends the routine. The widths
    ''' already set stay as they are.
    ''' </summary>
    Public Function SetBreakoutFontProfile(ByVal iProfileNumber As Integer)
        Dim y As Integer
        On Error GoTo badFont
        Select Case iProfileNumber
            Case 1 'Small DGV Font Profiles / Spacing
                y = 1
                frmStandingsBreakout.dgStandingsBreakout.Font = New Font("Microsoft Sans Serif", 6.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot.Font = New Font("Microsoft Sans Serif", 6.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot2.Font = New Font("Microsoft Sans Serif", 6.25)
                frmStandingsBreakout.dgStandingsBreakout.Columns(0).Width = 20
                frmStandingsBreakout.dgStandingsBreakout.Columns(2).Width = 45
                If cbBreakoutNameColumnWidth.SelectedItem = "Automatic" Then
                    frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 55
                End If
                ' y starts at 1 and the loop stops after y = iMachines, so exactly iMachines
                ' machine columns are sized, offset by the two leading columns.
                Do Until y > iMachines
                    frmStandingsBreakout.dgStandingsBreakout.Columns(y + 2).Width = 73
                    y = y + 1
                Loop
                y = 0
                ' With iPlayers = 0 this loop body never runs, leaving the pivot grids untouched.
                Do Until y = iPlayers
                    frmStandingsBreakout.dgStandingsBreakoutPivot.Columns(y).Width = 73
                    frmStandingsBreakout.dgStandingsBreakoutPivot2.Columns(y).Width = 73
                    y = y + 1
                Loop
            Case 2 'Medium DGV Font Profiles / Spacing
                y = 1
                frmStandingsBreakout.dgStandingsBreakout.Font = New Font("Microsoft Sans Serif", 8.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot.Font = New Font("Microsoft Sans Serif", 8.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot2.Font = New Font("Microsoft Sans Serif", 8.25)
                frmStandingsBreakout.dgStandingsBreakout.Columns(0).Width = 27
                frmStandingsBreakout.dgStandingsBreakout.Columns(2).Width = 53
                If cbBreakoutNameColumnWidth.SelectedItem = "Automatic" Then
                    frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 65
                End If
                Do Until y > iMachines
                    frmStandingsBreakout.dgStandingsBreakout.Columns(y + 2).Width = 85
                    y = y + 1
                Loop
                y = 0
                Do Until y = iPlayers
                    frmStandingsBreakout.dgStandingsBreakoutPivot.Columns(y).Width = 85
                    frmStandingsBreakout.dgStandingsBreakoutPivot2.Columns(y).Width = 85
                    y = y + 1
                Loop
            Case 3 'Large DGV Font Profiles / Spacing
                y = 1
                frmStandingsBreakout.dgStandingsBreakout.Font = New Font("Microsoft Sans Serif", 10.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot.Font = New Font("Microsoft Sans Serif", 10.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot2.Font = New Font("Microsoft Sans Serif", 10.25)
                frmStandingsBreakout.dgStandingsBreakout.Columns(0).Width = 32
                frmStandingsBreakout.dgStandingsBreakout.Columns(2).Width = 68
                If cbBreakoutNameColumnWidth.SelectedItem = "Automatic" Then
                    frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 75
                End If
                Do Until y > iMachines
                    frmStandingsBreakout.dgStandingsBreakout.Columns(y + 2).Width = 110
                    y = y + 1
                Loop
                y = 0
                Do Until y = iPlayers
                    frmStandingsBreakout.dgStandingsBreakoutPivot.Columns(y).Width = 110
                    frmStandingsBreakout.dgStandingsBreakoutPivot2.Columns(y).Width = 110
                    y = y + 1
                Loop
            Case 4 'Extra Large DGV Font Profiles / Spacing
                y = 1
                frmStandingsBreakout.dgStandingsBreakout.Font = New Font("Microsoft Sans Serif", 12.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot.Font = New Font("Microsoft Sans Serif", 12.25)
                frmStandingsBreakout.dgStandingsBreakoutPivot2.Font = New Font("Microsoft Sans Serif", 12.25)
                frmStandingsBreakout.dgStandingsBreakout.Columns(0).Width = 35
                frmStandingsBreakout.dgStandingsBreakout.Columns(2).Width = 75
                If cbBreakoutNameColumnWidth.SelectedItem = "Automatic" Then
                    frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 85
                End If
                Do Until y > iMachines
                    frmStandingsBreakout.dgStandingsBreakout.Columns(y + 2).Width = 125
                    y = y + 1
                Loop
                y = 0
                Do Until y = iPlayers
                    frmStandingsBreakout.dgStandingsBreakoutPivot.Columns(y).Width = 125
                    frmStandingsBreakout.dgStandingsBreakoutPivot2.Columns(y).Width = 125
                    y = y + 1
                Loop
        End Select
        ' Runs after the profile so that an explicit name-width choice replaces the width the
        ' profile set; Automatic matches no case here and keeps the profile width.
        Select Case cbBreakoutNameColumnWidth.SelectedItem
            Case Is = "Small"
                frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 55
            Case Is = "Medium"
                frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 75
            Case Is = "Large"
                frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 95
            Case Is = "Extra Large"
                frmStandingsBreakout.dgStandingsBreakout.Columns(1).Width = 115
        End Select
badFont:
    End Function

    Private Sub cbBreakoutNameColumnWidth_SelectedIndexChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles cbBreakoutNameColumnWidth.SelectedIndexChanged
        RefreshBreakoutFontProfile()
    End Sub

    Private Sub PlayerScoreSheetToolStripMenuItem_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles PlayerScoreSheetToolStripMenuItem.Click
        ' The sheet is written to the tournament folder and named after the tournament, so a
        ' repeat run overwrites the earlier file.
        GenerateRTFPlayerScoreSheet(szTRNDirectory & TournamentName & " Blank Player Scoresheet.rtf", aMachineName, iMachines, TournamentName)
    End Sub

    ''' <summary>
    ''' Writes an RTF document with one block per machine (machines 1 to iMachineListCount), each
    ''' with four name/score lines. Two blocks share a page. After an odd-numbered machine, blank
    ''' lines push the next block down. After an even one a page break is written. The last machine
    ''' gets neither. With 3 machines: 1 gets spacing, 2 a page break, 3 nothing. The file is then
    ''' shown to the user and opened with its associated program.
    ''' </summary>
    Public Function GenerateRTFTeamScoreSheet(ByVal szPath As String, ByVal aMachineList() As String, ByVal iMachineListCount As Integer, ByVal szTournamentName As String)
        'Open for Write & Initilize File
        Dim i As Integer = 1
        Dim iFree As Integer = FreeFile() ' Fetches an unused file handle

        'open a valid file
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Function
        Else
            On Error GoTo OpenError
            FileOpen(iFree, szPath, OpenMode.Output)
            'Prepare Intro Code (ColorTable, Font Information, Tab Spacing, etc)
            PrintLine(iFree, "{\rtf1\ansi\deff0 {\fonttbl {\f0 Courier;}}")
            PrintLine(iFree, "{\colortbl;\red0\green0\blue0;\red255\green0\blue0;}")
            PrintLine(iFree, "\tx720\tx1440\tx2880\tx5760")
            Do Until i > iMachineListCount
                PrintLine(iFree, "\fs48\b " & aMachineList(i) & "\b0\line ")
                PrintLine(iFree, "\fs28 " & szTournamentName & " - Team Score Sheet\line\line")
                PrintLine(iFree, "\fs20 Player 1 Name:_____________________________ Score:_____________________________ \line\line\line")
                PrintLine(iFree, "\fs20 Player 2 Name:_____________________________ Score:_____________________________ \line\line\line")
                PrintLine(iFree, "\fs20 Player 3 Name:_____________________________ Score:_____________________________ \line\line\line")
                PrintLine(iFree, "\fs20 Player 4 Name:_____________________________ Score:_____________________________ \line\line\line")
                If i Mod 2 = 0 And Not i = iMachineListCount Then
                    PrintLine(iFree, "\page")
                ElseIf Not i Mod 2 = 0 And Not i = iMachineListCount Then
                    PrintLine(iFree, "\fs28\line\line\line\line\line\line\line\line\line\line\line\line\line")
                End If
                i = i + 1
            Loop
            PrintLine(iFree, "}")
            'Print Confirmation of File Save that opens File
            MsgBox("Blank scoresheet saved as " & szPath & vbCrLf & vbCrLf & "Located in the folder:" & vbCrLf & szTRNDirectory)
            Process.Start(szPath)
            ' Jumps over the error message so both the success and error paths meet at the same
            ' FileClose.
            GoTo ContinueTourneyFunction
        End If

OpenError:
        MsgBox("An Error occoured while exporting the file.")

' Reached after success or after any error once the file is open, so the handle from FreeFile is
' released on both paths.
ContinueTourneyFunction:
        FileClose(iFree)
    End Function

    Private Sub TeamScoreSheetToolStripMenuItem_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles TeamScoreSheetToolStripMenuItem.Click
        GenerateRTFTeamScoreSheet(szTRNDirectory & TournamentName & " Blank Team Scoresheet.rtf", aMachineName, iMachines, TournamentName)
    End Sub
    ''' <summary>
    ''' Writes a one-page style RTF sheet: tournament title, a player-name line, then one score line
    ''' per machine from index 1 to iMachineListCount. It uses the same open, confirm, open-file and
    ''' close pattern as the team sheet.
    ''' </summary>
    Public Function GenerateRTFPlayerScoreSheet(ByVal szPath As String, ByVal aMachineList() As String, ByVal iMachineListCount As Integer, ByVal szTournamentName As String)
        'Open for Write & Initilize File
        Dim i As Integer = 1
        Dim sTemp As String
        Dim iFree As Integer = FreeFile() ' Fetches an unused file handle

        'open a valid file
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Function
        Else
            On Error GoTo OpenError
            FileOpen(iFree, szPath, OpenMode.Output)
            'Prepare Intro Code (ColorTable, Font Information, Tab Spacing, etc)
            PrintLine(iFree, "{\rtf1\ansi\deff0 {\fonttbl {\f0 Courier;}}")
            PrintLine(iFree, "{\colortbl;\red0\green0\blue0;\red255\green0\blue0;}")
            PrintLine(iFree, "\tx720\tx1440\tx2880\tx5760")
            PrintLine(iFree, "\fs48\b " & szTournamentName & "\b0\line")
            PrintLine(iFree, "\fs40 Player Score Sheet\line\line")
            PrintLine(iFree, "\fs20 Player Name:_____________________________ \line\line\line\line")
            Do Until i > iMachineListCount
                ' Padding with 81 underscores guarantees at least 70 characters before the cut.
                ' "Attack" becomes the name, a colon and 63 underscores. A name of 70 or more
                ' characters is cut off and loses its colon.
                sTemp = aMachineList(i) & ":_________________________________________________________________________________"
                sTemp = sTemp.Substring(0, 70)
                PrintLine(iFree, "\fs20 " & sTemp & " \line\line\line")
                i = i + 1
            Loop
            PrintLine(iFree, "}")
            'Print Confirmation of File Save that opens File
            MsgBox("Blank scoresheet saved as " & szPath & vbCrLf & vbCrLf & "Located in the folder:" & vbCrLf & szTRNDirectory)
            Process.Start(szPath)
            GoTo ContinueTourneyFunction
        End If
OpenError:
        MsgBox("An Error occoured while exporting the file.")
ContinueTourneyFunction:
        FileClose(iFree)
    End Function

    ''' <summary>
    ''' Publishes the standings. It builds a text header (name, tournament date, publish date, blank
    ''' lines, "Results:"), asks for confirmation and exports the breakout grid to a timestamped
    ''' CSV. It then puts the header above the CSV rows, uploads the file and shows or opens the URL
    ''' the server returns. Any error, including a network failure or a reply shorter than four
    ''' characters, lands at bupClick and shows Err.Description.
    ''' </summary>
    Private Sub PublishFinalScoresToolStripMenuItem_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles PublishFinalScoresToolStripMenuItem.Click
        On Error GoTo bupClick
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
            Exit Sub
        Else
            Dim strExport As String
            strExport = ""
            strExport = strExport & "Tournament Information, " & vbNewLine
            strExport = strExport & "Tournament Name:," & TournamentName & vbNewLine
            strExport = strExport & "Tournament Date:," & FormatDateTime(TournamentDate, vbShortDate) & vbNewLine
            strExport = strExport & "Published Date:," & FormatDateTime(Now, vbShortDate) & vbNewLine
            strExport = strExport & vbNewLine
            strExport = strExport & vbNewLine
            strExport = strExport & vbNewLine
            strExport = strExport & vbNewLine
            strExport = strExport & "Results:"

            Using client As New Net.WebClient()
                Dim TimeString$
                ' The long time loses colons and spaces, e.g. "3:45:12 PM" becomes "34512PM". This
                ' keeps the file name free of ':' and makes it differ between publishes made at
                ' different seconds.
                TimeString = FormatDateTime(Now, vbLongTime)
                TimeString = TimeString.Replace(":", "")
                TimeString = TimeString.Replace(" ", "")
                Dim data() As Byte
                Dim pageHtml As String
                pageHtml = ""
                Dim resultUri As Uri = Nothing
                ' strip removes characters such as ':' and '?' from the tournament name,
                ' characters that are not allowed in Windows file names.
                Dim sPath As String = szTRNDirectory & strip(TournamentName) & "-" & TimeString & ".csv"

                Dim szConfirmation As String
                szConfirmation = "You are about to publish your final scores to Scoreboard.example.  You will be given the URL to share your results one time, so please do not lose it or you will have to re-publish your results."
                szConfirmation = szConfirmation & vbNewLine & vbNewLine & "Are you ready to proceed?"

                ' Declining exits inside the Using block, so the client is still disposed and no
                ' CSV has been written yet.
                If MsgBox(szConfirmation, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                subExportDGVToCSV(sPath, frmStandingsBreakout.dgStandingsBreakout, True, ",")

                ' Line index 0 puts the multi-line header before the first CSV line, which moves
                ' the exported rows below it.
                Call AppendAtPosition(sPath, 0, strExport)

                data = client.UploadFile("http://www.scoreboard.example/atm/upload_file.php", sPath)
                ' The server reply is read as ASCII text and treated as a URL only if it starts
                ' with "http" and parses as an absolute http or https address. Otherwise the raw
                ' reply is shown as a message.
                pageHtml = System.Text.Encoding.ASCII.GetString(data)
                If pageHtml.Substring(0, 4) = "http" AndAlso Uri.TryCreate(pageHtml.Trim(), UriKind.Absolute, resultUri) AndAlso (resultUri.Scheme = Uri.UriSchemeHttp OrElse resultUri.Scheme = Uri.UriSchemeHttps) Then
                    Dim szAnswer As String
                    ' The URL is placed in the input box as default text so it can be copied.
                    ' Cancel or an emptied box returns "", which skips opening the link.
                    szAnswer = InputBox("You have successfully published the tournament results." & vbNewLine & vbNewLine & "Results can be viewed at the link below." & vbNewLine & vbNewLine & "Click OK to open the link now.", "Publish Tournament Results", pageHtml)
                    If szAnswer = "" Then
                    Else
                        Process.Start(resultUri.AbsoluteUri)
                    End If
                Else
                    MsgBox(pageHtml)
                End If
                ' The CSV is only a transfer copy, so it is deleted after the upload whatever the
                ' server replied. On an error path it is left in place.
                Kill(sPath)
            End Using
        End If
        Exit Sub
bupClick:
        MsgBox("An error has occurred, please check your internet connection and try again." & vbNewLine & vbNewLine & Err.Description)
    End Sub

    Function NotifyPublish() As Boolean
    End Function

    ''' <summary>
    ''' Returns the text with every listed punctuation character and every space removed, e.g.
    ''' "Spring Open #2" becomes "SpringOpen2". Replace removes all occurrences at once, so each
    ''' character needs only one pass.
    ''' </summary>
    Function strip(ByVal szText As String) As String
        Dim bad() As String = {"'", ",", "<", ">", ":", "?", """", "{", "[", "}", "]", "`", "~", "@", "#", "$", "%", "^", "&", "*", "+", "=", "|", " "}
        Dim stripped As String = szText
        Dim i As Integer = 0
        For Each szCharacter As String In bad
            Do Until i = bad.Length
                stripped = Replace(stripped, szCharacter, "")
                i = i + 1
            Loop
            i = 0
        Next
        Return stripped
    End Function

    ''' <summary>
    ''' Rebuilds the whole file in memory and inserts ltAppendLine as a new line before the existing
    ''' line at zero-based index liAppendLine. Lines are joined with vbNewLine and no trailing
    ''' newline is written. For "A" and "B" with index 0, the result is the new text, then A, then
    ''' B. The insertion happens only while lines remain to be read, so an empty file, or one with
    ''' no more than liAppendLine lines, comes back without the new text.
    ''' </summary>
    Public Sub AppendAtPosition(ByVal ltFilePath As String, ByVal liAppendLine As Integer, ByVal ltAppendLine As String)

        'Create variables to use when reading a file and when writing a file. 
        Dim ltWholeFileText As String = "" : Dim lhStreamReader As System.IO.StreamReader
        Dim liCurrentLine As Integer
        lhStreamReader = New System.IO.StreamReader(ltFilePath)

        'Loop through the lines of the file until the end of the file. 
        liCurrentLine = 0
        Do Until lhStreamReader.EndOfStream
            If Not liCurrentLine = 0 Then ltWholeFileText += vbNewLine
            ' On the insert pass nothing is read from the stream, so the line at that position is
            ' read on the next pass and shifts down by one.
            If liCurrentLine = liAppendLine Then
                ltWholeFileText += ltAppendLine
            Else
                ltWholeFileText += lhStreamReader.ReadLine()
            End If
            liCurrentLine += 1
        Loop

        ' The reader is closed before WriteAllText because the same path is overwritten and the
        ' open reader would otherwise still hold the file.
        lhStreamReader.Close() 'Close the reader. 
        System.IO.File.WriteAllText(ltFilePath, ltWholeFileText)

    End Sub

End Class
