' Drives a serial BetaBrite LED sign from the tournament ticker, and edits the active tournament's
' text file to add players, add machines or remove players. InitializeBetaBrite opens the sign on
' iComPort, shows the standby message and unlocks the sign controls. Any error locks them again.
' UpdateBetaBrite then rebuilds the sign's text file "A" from the ticker list, the custom message
' and the PSA choice. Each roster edit copies the tournament file line by line into
' TourFileBackup.txt, changing lines on the way, then copies the backup back over the original and
' calls RefreshTournament.
Imports BetaBrite
Partial Public Class frmTournament
    Inherits System.Windows.Forms.Form

    Friend WithEvents PublishFinalScoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Counts that bound the 1-based loops over aMachineName and aPlayerName in the roster checks.
    ''' </summary>
    Dim iPlayers, iMachines As Integer
    Dim aMachineName(), aPlayerName() As String
    ''' <summary>
    ''' Ends with a backslash, so file names such as TourFileBackup.txt are appended directly.
    ''' </summary>
    Public szTRNDirectory As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Arcade Tournament Manager Files\"
    Dim iComPort As Integer
    ''' <summary>
    ''' Created in InitializeBetaBrite and reused by UpdateBetaBrite, which opens and closes it
    ''' around each write.
    ''' </summary>
    Dim bb As BetaBrite.Sign

    ''' <summary>
    ''' Returns True both when the sign was set up and when the check box is off, since nothing is
    ''' attempted then. Any runtime error jumps to ErrHandler, which puts the form back in its
    ''' disconnected state and returns False.
    ''' </summary>
    Public Function InitializeBetaBrite()
        On Error GoTo ErrHandler
        If cbBetaBriteEnabled.Checked = True Then
            bb = New BetaBrite.Sign(iComPort, "00")
            bb.Open()
            bb.Display(txtStandbyMessage.Text, BetaBrite.Protocol.Transition.CompressedRotate)
            bb.Close()
            txtBetaBritePort.Enabled = False
            lBetaBriteConnected.Text = "Connected!"
            lBetaBriteConnected.BackColor = Color.LimeGreen
            cbTourNameTransition.Enabled = True
            cbBetaBritePSA.Enabled = True
            txtBetaBriteCustomMessage.Enabled = True
            bBetaBriteCustomMessageSet.Enabled = True
            If ActiveTournament() = True Then
                UpdateBetaBrite()
            End If
        End If
        ' Returning here stops the success path from falling through into the error handler below.
        Return True
ErrHandler:
        MsgBox("There was an error communicating with your BetaBrite Sign.  Please check the connections and the COM Port and try again.")
        ' bb is still Nothing if the constructor itself failed, so it is closed only when it
        ' exists.
        If bb IsNot Nothing Then bb.Close()
        ' Unchecking the box makes later UpdateBetaBrite calls return False at once.
        cbBetaBriteEnabled.Checked = False
        txtBetaBritePort.Enabled = True
        lBetaBriteConnected.Text = ""
        txtBetaBriteCustomMessage.Text = ""
        cbTourNameTransition.Enabled = False
        cbBetaBritePSA.Enabled = False
        txtBetaBriteCustomMessage.Enabled = False
        bBetaBriteCustomMessageSet.Enabled = False
        Return False
    End Function

    ''' <summary>
    ''' Only resets the sign controls. It does not close bb or clear cbBetaBriteEnabled, and it
    ''' falls through into the empty handler.
    ''' </summary>
    Public Function ShutdownBetaBrite()
        On Error GoTo ErrHandler
        txtBetaBritePort.Enabled = True
        lBetaBriteConnected.Text = ""
        cbTourNameTransition.Enabled = False
        cbBetaBritePSA.Enabled = False
        txtBetaBriteCustomMessage.Enabled = False
        bBetaBriteCustomMessageSet.Enabled = False
ErrHandler:
    End Function

    ''' <summary>
    ''' Only enables the tBetaBriteDelay timer and returns at once, so the sign is not written by
    ''' this call.
    ''' </summary>
    Public Function QueueUpdateBetaBrite()
        tBetaBriteDelay.Enabled = True
    End Function

    ''' <summary>
    ''' Returns False when the sign is off or no tournament is active; otherwise the text is sent
    ''' and the function returns Nothing. The error label is also reached on success, which is why
    ''' Err.Number is tested there.
    ''' </summary>
    Public Function UpdateBetaBrite()
        Dim iCounter As Integer = 0
        Dim szOutputTickerString As String
        On Error GoTo ErrHandler
        If cbBetaBriteEnabled.Checked = False Then
            Return False
        End If
        If ActiveTournament() = False Then
            Return False
        End If
        bb.Open()
        With bb
            ' Sets up text file 'A' with 8192 bytes and allocates sign memory before any message
            ' is queued.
            .UseMemoryText("A"c, 8192)
            .AllocateMemory()
            Do While iCounter < TickerListbox1.Items.Count()
                'Formatted for maximum effect on the BetaBrite.  Primary changes:  The unformatted "|" character is reserved by BetaBrite.  Default new line qualifier "\r\n" is 'ugly'.  "|" and "\r\n" are both replaced with "  |  " (2 spaces, a pipe, and 2 more spaces)
                szOutputTickerString = Replace(TickerListbox1.Items.Item(iCounter), " | ", "  |  ")
                ' Example: "Bob | 120" followed by a line break becomes "Bob  |  120  |  " after
                ' both replacements.
                szOutputTickerString = Replace(szOutputTickerString, vbNewLine, "  |  ")
                ' The first ticker item uses the special effect picked in cbTourNameTransition,
                ' and the custom message, if any, follows it directly. Every later item simply
                ' rotates.
                If iCounter = 0 Then
                    .SetTextMultiple(szOutputTickerString, BetaBrite.Protocol.Transition.Special, GetSpecialTransition(cbTourNameTransition.SelectedItem))
                    If txtBetaBriteCustomMessage.Text <> "" Then
                        .SetTextMultiple(txtBetaBriteCustomMessage.Text, BetaBrite.Protocol.Transition.Rotate, BetaBrite.Protocol.Special.None)
                    End If
                Else
                    .SetTextMultiple(szOutputTickerString, BetaBrite.Protocol.Transition.Rotate, BetaBrite.Protocol.Special.None)
                End If
                iCounter += 1
            Loop
            ' The PSA is queued as an effect-only frame with empty text. "None" is filtered here,
            ' because GetSpecialTransition would turn it into Sparkle.
            If cbBetaBritePSA.SelectedItem <> "None" Then
                .SetTextMultiple("", BetaBrite.Protocol.Transition.Special, GetSpecialTransition(cbBetaBritePSA.SelectedItem))
            End If
            ' Ends the batch with a call that takes only the file label 'A', matching
            ' UseMemoryText above.
            .SetTextMultiple("A"c)
        End With
        bb.Close()
