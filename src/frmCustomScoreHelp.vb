''' <summary>
''' Has no members; a button handler in frmTournament opens it with Show.
''' </summary>
Public Class frmCustomScoreHelp

End Class
