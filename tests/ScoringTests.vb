Imports System.Drawing

' Scoring, standings, the breakout window, the marquee and payouts, on a tournament of five players
' with ties, missing scores and a low-score machine (Ties.trn: Ann 500/40, Ben 300/30, Cal 300/0,
' Dee 0/30, Eve 250/50 on Alpha and Beta [Low Score]).
Public Class ScoringTests
    Private ReadOnly Ties As String = InFolder("Ties.trn", "Ties.trn")

    ' JOBS 6: Linear, IFPA and Custom scoring from the Options tab, each refreshed by its button:
    ' per-machine points with ties and zeros, the lowest result first on a low-score machine in
    ' every mode, totals, and total ranks broken by total score.
    <Fact>
    Public Sub ScoringModesGivePointsTotalsAndRanks()
        Dim tcs As String = InFolder("Short.tcs", "Short.tcs")
        Run(Sub()
                OpenThroughFileMenu()
                With MainWindow
                    .OptionsToolStripMenuItem.PerformClick()
                    .rbLinearPoints.PerformClick()
                    Assert.Equal(New Object() {5, 4, 4, 0, 2}, Values(.dgPoints, 1))
                    Assert.Equal(New Object() {3, 5, 0, 5, 2}, Values(.dgPoints, 2))
                    Assert.Equal(New Object() {1, 2, 3, 5, 5}, Values(Breakout.dgStandingsBreakout, 0))
                    .rbProgressivePoints.PerformClick()
                    .Button2.PerformClick()
                    Assert.Equal(New Object() {100, 90, 90, 83, 84}, Values(.dgPoints, 1))
                    Assert.Equal(New Object() {85, 100, 83, 100, 84}, Values(.dgPoints, 2))
                    Assert.Equal(New Object() {"Ben", "Ann", "Dee", "Cal", "Eve"}, Values(.dgStandings, 0))
                    Assert.Equal(New Object() {190, 185, 183, 173, 168}, Values(.dgStandings, 1))
                    .rbCustomScoring.PerformClick()
                    .Button2.PerformClick()
                    Assert.Equal(New Object() {10, 6, 6, 0, 0}, Values(.dgPoints, 1))
                    Assert.Equal(New Object() {0, 10, 0, 10, 0}, Values(.dgPoints, 2))
                    Assert.Equal(New Object() {"Ben", "Ann", "Dee", "Cal", "Eve"}, Values(Breakout.dgStandingsBreakout, 1))
                    Assert.Equal(New Object() {1, 2, 3, 4, 5}, Values(Breakout.dgStandingsBreakout, 0))
                End With
            End Sub, Ties, "OK", tcs, "OK")
        Assert.Equal({"Tournament refreshed using IFPA scoring.", "Tournament refreshed using Custom scoring."}, Shown)
    End Sub

    ' JOBS 7: the ? beside Custom Scoring opens the help on custom scoring files.
    <Fact>
    Public Sub CustomScoringHelpOpens()
        Run(Sub()
                MainWindow.Show()
                MainWindow.OptionsToolStripMenuItem.PerformClick()
                MainWindow.Button3.PerformClick()
                Dim help As ArcadeTournamentManager.frmCustomScoreHelp = ArcadeTournamentManager.My.MyProject.Forms.frmCustomScoreHelp
                Assert.True(help.Visible)
                Assert.Contains("line k holds the points for place k", help.lblHelp.Text)
            End Sub)
    End Sub

    ' JOBS 8: cell highlights colour the Points grid and the breakout grid as a heat map of the
    ' points out of the number of players, or gold, silver and bronze with Olympic coloring.
    <Fact>
    Public Sub HighlightsColourThePointsAndBreakoutGrids()
        Run(Sub()
                OpenThroughFileMenu()
                With MainWindow
                    Assert.Equal(Color.DodgerBlue, .dgPoints(1, 0).Style.BackColor)
                    Assert.Equal(ColorTranslator.FromHtml("#66CC00"), .dgPoints(1, 1).Style.BackColor)
                    Assert.Equal(Color.LightGray, .dgPoints(1, 3).Style.BackColor)
                    Assert.Equal(ColorTranslator.FromHtml("#66CC00"), Breakout.dgStandingsBreakout(3, 0).Style.BackColor)
                    .cbOlympicColoring.Checked = True
                    Assert.Equal({Color.Gold, Color.Silver, Color.DarkGoldenrod, Color.White}, {.dgPoints(1, 0).Style.BackColor, .dgPoints(1, 1).Style.BackColor, .dgPoints(2, 0).Style.BackColor, .dgPoints(1, 4).Style.BackColor})
                    Assert.Equal(Color.Gold, Breakout.dgStandingsBreakout(4, 0).Style.BackColor)
                    .cbOlympicColoring.Checked = False
                    .cbHighlights.Checked = False
                    Assert.Equal(Color.Empty, .dgPoints(1, 0).Style.BackColor)
                End With
            End Sub, Ties)
    End Sub

    ' The heat-map bands run from red through yellow to green, blue for all the points and grey for
    ' none; a ratio outside the bands is white. Olympic coloring marks the top three point values.
    <Fact>
    Public Sub HeatmapAndOlympicColourBands()
        With MainWindow
            Assert.Equal(ColorTranslator.FromHtml("#FF0000"), .GetHeatmapColor(1, 40))
            Assert.Equal(ColorTranslator.FromHtml("#FFFF00"), .GetHeatmapColor(1, 2))
            Assert.Equal(ColorTranslator.FromHtml("#008800"), .GetHeatmapColor(99999, 100000))
            Assert.Equal({Color.LightGray, Color.DodgerBlue, Color.White, Color.White, Color.White}, {.GetHeatmapColor(0, 5), .GetHeatmapColor(5, 5), .GetHeatmapColor(999999, 1000000), .GetHeatmapColor(6, 5), .GetHeatmapColor(1, 0)})
            Assert.Equal({Color.Gold, Color.Silver, Color.DarkGoldenrod, Color.White}, {.GetHeatmapColorWithOlympic(20, 20), .GetHeatmapColorWithOlympic(19, 20), .GetHeatmapColorWithOlympic(18, 20), .GetHeatmapColorWithOlympic(17, 20)})
        End With
    End Sub

    ' JOBS 9: View, Standings Breakout Window shows the standings in rank order and the pivot grids;
    ' the font profile, the name column width and the autoscroller with its speed apply.
    <Fact>
    Public Sub StandingsBreakoutWindowShowsStandingsAndPivots()
        Run(Sub()
                OpenThroughFileMenu()
                MainWindow.StandingsBreakoutWindowToolStripMenuItem.PerformClick()
                Assert.True(Breakout.Visible)
                Assert.Equal(New Object() {"Ben", "Ann", "Dee"}, Values(Breakout.dgStandingsBreakout, 1).Take(3))
                Assert.Equal({"Ben", "Ann", "Dee"}, Breakout.dgStandingsBreakoutPivot.Columns.Cast(Of DataGridViewColumn)().Skip(1).Take(3).Select(Function(c) c.HeaderText))
                Assert.Equal(New Object() {"Alpha", 300L, 500L}, Breakout.dgStandingsBreakoutPivot.Rows(0).Cells.Cast(Of DataGridViewCell)().Take(3).Select(Function(c) c.Value))
                Assert.Equal(New Object() {"Total Points", 9, 8, 5}, Breakout.dgStandingsBreakoutPivot2.Rows(1).Cells.Cast(Of DataGridViewCell)().Take(4).Select(Function(c) c.Value))
                With MainWindow
                    .cbBreakoutNameColumnWidth.SelectedItem = "Automatic"
                    .cbBreakoutFont.SelectedItem = "Large"
                    Assert.Equal(10.25F, Breakout.dgStandingsBreakout.Font.Size)
                    Assert.Equal({32, 75, 68, 110}, Breakout.dgStandingsBreakout.Columns.Cast(Of DataGridViewColumn)().Take(4).Select(Function(c) c.Width))
                    .cbBreakoutNameColumnWidth.SelectedItem = "Extra Large"
                    Assert.Equal(115, Breakout.dgStandingsBreakout.Columns(1).Width)
                    .cbScrollSpeed.SelectedItem = "Fast"
                    .cbAutoScroll.Checked = True
                    Assert.True(.DataGridScroller.Enabled AndAlso .DataGridScroller2.Enabled)
                    Assert.Equal({700, 700}, {.DataGridScroller.Interval, .DataGridScroller2.Interval})
                End With
            End Sub, Ties)
    End Sub

    ' JOBS 10: the marquee's lines cycle in the breakout window's ticker box, each one scrolled as it
    ' shows; speed, colour and font apply, the data can come by machines, and it can be switched off.
    <Fact>
    Public Sub MarqueeCyclesItsLinesInTheBreakoutWindow()
        Run(Sub()
                OpenThroughFileMenu()
                With MainWindow
                    .cbTickerSpeed.SelectedItem = "Fast"
                    .StandingsBreakoutWindowToolStripMenuItem.PerformClick()
                    Assert.Equal("TIES", Breakout.txtTicker1.Text)
                    Assert.True(.ScrollTimer1.Enabled)
                    Pump(1700)
                    Assert.Equal(.TickerListbox1.Items(1), Breakout.txtTicker1.Text)
                    Assert.True(.ScrollTimer1.Enabled)
                    .cbMarqueeColor.SelectedItem = "Green"
                    .cbMarqueeFont.SelectedItem = "Arcade"
                    Assert.Equal(Color.Lime, Breakout.txtTicker1.ForeColor)
                    Assert.Equal(34.0F, Breakout.txtTicker1.Font.Size)
                    .rbMarqueeDataMachines.Checked = True
                    Assert.Equal("CURRENT LEADERS", .TickerListbox1.Items(1))
                    .rbMarqueeDataPlayers.Checked = True
                    .cbTickerEnabled.Checked = False
                    Assert.Equal("TOURNAMENT STANDINGS", Breakout.txtTicker1.Text)
                    Assert.False(.TickerTimer1.Enabled)
                End With
            End Sub, Ties)
    End Sub

    ' The marquee's lines: places, each tied player on a line of its own, high score, lowest score
    ' above 1 and last place; by machines, each leader, ties included, on a low-score machine too.
    <Fact>
    Public Sub MarqueeLinesByPlayersAndByMachines()
        Run(Sub()
                OpenThroughFileMenu()
                With MainWindow
                    .txtPlayerDisplayCount.Value = 5
                    .cbFunnyStats.Checked = True
                    Assert.Equal({"TIES", "1ST PLACE: BEN" & vbCrLf & "9 POINTS | 2-2 GAMES PLAYED", "2ND PLACE: ANN" & vbCrLf & "8 POINTS | 2-2 GAMES PLAYED", "3RD PLACE: DEE" & vbCrLf & "5 POINTS | 1-2 GAMES PLAYED",
                                  "5TH PLACE: CAL" & vbCrLf & "4 POINTS | 1-2 GAMES PLAYED", "5TH PLACE: EVE" & vbCrLf & "4 POINTS | 2-2 GAMES PLAYED", "HIGH SCORE: ANN" & vbCrLf & "500 ON ALPHA",
                                  "LOWEST SCORE: BEN" & vbCrLf & "30 ON BETA [LOW SCORE]", "LAST PLACE: CAL" & vbCrLf & "4 POINTS | 1-2 GAMES PLAYED"}, .TickerListbox1.Items.Cast(Of String)())
                    .rbMarqueeDataMachines.Checked = True
                    Assert.Equal({"TIES", "CURRENT LEADERS", "ALPHA: ANN" & vbCrLf & "500", "BETA [LOW SCORE]: BEN" & vbCrLf & "30", "BETA [LOW SCORE]: DEE" & vbCrLf & "30"}, .TickerListbox1.Items.Cast(Of String)())
                End With
            End Sub, Ties)
    End Sub

    ' JOBS 11: each paid place gets its share of the pot, in the Payout column of Standings and in
    ' the payout results from the button and from the View menu; shares that do not add up to 1
    ' are refused with their sum; players tied at a paid place are each listed.
    <Fact>
    Public Sub PayoutsGoToThePaidPlaces()
        Run(Sub()
                OpenThroughFileMenu()
                With MainWindow
                    .OptionsToolStripMenuItem.PerformClick()
                    .TabControl2.SelectedTab = .tabPayout
                    .txtPayoutPot.Text = "1000" : .txtPayoutHouse.Text = ".1" : .txtPayout3.Text = ".1"
                    .Button4.PerformClick()
                    Assert.Equal(New Object() {"$500", "$300", "$100", "$0", "$0"}, Values(.dgStandings, 4))
                    .TournamentPayoutResultsToolStripMenuItem.PerformClick()
                    .txtPayout3.Text = "0"
                    .TournamentPayoutResultsToolStripMenuItem.PerformClick()
                    .txtPayout5.Text = ".1"
                    .TournamentPayoutResultsToolStripMenuItem.PerformClick()
                End With
            End Sub, Ties)
        Dim results As String = "House Payout: $100" & vbCrLf & vbCrLf & "Ben: $500" & vbCrLf & "Ann: $300" & vbCrLf & "Dee: $100" & vbCrLf
        Assert.Equal({results, results, "Please correct the payout percentages on the options tab.  Percentages should be entered as decimals (example .10) and should add up to 1 or 100%.  Your percentages add up to 0.9.",
                      "House Payout: $100" & vbCrLf & vbCrLf & "Ben: $500" & vbCrLf & "Ann: $300" & vbCrLf & "Cal: $100" & vbCrLf & "Eve: $100" & vbCrLf}, Shown)
    End Sub

    ' JOBS 19: View, Options and View, Runtime Utilities switch the main tab.
    <Fact>
    Public Sub ViewMenuSwitchesTheTab()
        Run(Sub()
                MainWindow.Show()
                MainWindow.OptionsToolStripMenuItem.PerformClick()
                Assert.Equal("Options", MainWindow.TabControl1.SelectedTab.Text)
                MainWindow.RuntimeUtilitiesToolStripMenuItem.PerformClick()
                Assert.Equal("Runtime Utilities", MainWindow.TabControl1.SelectedTab.Text)
            End Sub)
    End Sub
End Class
