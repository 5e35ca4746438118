Imports System.IO

''' <summary>
''' Each test hands Run its steps and then its replies; each modal dialog that opens takes the next
''' reply in order, so a reply list must follow the order in which the steps raise dialogs.
''' </summary>
Public Class TournamentFileTests
    ' JOBS 2: File, New Tournament: entries with their checks, then Start Tournament writes the file
    ' and opens it in the main window; a name with a slash and the same name the next time are refused.
    <Fact>
    Public Sub NewTournamentWritesTheFileAndOpensIt()
        ' The file name is built from the date as year-month-day and the tournament name, so the
        ' date and the name set below must match it.
        Dim trn As String = Folder & "2026-12-01-Winter Open.trn"
        ' The file is removed first so that the first Start succeeds and the second one meets an
        ' existing file.
        File.Delete(trn)
        ' No replies are given, so every message box is closed with OK.
        Run(Sub()
                MainWindow.Show()
                MainWindow.NewTournamentToolStripMenuItem.PerformClick()
                With SetupWindow
                    ' Clearing both lists means the counts and rows in the file come only from the
                    ' entries added below.
                    .lbPlayers.Items.Clear()
                    .lbMachines.Items.Clear()
                    ' The empty name draws the "enter a name" message and the second Amy draws the
                    ' duplicate message. Temp is added only so that it can be removed.
                    For Each name In {"", "Zoe", "Amy", "Amy", "Temp"}
                        .txtPlayerName.Text = name
                        .btAddPlayer.PerformClick()
                    Next
                    ' The file expects Amy before Zoe, although Zoe was added first.
                    .lbPlayers.SelectedItem = "Temp"
                    .btRemovePlayer.PerformClick()
                    ' A click with an empty machine name should only draw the message, not add an
                    ' entry.
                    .btAddMachine.PerformClick()
                    ' With two rounds and Low Score on, one entry turns into two: Tron [R1] [Low
                    ' Score] and Tron [R2] [Low Score], which makes MachineCount 3.
                    .txtMachineName.Text = "Tron" : .cbRounds.SelectedItem = "2" : .cbLowScore.SelectedItem = "Yes"
                    .btAddMachine.PerformClick()
                    ' Rounds and Low Score are reset so that Asteroids gets no suffix. The second
                    ' Asteroids draws the duplicate-machine message.
                    .cbRounds.SelectedItem = "1" : .cbLowScore.SelectedItem = "No"
                    For Each name In {"Asteroids", "Asteroids"}
                        .txtMachineName.Text = name
                        .btAddMachine.PerformClick()
                    Next
                    ' The slash draws the file-name message, and nothing is written.
                    .txtTourName.Text = "Winter/Open"
                    .Button1.PerformClick()
                    .txtTourName.Text = "Winter Open"
                    ' This date gives both the TournamentDate header and the prefix of the file
                    ' name.
                    .dtpTourDate.Value = New Date(2026, 12, 1)
                    .Button1.PerformClick()
                    ' The expected layout is key||value headers, then the player list, then the
                    ' machine list, then one player||machine||0 row for each pair. Players form
                    ' the outer loop and machines the inner loop, so 2 × 3 gives 6 rows.
                    Assert.Equal({"TournamentName||Winter Open", "TournamentDate||2026-12-01", "PlayerCount||2", "MachineCount||3", "///PlayerList", "Amy", "Zoe", "///MachineList", "Asteroids", "Tron [R1] [Low Score]", "Tron [R2] [Low Score]", "///TourData",
                                  "Amy||Asteroids||0", "Amy||Tron [R1] [Low Score]||0", "Amy||Tron [R2] [Low Score]||0", "Zoe||Asteroids||0", "Zoe||Tron [R1] [Low Score]||0", "Zoe||Tron [R2] [Low Score]||0"}, File.ReadAllLines(trn))
                    Assert.Equal("Winter Open", MainWindow.lblTourName.Text)
                    ' Four grid columns are expected for this two-player, three-machine
                    ' tournament.
                    Assert.Equal(4, MainWindow.dgScores.Columns.Count)
                    ' The With block still holds the same setup window, so the same name and date
                    ' are offered again and hit the file just written.
                    MainWindow.NewTournamentToolStripMenuItem.PerformClick()
                    .Button1.PerformClick()
                End With
            End Sub)
        ' The six refusals appear in the order they were caused, and the accepted steps add no
        ' message box.
        Assert.Equal({"Please enter a player name before adding.", "Please enter a player that does not already exist in your list.", "Please enter a machine name before adding.",
                      "Please enter a machine that does not already exist in your list.", "Tournament Name cannot contain a character that is not allowed in a file name.", "Tournament Name already exists.  Please enter a new tournament name."}, Shown)
    End Sub

    ' JOBS 3: the setup window's lists are exported to a text file and imported from one; a locked
    ' file is passed over.
    <Fact>
    Public Sub PlayerAndMachineListsExportAndImport()
        Dim players As String = Folder & "players.txt"
        Dim machines As String = Folder & "machines.txt"
        Directory.CreateDirectory(Folder)
        ' Export must create the players file itself.
        File.Delete(players)
        ' The blank middle line checks that import drops empty lines.
        File.WriteAllLines(machines, {"Defender", "", "Robotron"})
        Run(Sub()
                SetupWindow.Show()
                SetupWindow.lbPlayers.Items.Clear()
                SetupWindow.lbPlayers.Items.AddRange({"Kim", "Lee"})
                SetupWindow.bExportPlayerList.PerformClick()
                ' While this lock is held, the first import cannot read the file and must not add
                ' anything.
                Using locked As New FileStream(machines, FileMode.Open, FileAccess.Read, FileShare.None)
                    SetupWindow.bImportMachineList.PerformClick()
                End Using
                SetupWindow.bImportMachineList.PerformClick()
                ' The second import adds only the two non-empty names.
                Assert.Equal({"Defender", "Robotron"}, SetupWindow.lbMachines.Items.Cast(Of String)())
            End Sub, players, "OK", machines, machines)
        Assert.Equal({"Kim", "Lee"}, File.ReadAllLines(players))
        ' Neither import shows a message, including the one that failed on the lock.
        Assert.Equal({"Export Sucessful."}, Shown)
    End Sub

    ' JOBS 5: a score is checked, confirmed, written through the backup file and shown, and the next
    ' machine is selected; a score with thousands separators is stored whole; a nonzero score is kept when the overwrite is refused; a click in the
    ' score grid and the Enter key reach the same submit.
    <Fact>
    Public Sub SubmitScoreRewritesTheFile()
        ' A fresh copy keeps the example unchanged for the other tests.
        Dim trn As String = CopyOfExample("Submit")
        Run(Sub()
                OpenThroughFileMenu()
                With MainWindow
                    ' A non-numeric score draws the numbers-only message, which the first OK
                    ' closes.
                    .txtScore.Text = "lots"
                    .btSubmit.PerformClick()
                    ' The confirmation box shows the score as typed, with its comma, while the
                    ' grid and file store 50000.
                    .cbPlayerName.SelectedItem = "Carol" : .cbMachineName.SelectedItem = "Galaga" : .txtScore.Text = "50,000"
                    .btSubmit.PerformClick()
                    Assert.Equal(50000L, .dgScores.Rows(2).Cells(2).Value)
                    ' Galaga is followed by Joust [Low Score] in the machine order, so the submit
                    ' moves the selection to it.
                    Assert.Equal("Joust [Low Score]", .cbMachineName.SelectedItem)
                    ' Alice already has 45200 on Centipede, so after her confirmation an overwrite
                    ' warning appears. The No reply keeps 45200.
                    .cbPlayerName.SelectedItem = "Alice" : .cbMachineName.SelectedItem = "Centipede" : .txtScore.Text = "1"
                    .btSubmit.PerformClick()
                    ' Column 1 is Centipede and row 3 is Dave, so the click should select both in
                    ' the combos.
                    .dgScores.CurrentCell = .dgScores(1, 3)
                    Raise(.dgScores, "CellClick", New DataGridViewCellEventArgs(1, 3))
                    Assert.Equal({"Dave", "Centipede"}, {.cbPlayerName.SelectedItem, .cbMachineName.SelectedItem})
                    .txtScore.Text = "30000"
                    ' The Enter key in the score box submits just as the button does.
                    Raise(.txtScore, "KeyPress", New KeyPressEventArgs(ChrW(Keys.Return)))
                    Assert.Equal(30000L, .dgScores.Rows(3).Cells(1).Value)
                End With
            End Sub, trn, "OK", "Yes", "Yes", "No", "Yes")
        Dim lines As String() = File.ReadAllLines(trn)
        ' The score rows start at index 14, after 4 headers, the player-list marker, 4 players,
        ' the machine-list marker, 3 machines and the data marker. Row index = 14 + player × 3 +
        ' machine, so Carol (2) on Galaga (1) is 21 and Dave (3) on Centipede (0) is 23.
        Assert.Equal({"Alice||Centipede||45200", "Carol||Galaga||50000", "Dave||Centipede||30000"}, {lines(14), lines(21), lines(23)})
        ' After each write the backup file and the tournament file hold the same text.
        Assert.Equal(File.ReadAllText(Folder & "TourFileBackup.txt"), File.ReadAllText(trn))
        Assert.Equal("Please enter only numbers in the score field.", Shown(0))
        Assert.Contains("Player: Carol" & vbCrLf & "Score:  50,000", Shown(1))
        Assert.StartsWith("You are about to overwrite an original score of 45200 with 1.", Shown(3))
    End Sub

    ' Cancel in File, Open Existing Tournament keeps the open tournament: the next score goes to its file.
    <Fact>
    Public Sub CancelledOpenKeepsTheOpenTournament()
        Dim trn As String = CopyOfExample("Kept")
        Run(Sub()
                OpenThroughFileMenu()
                ' The second open is cancelled by the Cancel reply.
                OpenThroughFileMenu()
                With MainWindow
                    Assert.Equal(trn, .txtTourFile.Text)
                    .cbPlayerName.SelectedItem = "Carol" : .cbMachineName.SelectedItem = "Galaga" : .txtScore.Text = "50000"
                    .btSubmit.PerformClick()
                End With
            End Sub, trn, "Cancel", "Yes")
        ' Index 21 is Carol's Galaga row, so the score landed in the tournament that was already
        ' open.
        Assert.Equal("Carol||Galaga||50000", File.ReadAllLines(trn)(21))
    End Sub

    ' JOBS 12: the runtime utilities refuse an empty name, a name already used, a player name holding
    ' a machine name, a machine name holding a player name and a missing choice, and leave the file.
    <Fact>
    Public Sub RuntimeUtilitiesRefuseBadNames()
        Dim trn As String = CopyOfExample("Refusals")
        ' The text is captured now so that the end of the test can show that no refusal touched
        ' the file.
        Dim before As String = File.ReadAllText(trn)
        Run(Sub()
                OpenThroughFileMenu()
                MainWindow.RuntimeUtilitiesToolStripMenuItem.PerformClick()
                With MainWindow
                    ' "Galaga Grace" holds the machine name Galaga. "bob" draws the same-name
                    ' message for Bob, so that comparison ignores case.
                    For Each name In {"", "Galaga Grace", "bob"}
                        .txtNewPlayer.Text = name
                        .btAddPlayer.PerformClick()
                    Next
                    ' "Super Alice" holds a player name, and "galaga" matches Galaga without
                    ' regard to case.
                    For Each name In {"", "Super Alice", "galaga"}
                        .txtNewMachine.Text = name
                        .bAddMachine.PerformClick()
                    Next
                    ' With nothing selected, remove player, replace and remove machine each draw
                    ' their own message.
                    .btRemovePlayer.PerformClick()
                    .bReplace.PerformClick()
                    .Button5.PerformClick()
                    .cbOriginalMachine.SelectedItem = "Galaga"
                    ' A machine is chosen but the replacement is empty, so only the last message
                    ' appears.
                    .txtReplacementMachine.Text = ""
                    .bReplace.PerformClick()
                End With
            End Sub, trn)
        Assert.Equal({"Please enter a new player's name.", "Player name cannot contain the name of a tournament machine.", "Player name cannot have the same exact name as another player.",
                      "Please enter a new machine's name.", "Machine name cannot contain the name of a tournament player.", "Machine name cannot have the same exact name as another machine.",
                      "Please select a player to remove.", "Please select the machine to be replaced in the tournament.", "Please select the machine to be removed in the tournament.",
                      "Please enter a replacement machine."}, Shown)
        Assert.Equal(before, File.ReadAllText(trn))
    End Sub

    ' How each utility rewrites the file: counts, lists, and one score row per player and machine in
    ' the order the file is read back, a machine whose name lies inside another's left alone; each
    ' says what it did.
    <Fact>
    Public Sub RuntimeUtilitiesRewriteTheFileInReadOrder()
        Dim trn As String = CopyOfExample("Utilities")
        Run(Sub()
                OpenThroughFileMenu()
                MainWindow.RuntimeUtilitiesToolStripMenuItem.PerformClick()
                With MainWindow
                    .txtNewPlayer.Text = "Erin"
                    .btAddPlayer.PerformClick()
                    ' Joust and Galaga II are accepted even though Joust [Low Score] and Galaga
                    ' exist, since each lies inside another name without equalling it.
                    For Each name In {"Joust", "Galaga II"}
                        .txtNewMachine.Text = name
                        .bAddMachine.PerformClick()
                    Next
                    ' Joust is replaced by Defender, and Joust [Low Score] keeps its place and
                    ' scores.
                    .cbOriginalMachine.SelectedItem = "Joust" : .txtReplacementMachine.Text = "Defender"
                    .bReplace.PerformClick()
                    ' Removing Galaga must leave Galaga II alone.
                    .cbOriginalMachine.SelectedItem = "Galaga"
                    .Button5.PerformClick()
                    .cbRemovePlayer.SelectedItem = "Bob"
                    .btRemovePlayer.PerformClick()
                    Assert.Equal({"Alice", "Carol", "Dave", "Erin"}, .cbPlayerName.Items.Cast(Of String)())
                    ' The combo is alphabetical, while the file keeps the order in which machines
                    ' were added.
                    Assert.Equal({"Centipede", "Defender", "Galaga II", "Joust [Low Score]"}, .cbMachineName.Items.Cast(Of String)())
                    ' With Bob gone, Carol is row 1, and column 2 is Joust [Low Score], which
                    ' holds 2750.
                    Assert.Equal(2750L, .dgScores.Rows(1).Cells(2).Value)
                End With
            End Sub, trn, "OK", "OK", "OK", "OK", "Yes", "OK", "Yes", "OK")
        ' New players and new machines get 0 in every row, and the removed player's and machine's
        ' rows are gone.
        Assert.Equal({"TournamentName||Fenmenix's Example Tournament", "TournamentDate||2010-10-26", "PlayerCount||4", "MachineCount||4", "///PlayerList", "Alice", "Carol", "Dave", "Erin",
                      "///MachineList", "Centipede", "Joust [Low Score]", "Defender", "Galaga II", "///TourData",
                      "Alice||Centipede||45200", "Alice||Joust [Low Score]||3200", "Alice||Defender||0", "Alice||Galaga II||0", "Carol||Centipede||52750", "Carol||Joust [Low Score]||2750", "Carol||Defender||0", "Carol||Galaga II||0",
                      "Dave||Centipede||29100", "Dave||Joust [Low Score]||0", "Dave||Defender||0", "Dave||Galaga II||0", "Erin||Centipede||0", "Erin||Joust [Low Score]||0", "Erin||Defender||0", "Erin||Galaga II||0"}, File.ReadAllLines(trn))
        ' The filter keeps only the result messages and leaves out the confirmations.
        Assert.Equal({"Erin has been added to the current tournament.", "Joust has been added to the current tournament.", "Galaga II has been added to the current tournament.", "Joust has been replaced by Defender.",
                      "Galaga has been Removed from the tournament.", "Bob has been removed from the current tournament."}, Shown.Where(Function(m) m.Contains(" has been ")))
    End Sub

    ' A file with fewer score rows than players times machines shows the read error, and the window
    ' stays usable: the next tournament opens.
    <Fact>
    Public Sub MissingScoreRowsShowTheErrorAndTheWindowStaysUsable()
        Dim broken As String = CopyOfExample("Broken")
        ' Twenty lines keep the 14 header and list lines but only 6 of the 12 score rows.
        File.WriteAllLines(broken, File.ReadAllLines(broken).Take(20))
        Dim good As String = CopyOfExample("Good")
        Run(Sub()
                OpenThroughFileMenu()
                ' After the read error, submit and the tabs are still enabled.
                Assert.True(MainWindow.btSubmit.Enabled AndAlso MainWindow.TabControl1.Enabled)
                OpenThroughFileMenu()
                ' Dave's Galaga score proves that the good file loaded completely.
                Assert.Equal(48800L, MainWindow.dgScores.Rows(3).Cells(2).Value)
            End Sub, broken, "OK", good)
        ' The only message is the read error.
        Assert.Single(Shown)
    End Sub

    ' JOBS 13: File, Backup Tournament Data copies the .trn into the chosen folder.
    <Fact>
    Public Sub BackupCopiesTheTournamentIntoTheChosenFolder()
        Dim trn As String = CopyOfExample("Backup")
        Dim backups As String = Folder & "backups/"
        Directory.CreateDirectory(backups)
        File.Delete(backups & "Backup.trn")
        Run(Sub()
                OpenThroughFileMenu()
                ' The folder is given without its trailing slash, just as a folder browser returns
                ' it.
                MainWindow.FolderBrowser.SelectedPath = backups.TrimEnd("/"c)
                MainWindow.ToolStripMenuItem3.PerformClick()
            End Sub, trn, "OK", "OK")
        ' The copy keeps the tournament file's name.
        Assert.Equal(File.ReadAllText(trn), File.ReadAllText(backups & "Backup.trn"))
    End Sub
End Class
