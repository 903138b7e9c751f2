' Lets the user edit five material values held on PD: loading shows their current values, and OK
' parses, checks and writes them back, then calls PD.AttivaMenu. Esc closes without writing.
Imports System.Math

Public Class MaterialeFrm

    '***************************************************************************
    Private Sub MaterialeFrm_Load(sender As Object, e As EventArgs) Handles Me.Load

        EpsC2Txt.Text = Val_Null(PD.EpsC2)
        EpsCuTxt.Text = Val_Null(PD.EpsCu)
        fcdTxt.Text = Val_Null(PD.fcd)
        fydTxt.Text = Val_Null(PD.fyd)
        EsTxt.Text = Val_Null(PD.Es)

    End Sub
    '***************************************************************************
    Private Sub OkBtn_Click(sender As Object, e As EventArgs) Handles OkBtn.Click

        Dim EpsC2, EpsCu, fcd, fyd, Es As Single
        ' Val reads only a period as the decimal mark and stops at the first character it cannot
        ' read, so empty or non-numeric text gives 0 and fails the check below.
        EpsC2 = Val(VirgPunt(EpsC2Txt.Text))
        EpsCu = Val(VirgPunt(EpsCuTxt.Text))
        fcd = Val(VirgPunt(fcdTxt.Text))
        fyd = Val(VirgPunt(fydTxt.Text))
        Es = Val(VirgPunt(EsTxt.Text))

        If EpsC2 <= 0 Or EpsCu <= 0 Or fcd <= 0 Or fyd <= 0 Or Es <= 0 Then
            MsgBox("Attenzione: indicare un valore maggiore di 0")
            Exit Sub
        End If
        ' Equal values pass; 0.002 against 0.0035 is accepted.
        If EpsC2 > EpsCu Then
            MsgBox("Attenzione: eps c2 non deve essere maggiore di eps cu")
            Exit Sub
        End If

        ' Reached only after both checks pass, so all five values are written together or none
        ' are.
        Assegna(PD.EpsC2, EpsC2, DatiDaSalvare)
        Assegna(PD.EpsCu, EpsCu, DatiDaSalvare)
        Assegna(PD.fcd, fcd, DatiDaSalvare)
        Assegna(PD.fyd, fyd, DatiDaSalvare)
        Assegna(PD.Es, Es, DatiDaSalvare)

        PD.AttivaMenu()

        Me.Close()
    End Sub
    Private Sub EscBtn_Click(sender As Object, e As EventArgs) Handles EscBtn.Click
        Me.Close()
    End Sub
End Class
