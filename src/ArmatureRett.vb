' A form that copies eight PD.Armatura values into text boxes when it loads. On OK it parses the
' boxes back, passes each value with its field and DatiDaSalvare to Assegna, then calls
' PD.AttivaMenu and closes, while Esc closes without writing.
Imports System.Math
Public Class ArmatureRett

    Private Sub ArmatureRettFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DbSpiSupTxt.Text = Val_Null(PD.Armatura.DbSpiSup)
        NbSupTxt.Text = Val_Null(PD.Armatura.NbSup)
        DbSupTxt.Text = Val_Null(PD.Armatura.DbSup)
        NbParTxt.Text = Val_Null(PD.Armatura.NbPar)
        DbParTxt.Text = Val_Null(PD.Armatura.DbPar)
        DbSpiInfTxt.Text = Val_Null(PD.Armatura.DbSpiInf)
        NbInfTxt.Text = Val_Null(PD.Armatura.NbInf)
        DbInfTxt.Text = Val_Null(PD.Armatura.DbInf)
    End Sub
    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Dim DbSpiSup As Single, NbSup As Single, DbSup As Single
        Dim DbSpiInf As Single, NbInf As Single, DbInf As Single
        Dim NbPar As Single, DbPar As Single
        ' Val reads only the leading numeric part of the text, so an empty or non-numeric box
        ' yields 0 rather than an error.
        DbSpiSup = Val(VirgPunt(DbSpiSupTxt.Text))
        ' Int floors the three count fields, so "3.9" becomes 3 and "-1.5" becomes -2, while
        ' diameters keep their fractions.
        NbSup = Int(Val(VirgPunt(NbSupTxt.Text)))
        DbSup = Val(VirgPunt(DbSupTxt.Text))
        NbPar = Int(Val(VirgPunt(NbParTxt.Text)))
        DbPar = Val(VirgPunt(DbParTxt.Text))
        DbSpiInf = Val(VirgPunt(DbSpiInfTxt.Text))
        NbInf = Int(Val(VirgPunt(NbInfTxt.Text)))
        DbInf = Val(VirgPunt(DbInfTxt.Text))

        Assegna(PD.Armatura.DbSpiSup, DbSpiSup, DatiDaSalvare)
        Assegna(PD.Armatura.NbSup, NbSup, DatiDaSalvare)
        Assegna(PD.Armatura.DbSup, DbSup, DatiDaSalvare)
        Assegna(PD.Armatura.NbPar, NbPar, DatiDaSalvare)
        Assegna(PD.Armatura.DbPar, DbPar, DatiDaSalvare)
        Assegna(PD.Armatura.DbSpiInf, DbSpiInf, DatiDaSalvare)
        Assegna(PD.Armatura.NbInf, NbInf, DatiDaSalvare)
        Assegna(PD.Armatura.DbInf, DbInf, DatiDaSalvare)

        ' Runs only after all eight Assegna calls, so it follows the updated Armatura fields.
        PD.AttivaMenu()
        Me.Close()
    End Sub

    ''' <summary>
    ''' No Assegna call runs on this path, so PD.Armatura keeps its earlier values.
    ''' </summary>
    Private Sub EscBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EscBtn.Click
        Me.Close()
    End Sub


End Class
