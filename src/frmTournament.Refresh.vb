' Rebuilds the tournament display from a tournament text file. RefreshTournament reads the header,
' the player names, the machine names and a block of player||machine||score lines. It then ranks
' every player on every machine, awards per-game points by the selected mode (linear, progressive,
' or a custom rank-to-points file), totals and ranks the players, and fills the scores, points and
' standings grids plus the breakout grids on frmStandingsBreakout. Parsed data lives in form-level
' arrays that are ReDim'd from the header counts and indexed from 1, with machine as the first
' index of the two-dimensional ones. Form controls are switched off for the rebuild and back on at
' the shared exit label, which success, early exit and the error handler all reach before
' CheckMarqueeStatus runs.
Imports System.IO
Imports System.Xml.XPath
Imports BetaBrite

Partial Public Class frmTournament
    Inherits System.Windows.Forms.Form
    'This part of the application contains general subs and functions

    'Tournament Specific Variables
    Dim TournamentDate As String
    ''' <summary>
    ''' Tie flags per (machine, player), set True when any other player has the same score on that
    ''' machine, zeros included.
    ''' </summary>
    Dim aTie(,) As Boolean
    ''' <summary>
    ''' Payout per player, indexed from 1 and read when filling the Payout column of the standings
    ''' grid.
    ''' </summary>
    Dim aPayoutDollars() As Double
    ''' <summary>
    ''' Scratch value for the points one player earns on one machine; each scoring mode resets it
    ''' per cell, writes it to the grid and adds it to PlayerPoints.
    ''' </summary>
    Dim PlayerGamePoints As Integer
    ''' <summary>
    ''' Points for each finishing rank, taken from the custom scoring file: element r is what rank r
    ''' earns, and index 0 is unused.
    ''' </summary>
    Dim aCustomScoringPoints() As Integer

    Dim bTieIndicator As Boolean

    '--------------------------------------------------------------------------------
    Public Function ShutdownApplication()
        ' The form closes only on Yes; No leaves it open.
        If MsgBox("Are you sure that you want to Exit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If


    End Function
    '--------------------------------------------------------------------------------
    Public Function RefreshTournament()
        Dim TextLine As String
        Dim PlayerName As String
        Dim MachineName As String
        Dim PointScore As Long

        Dim j As Integer
        Dim i As Integer
        Dim k As Integer
        Dim m As Integer

        ' FreeFile picks an unused file number so the tournament file does not clash with other
        ' open files; the error handler closes this same number.
        Dim iFileNumber As Integer = FreeFile()


        'WHENEVER PULLING DOWN from The File - INITIALIZE EVERYTHING AS NEEDED (EXCEPT TOURNAMENT FILE)

        On Error GoTo FileReadErr

        'TOURNAMENT SCALE QUERY
        If ActiveTournament() = False Then GoTo TournamentEndEarly

        'CUSTOM SCORING MISMATCH QUERY
        If rbCustomScoring.Checked = True Then
            ' When the dialog's FileName still equals the pattern, no custom file has been picked,
            ' so the refresh stops before anything is cleared.
            If CD2Open.FileName = "*.tcs" Then
                MsgBox("Please select a custom scoring file and try again.")
                GoTo TournamentEndEarly
            End If
        End If

        ' Controls are re-enabled at the TournamentEndEarly label, which success, early exit and
        ' the error handler all reach.
        FormControls(False) 'TURN OFF FORM CONTROLS AND CLEAR BETABRITE MARQUEE CONTENT

        ' With no tournament file named, nothing is read or cleared; only the controls are
        ' re-enabled and the marquee status is checked.
        If txtTourFile.Text = "" Then
            'Do Nothing
        Else

            ' LineInput below reads one line per call, and reading past the end raises an error
            ' that is caught by FileReadErr.
            FileOpen(iFileNumber, txtTourFile.Text, OpenMode.Input)

            'START AT BEGINNING OF FILE - INSERT INITIAL INFORMATION SUCH AS NAME, DATE, Players, Machines
            i = 1
            TextLine = LineInput(iFileNumber)
            ' Each header value follows a fixed-width label: the name and date start at character
            ' 16, the player count at 13 and the machine count at 14. A line shorter than its
            ' label makes Substring throw into FileReadErr.
            TournamentName = TextLine.Substring(16, TextLine.Length - 16)
            lblTourName.Text = TournamentName

            TextLine = LineInput(iFileNumber)
            TournamentDate = TextLine.Substring(16, TextLine.Length - 16)
            lblTourDate.Text = TournamentDate

            TextLine = LineInput(iFileNumber)
            ' Val takes the leading number and yields 0 for non-numeric text, in which case the
            ' player loops below never run.
            iPlayers = Val(TextLine.Substring(13, TextLine.Length - 13))

            TextLine = LineInput(iFileNumber)
            iMachines = Val(TextLine.Substring(14, TextLine.Length - 14))
            ' ReDim without Preserve gives fresh zeroed arrays of size count+1, so indices
            ' 1..count are used and 0 stays unused; the two-dimensional arrays are (machine,
            ' player).
            ReDim aPlayerName(iPlayers), aMachineName(iMachines), aScores(iMachines, iPlayers), aRank(iMachines, iPlayers), aTie(iMachines, iPlayers), aTotalRank(iPlayers), PlayerPoints(iPlayers), GamesCompleted(iPlayers), TotalScore(iPlayers), aPayoutDollars(iPlayers), aCustomScoringPoints(iPlayers)

            'DISCARD CASINO LINE
            TextLine = LineInput(iFileNumber)

            'FIRST PLAYER NAME
            TextLine = LineInput(iFileNumber)

            'CLEAR SCORING GRIDS
            dgScores.Rows.Clear()
            ' Columns are cleared as well as rows because the machine columns are rebuilt from the
            ' file on every refresh.
            dgScores.Columns.Clear()
            dgPoints.Rows.Clear()
            dgPoints.Columns.Clear()
            dgStandings.Rows.Clear()
            dgStandings.Columns.Clear()

            'BREAKOUT GRIDS CLEAR
            frmStandingsBreakout.dgStandingsBreakout.Rows.Clear()
            frmStandingsBreakout.dgStandingsBreakout.Columns.Clear()
            frmStandingsBreakout.dgStandingsBreakoutPivot.Rows.Clear()
            frmStandingsBreakout.dgStandingsBreakoutPivot.Columns.Clear()
            frmStandingsBreakout.dgStandingsBreakoutPivot2.Rows.Clear()
            frmStandingsBreakout.dgStandingsBreakoutPivot2.Columns.Clear()

            'COMBO BOX CLEAR
            cbPlayerName.Items.Clear()
            cbRemovePlayer.Items.Clear()
            cbMachineName.Items.Clear()
            cbOriginalMachine.Items.Clear()

            'ADD HEADER COLUMNS
            dgScores.Columns.Add("Player Name", "Player Name")
            dgPoints.Columns.Add("Player Name", "Player Name")
            ' Freezing keeps the name column visible while scrolling across many machine columns.
            dgScores.Columns(0).Frozen = True
            dgPoints.Columns(0).Frozen = True

            dgStandings.Columns.Add("Player Name", "Player Name")
            dgStandings.Columns.Add("Total Points", "Total Points")
            dgStandings.Columns.Add("Total Score", "Total Score")
            dgStandings.Columns.Add("Games Played", "Games Played")
            dgStandings.Columns.Add("Payout", "Payout")

            'BREAKOUT COLUMNS
            frmStandingsBreakout.dgStandingsBreakout.Columns.Add("#", "#")
            frmStandingsBreakout.dgStandingsBreakout.Columns.Add("Name", "Name")
            frmStandingsBreakout.dgStandingsBreakout.Columns.Add("Total Points", "Total Points")
            ' Freezing column 2 also holds the rank and name columns to its left in place.
            frmStandingsBreakout.dgStandingsBreakout.Columns(2).Frozen = True

            'PUT PLAYER NAMES INTO ROWS AND INITIALIZE SCORES AND STANDINGS
            For i = 1 To iPlayers
                ' TextLine already holds this player's name, read before the loop or at the end of
                ' the previous pass; the last pass reads one line beyond the player list.
                aPlayerName(i) = TextLine
                dgScores.Rows.Add(TextLine)
                dgPoints.Rows.Add(TextLine)
                dgStandings.Rows.Add(TextLine)
                ' The name goes into both the '#' and Name cells; '#' is overwritten with the
                ' overall rank once the totals are known.
                frmStandingsBreakout.dgStandingsBreakout.Rows.Add(TextLine, TextLine)

                cbPlayerName.Items.Add(TextLine)
                cbRemovePlayer.Items.Add(TextLine)

                TextLine = LineInput(iFileNumber) 'get next column in file


            Next i

            'DISCARD BLANK LINE IN FILE
            TextLine = LineInput(iFileNumber)


            'GET MACHINE NAMES AND PUT INTO COLUMN HEADERS
            For j = 1 To iMachines
                ' After the blank-line discard, TextLine holds the first machine name. The final
                ' pass reads the line after the last machine and drops it, so the score lines
                ' begin one line further down.
                aMachineName(j) = TextLine
                dgScores.Columns.Add(TextLine, TextLine)
                dgPoints.Columns.Add(TextLine, TextLine)
                frmStandingsBreakout.dgStandingsBreakout.Columns.Add(TextLine, TextLine)


                cbOriginalMachine.Items.Add(TextLine)
                cbMachineName.Items.Add(TextLine)

                TextLine = LineInput(iFileNumber)
            Next j


            ' Each pass reads a full block of iPlayers × iMachines lines in order: all machines
            ' for player 1, then player 2, and so on. The cell is chosen by that order, not by the
            ' names on the line. EOF is checked only between blocks, so a later full block
            ' replaces the earlier scores.
            Do Until EOF(iFileNumber)
                'READ ALL DATA ROWS
                'EACH LINE WILL HAVE [PLAYER NAME] || [MACHINE NAME] || [SCORE]

                For i = 1 To iPlayers


                    For j = 1 To iMachines

                        'GET FULL LINE
                        TextLine = LineInput(iFileNumber)


                        'DETERMINE PLAYER AND MACHINE AND POINTS
                        k = InStr(TextLine, "||") - 1
                        ' InStr is 1-based, so k is the 0-based position of the first "||".
                        ' Example "P1||M1||1200": InStr gives 3, k = 2, PlayerName is "P1" and
                        ' TextLine becomes "M1||1200"; the second split gives "M1" and "1200". A
                        ' line without "||" makes k = -1, and Substring throws into FileReadErr.
                        PlayerName = TextLine.Substring(0, k)
                        TextLine = TextLine.Substring(k + 2, TextLine.Length - (k + 2))

                        m = InStr(TextLine, "||") - 1
                        MachineName = TextLine.Substring(0, m)
                        TextLine = TextLine.Substring(m + 2, TextLine.Length - (m + 2))

                        ' Val reads the leading number of the remainder, so a non-numeric score
                        ' becomes 0, which every later step treats as not played.
                        PointScore = Val(TextLine)

                        'WRITE RESULT INTO SCORE GRID BUT DONT WRITE POINTS IN THE POINT GRID UNTIL THE BEGINNING OF THE NEXT LOOP
                        aScores(j, i) = PointScore
                        dgScores.Rows.Item(i - 1).Cells(j).Value = PointScore
                        ' The breakout grid holds rank, name and total points ahead of the
                        ' machines, hence the offset of 2.
                        frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Value = PointScore


                    Next j
                Next i
            Loop

            FileClose(iFileNumber)

            ' The totals below are accumulated by addition, so they start from zero on each
            ' refresh.
            Array.Clear(GamesCompleted, 0, iPlayers + 1)
            Array.Clear(TotalScore, 0, iPlayers + 1)
            Array.Clear(PlayerPoints, 0, iPlayers + 1)
            Array.Clear(aTie, 0, iPlayers + 1)
            Array.Clear(aRank, 0, iPlayers + 1)

            'CREATE RANK AND TIEFLAG MATRICES
            For j = 1 To iMachines
                For i = 1 To iPlayers
                    k = 1
                    ' Rank starts at last place and moves up one for each player with a strictly
                    ' worse nonzero comparison. Low-score games are ranked lower-is-better in every
                    ' scoring mode. Example, 4
                    ' players scoring 500, 300, 300, 0: ranks 1, 3, 3, 4 before the tie step. A
                    ' player with no score is worse on a low-score game too.
                    aRank(j, i) = iPlayers
                    ' TotalScore sums raw scores, low-score games included; only positive scores
                    ' count toward GamesCompleted.
                    TotalScore(i) = TotalScore(i) + aScores(j, i)
                    If aScores(j, i) > 0 Then GamesCompleted(i) = GamesCompleted(i) + 1

                    For k = 1 To iPlayers
                        'CHECK IF GAME IS LOW SCORE FOR RANK GENERATION
                        If (IsLowScoreGame(aMachineName(j))) Then

                            ' On a low-score game, player i moves up past every player with a
                            ' higher score and every player with no score; k = i never matches
                            ' because the score is nonzero. Example 20, 30, 30, 0: ranks 1, 3, 3,
                            ' 4 before the tie step.
                            If (aScores(j, i) < aScores(j, k) Or aScores(j, k) = 0) And aScores(j, i) <> 0 Then

                                aRank(j, i) = aRank(j, i) - 1
                            End If
                        Else

                            ' A zero score never moves up, so everyone who did not play stays at
                            ' rank iPlayers.
                            If aScores(j, i) > aScores(j, k) And aScores(j, i) <> 0 Then aRank(j, i) = aRank(j, i) - 1
                        End If
                    Next
                Next

            Next

            ' END SCORES IN AUTOMATIC RANK ----------------------------------

            'CALCULATE AUTOMATIC TIE FLAGS (On actual rank)
            bTieIndicator = False
            For j = 1 To iMachines
                For i = 1 To iPlayers
                    aTie(j, i) = False
                    For k = 1 To iPlayers
                        ' Equal zero scores count as a tie too, so two players who did not play
                        ' are both flagged.
                        If aScores(j, i) = aScores(j, k) And k <> i Then aTie(j, i) = True
                    Next

                Next
            Next

            'ADJUST RANK TO CORRECT ANY TIE OVER 2
            For j = 1 To iMachines
                For i = 1 To iPlayers
                    ' Each tied player moves up one place. Example 500, 300, 300, 0: ranks 1, 3,
                    ' 3, 4 become 1, 2, 2, 4; with 500, 500, 300 both leaders start at 2 and end
                    ' at 1; with 500, 300, 0, 0 the zeros go from 4 to 3.
                    If aTie(j, i) = True Then aRank(j, i) = aRank(j, i) - 1
                Next
            Next

            'Gather total points
            If rbLinearPoints.Checked = True Then
                For j = 1 To iMachines
                    For i = 1 To iPlayers
                        k = 1
                        If (IsLowScoreGame(aMachineName(j))) Then
                            ' Low-score games start at the top value iPlayers and lose a point for
                            ' each lower nonzero score; high-score games start at 1 and gain.
                            PlayerGamePoints = iPlayers
                        Else
                            PlayerGamePoints = 1
                        End If
                        If aScores(j, i) > 0 Then 'CALCULATE FOR A POSITIVE SCORE (ATTENDANCE)

                        End If
                        For k = 1 To iPlayers

                            'CHECK IF GAME IS LOW SCORE FOR RANK GENERATION
                            If (IsLowScoreGame(aMachineName(j))) Then
                                If (aScores(j, i) = 0) Then
                                    PlayerGamePoints = 0
                                Else
                                    ' Example: a low-score game with 4 players scoring 20, 30, 30,
                                    ' 0. The 20 keeps 4, each 30 loses one for the 20 and gets 3,
                                    ' and the 0 gets 0; ties cost nothing.
                                    If (aScores(j, i) > aScores(j, k) And aScores(j, k) <> 0) Then

                                        PlayerGamePoints = PlayerGamePoints - 1

                                    ElseIf (aScores(j, i) = aScores(j, k) And i <> k) Then  'THERE IS A TIE
                                    End If
                                End If
                            Else
                                ' The zero is set again on every pass of k, so a player who did
                                ' not play earns nothing.
                                If (aScores(j, i) = 0) Then 'ZERO SCORE
                                    PlayerGamePoints = 0
                                Else
                                    ' Points are 1 plus one for every other player with an equal
                                    ' or lower score, zero scores included. Example 500, 300, 300,
                                    ' 0 earns 4, 3, 3 and 0.
                                    If (aScores(j, i) > aScores(j, k)) Then
                                        PlayerGamePoints = PlayerGamePoints + 1

                                    ElseIf (aScores(j, i) = aScores(j, k) And i <> k) Then 'THERE IS A TIE
                                        PlayerGamePoints = PlayerGamePoints + 1
                                    End If
                                End If
                            End If
                        Next
                        dgPoints.Rows.Item(i - 1).Cells(j).Value = PlayerGamePoints
                        If cbHighlights.Checked = True Then
                            If cbOlympicColoring.Checked = True Then
                                ' The same colour goes to the points cell and the matching
                                ' breakout cell (column j + 2); the Olympic option only picks
                                ' which colour function is used.
                                dgPoints.Rows(i - 1).Cells(j).Style.BackColor = GetHeatmapColorWithOlympic(PlayerGamePoints, iPlayers)
                                frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor = GetHeatmapColorWithOlympic(PlayerGamePoints, iPlayers)
                            Else
                                dgPoints.Rows(i - 1).Cells(j).Style.BackColor = GetHeatmapColor(PlayerGamePoints, iPlayers)
                                frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor = GetHeatmapColor(PlayerGamePoints, iPlayers)
                            End If

                        End If

                        'SUMMARY SCORE
                        PlayerPoints(i) = PlayerPoints(i) + PlayerGamePoints

                    Next


                Next


            End If
            If rbProgressivePoints.Checked = True Then 'PROGRESSIVE POINTS
                For j = 1 To iMachines
                    For i = 1 To iPlayers

                        k = 3 ' THIS IS THE CUTOFF FOR 2 POINT EXTENDED POINTS.  CURRENTLY SET TO 3RD PLACE = CUTOFF.

                        PlayerGamePoints = 0

                        ' Points by rank: 100 for 1st, 90 for 2nd, then 88 minus the rank, so 3rd
                        ' gets 85, 4th gets 84, and rank 88 or worse gets 0.
                        If aRank(j, i) = 1 Then

                            PlayerGamePoints = 100
                        ElseIf aRank(j, i) = 2 Then
                            PlayerGamePoints = 90
                        ElseIf aRank(j, i) > 88 Then
                            PlayerGamePoints = 0
                        Else
                            If 88 - aRank(j, i) > 0 Then
                                PlayerGamePoints = 88 - aRank(j, i)
                            Else
                                PlayerGamePoints = 0
                            End If
                        End If

                        dgPoints.Rows.Item(i - 1).Cells(j).Value = PlayerGamePoints
                        PlayerPoints(i) = PlayerPoints(i) + PlayerGamePoints
                        If cbHighlights.Checked = True Then

                            ' In this mode only 100 and 90 get a colour.
                            If PlayerGamePoints = 100 Then
                                dgPoints.Rows(i - 1).Cells(j).Style.BackColor = Color.LimeGreen
                                frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor = Color.LimeGreen
                            ElseIf PlayerGamePoints = 90 Then
                                dgPoints.Rows(i - 1).Cells(j).Style.BackColor = Color.Yellow
                                frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor = Color.Yellow
                            ElseIf PlayerGamePoints = 85 Then
                            End If
                        End If

                    Next

                Next

            End If

            'CUSTOM SCORING FILE WRITES --------------------------------------------------------------------------------
            If rbCustomScoring.Checked = True Then
                k = 1
                FileOpen(15, CD2Open.FileName, OpenMode.Input)
                For k = 1 To iPlayers
                    If EOF(15) = False Then

                        aCustomScoringPoints(k) = Val(LineInput(15))

                    Else
                        aCustomScoringPoints(k) = 0
                    End If

                Next
                FileClose(15)


                'MAPPING RANKS FROM CUSTOM MAP
                For j = 1 To iMachines
                    For i = 1 To iPlayers
                        ' Ranks always lie between 1 and iPlayers, because a tied player has at
                        ' least one equal score that did not lower its rank, which leaves room for
                        ' the tie step. The rank is therefore a valid index here.
                        PlayerGamePoints = aCustomScoringPoints(aRank(j, i))
                        dgPoints.Rows.Item(i - 1).Cells(j).Value = PlayerGamePoints
                        PlayerPoints(i) = PlayerPoints(i) + PlayerGamePoints
                        If cbHighlights.Checked = True Then
                            'highlight winner
                            If PlayerGamePoints = aCustomScoringPoints(1) Then
                                dgPoints.Rows(i - 1).Cells(j).Style.BackColor = Color.LimeGreen
                                frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor = Color.LimeGreen
                            ElseIf PlayerGamePoints = aCustomScoringPoints(2) Then
                                'highlight 2nd place finisher
                                dgPoints.Rows(i - 1).Cells(j).Style.BackColor = Color.Yellow
                                frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor = Color.Yellow

                            End If
                        End If
                    Next
                Next


            End If


            'FIND TOTAL RANK
            ' Only now, when every mode, custom scoring included, has added its points.
            For j = 1 To iMachines
                For i = 1 To iPlayers
                    k = 1
                    aTotalRank(i) = iPlayers

                    For k = 1 To iPlayers
                        'TIE BREAK RULE BY POINTS - IF TIED POINTS THEN GO WITH HIGHER SCORE
                        If PlayerPoints(i) = PlayerPoints(k) And PlayerPoints(i) <> 0 Then
                            ' Players level on points are split by the higher TotalScore;
                            ' otherwise player i moves up past each player with fewer points.
                            ' Example: points 10, 10, 6 with totals 900, 700, 500 give ranks 1, 2,
                            ' 3. A player with zero points never moves up and stays at iPlayers.
                            If TotalScore(i) > TotalScore(k) And TotalScore(i) <> 0 Then aTotalRank(i) = aTotalRank(i) - 1
                        Else
                            If PlayerPoints(i) > PlayerPoints(k) And PlayerPoints(i) <> 0 Then aTotalRank(i) = aTotalRank(i) - 1
                        End If

                    Next
                Next
            Next


            'Gather total payout
            m = iPlayers * (iPlayers + 1) / 2 * iMachines 'SUM OF SCORE TOTAL FOR GAMES* NUMBER OF MACHINES

            ' Runs after PlayerPoints and aTotalRank are final, and before the Payout column below
            ' reads aPayoutDollars.
            RecalculatePayoutResults()



            For i = 1 To iPlayers
                dgStandings.Rows.Item(i - 1).Cells(1).Value = PlayerPoints(i)
                ' Shown as, for example, "3 / 5", counting only games with a positive score.
                dgStandings.Rows.Item(i - 1).Cells(3).Value = GamesCompleted(i) & " / " & iMachines 'TOTAL GAMES PLAYED
                dgStandings.Rows.Item(i - 1).Cells(2).Value = TotalScore(i)
                ' If the payout array has no slot for every player, the column shows $0 instead of
                ' indexing past its end.
                If (aPayoutDollars.GetUpperBound(0) < iPlayers) Then

                    dgStandings.Rows.Item(i - 1).Cells(4).Value = "$" & "0"
                Else
                    dgStandings.Rows.Item(i - 1).Cells(4).Value = "$" & aPayoutDollars(i)

                End If

                frmStandingsBreakout.dgStandingsBreakout.Rows.Item(i - 1).Cells(2).Value = PlayerPoints(i)
                frmStandingsBreakout.dgStandingsBreakout.Rows.Item(i - 1).Cells(0).Value = aTotalRank(i)
            Next

            ' The sort comes after all rows are filled, because filling uses row index i - 1 as
            ' player i.
            dgStandings.Sort(dgStandings.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            ' After this sort, row i - 1 of the breakout grid is the player in i-th place, and the
            ' pivot loops below rely on that order.
            frmStandingsBreakout.dgStandingsBreakout.Sort(frmStandingsBreakout.dgStandingsBreakout.Columns(0), System.ComponentModel.ListSortDirection.Ascending)


            'PIVOT BREAKOUT ------------------------------------------------------------------------------------------------------------------------------------------
            'ROWS
            frmStandingsBreakout.dgStandingsBreakoutPivot.Columns.Add(" ", " ")  'ROW HEADERS

            frmStandingsBreakout.dgStandingsBreakoutPivot2.Columns.Add(" ", " ")  'ROW HEADERS "Rank" & "Total Points"
            frmStandingsBreakout.dgStandingsBreakoutPivot2.Rows.Add("Rank")
            frmStandingsBreakout.dgStandingsBreakoutPivot2.Rows.Add("Total Points")

            For i = 1 To iPlayers
                ' One pivot column per player in rank order: the column name is the rank from cell
                ' 0, and the header text is the player name from cell 1.
                frmStandingsBreakout.dgStandingsBreakoutPivot.Columns.Add(frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(0).Value, frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(1).Value)

                frmStandingsBreakout.dgStandingsBreakoutPivot2.Columns.Add(frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(0).Value, frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(1).Value) 'JUST NAME
                ' Row 0 holds the position i rather than aTotalRank, so players with equal points
                ' and equal total score, who share a rank, still get consecutive numbers.
                frmStandingsBreakout.dgStandingsBreakoutPivot2.Rows(0).Cells(i).Value = i ' RANK NUMBER FIRST ROW
                frmStandingsBreakout.dgStandingsBreakoutPivot2.Rows(1).Cells(i).Value = frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(2).Value 'POINT SCORE 2nd ROW




            Next


            For j = 1 To iMachines
                ' One pivot row per machine, copying each player's breakout cell value and colour
                ' across, so machines become rows and players become columns.
                frmStandingsBreakout.dgStandingsBreakoutPivot.Rows.Add(aMachineName(j))


                For i = 1 To iPlayers

                    frmStandingsBreakout.dgStandingsBreakoutPivot.Rows(j - 1).Cells(i).Value = frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Value
                    frmStandingsBreakout.dgStandingsBreakoutPivot.Rows(j - 1).Cells(i).Style.BackColor = frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor
                    If j = iMachines Then 'last loop

                        frmStandingsBreakout.dgStandingsBreakoutPivot.Rows(j - 1).Cells(i).Value = frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Value
                        frmStandingsBreakout.dgStandingsBreakoutPivot.Rows(j - 1).Cells(i).Style.BackColor = frmStandingsBreakout.dgStandingsBreakout.Rows(i - 1).Cells(j + 2).Style.BackColor

                    End If

                Next
            Next

            ' The marquee and font refresh run only after a file has been read and every grid
            ' holds the new results.
            GenerateMarqueeContent()
            QueueUpdateBetaBrite()
            RefreshBreakoutFontProfile()
        End If

        ' The success path jumps past the error handler.
        GoTo TournamentEndEarly


FileReadErr:
        ' Any runtime error in the routine lands here: the message is shown, the tournament file
        ' number is closed, and execution falls through to re-enable the controls.
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        FileClose(iFileNumber)
TournamentEndEarly:

        FormControls(True) 'turn on form controls

        ' Runs on every exit path, including when no file was read.
        CheckMarqueeStatus()


    End Function
End Class
