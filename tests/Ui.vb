Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs every test's steps on one UI thread, as the program runs, and answers the program's message
' boxes and file dialogs as a user would.
Module Ui
    Public ReadOnly Folder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "/Arcade Tournament Manager Files/"
    ' The test host runs a shadow copy; the build folder holds the program, the examples and the harness.
    Public ReadOnly BuildFolder As String = Path.GetDirectoryName(New Uri(GetType(Ui).Assembly.CodeBase).LocalPath) & "/"
    Public ReadOnly Example As String = Folder & "10-26-2010-Fenmenix's Example Tournament.trn"

    ' File, Open Existing Tournament in the main window; the path is the Run's next reply.
    Public Sub OpenThroughFileMenu()
        MainWindow.Show()
        MainWindow.OpenExistingTournamentToolStripMenuItem.PerformClick()
    End Sub

    ' A fresh copy of the example tournament in the tournament folder, for a test to change.
    Public Function CopyOfExample(name As String) As String
        Return InFolder("10-26-2010-Fenmenix's Example Tournament.trn", name & ".trn")
    End Function

    ' A fresh copy of a file of the build folder in the tournament folder, under the name given.
    Public Function InFolder(source As String, name As String) As String
        Directory.CreateDirectory(Folder)
        File.Copy(BuildFolder & source, Folder & name, True)
        Return Folder & name
    End Function

    ' The values of one column of a grid, row by row.
    Public Function Values(grid As DataGridView, column As Integer) As Object()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(column).Value).ToArray()
    End Function

    ' Runs a step that ends by handing a file or link to the desktop. Where no desktop takes it, as
    ' under Mono here, Process.Start refuses it; either way it was handed over.
    Public Sub HandsOver(stepThatOpens As Action)
        Try
            stepThatOpens()
        Catch refused As ComponentModel.Win32Exception When refused.StackTrace.Contains("System.Diagnostics.Process.Start")
        End Try
    End Sub

    ' Lets the program's timers tick for a while, as the message loop would.
    Public Sub Pump(milliseconds As Integer)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ' Raises one of a control's events as the user's click or key would, through its protected On... method.
    Public Sub Raise(target As Control, eventName As String, args As EventArgs)
        target.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ' The text of each message box, and each input box's offer, shown during the last Run.
    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Replies As New Queue(Of String)

    Sub New()
        Dim uiThread As New Thread(Sub()
                                       For Each steps In Work.GetConsumingEnumerable()
                                           steps()
                                       Next
                                   End Sub)
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
    End Sub

    ' The program's windows, their default instances, as the program's own code reaches them.
    Public ReadOnly Property MainWindow As ArcadeTournamentManager.frmTournament
        Get
            Return ArcadeTournamentManager.My.MyProject.Forms.frmTournament
        End Get
    End Property

    Public ReadOnly Property SetupWindow As ArcadeTournamentManager.frmSetupNewTour
        Get
            Return ArcadeTournamentManager.My.MyProject.Forms.frmSetupNewTour
        End Get
    End Property

    Public ReadOnly Property Breakout As ArcadeTournamentManager.frmStandingsBreakout
        Get
            Return ArcadeTournamentManager.My.MyProject.Forms.frmStandingsBreakout
        End Get
    End Property

    ' Runs the steps on the UI thread. Each reply in turn closes the next dialog: the text of the
    ' button to press, or for a file dialog the path to type into it. Unforeseen dialogs get OK.
    Public Sub Run(steps As Action, ParamArray answers() As String)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Shown.Clear()
                         Replies.Clear()
                         For Each answer In answers
                             Replies.Enqueue(answer)
                         Next
                         Using clicker As New Windows.Forms.Timer With {.Interval = 100}
                             AddHandler clicker.Tick, AddressOf Reply
                             clicker.Start()
                             Try
                                 steps()
                             Catch ex As Exception
                                 failure = ex
                             End Try
                         End Using
                         ' The next test starts with new windows and the options they open with.
                         With ArcadeTournamentManager.My.MyProject.Forms
                             .frmTournament = Nothing
                             .frmStandingsBreakout = Nothing
                             .frmSetupNewTour = Nothing
                             .frmCustomScoreHelp = Nothing
                         End With
                         done.Set()
                     End Sub)
            If Not done.Wait(120000) Then Throw New TimeoutException("A dialog was left open.")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Reply(sender As Object, e As EventArgs)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
        If dialog Is Nothing Then Return
        Dim answer As String = If(Replies.Count > 0, Replies.Dequeue(), "OK")
        Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim buttons = Everything(dialog).OfType(Of Button)()
        If message IsNot Nothing Then
            Shown.Add(CStr(message.GetValue(dialog)))
        ElseIf answer.Contains("/") Then
            Everything(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer
            answer = buttons.First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").Text
        Else
            ' An input box: the text it offers is kept too.
            Shown.AddRange(Everything(dialog).OfType(Of TextBox)().Select(Function(box) box.Text))
        End If
        Dim pressed As Button = buttons.FirstOrDefault(Function(b) b.Text = answer)
        If pressed Is Nothing Then dialog.Close() Else pressed.PerformClick()
    End Sub

    Private Iterator Function Everything(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild In Everything(child)
                Yield grandchild
            Next
        Next
    End Function
End Module
