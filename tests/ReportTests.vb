Imports System.IO
Imports System.Net.Sockets

' Score sheets, the final stats sheet, publishing, the sign, help and exit.
Public Class ReportTests
    ' JOBS 14: Tools, Generate Blank Score Sheet, Player and Team write their RTF files into the
    ' tournament folder and hand them to the desktop: 70-column rows on the player sheet; on the team
    ' sheet spacers after odd machines, page breaks after even ones, and neither after the last.
    <Fact>
    Public Sub BlankScoreSheetsAreWrittenAndHandedOver()
        Dim trn As String = CopyOfExample("Sheets")
        Run(Sub()
                OpenThroughFileMenu()
                MainWindow.PlayerScoreSheetToolStripMenuItem.PerformClick()
                MainWindow.TeamScoreSheetToolStripMenuItem.PerformClick()
            End Sub, trn)
        Dim header As String() = {"{\rtf1\ansi\deff0 {\fonttbl {\f0 Courier;}}", "{\colortbl;\red0\green0\blue0;\red255\green0\blue0;}", "\tx720\tx1440\tx2880\tx5760"}
        Dim players As String() = {"\fs20 Player 1 Name:_____________________________ Score:_____________________________ \line\line\line", "\fs20 Player 2 Name:_____________________________ Score:_____________________________ \line\line\line",
                                   "\fs20 Player 3 Name:_____________________________ Score:_____________________________ \line\line\line", "\fs20 Player 4 Name:_____________________________ Score:_____________________________ \line\line\line"}
        Dim team As New List(Of String)(header)
        For Each machine In {"Centipede", "Galaga", "Joust [Low Score]"}
            team.Add("\fs48\b " & machine & "\b0\line ")
            team.Add("\fs28 Fenmenix's Example Tournament - Team Score Sheet\line\line")
            team.AddRange(players)
            If machine = "Centipede" Then team.Add("\fs28\line\line\line\line\line\line\line\line\line\line\line\line\line")
            If machine = "Galaga" Then team.Add("\page")
        Next
        team.Add("}")
        Assert.Equal(header.Concat({"\fs48\b Fenmenix's Example Tournament\b0\line", "\fs40 Player Score Sheet\line\line", "\fs20 Player Name:_____________________________ \line\line\line\line",
                                    "\fs20 Centipede:____________________________________________________________ \line\line\line", "\fs20 Galaga:_______________________________________________________________ \line\line\line",
                                    "\fs20 Joust [Low Score]:____________________________________________________ \line\line\line", "}"}), File.ReadAllLines(Folder & "Fenmenix's Example Tournament Blank Player Scoresheet.rtf"))
        Assert.Equal(team, File.ReadAllLines(Folder & "Fenmenix's Example Tournament Blank Team Scoresheet.rtf"))
        Assert.Equal(2, Shown.Where(Function(m) m.StartsWith("Blank scoresheet saved as ")).Count())
    End Sub

    ' JOBS 15: Tools, Generate Final Stats Sheet writes the breakout standings as tab-separated text
    ' under an .xls name, says where, and hands it to the desktop.
    <Fact>
    Public Sub FinalStatsSheetHoldsTheBreakoutStandings()
        Dim ties As String = InFolder("Ties.trn", "Ties.trn")
        Run(Sub()
                OpenThroughFileMenu()
                HandsOver(AddressOf MainWindow.GenerateFinalStatsSheetToolStripMenuItem.PerformClick)
            End Sub, ties)
        Assert.Equal({"#" & vbTab & "Name" & vbTab & "Total Points" & vbTab & "Alpha" & vbTab & "Beta [Low Score]", "1" & vbTab & "Ben" & vbTab & "9" & vbTab & "300" & vbTab & "30", "2" & vbTab & "Ann" & vbTab & "8" & vbTab & "500" & vbTab & "40"},
                     File.ReadAllLines(Folder & "Ties - 2026-12-15 - Final Results.xls").Take(3))
        Assert.StartsWith("Final results sheet saved as Ties - 2026-12-15 - Final Results.xls", Shown.Single())
    End Sub

    ' The grid export takes the delimiter out of names and values and writes the header row only
    ' when asked; a line put at a position goes ahead of the line there; strip keeps a name fit for
    ' a file name.
    <Fact>
    Public Sub ExportRules()
        Dim grid As New DataGridView() With {.AllowUserToAddRows = False}
        grid.Columns.Add("Name, first", "Name")
        grid.Columns.Add("Points", "Points")
        grid.Rows.Add("Smith, Jo", 7)
        Dim csv As String = Folder & "export.csv"
        Directory.CreateDirectory(Folder)
        MainWindow.subExportDGVToCSV(csv, grid, True, ",")
        MainWindow.AppendAtPosition(csv, 1, "inserted")
        Assert.Equal("Name first,Points" & vbCrLf & "inserted" & vbCrLf & "Smith Jo,7", File.ReadAllText(csv))
        MainWindow.subExportDGVToCSV(csv, grid)
        MainWindow.AppendAtPosition(csv, 5, "past the end")
        Assert.Equal("Smith Jo,7", File.ReadAllText(csv))
        Assert.Equal("SpringOpen2Finals", MainWindow.strip("Spring Open #2: 'Finals'?"))
    End Sub

    ' JOBS 16: Tools, Publish Final Scores uploads the results with their header block to the
    ' scoreboard server and offers the link it answers, where the results can be read; the
    ' temporary CSV is removed.
    <Fact>
    Public Sub PublishUploadsTheResultsAndOffersTheLink()
        Dim ties As String = InFolder("Ties.trn", "Ties.trn")
        Using server As Process = StartScoreboard(Folder & "published")
            Run(Sub()
                    OpenThroughFileMenu()
                    MainWindow.PublishFinalScoresToolStripMenuItem.PerformClick()
                End Sub, ties, "Yes", "Cancel")
            Assert.StartsWith("You are about to publish your final scores", Shown(0))
            Assert.StartsWith("http://127.0.0.1:18080/results/Ties-", Shown(1))
            Dim published As String() = New Net.WebClient().DownloadString(Shown(1)).Split({vbCrLf}, StringSplitOptions.None)
            Assert.Equal({"Tournament Information, ", "Tournament Name:,Ties", "Tournament Date:," & FormatDateTime(#12/15/2026#, DateFormat.ShortDate)}, published.Take(3))
            Assert.Equal({"Results:", "#,Name,Total Points,Alpha,Beta [Low Score]", "1,Ben,9,300,30"}, published.Skip(8).Take(3))
            server.Kill()
        End Using
        Assert.Empty(Directory.GetFiles(Folder, "Ties-*.csv"))
    End Sub

    ' An answer from the server that is not a link is shown as it is.
    <Fact>
    Public Sub PublishShowsAnAnswerThatIsNotALink()
        Dim ties As String = InFolder("Ties.trn", "Ties.trn")
        Using server As Process = StartScoreboard(ties)
            Run(Sub()
                    OpenThroughFileMenu()
                    MainWindow.PublishFinalScoresToolStripMenuItem.PerformClick()
                End Sub, ties, "Yes")
            server.Kill()
        End Using
        Assert.StartsWith("The results could not be stored", Shown(1))
    End Sub

    ' The scoreboard stand-in, on the port that tests.runsettings points http_proxy at.
    Private Function StartScoreboard(store As String) As Process
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & BuildFolder & "Scoreboard.exe"" 18080 """ & store & """") With {.UseShellExecute = False})
        For attempt = 1 To 100
            Try
                Using New TcpClient("127.0.0.1", 18080)
                End Using
                Return server
            Catch notYet As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return server
    End Function

    ' JOBS 17: the sign on its COM port gets the standby message once enabled, and after a refresh,
    ' once the delay passes, the tournament name with its transition, the custom message, the
    ' ticker lines and the PSA; with no sign on the port the error shows and the controls reset.
    <Fact>
    Public Sub SignGetsTheStandbyMessageThenTheTickerLines()
        Dim signs As String = Environment.GetEnvironmentVariable("BETABRITE_DIR") & "/"
        Directory.CreateDirectory(signs)
        File.Delete(signs & "COM4")
        File.WriteAllText(signs & "COM3", "")
        Dim ties As String = InFolder("Ties.trn", "Ties.trn")
        Run(Sub()
                MainWindow.Show()
                With MainWindow
                    .OptionsToolStripMenuItem.PerformClick()
                    .TabControl2.SelectedTab = .tabBetaBrite
                    .txtBetaBritePort.Value = 4
                    .cbBetaBriteEnabled.Checked = True
                    Assert.False(.cbBetaBriteEnabled.Checked OrElse .cbBetaBritePSA.Enabled)
                    Assert.True(.txtBetaBritePort.Enabled)
                    .txtBetaBritePort.Value = 3
                    .txtStandbyMessage.Text = "WELCOME"
                    .cbBetaBriteEnabled.Checked = True
                    Assert.Equal("Connected!", .lBetaBriteConnected.Text)
                    .txtStandbyMessage.Text = "BACK SOON"
                    .Button6.PerformClick()
                    .cbTourNameTransition.SelectedItem = "Fireworks"
                    .cbBetaBritePSA.SelectedItem = "NoSmoking"
                    .txtBetaBriteCustomMessage.Text = "FREE PLAY"
                    .bBetaBriteCustomMessageSet.PerformClick()
                    .txtBetaBriteDelay.Text = "0"
                    .bSetBetaBriteDelay.PerformClick()
                    .bSecondaryBetaBriteHelp.PerformClick()
                    OpenThroughFileMenu()
                    Pump(500)
                End With
            End Sub, "Yes", "OK", "Yes", "OK", "OK", "OK", "OK", ties)
        Assert.Equal({"Display CompressedRotate: WELCOME", "Display CompressedRotate: BACK SOON", "Memory A 8192", "Text Special Fireworks: TIES", "Text Rotate None: FREE PLAY",
                      "Text Rotate None: 1ST PLACE: BEN  |  9 POINTS  |  2-2 GAMES PLAYED", "Text Rotate None: 2ND PLACE: ANN  |  8 POINTS  |  2-2 GAMES PLAYED", "Text Rotate None: 3RD PLACE: DEE  |  5 POINTS  |  1-2 GAMES PLAYED",
                      "Text Rotate None: HIGH SCORE: ANN  |  500 ON ALPHA", "Text Special NoSmoking: ", "End A"}, File.ReadAllLines(signs & "COM3"))
        Assert.StartsWith("There was an error communicating with your BetaBrite Sign.", Shown(1))
        Assert.Equal({"Standby Message Updated.", "Custom Message Saved.", "The Display Delay Time is now set to 0 seconds."}, Shown.Skip(3).Take(3))
        Assert.StartsWith("This enables the functionality for a secondary BetaBrite Display.", Shown(6))
    End Sub

    ' A transition name the sign does not know, or none at all, falls back to Sparkle.
    <Fact>
    Public Sub SpecialTransitionFallsBackToSparkle()
        Assert.Equal({BetaBrite.Protocol.Transition.Balloon, BetaBrite.Protocol.Transition.Sparkle, BetaBrite.Protocol.Transition.Sparkle},
                     {MainWindow.GetSpecialTransition("Balloon"), MainWindow.GetSpecialTransition("Confetti"), MainWindow.GetSpecialTransition(Nothing)})
    End Sub

    ' JOBS 18: About shows the program's version; the Score Entry Validation ? explains itself; the
    ' user guide, update and donation links are handed to the desktop, the donation only on Yes;
    ' File, Exit asks first and closes the window on Yes.
    <Fact>
    Public Sub HelpLinksAndExit()
        Dim window As ArcadeTournamentManager.frmTournament = Nothing
        Run(Sub()
                window = MainWindow
                window.Show()
                window.AboutToolStripMenuItem.PerformClick()
                window.OptionsToolStripMenuItem.PerformClick()
                window.Button1.PerformClick()
                HandsOver(AddressOf window.menuOnlineUserGuide.PerformClick)
                HandsOver(AddressOf window.CheckForUpgradeToolStripMenuItem.PerformClick)
                window.DONATEToolStripMenuItem.PerformClick()
                HandsOver(AddressOf window.DONATEToolStripMenuItem.PerformClick)
                window.ExitToolStripMenuItem.PerformClick()
                Assert.True(window.Visible)
                window.ExitToolStripMenuItem.PerformClick()
            End Sub, "OK", "OK", "No", "Yes", "No", "Yes")
        Assert.True(window.IsDisposed)
        Assert.Contains("Version: " & GetType(ArcadeTournamentManager.frmTournament).Assembly.GetName().Version.ToString() & vbCrLf, Shown(0))
        Assert.StartsWith("Score Entry Validation, when enabled", Shown(1))
        Assert.Equal({"Are you sure that you want to Exit?", "Are you sure that you want to Exit?"}, Shown.Skip(4))
    End Sub
End Class
