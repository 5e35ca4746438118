''' <summary>
''' Two buttons each open another form non-modally through its default instance, leaving this form
''' usable.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmSetupNewTour.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmTournament.Show()
    End Sub
End Class