ErrHandler:
        If Err.Number <> 0 Then
            MsgBox("There was an error writing to the BetaBrite Sign.  Please check all connections and settings and try again." & vbNewLine & vbNewLine & Err.Description)
            bb.Close()
        End If
    End Function

    ''' <summary>
    ''' Exact, case-sensitive match on the combo text. Any other name, such as "balloon", falls to
    ''' Sparkle.
    ''' </summary>
    Public Function GetSpecialTransition(ByVal szTransitionName As String) As BetaBrite.Protocol.Transition
        If szTransitionName = "Balloon" Then
            Return BetaBrite.Protocol.Transition.Balloon
        ElseIf szTransitionName = "CherryBomb" Then
            Return BetaBrite.Protocol.Transition.CherryBomb
        ElseIf szTransitionName = "CycleColors" Then
            Return BetaBrite.Protocol.Transition.CycleColors
        ElseIf szTransitionName = "DontDrink" Then
            Return BetaBrite.Protocol.Transition.DontDrink
        ElseIf szTransitionName = "Fireworks" Then
            Return BetaBrite.Protocol.Transition.Fireworks
        ElseIf szTransitionName = "Fish" Then
            Return BetaBrite.Protocol.Transition.Fish
        ElseIf szTransitionName = "Interlock" Then
            Return BetaBrite.Protocol.Transition.Interlock
        ElseIf szTransitionName = "NewsFlash" Then
            Return BetaBrite.Protocol.Transition.NewsFlash
        ElseIf szTransitionName = "NoSmoking" Then
            Return BetaBrite.Protocol.Transition.NoSmoking
        ElseIf szTransitionName = "SlotMachine" Then
            Return BetaBrite.Protocol.Transition.SlotMachine
        ElseIf szTransitionName = "Snow" Then
            Return BetaBrite.Protocol.Transition.Snow
        ElseIf szTransitionName = "Sparkle" Then
            Return BetaBrite.Protocol.Transition.Sparkle
        ElseIf szTransitionName = "Spray" Then
            Return BetaBrite.Protocol.Transition.Spray
        ElseIf szTransitionName = "Starburst" Then
            Return BetaBrite.Protocol.Transition.Starburst
        ElseIf szTransitionName = "Switch" Then
            Return BetaBrite.Protocol.Transition.Switch
        ElseIf szTransitionName = "ThankYou" Then
            Return BetaBrite.Protocol.Transition.ThankYou
        ElseIf szTransitionName = "Twinkle" Then
            Return BetaBrite.Protocol.Transition.Twinkle
        ElseIf szTransitionName = "Welcome" Then
            Return BetaBrite.Protocol.Transition.Welcome
        Else
            Return BetaBrite.Protocol.Transition.Sparkle 'catch-all
        End If
    End Function

    ''' <summary>
    ''' Rejects the name if there is no tournament file, if the box is empty, if it clashes with a
    ''' machine name or if it repeats a player. FormControls(True) is called on every exit path.
    ''' </summary>
    Public Function AddPlayer()
        FormControls(False)
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
        ElseIf txtNewPlayer.Text = "" Then
            MsgBox("Please enter a new player's name.")
        Else
            Dim i As Integer
            For i = 1 To iMachines
                ' Matching is case-insensitive and by substring. With a machine "Joust", both
                ' "Joust" and "joustKing" are refused.
                If InStr(LCase(txtNewPlayer.Text), LCase(aMachineName(i))) > 0 Or LCase(txtNewPlayer.Text) = LCase(aMachineName(i)) Then
                    MsgBox("Player name cannot contain the name of a tournament machine.")
                    FormControls(True)
                    Exit Function
                End If
            Next
            For i = 1 To iPlayers
                If LCase(txtNewPlayer.Text) = LCase(aPlayerName(i)) Then
                    MsgBox("Player name cannot have the same exact name as another player.")
                    FormControls(True)
                    Exit Function
                End If
            Next
            Dim szTemp As String
            Dim iNewPlayers As Integer
            FileOpen(11, txtTourFile.Text, OpenMode.Input)
            FileOpen(12, szTRNDirectory & "TourFileBackup.txt", OpenMode.Output)
            Do While Not EOF(11)
                szTemp = LineInput(11)
                If InStr(szTemp, "PlayerCount||") > 0 Then
                    ' "PlayerCount||" is 13 characters long, so Val reads the number after it.
                    ' "PlayerCount||7" is rewritten as "PlayerCount||8".
                    iNewPlayers = Val(szTemp.Substring(13, szTemp.Length - 13))
                    szTemp = "PlayerCount||" & iNewPlayers + 1
                End If
                ' The name line is written just before the "///MachineList" marker, so it goes
                ' last among the lines ahead of that marker.
                If InStr(szTemp, "///MachineList") > 0 Then
                    PrintLine(12, txtNewPlayer.Text)
                End If
                PrintLine(12, szTemp)
            Loop
            ' Appends one zero-score record per machine at the end of the file. With machines
            ' Joust and Tron, player Ann gets "Ann||Joust||0" and "Ann||Tron||0".
            For i = 1 To iMachines
                PrintLine(12, txtNewPlayer.Text & "||" & aMachineName(i) & "||0")
            Next
            FileClose(11)
            FileClose(12)
            ' Overwrites the tournament file with the edited backup. The backup stays on disk.
            FileOpen(13, txtTourFile.Text, OpenMode.Output)
            FileOpen(14, szTRNDirectory & "TourFileBackup.txt", OpenMode.Input)
            Do While Not EOF(14)
                PrintLine(13, LineInput(14))
            Loop
            FileClose(13)
            FileClose(14)
            RefreshTournament()
            MsgBox(txtNewPlayer.Text & " has been added to the current tournament.")
            txtNewPlayer.Text = ""
        End If
        FormControls(True)
    End Function

    ''' <summary>
    ''' Mirrors AddPlayer: it checks the new name against player names by substring and against
    ''' machine names exactly, before rewriting the file.
    ''' </summary>
    Public Function AddMachine()
        FormControls(False)
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
        ElseIf txtNewMachine.Text = "" Then
            MsgBox("Please enter a new machine's name.")
        Else
            Dim i As Integer
            For i = 1 To iPlayers
                If InStr(LCase(txtNewMachine.Text), LCase(aPlayerName(i))) > 0 Or LCase(txtNewMachine.Text) = LCase(aPlayerName(i)) Then
                    MsgBox("Machine name cannot contain the name of a tournament player.")
                    FormControls(True)
                    Exit Function
                End If
            Next
            For i = 1 To iMachines
                If LCase(txtNewMachine.Text) = LCase(aMachineName(i)) Then
                    MsgBox("Machine name cannot have the same exact name as another machine.")
                    FormControls(True)
                    Exit Function
                End If
            Next
            Dim szTemp As String
            Dim iNewMachines As Integer
            FileOpen(11, txtTourFile.Text, OpenMode.Input)
            FileOpen(12, szTRNDirectory & "TourFileBackup.txt", OpenMode.Output)
            Do While Not EOF(11)
                szTemp = LineInput(11)
                If InStr(szTemp, "MachineCount||") > 0 Then
                    ' "MachineCount||" is 14 characters, so "MachineCount||3" becomes
                    ' "MachineCount||4".
                    iNewMachines = Val(szTemp.Substring(14, szTemp.Length - 14))
                    szTemp = "MachineCount||" & iNewMachines + 1
                ElseIf InStr(szTemp, "///TourData") > 0 Then
                    ' In this branch the marker line itself is printed by the PrintLine after the
                    ' If, so the new machine name lands just before "///TourData".
                    PrintLine(12, txtNewMachine.Text)
                ElseIf InStr(szTemp, "||" & aMachineName(iMachines) & "||") > 0 Then
                    PrintLine(12, szTemp)
                    ' InStr is 1-based, so subtracting 1 gives the length of the player name
                    ' before the first "||".
                    szTemp = szTemp.Substring(0, InStr(szTemp, "||") - 1) & "||" & txtNewMachine.Text & "||0"
                End If
                PrintLine(12, szTemp)
            Loop
            FileClose(11)
            FileClose(12)
            FileOpen(13, txtTourFile.Text, OpenMode.Output)
            FileOpen(14, szTRNDirectory & "TourFileBackup.txt", OpenMode.Input)
            Do While Not EOF(14)
                PrintLine(13, LineInput(14))
            Loop
            FileClose(13)
            FileClose(14)
            RefreshTournament()
            MsgBox(txtNewMachine.Text & " has been added to the current tournament.")
            txtNewMachine.Text = ""
        End If
        FormControls(True)
    End Function

    ''' <summary>
    ''' Asks for a Yes/No confirmation and only rewrites the file on Yes. An empty selection counts
    ''' as no player chosen.
    ''' </summary>
    Public Function RemovePlayer()
        FormControls(False)
        If txtTourFile.Text = "" Then
            NoActiveTournamentNotification()
        ElseIf cbRemovePlayer.SelectedItem = "" Then
            MsgBox("Please select a player to remove.")
        ElseIf MsgBox("Are you sure you want to remove the player '" & cbRemovePlayer.SelectedItem & "' from the tournament?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            'User canceled
        Else
            Dim szTemp As String
            Dim iNewPlayers As Integer
            FileOpen(11, txtTourFile.Text, OpenMode.Input)
            FileOpen(12, szTRNDirectory & "TourFileBackup.txt", OpenMode.Output)
            Do While Not EOF(11)
                szTemp = LineInput(11)
                If InStr(szTemp, "PlayerCount||") > 0 Then
                    iNewPlayers = Val(szTemp.Substring(13, szTemp.Length - 13))
                    ' The decremented count line is written here, because this branch skips the
                    ' final Else that prints the other kept lines.
                    szTemp = "PlayerCount||" & iNewPlayers - 1
                    PrintLine(12, szTemp)
                ElseIf szTemp = cbRemovePlayer.SelectedItem Then
                    'sloppy fix for quirky bug
                ElseIf InStr(szTemp, cbRemovePlayer.SelectedItem & "||") = 1 Then
                    'sloppy fix for quirky bug
                Else
                    PrintLine(12, szTemp)
                End If
            Loop
            FileClose(11)
            FileClose(12)
            FileOpen(13, txtTourFile.Text, OpenMode.Output)
            FileOpen(14, szTRNDirectory & "TourFileBackup.txt", OpenMode.Input)
            Do While Not EOF(14)
                PrintLine(13, LineInput(14))
            Loop
            FileClose(13)
            FileClose(14)
            ' The message comes first, because the refresh clears the list and its selection.
            MsgBox(cbRemovePlayer.SelectedItem & " has been removed from the current tournament.")
            RefreshTournament()
            ' Clears the combo text so the removed name is no longer shown.
            cbRemovePlayer.ResetText()
        End If
        FormControls(True)
    End Function

End Class
