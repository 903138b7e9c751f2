''' <summary>
''' Edits the b, h and c values of PD.Rett1, shown divided by 10 and stored multiplied by 10. OK
''' validates, writes through Assegna so DatiDaSalvare is raised only on a real change, then calls
''' PD.AttivaMenu and closes; Esc closes without writing.
''' </summary>
Public Class SezioneRettFrm
    Private Sub SezioneRettFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bTxt.Text = Val_Null(PD.Rett1.b / 10)
        hTxt.Text = Val_Null(PD.Rett1.h / 10)
        cTxt.Text = Val_Null(PD.Rett1.c / 10)
    End Sub

    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Dim b As Single
        Dim h As Single
        Dim c As Single
        b = Val(VirgPunt(bTxt.Text))
        h = Val(VirgPunt(hTxt.Text))
        c = Val(VirgPunt(cTxt.Text))
        If b <= 0 Or h <= 0 Or c <= 0 Then
            MsgBox("Attenzione: indicare un valore maggiore di 0")
            Exit Sub
        End If
        ' c must stay below half the shorter side; for example, b=30 and h=20 give a limit of 10,
        ' so c=10 is rejected.
        If c >= Math.Min(b, h) / 2 Then
            MsgBox("Attenzione: c è troppo grande")
            Exit Sub
        End If

        Assegna(PD.Rett1.b, b * 10, DatiDaSalvare)
        Assegna(PD.Rett1.h, h * 10, DatiDaSalvare)
        Assegna(PD.Rett1.c, c * 10, DatiDaSalvare)

        PD.AttivaMenu()
        Close()
    End Sub

    Private Sub EscBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EscBtn.Click
        Close()
    End Sub
End Class
