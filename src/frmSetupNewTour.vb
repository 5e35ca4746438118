''' <summary>
''' Collects a tournament's name, date, players and machines, writes them to a new .trn file, and
''' hands that file to frmTournament. Players and machines build up in two list boxes, either typed
''' in (by button or Enter key) or imported from text files. Each machine entry expands into one
''' entry per round, with an optional low-score tag. The create button checks the inputs, sorts both
''' lists and writes the file: header fields, both lists, then one zero-score row for each
''' player-machine pair. It then fills frmTournament's file path box, refreshes that form and hides
''' this one.
''' </summary>
Public Class frmSetupNewTour
  ''' <summary>
  ''' The tournament folder sits under the user's Documents folder and is created on demand when a
  ''' tournament is created. The import and export dialogs use frmTournament.szTRNDirectory instead
  ''' of this field.
  ''' </summary>
  Dim szMyDocuments As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
  Dim szTRNDirectory As String = szMyDocuments & "\Arcade Tournament Manager Files\"


  ''' <summary>
  ''' Rejects an empty name or one already in the list; Items.Contains compares strings exactly, so
  ''' names differing only in case both get in. On success it clears and refocuses the box, ready
  ''' for the next entry. Callers ignore the return value.
  ''' </summary>
  Private Function AddPlayer(ByVal PlayerName As String)
    If PlayerName = "" Then
      MsgBox("Please enter a player name before adding.") : txtPlayerName.Focus()
    ElseIf lbPlayers.Items.Contains(PlayerName) Then
      MsgBox("Please enter a player that does not already exist in your list.")
      txtPlayerName.Focus()
    Else
      lbPlayers.Items.Add(PlayerName)
      lbPlayers.Refresh()
      txtPlayerName.Text = ""
      txtPlayerName.Focus()
    End If
  End Function

  Private Function AddMachine(ByVal MachineName As String)
    Dim szName As String = MachineName
    If MachineName = "" Then
      MsgBox("Please enter a machine name before adding.")
      txtMachineName.Focus()
    ElseIf lbMachines.Items.Contains(MachineName & If(CInt(cbRounds.SelectedItem) > 1, " [R1]", "") & If(cbLowScore.SelectedItem = "Yes", " [Low Score]", "")) Then
      MsgBox("Please enter a machine that does not already exist in your list.")
      txtMachineName.Focus()
    Else
      Dim intCounter As Integer = 1
      Dim intRounds As Integer = CInt(cbRounds.SelectedItem)
      ' With several rounds, one entry per round is added. For example, "Foo" with 3 rounds and
      ' low score gives "Foo [R1] [Low Score]", "Foo [R2] [Low Score]" and "Foo [R3] [Low Score]".
      If intRounds > 1 Then
        While intCounter <= intRounds
          szName = MachineName & " [R" & intCounter & "]"
          If cbLowScore.SelectedItem = "Yes" Then szName &= " [Low Score]"
          lbMachines.Items.Add(szName)
          intCounter += 1
        End While
      Else
        ' With one round (or a selection that converts to 1 or less), no round tag is added, which
        ' matches the untagged form checked above.
        If cbLowScore.SelectedItem = "Yes" Then MachineName &= " [Low Score]"
        lbMachines.Items.Add(MachineName)
      End If
      lbMachines.Refresh()
      txtMachineName.Text = "" : txtMachineName.Focus()
    End If
  End Function

  Private Sub btAddMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddMachine.Click
    AddMachine(txtMachineName.Text)
  End Sub

  Private Sub txtMachineName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMachineName.KeyDown
    If e.KeyCode = Keys.Enter Then
      AddMachine(txtMachineName.Text)
    End If
  End Sub

  Private Sub btRemoveMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemoveMachine.Click
    If lbMachines.SelectedItem Is Nothing OrElse lbMachines.SelectedItem.ToString = "" Then
      '//If no items are selected, no action is taken.
    Else
      ' Remove by text deletes the first list item equal to the selected entry's text.
      lbMachines.Items.Remove(lbMachines.SelectedItem.ToString)
    End If
  End Sub

  Private Sub btAddPlayer_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddPlayer.Click
    AddPlayer(txtPlayerName.Text)
  End Sub

  Private Sub btRemovePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemovePlayer.Click
    If lbPlayers.SelectedItem Is Nothing OrElse lbPlayers.SelectedItem.ToString = "" Then
      '//If no items are selected, no action is taken.
    Else
      lbPlayers.Items.Remove(lbPlayers.SelectedItem.ToString)
    End If
  End Sub

  Private Sub txtPlayerName_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlayerName.KeyDown
    If e.KeyCode = Keys.Enter Then
      AddPlayer(txtPlayerName.Text)
    End If
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    'Checks for TRN Directory and creates if not existing.
    If Not frmTournament.FolderExists(szTRNDirectory) Then System.IO.Directory.CreateDirectory(szTRNDirectory)

    If txtTourName.Text = "" Then
      MsgBox("Please enter a Tournament Name")
    ElseIf txtTourName.Text.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) >= 0 Or InStr(txtTourName.Text, "\") > 0 Then
      MsgBox("Tournament Name cannot contain a character that is not allowed in a file name.")
    ElseIf lbPlayers.Items.Count = 0 Then
      MsgBox("Please add players")
    ElseIf lbMachines.Items.Count = 0 Then
      MsgBox("Please add machines")
    Else
      ' The file name is the tour date in yyyy-MM-dd form, a hyphen, then the tournament name,
      ' with a .trn extension.
      Dim FullFileName As String = szTRNDirectory & Format(dtpTourDate.Value, "yyyy-MM-dd") & "-" & txtTourName.Text & ".trn"
      ' Because existing files are refused here, the Append mode below always starts a new file.
      If System.IO.File.Exists(FullFileName) = True Then
        MessageBox.Show("Tournament Name already exists.  Please enter a new tournament name.")
      Else
        'Set the lists to sorted to be easier to score later on.
        lbPlayers.Sorted = True : lbMachines.Sorted = True
        ' Sorting is switched on before the counts and indexed reads, so both lists are written to
        ' the file in sorted order.
        Dim PlayerCount As Integer = lbPlayers.Items.Count()
        Dim MachineCount As Integer = lbMachines.Items.Count
        Dim intCycle1 As Integer
        Dim intCycle2 As Integer
        'First, we are going to write all the necessary data to the file and create it for possible reading/loading later if we need.
        FileOpen(1, FullFileName, OpenMode.Append)
        ' Header lines use "key||value". Section markers starting with "///" then separate the
        ' player list, the machine list and the score rows.
        Print(1, "TournamentName||" & txtTourName.Text & vbCrLf)
        Print(1, "TournamentDate||" & Format(dtpTourDate.Value, "yyyy-MM-dd") & vbCrLf)
        Print(1, "PlayerCount||" & PlayerCount & vbCrLf)
        Print(1, "MachineCount||" & MachineCount & vbCrLf)
        Print(1, "///PlayerList" & vbCrLf)

        intCycle1 = 0
        While intCycle1 < PlayerCount
          Print(1, lbPlayers.Items(intCycle1) & vbCrLf)
          intCycle1 += 1
        End While

        Print(1, "///MachineList" & vbCrLf)

        intCycle1 = 0
        While intCycle1 < MachineCount
          Print(1, lbMachines.Items(intCycle1) & vbCrLf)
          intCycle1 += 1
        End While

        Print(1, "///TourData" & vbCrLf)

        'We use the output below to add the player name and machine name with a score of 0 to each player.
        intCycle1 = 0
        ' Scores are written player by player. Each player gets one "player||machine||0" row per
        ' machine, so 2 players and 3 machines give 6 rows.
        While intCycle1 < PlayerCount
          intCycle2 = 0 'resetting this back to 0 each time.
          While intCycle2 < MachineCount
            Print(1, lbPlayers.Items(intCycle1) & "||" & lbMachines.Items(intCycle2) & "||0" & vbCrLf)
            intCycle2 += 1
          End While
          intCycle1 += 1
        End While

        Dim FileNums(0) As Integer
        ' Create an array of file numbers, in this case only one is used
        ' If more than one file is open then more room could be needed in array
        FileNums(0) = 1
        ' File number 1 is closed before frmTournament is pointed at the file.
        FileClose(FileNums)

        'Now, we must open the Tournament Manager and prepare it with the functions we have prepared above.
        'Opening frmTournament
        frmTournament.Show()
        ' This is the same path as FullFileName. The box is filled before RefreshTournament is
        ' called.
        frmTournament.txtTourFile.Text = szTRNDirectory & Format(dtpTourDate.Value, "yyyy-MM-dd") & "-" & txtTourName.Text & ".trn"
        frmTournament.RefreshTournament()

        ' The form is hidden rather than closed, so this instance and its lists remain.
        Me.Hide()
      End If
    End If
  End Sub

  Private Sub frmSetupNewTour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    txtTourName.Focus()
  End Sub

  Private Sub llLowScore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLowScore.LinkClicked
    MsgBox("If you need to add a game or event that is won by the lowest score, simply add (Low Score) to the end of the event name." & vbNewLine & vbNewLine & _
           "For example, if you wanted to have a low score game on Slick Chick, enter the machine name as 'Slick Chick (Low Score)' and the software will autodetect and score it in reverse." & vbNewLine & vbNewLine & _
           "Please note that this oly applies to Linear Scoring tournaments and will be ignored in IFPA or Custom Scoring Tournaments.", MsgBoxStyle.MsgBoxHelp)
  End Sub

  Private Sub bImportMachineList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImportMachineList.Click
    ofdMachines.FileName = "*.txt" : ofdMachines.InitialDirectory = frmTournament.szTRNDirectory : ofdMachines.ShowDialog()
    ' A file name still equal to the "*.txt" placeholder means no file was chosen, so nothing is
    ' imported.
    If ofdMachines.FileName = "*.txt" Then
    Else
      frmTournament.LoadListboxFromTextFile(lbMachines, ofdMachines.FileName, True, False, True, False)
    End If
  End Sub

  Private Sub bExportMachineList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bExportMachineList.Click
    sfdMachines.FileName = "*.txt" : sfdMachines.InitialDirectory = frmTournament.szTRNDirectory : sfdMachines.ShowDialog()
    ' As with import, the untouched placeholder means the dialog gave no file name and no export
    ' happens.
    If sfdMachines.FileName = "*.txt" Then
    Else
      frmTournament.ExportListboxToTextFile(lbMachines, sfdMachines.FileName)
      MsgBox("Export Sucessful.")
    End If
  End Sub

  Private Sub bImportPlayerList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImportPlayerList.Click
    ofdPlayers.FileName = "*.txt" : ofdPlayers.InitialDirectory = frmTournament.szTRNDirectory : ofdPlayers.ShowDialog()
    If ofdPlayers.FileName = "*.txt" Then
    Else
      frmTournament.LoadListboxFromTextFile(lbPlayers, ofdPlayers.FileName, True, False, True, False)
    End If
  End Sub

  Private Sub bExportPlayerList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bExportPlayerList.Click
    sfdPlayers.FileName = "*.txt" : sfdPlayers.InitialDirectory = frmTournament.szTRNDirectory : sfdPlayers.ShowDialog()
    If sfdPlayers.FileName = "*.txt" Then
    Else
      frmTournament.ExportListboxToTextFile(lbPlayers, sfdPlayers.FileName)
      MsgBox("Export Sucessful.")
    End If
  End Sub

End Class
