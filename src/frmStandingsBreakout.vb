''' <summary>
''' When loaded, takes its caption from the tournament form's name label and starts that form's
''' ticker.
''' </summary>
Public Class frmStandingsBreakout

    Private CurrentTickerLine As Int32
    Private i As Int32
    Private iScrollIndex As Int32 = 0
    Private bScrollDown As Boolean = True
    Private iScrollIndex2 As Int32 = 0
    Private bScrollDown2 As Boolean = True

    Private Sub frmStandingsBreakout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The label is read only at load, so later changes to the tournament name do not update
        ' this caption.
        Me.Text = My.Forms.frmTournament.lblTourName.Text & " Standings"

        My.Forms.frmTournament.StartTicker()

    End Sub


End Class
