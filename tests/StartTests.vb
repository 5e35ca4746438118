Imports System.IO

Public Class StartTests
    ' JOBS 1: the start makes the tournament folder, copies both examples into it, then opens the
    ' .trn given as its argument (here the example it has just copied).
    <Fact>
    Public Sub StartMakesFolderCopiesExamplesAndOpensTheArgument()
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Dim start As New ProcessStartInfo("mono", """" & BuildFolder & "ArcadeTournamentManager.Tests.exe"" """ & Example & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = BuildFolder}
        Using program As Process = Process.Start(start)
            If Not program.WaitForExit(60000) Then program.Kill()
            Assert.Equal("Fenmenix's Example Tournament", program.StandardOutput.ReadToEnd().Trim())
        End Using
        Assert.True(File.Exists(Example))
        Assert.True(File.Exists(Folder & "Fenmenix's Custom Scoring Example.tcs"))
    End Sub

    ' JOBS 4: File, Open Existing Tournament fills the grids, labels and lists from the file.
    <Fact>
    Public Sub OpenExistingTournamentFillsGridsLabelsAndLists()
        Run(Sub()
                OpenThroughFileMenu()
                Assert.Equal("Fenmenix's Example Tournament", MainWindow.lblTourName.Text)
                Assert.Equal("2010-10-26", MainWindow.lblTourDate.Text)
                Assert.Equal(4, MainWindow.dgScores.Rows.Count)
                Assert.Equal({"Player Name", "Centipede", "Galaga", "Joust [Low Score]"}, MainWindow.dgScores.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
                Assert.Equal("Carol", MainWindow.dgScores.Rows(2).Cells(0).Value)
                Assert.Equal(2750L, MainWindow.dgScores.Rows(2).Cells(3).Value)
                Assert.Equal(4, MainWindow.dgPoints.Rows(2).Cells(3).Value)
                Assert.Equal({"Alice", 9}, {MainWindow.dgStandings.Rows(0).Cells(0).Value, MainWindow.dgStandings.Rows(0).Cells(1).Value})
                Assert.Equal({"Alice", "Bob", "Carol", "Dave"}, MainWindow.cbPlayerName.Items.Cast(Of String)())
                Assert.Equal(4, MainWindow.cbRemovePlayer.Items.Count)
                Assert.Equal(3, MainWindow.cbMachineName.Items.Count)
                Assert.Equal(3, MainWindow.cbOriginalMachine.Items.Count)
            End Sub, Example)
    End Sub
End Class

' Started by the start test as a process of its own, so that the tournament path is the process's
' first argument, as when the program is started with one; it tells which tournament was opened.
Module Harness
    Sub Main(args() As String)
        AddHandler Application.Idle, AddressOf Report
        ArcadeTournamentManager.My.MyApplication.Main(args)
    End Sub

    Private Sub Report(sender As Object, e As EventArgs)
        RemoveHandler Application.Idle, AddressOf Report
        Console.WriteLine(MainWindow.lblTourName.Text)
        Application.Exit()
    End Sub
End Module
