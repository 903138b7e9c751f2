' Each test reaches the data through the main form's default instance, as the dialogs do; forms
' need a display, and the tests share that instance, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests drive the forms by setting fields and text boxes and clicking buttons with PerformClick.
''' They then check the main form's fields and the shared DatiDaSalvare flag, so each test first
''' sets the state it relies on.
''' </summary>
Public Class ProveLavori

    ''' <summary>
    ''' Opens to a test the protected start of the program.
    ''' </summary>
    Private Class AvvioProva
        Inherits Global.PD_2012.My.MyApplication
        ''' <summary>
        ''' Runs the application's main-form creation step without starting a message loop, then
        ''' returns the form it assigned to MainForm, so a test can see which form the program
        ''' starts with.
        ''' </summary>
        Public Function FinestraPrincipale() As System.Windows.Forms.Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>
    ''' The default instance of the main form, which the dialogs also read and write; repeated calls
    ''' give the same object while it is not disposed.
    ''' </summary>
    Private Shared Function Principale() As PD
        Return Global.PD_2012.My.MyProject.Forms.PD
    End Function

    ''' <summary>
    ''' A 300 by 500 mm section with 40 mm cover and every bar group set, so a test starts from
    ''' known nonzero values; the tension sum and file lines in the domain test rely on these
    ''' numbers.
    ''' </summary>
    Private Shared Sub DatiSezioneEArmature(ByVal F As PD)
        F.Rett1.b = 300 : F.Rett1.h = 500 : F.Rett1.c = 40
        With F.Armatura
            .DbSpiSup = 16 : .NbSup = 2 : .DbSup = 14
            .NbPar = 1 : .DbPar = 12
            .DbSpiInf = 16 : .NbInf = 3 : .DbInf = 18
        End With
    End Sub

    <Fact>
    Public Sub Avvio_MostraLaFinestraPrincipaleConLaVersione()
        Dim F As System.Windows.Forms.Form = New AvvioProva().FinestraPrincipale()
        ' Same, not Equal: the startup form must be the default instance itself, not a separate
        ' copy.
        Assert.Same(Principale(), F)
        F.Show()
        Assert.Equal("PD 2012", F.Text)
        Assert.Equal("versione 2.2.a del 02.12", Principale().VersLbl.Text)
    End Sub

    <Fact>
    Public Sub Info_MostraLaVersioneEChiude()
        Dim F As New InfoFrm
        F.Show()
        Assert.Equal(PD.Vers, F.VersLbl.Text)
        F.OkBtn.PerformClick()
        ' A modeless form shown with Show is disposed when it closes, so IsDisposed proves OK
        ' closed it.
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub NuovoFileDati_AzzeraSezioneEArmatureETieneIlMateriale()
        Dim F As PD = Principale()
        DatiSezioneEArmature(F)
        ' Nonzero material and file name make it visible which fields New resets and which it
        ' keeps.
        F.fcd = 20
        F.FileInp = "dati.txt"
        F.AttivaMenu()
        ' Cleared because earlier tests may leave it set.
        DatiDaSalvare = False
        F.NuovoToolStripMenuItem.PerformClick()
        Assert.Equal(0.0!, F.Rett1.b)
        Assert.Equal(0.0!, F.Rett1.c)
        Assert.Equal(0S, F.Armatura.NbInf)
        Assert.Equal(0S, F.Armatura.DbPar)
        Assert.Equal(20.0!, F.fcd)
        Assert.Equal("", F.FileInp)
        Assert.False(F.CreaFileDominiToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub SalvaEApriFileDati_RidannoOgniCampo()
        Dim F As PD = Principale()
        Dim NomeFile As String = IO.Path.GetTempFileName()
        DatiSezioneEArmature(F)
        F.EpsC2 = 0.0025 : F.EpsCu = 0.0035 : F.fcd = 14.17 : F.fyd = 391.3 : F.Es = 200000
        F.FileOut = NomeFile
        F.ScriviDati()

        ' Every field is overwritten with other values, so each assertion below can only pass if
        ' LeggiDati read it back from the file.
        F.EpsC2 = 1 : F.EpsCu = 1 : F.fcd = 1 : F.fyd = 1 : F.Es = 1
        F.Rett1 = New PD.Rettangolo
        F.Armatura = New PD.DatiArmaturaRettangolo
        F.AttivaMenu()
        ' Set to True to check that loading a file leaves the data marked as saved.
        DatiDaSalvare = True
        F.FileInp = NomeFile
        F.LeggiDati()

        ' The ! suffix makes each expected value a Single like the fields, so the comparison is
        ' exact, with no widening to Double.
        Assert.Equal(0.0025!, F.EpsC2)
        Assert.Equal(0.0035!, F.EpsCu)
        Assert.Equal(14.17!, F.fcd)
        Assert.Equal(391.3!, F.fyd)
        Assert.Equal(200000.0!, F.Es)
        Assert.Equal({300.0!, 500.0!, 40.0!}, {F.Rett1.b, F.Rett1.h, F.Rett1.c})
        With F.Armatura
            Assert.Equal({16S, 2S, 14S, 1S, 12S, 16S, 3S, 18S},
                         {.DbSpiSup, .NbSup, .DbSup, .NbPar, .DbPar, .DbSpiInf, .NbInf, .DbInf})
        End With
        Assert.False(DatiDaSalvare)
        Assert.True(F.CreaFileDominiToolStripMenuItem.Enabled)
        IO.File.Delete(NomeFile)
    End Sub

    <Fact>
    Public Sub Materiale_OkSalvaIValoriAncheConLaVirgola()
        Dim F As PD = Principale()
        Dim M As New MaterialeFrm
        M.Show()
        ' One box uses a comma as decimal separator and another a dot; both must give the same
        ' kind of number.
        M.EpsC2Txt.Text = "0,0025"
        M.EpsCuTxt.Text = "0.003"
        M.fcdTxt.Text = "17"
        M.fydTxt.Text = "450"
        M.EsTxt.Text = "210000"
        M.OkBtn.PerformClick()
        Assert.True(M.IsDisposed)
        Assert.Equal({0.0025!, 0.003!, 17.0!, 450.0!, 210000.0!}, {F.EpsC2, F.EpsCu, F.fcd, F.fyd, F.Es})
    End Sub

    <Fact>
    Public Sub SezioneCalcestruzzo_OkSalvaInMillimetriEAttivaCreaDomini()
        Dim F As PD = Principale()
        F.Rett1 = New PD.Rettangolo
        F.AttivaMenu()
        DatiDaSalvare = False
        Dim S As New SezioneRettFrm
        S.Show()
        ' Entered in centimetres: 30, 50 and 4 must be stored as 300, 500 and 40 mm, a factor of
        ' ten.
        S.bTxt.Text = "30" : S.hTxt.Text = "50" : S.cTxt.Text = "4"
        S.OkBtn.PerformClick()
        Assert.Equal({300.0!, 500.0!, 40.0!}, {F.Rett1.b, F.Rett1.h, F.Rett1.c})
        Assert.True(F.CreaFileDominiToolStripMenuItem.Enabled)
        Assert.True(DatiDaSalvare)

        ' The same values again leave the data saved: only a change raises the question.
        DatiDaSalvare = False
        S = New SezioneRettFrm
        S.Show()
        ' The fresh dialog shows the stored 40 mm converted back to "4".
        Assert.Equal("4", S.cTxt.Text)
        S.OkBtn.PerformClick()
        Assert.False(DatiDaSalvare)
    End Sub

    <Fact>
    Public Sub Armature_OkSalvaIValoriCheSiRitrovanoRiaprendo()
        Dim F As PD = Principale()
        Dim A As New ArmatureRett
        A.Show()
        A.DbSpiSupTxt.Text = "16" : A.NbSupTxt.Text = "2" : A.DbSupTxt.Text = "14"
        ' Blank boxes for the side bars must store zero.
        A.NbParTxt.Text = "" : A.DbParTxt.Text = ""
        A.DbSpiInfTxt.Text = "16" : A.NbInfTxt.Text = "3" : A.DbInfTxt.Text = "18"
        A.OkBtn.PerformClick()
        With F.Armatura
            Assert.Equal({16S, 2S, 14S, 0S, 0S, 16S, 3S, 18S},
                         {.DbSpiSup, .NbSup, .DbSup, .NbPar, .DbPar, .DbSpiInf, .NbInf, .DbInf})
        End With

        A = New ArmatureRett
        A.Show()
        ' Zeros come back as empty boxes, the reverse of reading blanks as zero.
        Assert.Equal({"16", "2", "14", "", "", "16", "3", "18"},
                     {A.DbSpiSupTxt.Text, A.NbSupTxt.Text, A.DbSupTxt.Text, A.NbParTxt.Text, A.DbParTxt.Text,
                      A.DbSpiInfTxt.Text, A.NbInfTxt.Text, A.DbInfTxt.Text})

        ' A count that is not a number counts as no bars, as an empty box does.
        A.NbSupTxt.Text = "due"
        A.OkBtn.PerformClick()
        ' Ok closes the dialog even with a non-numeric entry instead of stopping on it.
        Assert.True(A.IsDisposed)
        Assert.Equal(0S, F.Armatura.NbSup)
    End Sub

    <Fact>
    Public Sub CreaFileDomini_ScriveDatiTabelleEUnDominioPerOgniN()
        Dim F As PD = Principale()
        DatiSezioneEArmature(F)
        F.EpsC2 = 0.002 : F.EpsCu = 0.0035 : F.fcd = 14.17 : F.fyd = 391.3 : F.Es = 200000
        ' One domain table is written for each of the three forces, in kN.
        F.Nass(1) = 0 : F.Nass(2) = 500 : F.Nass(3) = 5000
        F.FileDominio = IO.Path.GetTempFileName()
        F.CalcolaDominio()
        Dim Righe As String() = IO.File.ReadAllLines(F.FileDominio)
        IO.File.Delete(F.FileDominio)

        ' Whole lines are matched, so any change to the fixed-width layout of the data header
        ' fails here.
        Assert.Contains("        b =          300          mm        h =          500          mm        c =           40          mm", Righe)
        Assert.Contains(" DbSpiInf =           16          mm    NbInf =            3    DbInf =           18          mm", Righe)
        ' Pure tension (first row of the first table): every bar at -fyd.
        Dim Trazione As Double = -391.3 * Math.PI / 4 * (4 * 16 ^ 2 + 2 * 14 ^ 2 + 2 * 12 ^ 2 + 3 * 18 ^ 2) / 1000
        ' The row after the column header is the first result row; fields are 12 characters wide,
        ' so offset 24 is the third field, N acc.
        Dim Riga As String = Righe(Array.IndexOf(Righe, "      Mx acc      My acc       N acc      Mx cls      My cls       N cls") + 1)
        ' InvariantCulture because the file uses a dot decimal point whatever the system locale;
        ' 0.1 kN is well above the three-decimal rounding.
        Assert.InRange(Double.Parse(Riga.Substring(24, 12), Globalization.CultureInfo.InvariantCulture), Trazione - 0.1, Trazione + 0.1)

        Dim Inizi = Enumerable.Range(0, Righe.Length).Where(Function(i) Righe(i).StartsWith("        N = ")).ToArray()
        Assert.Equal({"        N =        0.000          kN", "        N =      500.000          kN", "        N =     5000.000          kN"},
                     Inizi.Select(Function(i) Righe(i)).ToArray())
        ' After the last N line come one line and then 101 rows that end the file, so each table
        ' has 101 rows.
        Assert.Equal(Righe.Length, Inizi(2) + 2 + 101)
        ' Inside the domain, Mx at alfa = 0 (row 25) is interpolated; 5000 kN is beyond it, so zeros.
        Assert.True(Double.Parse(Righe(Inizi(0) + 2 + 25).Substring(0, 12), Globalization.CultureInfo.InvariantCulture) > 100)
        ' The first 24 characters are the first two fields, checked over all 101 rows of the last
        ' block.
        For i = Inizi(2) + 2 To Righe.Length - 1
            Assert.Equal("       0.000       0.000", Righe(i).Substring(0, 24))
        Next
        ' The line after each N line and the 101 rows below it are all 36 characters wide, three
        ' 12-character fields.
        For Each Inizio In Inizi
            For i = Inizio + 1 To Inizio + 102
                Assert.Equal(36, Righe(i).Length)
            Next
        Next
        ' Compression is positive, as the dialog tells the user.
        Assert.EndsWith("indicare N positivo se di compressione", New CreaDominiFrm().Label1.Text)

        ' The second strain range starts where the first ends (top fibre at eps cu) whatever the
        ' material: concrete N (alfa = 0) grows from row 100 to row 101 by at most twice the step
        ' from row 99 to row 100.
        F.EpsCu = 0.003
        F.FileDominio = IO.Path.GetTempFileName()
        F.CalcolaDominio()
        Righe = IO.File.ReadAllLines(F.FileDominio)
        IO.File.Delete(F.FileDominio)
        Dim Prima As Integer = Array.IndexOf(Righe, "      Mx acc      My acc       N acc      Mx cls      My cls       N cls") + 1
        ' Ncls(i) reads row i of the first table at offset 60, the sixth field, N cls.
        Dim Ncls = Function(i As Integer) Double.Parse(Righe(Prima + i).Substring(60, 12), Globalization.CultureInfo.InvariantCulture)
        ' The lower bound of 0 also requires N not to drop across the join between the two strain
        ' ranges.
        Assert.InRange(Ncls(101) - Ncls(100), 0, 2 * (Ncls(100) - Ncls(99)))
    End Sub
End Class
