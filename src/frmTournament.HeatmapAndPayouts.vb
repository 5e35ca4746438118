' Picks heat-map cell colors from a player's points, turns the payout percentages and pot typed on
' the form into per-player dollar amounts, exports a grid to delimited text, drives a standings
' ticker and appends timestamped lines to a log file. The two payout methods share the same rules:
' they read txtPayoutHouse, txtPayout1 to txtPayout8 and txtPayoutPot with Val, need
' ActiveTournament() to be True, and need the percentages to sum to 1 after rounding. Players are
' walked from index 1 to iPlayers in aTotalRank and aPlayerName. ViewPayoutResults shows the
' result in a message box, while RecalculatePayoutResults writes it into aPayoutDollars.
' StartTicker and StopTicker switch the timers that feed frmStandingsBreakout.txtTicker1.
Imports System.IO
Imports System.Drawing.Graphics

Partial Public Class frmTournament
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path that AddLogEvent appends to, one line per event.
    ''' </summary>
    Private szLogFile As String
    ''' <summary>
    ''' Set to 2 by StartTicker after it has already shown item 0 of TickerListbox1.
    ''' </summary>
    Dim CurrentTickerLine As Integer
    ''' <summary>
    ''' Reset to 1 by StartTicker each time the scroll timer is started.
    ''' </summary>
    Private iTickerScrollPosition As Integer


    ''' <summary>
    ''' Maps the fraction iPointValue / iTotalPossiblePoints to a color: light gray for none, then a
    ''' red-to-yellow-to-green run of 30 bands, and DodgerBlue for a full score.
    ''' </summary>
    Public Function GetHeatmapColor(ByVal iPointValue As Integer, ByVal iTotalPossiblePoints As Integer) As Color
        ' On any runtime error the function jumps to subExit and returns the color assigned so
        ' far, which is White unless a case already ran.
        On Error GoTo subExit
        Dim fPercent As Double
        'Set initial value
        GetHeatmapColor = Color.White

        'Calculate percentage

        fPercent = iPointValue / iTotalPossiblePoints
        ' Cases are tested top-down and the first match wins; neighbouring bands share a bound, so
        ' a value exactly on it takes the lower band. Example: 15 of 30 points gives 0.5, which
        ' lands in 0.48387 To 0.516128 and yields #FFFF00.
        Select Case fPercent

            ' Only an exact zero gets gray; the first red band starts just above 0.
            Case 0
                GetHeatmapColor = Color.LightGray
            Case 0.000001 To 0.032258
                GetHeatmapColor = ColorTranslator.FromHtml("#FF0000")
            Case 0.032258 To 0.064516
                GetHeatmapColor = ColorTranslator.FromHtml("#FF1100")
            Case 0.064516 To 0.096774
                GetHeatmapColor = ColorTranslator.FromHtml("#FF2200")
            Case 0.096774 To 0.129032
                GetHeatmapColor = ColorTranslator.FromHtml("#FF3300")
            Case 0.129032 To 0.16129
                GetHeatmapColor = ColorTranslator.FromHtml("#FF4400")
            Case 0.16129 To 0.193548
                GetHeatmapColor = ColorTranslator.FromHtml("#FF5500")
            Case 0.193548 To 0.225806
                GetHeatmapColor = ColorTranslator.FromHtml("#FF6600")
            Case 0.225806 To 0.258064
                GetHeatmapColor = ColorTranslator.FromHtml("#FF7700")
            Case 0.258064 To 0.290322
                GetHeatmapColor = ColorTranslator.FromHtml("#FF8800")
            Case 0.290322 To 0.32258
                GetHeatmapColor = ColorTranslator.FromHtml("#FF9900")
            Case 0.32258 To 0.354838
                GetHeatmapColor = ColorTranslator.FromHtml("#FFAA00")
            Case 0.354838 To 0.387096
                GetHeatmapColor = ColorTranslator.FromHtml("#FFBB00")
            Case 0.387096 To 0.419354
                GetHeatmapColor = ColorTranslator.FromHtml("#FFCC00")
            Case 0.419354 To 0.451612
                GetHeatmapColor = ColorTranslator.FromHtml("#FFDD00")
            Case 0.451612 To 0.48387
                GetHeatmapColor = ColorTranslator.FromHtml("#FFEE00")
            Case 0.48387 To 0.516128
                GetHeatmapColor = ColorTranslator.FromHtml("#FFFF00")
            Case 0.516128 To 0.548386
                GetHeatmapColor = ColorTranslator.FromHtml("#EEFF00")
            Case 0.548386 To 0.580644
                GetHeatmapColor = ColorTranslator.FromHtml("#DDFF00")
            Case 0.580644 To 0.612902
                GetHeatmapColor = ColorTranslator.FromHtml("#CCEE00")
            Case 0.612902 To 0.64516
                GetHeatmapColor = ColorTranslator.FromHtml("#BBEE00")
            Case 0.64516 To 0.677418
                GetHeatmapColor = ColorTranslator.FromHtml("#AAEE00")
            Case 0.677418 To 0.709676
                GetHeatmapColor = ColorTranslator.FromHtml("#99DD00")
            Case 0.709676 To 0.741934
                GetHeatmapColor = ColorTranslator.FromHtml("#88DD00")
            Case 0.741934 To 0.774192
                GetHeatmapColor = ColorTranslator.FromHtml("#77DD00")
            Case 0.774192 To 0.80645
                GetHeatmapColor = ColorTranslator.FromHtml("#66CC00")
            Case 0.80645 To 0.838708
                GetHeatmapColor = ColorTranslator.FromHtml("#55CC00")
            Case 0.838708 To 0.870966
                GetHeatmapColor = ColorTranslator.FromHtml("#44CC00")
            Case 0.870966 To 0.903224
                GetHeatmapColor = ColorTranslator.FromHtml("#33BB00")
            Case 0.903224 To 0.935482
                GetHeatmapColor = ColorTranslator.FromHtml("#22AA00")
            Case 0.935482 To 0.96774
                GetHeatmapColor = ColorTranslator.FromHtml("#119900")
            Case 0.96774 To 0.99999
                GetHeatmapColor = ColorTranslator.FromHtml("#008800")
            ' A full score is matched only as exactly 1, so it gets its own color rather than the
            ' top green band.
            Case 1
                GetHeatmapColor = Color.DodgerBlue
            ' Negative fractions, fractions above 1, and the NaN or Infinity that Double division
            ' gives for a zero total all end up here.
            Case Else
                GetHeatmapColor = Color.White
        End Select

subExit:
    End Function

    ''' <summary>
    ''' Colors only the three highest possible point totals: gold, silver and dark goldenrod by how
    ''' many points the player is short of the total.
    ''' </summary>
    Public Function GetHeatmapColorWithOlympic(ByVal iPointValue As Integer, iTotalPossiblePoints As Integer) As Color
        On Error GoTo subExit
        Dim iPointRank As Integer
        'Set initial value
        GetHeatmapColorWithOlympic = Color.White

        ' Example: total 12 and value 11 gives rank 1, which is Silver; a value above the total
        ' gives a negative rank and White.
        iPointRank = iTotalPossiblePoints - iPointValue

        Select Case iPointRank
            Case 0
                GetHeatmapColorWithOlympic = Color.Gold
            Case 1
                GetHeatmapColorWithOlympic = Color.Silver
            Case 2
                GetHeatmapColorWithOlympic = Color.DarkGoldenrod
            Case Else
                GetHeatmapColorWithOlympic = Color.White
        End Select

subExit:
    End Function

    ''' <summary>
    ''' Opens the CD2Open dialog in the tournament directory, filtered by the *.tcs pattern, and
    ''' copies the picked path into txtCustomScoringFilePath.
    ''' </summary>
    Public Function LoadCustomScoringFile()
        CD2Open.InitialDirectory = szTRNDirectory
        CD2Open.FileName = "*.tcs"
        CD2Open.ShowDialog()
        ' The DialogResult is not checked; if FileName still holds the wildcard, as after a
        ' cancel, the box reads "None Selected".
        If CD2Open.FileName = "*.tcs" Then
            txtCustomScoringFilePath.Text = "None Selected"
        Else
            txtCustomScoringFilePath.Text = CD2Open.FileName
        End If
    End Function

    ''' <summary>
    ''' ViewPayoutResults calls this when no tournament is active; RecalculatePayoutResults returns
    ''' quietly in the same case.
    ''' </summary>
    Public Function NoActiveTournamentNotification()
        MsgBox("You currently have not started a tournament.  Please select File->New Tournament to start a new tournament or select an existing 'trn' file.")
    End Function

    Public Function PayoutTextboxValidation(ByVal Textbox As TextBox)

    End Function

    Public Function PayoutFormValidation() As Boolean
        On Error GoTo subExit
        Dim fTotalPercentage As Double
        Dim fHousePayoutPercent As Double
        Dim fFirstPayoutPercent As Double
        Dim fSecondPayoutPercent As Double
        Dim fThirdPayoutPercent As Double
        Dim fFourthPayoutPercent As Double
        Dim fFifthPayoutPercent As Double
        Dim fSixthPayoutPercent As Double
        Dim fSeventhPayoutPercent As Double
        Dim fEighthPayoutPercent As Double
        'Get values of each text box.
        fHousePayoutPercent = Val(txtPayoutHouse.Text)
        ' Val reads only the leading numeric part of the text and gives 0 for a blank or
        ' non-numeric box, so an empty box counts as 0%.
        fFirstPayoutPercent = Val(txtPayout1.Text)
        fSecondPayoutPercent = Val(txtPayout2.Text)
        fThirdPayoutPercent = Val(txtPayout3.Text)
        fFourthPayoutPercent = Val(txtPayout4.Text)
        fFifthPayoutPercent = Val(txtPayout5.Text)
        fSixthPayoutPercent = Val(txtPayout6.Text)
        fSeventhPayoutPercent = Val(txtPayout7.Text)
        fEighthPayoutPercent = Val(txtPayout8.Text)

subExit:
    End Function

    Public Function ViewPayoutResults()
        'Show what the payout values will be based on their percentages.
        Dim iIterator As Integer
        Dim fTotalPercentage As Double
        Dim stFirstPlacePlayer As String = ""
        Dim stSecondPlacePlayer As String = ""
        Dim stThirdPlacePlayer As String = ""
        Dim stFourthPlacePlayer As String = ""
        Dim stFifthPlacePlayer As String = ""
        Dim stSixthPlacePlayer As String = ""
        Dim stSeventhPlacePlayer As String = ""
        Dim stEighthPlacePlayer As String = ""
        Dim stHousePayout As String = ""
        ' The house share is included in the total, so the house and the eight places together
        ' must account for the whole pot.
        fTotalPercentage = Val(txtPayoutHouse.Text) + Val(txtPayout1.Text) + Val(txtPayout2.Text) + Val(txtPayout3.Text) + Val(txtPayout4.Text) + Val(txtPayout5.Text) + Val(txtPayout6.Text) + Val(txtPayout7.Text) + Val(txtPayout8.Text)
        ' FormatNumber returns the total as text rounded to two decimals, and it is converted back
        ' to Double. This lets sums with small floating errors still equal 1, and a total such as
        ' 0.999 also becomes 1.00 and passes.
        fTotalPercentage = FormatNumber(fTotalPercentage, 2)

        If ActiveTournament() = False Then
            NoActiveTournamentNotification()
            GoTo subExit
        End If

        If fTotalPercentage <> 1 Then
            MsgBox("Please correct the payout percentages on the options tab.  Percentages should be entered as decimals (example .10) and should add up to 1 or 100%.  Your percentages add up to " & fTotalPercentage & ".")
            GoTo subExit
        End If
        stHousePayout = ""
        ' Example: pot 500 and house 0.10 give "House Payout: $50" followed by a blank line.
        If Val(txtPayoutHouse.Text) <> 0 Then stHousePayout = "House Payout: $" & Val(txtPayoutPot.Text) * Val(txtPayoutHouse.Text) & vbCrLf & vbCrLf
        ' The arrays are read from index 1. Each rank test ends with GoTo skip, so a player gets
        ' at most one line. A player ranked above 8, or whose place has a percentage of 0, gets no
        ' line. Example: pot 500 and txtPayout1 of .5 give "Name: $250" for each rank-1 player.
        For iIterator = 1 To iPlayers
            ' If two players share a rank, each gets a line, as each is paid the full share.
            If aTotalRank(iIterator) = 1 And Val(txtPayout1.Text) > 0 Then
                stFirstPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout1.Text) & vbCrLf
                GoTo skip
            End If
            If aTotalRank(iIterator) = 2 And Val(txtPayout2.Text) > 0 Then
                stSecondPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout2.Text) & vbCrLf
                GoTo skip
            End If
            If aTotalRank(iIterator) = 3 And Val(txtPayout3.Text) > 0 Then
                stThirdPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout3.Text) & vbCrLf
                GoTo skip
            End If
            If aTotalRank(iIterator) = 4 And Val(txtPayout4.Text) > 0 Then
                stFourthPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout4.Text) & vbCrLf
                GoTo skip
            End If
            If aTotalRank(iIterator) = 5 And Val(txtPayout5.Text) > 0 Then
                stFifthPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout5.Text) & vbCrLf
                GoTo skip
            End If
            If aTotalRank(iIterator) = 6 And Val(txtPayout6.Text) > 0 Then
                stSixthPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout6.Text) & vbCrLf
                GoTo skip
            End If
            If aTotalRank(iIterator) = 7 And Val(txtPayout7.Text) > 0 Then
                stSeventhPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout7.Text) & vbCrLf
                GoTo skip
            End If
            If aTotalRank(iIterator) = 8 And Val(txtPayout8.Text) > 0 Then
                stEighthPlacePlayer &= aPlayerName(iIterator) + ": $" & Val(txtPayoutPot.Text) * Val(txtPayout8.Text) & vbCrLf

            End If
skip:
        Next iIterator
        ' Lines are grouped by place with the house first, so the order follows rank and not
        ' player index.
        MsgBox(stHousePayout & stFirstPlacePlayer & stSecondPlacePlayer & stThirdPlacePlayer & stFourthPlacePlayer & stFifthPlacePlayer & stSixthPlacePlayer & stSeventhPlacePlayer & stEighthPlacePlayer, vbInformation, "Tournament Payout Results")
subExit:
    End Function

    ''' <summary>
    ''' Fills aPayoutDollars(player) with the same pot-times-percentage amounts that
    ''' ViewPayoutResults shows, without any message to the user.
    ''' </summary>
    Public Function RecalculatePayoutResults()
        Dim iIterator As Integer
        Dim fTotalPercentage As Double
        fTotalPercentage = Val(txtPayoutHouse.Text) + Val(txtPayout1.Text) + Val(txtPayout2.Text) + Val(txtPayout3.Text) + Val(txtPayout4.Text) + Val(txtPayout5.Text) + Val(txtPayout6.Text) + Val(txtPayout7.Text) + Val(txtPayout8.Text)
        fTotalPercentage = FormatNumber(fTotalPercentage, 2)

        If ActiveTournament() = False Then
            GoTo subExit
        End If

        If fTotalPercentage <> 1 Then
            ' A bad percentage total zeroes the whole array, index 0 included, so no stale amounts
            ' remain.
            Array.Clear(aPayoutDollars, 0, aPayoutDollars.Length)
            GoTo subExit
        End If

        ' A player who matches no paid place is not written, so that entry keeps whatever value it
        ' held before this call.
        For iIterator = 1 To iPlayers
            If aTotalRank(iIterator) = 1 And Val(txtPayout1.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout1.Text)
                GoTo skip
            End If
            If aTotalRank(iIterator) = 2 And Val(txtPayout2.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout2.Text)
                GoTo skip
            End If
            If aTotalRank(iIterator) = 3 And Val(txtPayout3.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout3.Text)
                GoTo skip
            End If
            If aTotalRank(iIterator) = 4 And Val(txtPayout4.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout4.Text)
                GoTo skip
            End If
            If aTotalRank(iIterator) = 5 And Val(txtPayout5.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout5.Text)
                GoTo skip
            End If
            If aTotalRank(iIterator) = 6 And Val(txtPayout6.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout6.Text)
                GoTo skip
            End If
            If aTotalRank(iIterator) = 7 And Val(txtPayout7.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout7.Text)
                GoTo skip
            End If
            If aTotalRank(iIterator) = 8 And Val(txtPayout8.Text) > 0 Then
                aPayoutDollars(iIterator) = Val(txtPayoutPot.Text) * Val(txtPayout8.Text)
            End If
skip:
        Next iIterator
subExit:
    End Function

    ''' <summary>
    ''' Writes every row of the grid to a new or overwritten text file, with optional column names
    ''' as the first line and strDelimiterType between fields.
    ''' </summary>
    Public Function subExportDGVToCSV(ByVal strExportFileName As String, _
                                 ByVal DataGridView As System.Windows.Forms.DataGridView, _
                                 Optional ByVal blnWriteColumnHeaderNames As Boolean = False, _
                                 Optional ByVal strDelimiterType As String = ",")

        Using strmDataGridView As IO.StreamWriter = System.IO.File.CreateText(Path:=strExportFileName)
            ' This is the last column index. The IIf calls add the delimiter after every column
            ' except this one, so two columns Name and Score give "Name,Score".
            Dim iDGCols As Integer = DataGridView.Columns.Count - 1
            Dim strWriteLine As String = ""

            If blnWriteColumnHeaderNames = True Then
                ' Any delimiter inside a name or cell value is removed rather than quoted, so a
                ' cell holding 1,000 is written as 1000 when the delimiter is a comma.
                For C As Integer = 0 To iDGCols
                    'Only a comma if there are columns after first column in DataGridView
                    strWriteLine += Replace(DataGridView.Columns(C).Name, strDelimiterType, "") & (IIf(C < iDGCols, strDelimiterType, ""))
                Next
                ' The header line is written only when requested, before the rows loop.
                strmDataGridView.WriteLine(strWriteLine)
            End If
            'Write rows to File
            For r As Integer = 0 To DataGridView.Rows.Count - 1
                'Reset strWriteLine
                strWriteLine = ""
                'For Each cell In r - Add delimiter to end of value
                For C As Integer = 0 To iDGCols
                    'Only a comma if cell value being read is not last one in row
                    strWriteLine += Replace(DataGridView.Rows(r).Cells(C).Value, strDelimiterType, "") & (IIf(C < iDGCols, strDelimiterType, ""))
                Next
                'We are done with line -> Onto next line (row)
                strmDataGridView.WriteLine(strWriteLine)
            Next
            'Close StreamWriter
            strmDataGridView.Close()
        End Using
    End Function

    Public Function StartTicker()
        ' The timer runs only when there is at least one line. With an empty list the function
        ' returns before iTickerScrollPosition is reset.
        If TickerListbox1.Items.Count > 0 Then
            ' Item 0 is put on the standings form right away, and the line counter starts at 2.
            CurrentTickerLine = 2
            frmStandingsBreakout.txtTicker1.Text = TickerListbox1.Items(0)
            TickerTimer1.Enabled = True
        Else
            TickerTimer1.Enabled = False
            Exit Function
        End If
        iTickerScrollPosition = 1
        ScrollTimer1.Enabled = True
    End Function
    ''' <summary>
    ''' Only TickerTimer1 is stopped and the text is blanked. ScrollTimer1 and the two position
    ''' fields are left as they are, and StartTicker resets the fields on the next start.
    ''' </summary>
    Public Function StopTicker()
        TickerTimer1.Enabled = False
        frmStandingsBreakout.txtTicker1.Text = ""

    End Function

    ''' <summary>
    ''' Appends one line per call and does not keep a file open between calls; iLogLevel is not used
    ''' in the shown body.
    ''' </summary>
    Public Function AddLogEvent(ByRef stEvent As String, ByVal iLogLevel As Integer)
        Dim iFilenumber As Integer
        On Error GoTo subExit
        ' FreeFile hands out a file number not in use, so calls that run after one another do not
        ' clash over numbers.
        iFilenumber = FreeFile()
        FileOpen(iFilenumber, szLogFile, OpenMode.Append)
        ' Each line is the current date and time in the default format, then " - ", then the event
        ' text.
        PrintLine(iFilenumber, Now & " - " & stEvent)
        FileClose(iFilenumber)
        'This allows the logging to go through if the program has a ridiculous amount of events pending.
subExit:
        ' Both the normal path and the error path reach this line. A failed open or write skips
        ' the logging without any message, but pending window messages are still processed.
        Application.DoEvents()

    End Function

End Class
