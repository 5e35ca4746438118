' Stand-in for the BetaBrite library that drives an Alpha/BetaBrite LED sign on a serial port.
' No sign is driven: the sign on COM port N is played by a plain text file "COM<N>" in the folder
' named by the environment variable BETABRITE_DIR (default: a "BetaBrite" folder in the system
' temp folder). Open fails when that file does not exist (no sign on that port), and every
' message sent to the sign is appended to the file as one readable line.
Imports System.IO

Namespace Protocol
    Public Enum Transition
        Rotate = 1
        CompressedRotate
        Special
        Balloon
        CherryBomb
        CycleColors
        DontDrink
        Fireworks
        Fish
        Interlock
        NewsFlash
        NoSmoking
        SlotMachine
        Snow
        Sparkle
        Spray
        Starburst
        Switch
        ThankYou
        Twinkle
        Welcome
    End Enum

    ' The program hands special effects over as Transition values; None is the only other one.
    Public Enum Special
        None = 0
    End Enum
End Namespace

Public Class Sign
    Private ReadOnly szPortFile As String
    Private bOpen As Boolean
    Private cLabel As Char
    Private iSize As Integer

    Public Sub New(ByVal iPort As Integer, ByVal szAddress As String)
        Dim szDir As String = Environment.GetEnvironmentVariable("BETABRITE_DIR")
        If String.IsNullOrEmpty(szDir) Then szDir = Path.Combine(Path.GetTempPath(), "BetaBrite")
        szPortFile = Path.Combine(szDir, "COM" & iPort)
    End Sub

    Public Sub Open()
        If Not File.Exists(szPortFile) Then Throw New IOException("No sign answers on " & Path.GetFileName(szPortFile) & ".")
        bOpen = True
    End Sub

    Public Sub Close()
        bOpen = False
    End Sub

    Public Sub Display(ByVal szText As String, ByVal mode As Protocol.Transition)
        Send("Display " & mode.ToString() & ": " & szText)
    End Sub

    Public Sub UseMemoryText(ByVal label As Char, ByVal iBytes As Integer)
        cLabel = label
        iSize = iBytes
    End Sub

    Public Sub AllocateMemory()
        Send("Memory " & cLabel & " " & iSize)
    End Sub

    Public Sub SetTextMultiple(ByVal szText As String, ByVal mode As Protocol.Transition, ByVal effect As Protocol.Special)
        Dim szEffect As String = "None"
        If effect <> Protocol.Special.None Then szEffect = CType(CInt(effect), Protocol.Transition).ToString()
        Send("Text " & mode.ToString() & " " & szEffect & ": " & szText)
    End Sub

    Public Sub SetTextMultiple(ByVal label As Char)
        Send("End " & label)
    End Sub

    Private Sub Send(ByVal szLine As String)
        If Not bOpen Then Throw New IOException("The sign's port is not open.")
        File.AppendAllText(szPortFile, szLine & Environment.NewLine)
    End Sub
End Class
