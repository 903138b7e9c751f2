''' <summary>
''' Shows the main form's version text in a label on load and closes itself when OK is clicked.
''' </summary>
Public Class InfoFrm
    Private Sub InfoFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VersLbl.Text = PD.Vers
    End Sub

    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Me.Close()
    End Sub
End Class
