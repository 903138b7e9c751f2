''' <summary>
''' Holds one rectangular reinforced-concrete section (sizes, cover, bar layout and material
''' constants) in public fields, lets menu dialogs edit it, saves and reloads it as a
''' comma-separated text file, and computes its biaxial Mx, My, N resistance domain into a text
''' report. DatiDaSalvare drives the save prompts of New and of closing, which loop until the data
''' is saved, discarded or the user cancels. CalcolaDominio places the bars once with
''' DefinisciBarre, then for each neutral-axis angle rotates the bars and slices the concrete into
''' strips, sweeps a series of strain planes and sums steel and concrete forces through MN_Acc and
''' MN_Cls, which use SigmaAcc and SigmaCls. It then prints chosen sections, interpolates Mx and My
''' at three axial forces, fits an exponent to each point and writes the collected lines with
''' SalvaOutput.
''' </summary>
Public Class PD
    Public Const Vers As String = "versione 2.2.a del 02.12"
    ''' <summary>
    ''' A very large finite value: RettaPer2punti uses it as the slope of a vertical line, and
    ''' IntersecaContorno uses it as the starting bounds of its min/max search.
    ''' </summary>
    Public Const Infinito As Double = 10 ^ 20
  

    ''' <summary>
    ''' b is the width along x, h the height along y, and c the distance from each face to the
    ''' centre of the corner bars, which DefinisciBarre puts at ±(b/2 − c), ±(h/2 − c); the section
    ''' is centred on the origin.
    ''' </summary>
    Public Structure Rettangolo
        Dim b, h, c As Single
        Dim xG, yG, Ac As Single
    End Structure

    ''' <summary>
    ''' Diameters (Db…) and counts (Nb…): DbSpiSup and DbSpiInf size the two top and two bottom
    ''' corner bars, NbSup and NbInf bars of DbSup and DbInf lie between the corners, and NbPar bars
    ''' of DbPar lie on each side face.
    ''' </summary>
    Public Structure DatiArmaturaRettangolo
        Dim DbSpiSup, NbSup, DbSup As Short
        Dim DbSpiInf, NbInf, DbInf As Short
        Dim NbPar As Short
        Dim DbPar As Short
    End Structure


    ''' <summary>
    ''' One bar: area A = π·Db²/4, centre (x, y) in section axes, and (x1, y1) the same centre in
    ''' the axes rotated by the current angle; y1 sets the bar's strain and x, y its moment arms.
    ''' </summary>
    Public Structure Barra
        Dim Db As Short
        Dim A, x, y, x1, y1 As Single
    End Structure

    ''' <summary>
    ''' One concrete strip of the rotated section: x1 and x2 are its ends and (x1C, y1C) its centre
    ''' in rotated axes, (xC, yC) the centre in section axes, Dy its height and A its width times
    ''' Dy.
    ''' </summary>
    Public Structure StrisciaCls
        Dim xC, yC As Single
        Dim x1, x2 As Single
        Dim x1C, y1C As Single
        Dim Dy As Single
        Dim A As Single
    End Structure

    ''' <summary>
    ''' Report lines filled by AggiungiRiga and written by SalvaOutput; NumRighe counts the lines
    ''' held in d.
    ''' </summary>
    Public Structure Testo
        Dim NumRighe, RigaCorr As Short
        Dim d() As String
    End Structure

#Region "campi"
    Public Armatura As DatiArmaturaRettangolo

    Public Rett1 As Rettangolo

    ''' <summary>
    ''' Strains are dimensionless: EpsC2 ends the parabolic branch of SigmaCls and EpsCu is the
    ''' top-fibre strain of the first strain range. fcd, fyd and Es turn strains and areas into
    ''' forces that the report divides by 1000 to print kN.
    ''' </summary>
    Public EpsC2 As Single = 0.002
    Public EpsCu As Single = 0.0035
    Public fcd As Single = 14.17
    Public fyd As Single = 391.3
    Public Es As Single = 200000

    ''' <summary>
    ''' First field of the data file; the rectangle's fields follow it.
    ''' </summary>
    Public TipoSez As String = "R"

    ''' <summary>
    ''' Axial forces in kN for the Mx,My part of the report; CalcolaDominio reads indices 1 to 3 and
    ''' multiplies them by 1000.
    ''' </summary>
    Public Nass(3) As Single


    ''' <summary>
    ''' FileInp is the last file read and the default save name, FileOut the target of ScriviDati,
    ''' FileDominio the report path of CalcolaDominio.
    ''' </summary>
    Public FileInp, FileOut, FileDominio As String

#End Region

#Region "grafica"
    Private Sub PD_2012_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VersLbl.Text = Vers
        DatiDaSalvare = False
       
    End Sub

    Private Sub NuovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoToolStripMenuItem.Click
        Dim Prosegui As Boolean = True
        Dim Risp As Short

        ' Yes saves through GestioneScriviDati, which clears the flag only if the dialog was not
        ' cancelled, so the question repeats until data is saved, No discards it, or Cancel stops
        ' the reset.
        Do While DatiDaSalvare And Prosegui
            Risp = MsgBox("ATTENZIONE: i dati non sono stati salvati. Vuoi farlo?", MsgBoxStyle.YesNoCancel)
            If Risp = MsgBoxResult.Yes Then
                GestioneScriviDati()
            ElseIf Risp = MsgBoxResult.Cancel Then
                Prosegui = False
            ElseIf Risp = MsgBoxResult.No Then
                DatiDaSalvare = False
            End If
        Loop

        If Prosegui Then
            ' Only the file name, geometry and reinforcement are reset; material constants and
            ' TipoSez keep their current values.
            FileInp = ""

            Rett1.b = 0 : Rett1.h = 0 : Rett1.c = 0
            With Armatura
                .DbSpiSup = 0 : .NbSup = 0 : .DbSup = 0
                .DbSpiInf = 0 : .NbInf = 0 : .DbInf = 0
                .NbPar = 0 : .DbPar = 0
            End With

            ' With b and h now zero, AttivaMenu disables the domain menu.
            AttivaMenu()

        End If
    End Sub

    Private Sub ApriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriToolStripMenuItem.Click
        Dim OpenFile As OpenFileDialog = New OpenFileDialog
        Dim NomeTr As String

        OpenFile.Filter = "File dati per PD (*.txt)|*.txt"
        OpenFile.ShowDialog()
        NomeTr = OpenFile.FileName
        ' A cancelled dialog leaves FileName empty, so nothing is read.
        If NomeTr <> "" Then
            FileInp = NomeTr
            LeggiDati()
        End If
    End Sub
    Private Sub SalvaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem1.Click
        GestioneScriviDati()
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        If EffettuaChiusura(True) Then End
    End Sub

    Private Sub MaterialeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaterialeToolStripMenuItem.Click
        MaterialeFrm.ShowDialog()

    End Sub

    Private Sub SezioneRettToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SezioneRettToolStripMenuItem.Click
        SezioneRettFrm.ShowDialog()

    End Sub

    Private Sub ArmatureRettToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmatureRettToolStripMenuItem.Click
        ArmatureRett.ShowDialog()
    End Sub

    Private Sub CreaFileDominiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreaFileDominiToolStripMenuItem.Click
        CreaDominiFrm.ShowDialog()

    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        InfoFrm.ShowDialog()

    End Sub

    Private Sub PD_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        ' Canc = False offers only Yes and No, so the prompt cannot stop the close; End then
        ' terminates the application.
        If EffettuaChiusura(False) Then End

    End Sub

    Public Sub AttivaMenu()
        ' The domain needs a section of positive area; any zero dimension disables the menu.
        If Rett1.b * Rett1.h > 0 Then
            CreaFileDominiToolStripMenuItem.Enabled = True
        Else
            CreaFileDominiToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True when nothing is pending or the user saved or discarded the changes, False on
    ''' Cancel. Canc chooses whether a Cancel button is offered; without it the loop ends only by
    ''' saving or by answering No.
    ''' </summary>
    Private Function EffettuaChiusura(ByVal Canc As Boolean) As Boolean
        Dim Prosegui As Boolean = True
        Dim Risp As Short

        Do While DatiDaSalvare And Prosegui
            If Canc Then
                Risp = MsgBox("ATTENZIONE: i dati non sono stati salvati. Vuoi farlo?", MsgBoxStyle.YesNoCancel)
            Else
                Risp = MsgBox("ATTENZIONE: i dati non sono stati salvati. Vuoi farlo?", MsgBoxStyle.YesNo)
            End If
            If Risp = MsgBoxResult.Yes Then
                GestioneScriviDati()
            ElseIf Risp = MsgBoxResult.Cancel Then
                Prosegui = False
            ElseIf Risp = MsgBoxResult.No Then
                DatiDaSalvare = False
            End If
        Loop
        EffettuaChiusura = Prosegui

    End Function
#End Region

#Region "gestione file dati"
    Public Sub GestioneScriviDati()
        Dim NomeSt As String
        Dim SaveFile As New SaveFileDialog

        ' Proposes the file last read, or a default name when none was read.
        NomeSt = IIf(FileInp = "", "DatiDominio.txt", FileInp)
        SaveFile.FileName = NomeSt
        SaveFile.Filter = "File dati per PD (*.txt)|*.txt"
        ' Cancel returns before clearing DatiDaSalvare, so the callers' prompt loops ask again.
        If SaveFile.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            If SaveFile.FileName <> "" Then
                FileOut = SaveFile.FileName
                ScriviDati()
            End If
        End If

        DatiDaSalvare = False

    End Sub

    ''' <summary>
    ''' Input takes comma- or line-separated values, so the field order must mirror ScriviDati,
    ''' including NbPar and DbPar before the bottom bars. Fields go straight into the public
    ''' variables; if one fails, the earlier ones stay replaced and the exception skips clearing
    ''' DatiDaSalvare and AttivaMenu.
    ''' </summary>
    Public Sub LeggiDati()
        Dim NumFile As Integer

        NumFile = FreeFile()
        FileOpen(NumFile, FileInp, OpenMode.Input)
        Try
            ' Sezione geometrica
            Input(NumFile, TipoSez)
            'Caratteristiche dei materiali
            Input(NumFile, EpsC2)
            Input(NumFile, EpsCu)
            Input(NumFile, fcd)
            Input(NumFile, fyd)
            Input(NumFile, Es)
            If TipoSez <> "R" Then Stop
            Input(NumFile, Rett1.b)
            Input(NumFile, Rett1.h)
            Input(NumFile, Rett1.c)
            Input(NumFile, Armatura.DbSpiSup)
            Input(NumFile, Armatura.NbSup)
            Input(NumFile, Armatura.DbSup)
            Input(NumFile, Armatura.NbPar)
            Input(NumFile, Armatura.DbPar)
            Input(NumFile, Armatura.DbSpiInf)
            Input(NumFile, Armatura.NbInf)
            Input(NumFile, Armatura.DbInf)

        Finally
            ' A field that cannot be read must not leave the file open.
            FileClose(NumFile)
        End Try

        DatiDaSalvare = False


        AttivaMenu()

    End Sub

    Public Sub ScriviDati()
        Dim NumFile As Integer

        NumFile = FreeFile()
        ' Output mode replaces any existing file; each group goes on its own line with ", "
        ' between fields so LeggiDati reads them back in the same order.
        FileOpen(NumFile, FileOut, OpenMode.Output)

        ' Sezione geometrica
        PrintLine(NumFile, TipoSez)

        'Caratteristiche dei materiali
        PrintLine(NumFile, VirgPuntN(EpsC2) & ", " & VirgPuntN(EpsCu) & ", " & VirgPuntN(fcd))
        PrintLine(NumFile, VirgPuntN(fyd) & ", " & VirgPuntN(Es))


        PrintLine(NumFile, VirgPuntN(Rett1.b) & ", " & VirgPuntN(Rett1.h) & ", " & VirgPuntN(Rett1.c))
        PrintLine(NumFile, VirgPuntN(Armatura.DbSpiSup) & ", " & VirgPuntN(Armatura.NbSup) & ", " & VirgPuntN(Armatura.DbSup))
        PrintLine(NumFile, VirgPuntN(Armatura.NbPar) & ", " & VirgPuntN(Armatura.DbPar))
        PrintLine(NumFile, VirgPuntN(Armatura.DbSpiInf) & ", " & VirgPuntN(Armatura.NbInf) & ", " & VirgPuntN(Armatura.DbInf))
        FileClose(NumFile)

    End Sub
#End Region

#Region "calcolo dominio"
    ''' <summary>
    ''' Result arrays are indexed (angle, strain plane): column 0 is pure tension, columns 1–100 the
    ''' planes with EpsCu at the top fibre, 101–150 the planes through EpsC2. Forces come out in the
    ''' units of the stresses times mm², moments about the section's x and y axes.
    ''' </summary>
    Public Sub CalcolaDominio()
        Dim alfa, Lx1, eps, Curv, Interc, Lambda As Single
        Const Nalfa = 100
        Dim Arm1() As Barra
        Dim EleCls() As StrisciaCls
        Dim Ntra As Single
        Const NumCurv1 = 100
        Const NumCurv2 = 50
        Const Maxcurv = NumCurv1 + NumCurv2
        Const NNx = Maxcurv

        Dim MxCls(,) As Single
        Dim MyCls(,) As Single
        Dim NCls(,) As Single
        Dim MyAcc(,) As Single
        Dim NAcc(,) As Single
        Dim MxAcc(,) As Single
        Dim rigaD As String
        Dim Uscita As Testo

        Uscita.d = New String(0) {}
        Uscita.NumRighe = 0
        Uscita.RigaCorr = 0

        ' Assigning Single to Short rounds, so fractional dimensions are rounded to whole numbers
        ' for the whole calculation and report.
        Dim b, h, c As Short
        b = Rett1.b
        h = Rett1.h
        c = Rett1.c
        Dim nBarre, indA, indC, indF, J As Int16
        nBarre = 0
        ReDim Arm1(0)
        ' Bars are placed once in section axes; only their rotated coordinates change per angle.
        DefinisciBarre(Armatura, b, h, c, nBarre, Arm1)
        ' Strips use indices 1 to NumCurv1; index 0 stays unused.
        ReDim EleCls(NumCurv1)
        ReDim MxAcc(Nalfa, Maxcurv)
        ReDim NCls(Nalfa, Maxcurv)
        ReDim MyAcc(Nalfa, Maxcurv)

        ReDim NAcc(Nalfa, Maxcurv)
        ReDim MxCls(Nalfa, Maxcurv)
        ReDim MyCls(Nalfa, Maxcurv)
        For indA = 0 To Nalfa
            ' indA runs 0..100, so alfa runs from −π/2 to 3π/2 in steps of π/50 (3.6°): indA = 25
            ' gives 0, 50 gives π/2, 75 gives π, 100 gives 3π/2.
            alfa = Math.PI / 2 * (-1 + 4 * indA / Nalfa)
            ' definisco le barre nella rotazione
            DefinisciBarreRuotate(alfa, nBarre, Arm1)
            ' definisco gli elementi di calcestruzzo
            DefinisciElementiCls(alfa, b, h, NumCurv1, EleCls, Lx1)
            ' calcolo con momento nullo (solo acciaio)
            MN_Acc(-1, 0, nBarre, Arm1, fyd, MxAcc(indA, 0), MyAcc(indA, 0), NAcc(indA, 0))
            ' scorro nelle curvature
            For indC = 1 To NumCurv1
                ' Curv is the neutral-axis depth from the top fibre, Interc the neutral axis's
                ' rotated y, and the strain is eps·(y1 − Interc), so the top fibre always has
                ' EpsCu. Example: Lx1 = 500, indC = 20 gives Curv = 100, Interc = 150, eps =
                ' 3.5e−5 and bottom strain −0.014; indC = 100 puts the neutral axis at the bottom
                ' fibre.
                Curv = Lx1 * indC / NumCurv1
                Interc = Lx1 / 2 - Curv
                eps = EpsCu / (Lx1 / 2 - Interc)
                Lambda = -eps * Interc

                MN_Acc(Lambda, eps, nBarre, Arm1, fyd, MxAcc(indA, indC), MyAcc(indA, indC), NAcc(indA, indC))

                MN_Cls(Lambda, eps, NumCurv1, EleCls, fcd, MxCls(indA, indC), MyCls(indA, indC), NCls(indA, indC))
            Next
            ' Continuing with indC = 0 would give eps = EpsCu/Lx1 and Lambda = EpsCu/2, the same
            ' plane as the last one of the first range, so the two ranges join.
            For indC = 1 To NumCurv2
                indF = indC + NumCurv1
                ' Second range: every line passes through strain EpsC2 at 1 - EpsC2/EpsCu of the
                ' depth below the top (3/7, y1 = Lx1/14, with the defaults), and the bottom fibre
                ' strain equals Curv. Example: indC = 50 gives eps = 0 and a uniform strain of
                ' EpsC2.
                Curv = EpsC2 * indC / NumCurv2
                eps = EpsCu / EpsC2 * (EpsC2 - Curv) / Lx1
                Lambda = EpsC2 - eps * Lx1 * (EpsC2 / EpsCu - 1 / 2)
                MN_Acc(Lambda, eps, nBarre, Arm1, fyd, MxAcc(indA, indF), MyAcc(indA, indF), NAcc(indA, indF))

                MN_Cls(Lambda, eps, NumCurv1, EleCls, fcd, MxCls(indA, indF), MyCls(indA, indF), NCls(indA, indF))

            Next
        Next
        rigaD = " aaaaaaaaaaa bbbbbbbbbbb ccccccccccc ddddddddddd eeeeeeeeeee fffffffffff ggggggggggg hhhhhhhhhhh iiiiiiiiiii"
        AggiungiRiga(Uscita, rigaD)
        AggiungiRiga(Uscita, "")

        rigaD = "     Dominio     Mx,My,N"
        AggiungiRiga(Uscita, rigaD)
        rigaD = "        Dati     sezione"
        AggiungiRiga(Uscita, rigaD)

        ' With mask "############          mm", 300 prints right-aligned in 12 characters followed
        ' by the mask's trailing spaces and "mm".
        rigaD = "        b = " & NumFormat("############          mm", b)
        rigaD = rigaD & "        h = " & NumFormat("############          mm", h)
        rigaD = rigaD & "        c = " & NumFormat("############          mm", c)
        AggiungiRiga(Uscita, rigaD)

        rigaD = "        Dati    armatura"
        AggiungiRiga(Uscita, rigaD)
        rigaD = " DbSpiSup = " & NumFormat("############          mm", Armatura.DbSpiSup)
        rigaD = rigaD & "    NbSup = " & NumFormat("############", Armatura.NbSup)
        rigaD = rigaD & "    DbSup = " & NumFormat("############          mm", Armatura.DbSup)
        AggiungiRiga(Uscita, rigaD)
        rigaD = "                                    "
        rigaD = rigaD & "    NbPar = " & NumFormat("############", Armatura.NbPar)
        rigaD = rigaD & "    DbPar = " & NumFormat("############          mm", Armatura.DbPar)
        AggiungiRiga(Uscita, rigaD)
        rigaD = " DbSpiInf = " & NumFormat("############          mm", Armatura.DbSpiInf)
        rigaD = rigaD & "    NbInf = " & NumFormat("############", Armatura.NbInf)
        rigaD = rigaD & "    DbInf = " & NumFormat("############          mm", Armatura.DbInf)
        AggiungiRiga(Uscita, rigaD)
        AggiungiRiga(Uscita, "")

        rigaD = "     Dominio        Mx,N"
        AggiungiRiga(Uscita, rigaD)

        rigaD = "      Mx acc      My acc       N acc      Mx cls      My cls       N cls"
        AggiungiRiga(Uscita, rigaD)
        ' indC is reused here as the angle row: 25 is alfa = 0, where strain varies with y and
        ' bending is about x.
        indC = NumCurv1 \ 4
        For indF = 0 To NNx
            rigaD = NumFormat("########.###", MxAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NAcc(indC, indF) / 1000)
            rigaD = rigaD & NumFormat("########.###", MxCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NCls(indC, indF) / 1000)
            AggiungiRiga(Uscita, rigaD)
        Next
        ' Row 75 is alfa = π, bending about x with the opposite face compressed.
        indC = NumCurv1 * 3 \ 4
        For indF = 0 To NNx
            rigaD = NumFormat("########.###", MxAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NAcc(indC, indF) / 1000)
            rigaD = rigaD & NumFormat("########.###", MxCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NCls(indC, indF) / 1000)
            AggiungiRiga(Uscita, rigaD)
        Next

        AggiungiRiga(Uscita, "")
        rigaD = "     Dominio        My,N"
        AggiungiRiga(Uscita, rigaD)

        rigaD = "      Mx acc      My acc       N acc      Mx cls      My cls       N cls"
        AggiungiRiga(Uscita, rigaD)
        ' Row 50 is alfa = π/2, bending about y.
        indC = NumCurv1 \ 2
        For indF = 0 To NNx
            rigaD = NumFormat("########.###", MxAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NAcc(indC, indF) / 1000)
            rigaD = rigaD & NumFormat("########.###", MxCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NCls(indC, indF) / 1000)
            AggiungiRiga(Uscita, rigaD)
        Next
        ' Row 100 is alfa = 3π/2, bending about y in the opposite sense.
        indC = NumCurv1
        For indF = 0 To NNx
            rigaD = NumFormat("########.###", MxAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyAcc(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NAcc(indC, indF) / 1000)
            rigaD = rigaD & NumFormat("########.###", MxCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", MyCls(indC, indF) / 1000000)
            rigaD = rigaD & NumFormat("########.###", NCls(indC, indF) / 1000)
            AggiungiRiga(Uscita, rigaD)
        Next

        AggiungiRiga(Uscita, "")
        rigaD = "     Dominio       Mx,My"
        AggiungiRiga(Uscita, rigaD)
        ' Indexed by angle row; NumCurv1 and Nalfa are both 100, so the bounds match the rows.
        Dim Mxi(NumCurv1) As Single
        Dim Myi(NumCurv1) As Single

        For J = 1 To 3
            ' Nass holds kN; the sums compared below are in the calculation's force unit, so the
            ' value is scaled by 1000.
            Ntra = Nass(J) * 1000
            ' Total N is concrete N (NCls) plus steel N (NAcc). Column 0 (pure tension) and column
            ' NNx (uniform EpsC2), read at angle index 0, bound the axial force. An N outside them
            ' gives a zero Mx,My curve.
            If (Ntra < NCls(0, 0) + NAcc(0, 0)) Or (Ntra > NCls(0, NNx) + NAcc(0, NNx)) Then
                For indC = 0 To NumCurv1
                    Mxi(indC) = 0
                    Myi(indC) = 0
                Next
            Else
                ' For each angle, the section's Mx and My at axial force Ntra come from linear
                ' interpolation between the two strain planes whose total N brackets it.
                For indC = 0 To NumCurv1
                    For indF = 1 To NNx
                        ' Takes the first column whose total N exceeds Ntra, so N must grow along
                        ' the columns. Total Mx is MxCls + MxAcc and total My is MyCls + MyAcc.
                        If Ntra < NCls(indC, indF) + NAcc(indC, indF) Then
                            ' interpolo
                            Mxi(indC) = ValInterpolato(NCls(indC, indF - 1) + NAcc(indC, indF - 1), MxCls(indC, indF - 1) + MxAcc(indC, indF - 1), _
                                             NCls(indC, indF) + NAcc(indC, indF), MxCls(indC, indF) + MxAcc(indC, indF), Ntra)
                            Myi(indC) = ValInterpolato(NCls(indC, indF - 1) + NAcc(indC, indF - 1), MyCls(indC, indF - 1) + MyAcc(indC, indF - 1), _
                                             NCls(indC, indF) + NAcc(indC, indF), MyCls(indC, indF) + MyAcc(indC, indF), Ntra)
                            Exit For
                        End If
                    Next
                Next
            End If
            ' scrive sul file
            AggiungiRiga(Uscita, "")
            rigaD = "        N = " & NumFormat("########.###", Ntra / 1000) & "          kN"
            AggiungiRiga(Uscita, rigaD)
            rigaD = "          Mx          My   esponente"
            AggiungiRiga(Uscita, rigaD)
            For indC = 0 To NumCurv1
                rigaD = NumFormat("########.###", Mxi(indC) / 1000000)
                rigaD = rigaD & NumFormat("########.###", Myi(indC) / 1000000)
                ' Each point's moments are divided by Mx at alfa = 0 (row 25) and My at alfa = π/2
                ' (row 50), and Esponente finds the exponent that puts that pair on |rx|^a +
                ' |ry|^a = 1.
                rigaD = rigaD & NumFormat("########.###", Esponente(Mxi(indC) / Mxi(25), Myi(indC) / Myi(50)))
                AggiungiRiga(Uscita, rigaD)
            Next
        Next

        ' Output mode replaces any existing report file.
        SalvaOutput(Uscita, FileDominio)
       

    End Sub
    ' Definizione delle barre lette dal file
    Public Sub DefinisciBarre(ByVal Armatura As DatiArmaturaRettangolo, ByVal b As Short, ByVal h As Short, ByVal c As Short, ByRef nBarre As Short, ByRef Arm As Barra())
        ' Corner bars sit at cover c from both faces; intermediate bars are spaced evenly between
        ' corners. Example b = 300, c = 40, NbSup = 2: IncX = 220/3 ≈ 73.3, giving top x at −110,
        ' −36.7, 36.7, 110.
        Dim indB As Int16
        Dim IncX As Single
        Dim i As Short
        ' Four corners plus top, bottom and two sides; Arm is 1-based, so index 0 stays unused.
        nBarre = 4 + Armatura.NbSup + Armatura.NbInf + 2 * Armatura.NbPar
        ReDim Arm(nBarre)
        ' angolo in alto a sinistra
        Arm(1).Db = Armatura.DbSpiSup
        Arm(1).x = -b / 2 + c : Arm(1).y = h / 2 - c
        indB = 1
        If Armatura.NbSup > 0 Then
            IncX = (b - 2 * c) / (Armatura.NbSup + 1)
            For i = 1 To Armatura.NbSup
                indB = indB + 1
                Arm(indB).Db = Armatura.DbSup
                Arm(indB).x = Arm(indB - 1).x + IncX
                Arm(indB).y = Arm(indB - 1).y
            Next

        End If
        ' Top-right corner mirrors the top-left one; after NbSup steps of IncX the last
        ' intermediate bar lies one step before it.
        indB = indB + 1
        Arm(indB).Db = Armatura.DbSpiSup
        Arm(indB).x = -Arm(1).x
        Arm(indB).y = Arm(1).y
        indB = indB + 1
        Arm(indB).Db = Armatura.DbSpiInf
        Arm(indB).x = Arm(1).x
        Arm(indB).y = -Arm(1).y
        If Armatura.NbInf > 0 Then
            IncX = (b - 2 * c) / (Armatura.NbInf + 1)
            For i = 1 To Armatura.NbInf
                indB = indB + 1
                Arm(indB).Db = Armatura.DbInf
                Arm(indB).x = Arm(indB - 1).x + IncX
                Arm(indB).y = Arm(indB - 1).y
            Next
        End If

        ' Bottom-right corner, at the bottom row's y.
        indB = indB + 1
        Arm(indB).Db = Armatura.DbSpiInf
        Arm(indB).x = -Arm(1).x
        Arm(indB).y = Arm(indB - 1).y

        If Armatura.NbPar > 0 Then
            ' Side bars go in left/right pairs from the top corner downwards, IncX apart, so the
            ' last pair lies one step above the bottom corners.
            IncX = (h - 2 * c) / (Armatura.NbPar + 1)
            For i = 1 To Armatura.NbPar
                indB = indB + 1
                Arm(indB).Db = Armatura.DbPar
                Arm(indB).x = Arm(1).x
                Arm(indB).y = Arm(1).y - IncX * i
                indB = indB + 1
                Arm(indB).Db = Armatura.DbPar
                Arm(indB).x = -Arm(1).x
                Arm(indB).y = Arm(1).y - IncX * i
            Next
        End If

        For i = 1 To nBarre
            Arm(i).A = Math.PI * Arm(i).Db ^ 2 / 4
        Next
    End Sub

    ''' <summary>
    ''' Gives (x, y) in axes turned by alfa; calling with −alfa undoes it. Example alfa = π/2: (1,
    ''' 0) becomes (0, −1).
    ''' </summary>
    Public Sub TrasformaCoordinate(ByVal alfa As Single, ByVal x As Single, ByVal y As Single, _
                                   ByRef x1 As Single, ByRef y1 As Single)
        Dim Cos1, Sen1 As Single
        Cos1 = Math.Cos(alfa)
        Sen1 = Math.Sin(alfa)
        x1 = x * Cos1 + y * Sen1
        y1 = y * Cos1 - x * Sen1

    End Sub

    ''' <summary>
    ''' Returns slope and intercept of the line through A and B. For a vertical line the large slope
    ''' and intercept −Infinito·xA make (y − CoeffN)/CoeffM come back as xA plus a negligible
    ''' y/Infinito.
    ''' </summary>
    Public Sub RettaPer2punti(ByVal xA As Single, ByVal yA As Single, ByVal xB As Single, ByVal yB As Single, _
                               ByRef CoeffM As Single, ByRef CoeffN As Single)
        If xB <> xA Then
            CoeffM = (yB - yA) / (xB - xA)
            CoeffN = yA - xA * CoeffM
        Else
            CoeffM = Infinito
            CoeffN = -Infinito * xA
        End If
    End Sub

    ''' <summary>
    ''' Scans each edge i → i+1 of a closed polygon (the caller repeats the first vertex at nLati)
    ''' and keeps the smallest and largest x where the horizontal line at y crosses an edge strictly
    ''' between its end heights. If no edge is crossed, x1 stays Infinito and x2 −Infinito.
    ''' </summary>
    Public Sub IntersecaContorno(ByVal nLati As Short, ByVal xP() As Single, ByVal yP() As Single, ByVal y As Single, _
                                        ByRef x1 As Single, ByRef x2 As Single)
        Dim Coeffm, Coeffn, xTemp As Single
        Dim i As Short

        x1 = Infinito : x2 = -Infinito

        For i = 0 To nLati - 1
            If y > Math.Min(yP(i), yP(i + 1)) And y < Math.Max(yP(i), yP(i + 1)) Then
                RettaPer2punti(xP(i), yP(i), xP(i + 1), yP(i + 1), Coeffm, Coeffn)
                If Coeffm <> 0 Then
                    xTemp = (y - Coeffn) / Coeffm
                Else
                    xTemp = Infinito
                End If
                x1 = Math.Min(x1, xTemp)
                x2 = Math.Max(x2, xTemp)
            End If
        Next
    End Sub
    ' Definisce gli elementi di calcestruzzo in una data rotazione
    Public Sub DefinisciElementiCls(ByVal alfa As Single, ByVal b As Single, ByVal h As Single, ByVal nEleCls As Single, _
                                     ByRef EleCls() As StrisciaCls, ByRef h1 As Single)
        ' Cuts the rotated rectangle into nEleCls horizontal strips of equal height, top to
        ' bottom, each with area approximated as its mid-height width times its height. Only the
        ' top half is computed: the rectangle is symmetric about the origin, so strip nEleCls + 1
        ' − i is strip i mirrored through the origin.
        Dim indMax, ind2 As Short
        Dim ind1, i As Short
        Dim DyEleCls As Single
        Dim xP(3), yP(3) As Single
        Dim xSz(4), ySz(4) As Single

        ' determino h1 (massima h secondo rotazione ortagonale a isfa)
        'coordinate dei vertici del rettangolo
        TrasformaCoordinate(alfa, -b / 2, h / 2, xP(0), yP(0))
        TrasformaCoordinate(alfa, b / 2, h / 2, xP(1), yP(1))
        TrasformaCoordinate(alfa, b / 2, -h / 2, xP(2), yP(2))
        TrasformaCoordinate(alfa, -b / 2, -h / 2, xP(3), yP(3))
        ' determino vertice piu alto nella direzione IB
        indMax = 0
        ' Strict ">" keeps the first of two equally high vertices, as at alfa = 0.
        For i = 1 To 3
            If yP(i) > yP(indMax) Then indMax = i
        Next
        ' modifico l'ordine dei vertici in modo che sia la prima
        For i = 0 To 3
            ind1 = indMax + i
            If ind1 > 3 Then ind1 = ind1 - 4
            xSz(i) = xP(ind1)
            ySz(i) = yP(ind1)
        Next
        'inserisco il primo punto altrimenti si perde al momento di definire gli elementi
        xSz(4) = xSz(0)
        ySz(4) = ySz(0)
        ' By symmetry the lowest vertex is at −ySz(0), so the full depth is twice the top height.
        h1 = 2 * ySz(0)
        DyEleCls = ySz(0) / (nEleCls / 2)
        For ind1 = 1 To nEleCls / 2
            ' calcolo della y dell'elemento
            EleCls(ind1).y1C = ySz(0) * (nEleCls / 2 - ind1 + 1 / 2) / (nEleCls / 2)
            IntersecaContorno(4, xSz, ySz, EleCls(ind1).y1C, EleCls(ind1).x1, EleCls(ind1).x2)
            EleCls(ind1).x1C = (EleCls(ind1).x1 + EleCls(ind1).x2) / 2
            EleCls(ind1).Dy = DyEleCls
            EleCls(ind1).A = (EleCls(ind1).x2 - EleCls(ind1).x1) * DyEleCls
            TrasformaCoordinate(-alfa, EleCls(ind1).x1C, EleCls(ind1).y1C, EleCls(ind1).xC, EleCls(ind1).yC)
            ' Mirrored strip: every coordinate changes sign, and its ends swap so x1 stays the
            ' smaller one.
            ind2 = nEleCls + 1 - ind1
            EleCls(ind2).x1 = -EleCls(ind1).x2
            EleCls(ind2).x2 = -EleCls(ind1).x1
            EleCls(ind2).xC = -EleCls(ind1).xC
            EleCls(ind2).yC = -EleCls(ind1).yC
            EleCls(ind2).x1C = -EleCls(ind1).x1C
            EleCls(ind2).y1C = -EleCls(ind1).y1C
            EleCls(ind2).Dy = EleCls(ind1).Dy
            EleCls(ind2).A = EleCls(ind1).A
        Next
    End Sub

    ' Definizione delle barre lette dal file per una data rotazione
    Public Sub DefinisciBarreRuotate(ByVal alfa As Single, ByVal nBarre As Short, ByRef Arm As Barra())
        Dim i As Short
        For i = 1 To nBarre
            TrasformaCoordinate(alfa, Arm(i).x, Arm(i).y, Arm(i).x1, Arm(i).y1)
        Next
    End Sub
#End Region

#Region "routine specifica calcolo dominio"
   
    Public Sub xx(ByVal a As Barra)
        ' definita solo x struttura debug
    End Sub
  
    ' per il calcolo sia dell'estremo che del dominio
    Public Sub MN_Acc(ByVal EpsG As Single, ByVal Chi As Single, ByVal nBarre As Short, ByVal Arm As Barra(), _
                       ByVal fyd As Single, _
                        ByRef Mxacc As Single, ByRef Myacc As Single, ByRef Nacc As Single)
        ' Strain at each bar is EpsG + Chi·y1 in rotated axes; the force (stress times area) adds
        ' to N and gives Mx = Σ F·y and My = −Σ F·x in section axes, so all angles share the same
        ' moment axes.
        Dim indB As Int16
        Dim Eps1, Sigma1, Ta As Single


        Mxacc = 0 : Myacc = 0 : Nacc = 0
        For indB = 1 To nBarre
            Eps1 = EpsG + Chi * Arm(indB).y1
            Sigma1 = SigmaAcc(Eps1, fyd)
            Ta = Sigma1 * Arm(indB).A
            Nacc = Nacc + Ta
            Mxacc = Mxacc + Ta * Arm(indB).y
            Myacc = Myacc - Ta * Arm(indB).x
        Next
    End Sub
    ''' <summary>
    ''' Same summation as MN_Acc over the strips, with strain taken at each strip's rotated centre
    ''' y1C and moment arms at its section-axis centre.
    ''' </summary>
    Public Sub MN_Cls(ByVal EpsG As Single, ByVal Chi As Single, ByVal nEleCls As Short, ByVal EleCls As StrisciaCls(), _
                         ByVal fcd As Single, _
                         ByRef Mxcls As Single, ByRef Mycls As Single, ByRef Ncls As Single)
        Dim indE As Int16
        Dim Eps1, Sigma1, Ta As Single

        Mxcls = 0 : Mycls = 0 : Ncls = 0
        For indE = 1 To nEleCls
            Eps1 = EpsG + Chi * (EleCls(indE).y1C)
            Sigma1 = SigmaCls(Eps1, fcd)
            Ta = Sigma1 * EleCls(indE).A
            Ncls = Ncls + Ta
            Mxcls = Mxcls + Ta * EleCls(indE).yC
            Mycls = Mycls - Ta * EleCls(indE).xC

        Next
    End Sub


    ''' <summary>
    ''' Elastic–perfectly plastic steel: Es·Eps capped at ±fyd, positive in compression. Example
    ''' with the defaults: Eps = 0.001 gives 200, Eps = 0.0035 gives 391.3.
    ''' </summary>
    Public Function SigmaAcc(ByVal Eps, ByVal fyd) As Single
        SigmaAcc = Eps * Es
        If SigmaAcc < -fyd Then
            SigmaAcc = -fyd
        ElseIf SigmaAcc > fyd Then
            SigmaAcc = fyd
        End If
    End Function
    ''' <summary>
    ''' No stress in tension, a parabola up to EpsC2 and fcd beyond it. Example Eps = 0.001 with
    ''' EpsC2 = 0.002: 0.5·1.5·fcd = 0.75·fcd.
    ''' </summary>
    Public Function SigmaCls(ByVal Eps, ByVal fcd) As Single
        If Eps < 0 Then
            SigmaCls = 0
        ElseIf Eps < EpsC2 Then
            SigmaCls = (Eps / EpsC2) * (2 - Eps / EpsC2) * fcd
        Else
            SigmaCls = fcd
        End If
    End Function
#End Region

#Region "routine generali"
    ''' <summary>
    ''' Straight-line value at x through (x1, y1) and (x2, y2); x1 and x2 must differ.
    ''' </summary>
    Public Function ValInterpolato(ByVal x1, ByVal y1, ByVal x2, ByVal y2, ByVal x)

        ValInterpolato = y1 + ((y2 - y1) * (x - x1)) / (x2 - x1)
    End Function
    ''' <summary>
    ''' Bisects an exponent in [1, 100]: a sum above 1 means the exponent must grow, so the lower
    ''' bound moves up. About 24 halvings bring the bracket under 0.00001, and the last midpoint is
    ''' returned. Example: both ratios 0.8 give about 3.106. A ratio above 1 keeps the sum above 1,
    ''' so the result tends to 100.
    ''' </summary>
    Public Function Esponente(ByVal rapp1, ByVal rapp2)
        ' serve ad individuare l'esponente pe rl'approssimazione della

        Dim A1 As Single = 1
        Dim A2 As Single = 100
        Dim An As Single
        Do
            ' provo con un esponente
            An = (A1 + A2) / 2
            If (Math.Abs(rapp1) ^ An + Math.Abs(rapp2) ^ An) > 1 Then
                A1 = An
            Else
                A2 = An
            End If
        Loop While A2 - A1 >= 0.00001
        Return An
    End Function

    ''' <summary>
    ''' Lines go at 1..NumRighe; index 0 stays unused.
    ''' </summary>
    Public Sub AggiungiRiga(ByRef T As Testo, ByVal Riga As String)
        ' T is ByRef because Testo is a structure; the array grows by one slot per line.
        T.NumRighe = T.NumRighe + 1
        ReDim Preserve T.d(T.NumRighe)
        T.d(T.NumRighe) = Riga
    End Sub

    Public Function NumFormat(ByVal Maschera As String, ByVal Valore As Double) As String
        ' The leading run of "#" and "." is the column: its length is the width and the "#" after
        ' its "." are the decimals. The rest of the mask follows as it stands. The decimal mark
        ' is always a dot, as in the data file.
        Dim Colonna As String = Maschera.Substring(0, Len(Maschera) - Len(Maschera.TrimStart("#"c, "."c)))
        Dim P As Short = InStr(Colonna, ".")
        Dim Decimali As Short = IIf(P = 0, 0, Len(Colonna) - P)
        ' Example "########.###" with 1234.5678: width 12, P = 9, three decimals, giving "
        ' 1234.568". PadLeft never truncates, so a wider number pushes the columns after it to the
        ' right.
        NumFormat = Valore.ToString("F" & Decimali, Globalization.CultureInfo.InvariantCulture).PadLeft(Len(Colonna))
        NumFormat = NumFormat & Mid(Maschera, Len(Colonna) + 1)
    End Function

    Public Sub SalvaOutput(ByVal T As Testo, ByVal NomeFile As String)
        Dim NumFile As Integer
        Dim i As Short

        NumFile = FreeFile()
        FileOpen(NumFile, NomeFile, OpenMode.Output)
        For i = 1 To T.NumRighe
            PrintLine(NumFile, T.d(i))
        Next
        FileClose(NumFile)
    End Sub
#End Region



    

   
End Class
