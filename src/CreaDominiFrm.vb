Public Class CreaDominiFrm
    Private Sub CreaDominioFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The three values at indices 1 to 3 of PD.Nass are copied into the text boxes, so the
        ' form opens showing the values already stored.
        N1Txt.Text = Format(PD.Nass(1))
        N2Txt.Text = Format(PD.Nass(2))
        N3Txt.Text = Format(PD.Nass(3))
    End Sub

    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Dim N1 As Single, N2 As Single, N3 As Single
        ' Val returns 0 for blank or non-numeric text and stops at the first character it cannot
        ' read, so a blank box stores 0; the text first passes through VirgPunt.
        N1 = Val(VirgPunt(N1Txt.Text))
        N2 = Val(VirgPunt(N2Txt.Text))
        N3 = Val(VirgPunt(N3Txt.Text))
        ' The values are written back before the save dialog opens, so they are kept even if the
        ' user then cancels.
        PD.Nass(1) = N1 : PD.Nass(2) = N2 : PD.Nass(3) = N3
        Dim saveFileDialog1 As New SaveFileDialog
        saveFileDialog1.Filter = "Nome del file in cui scrivere (*.txt)|*.txt"
        ''                    Uso il metodo ShowDialog della SaveFileDialog per chiede-
        ''             re all'utente il nome del file in cui scrivere i domini
        saveFileDialog1.ShowDialog()
        ' A cancelled dialog leaves FileName empty, so PD.CalcolaDominio runs only when a file was
        ' chosen, but the form closes in both cases.
        If saveFileDialog1.FileName <> "" Then 'Ha scelto il file, lo assume quindi come file da scrivere
            PD.FileDominio = saveFileDialog1.FileName
            PD.CalcolaDominio()
        End If
        Me.Close()
    End Sub

    Private Sub EscBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EscBtn.Click
        Me.Close()
    End Sub

    Private Sub CreaFileDxf()
        Dim I As Short, NumRig As Integer, iRig As Integer, sN() As String
        ' sN is filled from index 1 because AggiungiRiga raises NumRig before storing, so index 0
        ' stays unused and the write loop starts at 1.
        NumRig = 0 : ReDim sN(NumRig)
        Dim ScalaSec As Single
        Dim Ac(nTra, nCC) As Single 'Taglio all'inizio della campata
        Dim Apc(nTra, nCC) As Single 'Taglio alla fine della campata
        Dim x(0 To nTra) As Single
        Dim Xa As Single, X1 As Single
        Dim Ya As Single, Y1 As Single
        Dim N As Short
        '----------------------------------------------------------------
        x(1) = 0
        ' x(I) is the start abscissa of each span, with lengths scaled by 100: Ltra(1)=4 and
        ' Ltra(2)=5 give x(1)=0, x(2)=400, x(3)=900.
        For I = 2 To nTra : x(I) = Ltra(I - 1) * 100 + x(I - 1) : Next
        For N = 1 To nCC
            For I = 1 To nTra
                ' Ac and Apc hold the shear at the two ends of each span, used for the vertical
                ' steps between spans and at the outer ends.
                Ac(I, N) = Vtrap(0, Ltra(I), Q1(I, N), Q1(I, N), Ms(I, N), Md(I, N))
                Apc(I, N) = Vtrap(Ltra(I), Ltra(I), Q1(I, N), Q1(I, N), Ms(I, N), Md(I, N))
            Next
        Next
        Dim PasCor As Single, Pas As Single
        Dim Yc As Single, Zp As Single
        ' Yc is the baseline height and Pas the step along a span, so a span with Ltra=4 is drawn
        ' as 80 segments.
        Yc = 100 : Pas = 0.05
        ' These group-code and value pairs open the DXF ENTITIES section, which is closed by
        ' ENDSEC and EOF at the end.
        AggiungiRiga("0", NumRig, sN) : AggiungiRiga("SECTION", NumRig, sN)
        AggiungiRiga("2", NumRig, sN) : AggiungiRiga("ENTITIES", NumRig, sN)
        ScalaSec = ScalaL / ScalaM
        'Disegno le ordinate
        LineDxf(x(1), Yc, x(nTra) + Ltra(nTra) * 100, Yc, NumRig, sN)
        For N = 1 To nCC
            For I = 1 To nTra
                ' Moments are negated before scaling, so positive values are drawn below the
                ' baseline.
                PasCor = 0 : X1 = x(I) : Y1 = -Ms(I, N) * ScalaSec + Yc
                If I = 1 Then
                    If Ms(I, N) <> 0 Then LineDxf(X1, Yc, X1, Y1, NumRig, sN)
                Else
                    ' A vertical jump is drawn only where the end value of the previous span
                    ' differs from the start value of this one.
                    If Ms(I, N) <> Md(I - 1, N) Then _
                    LineDxf(X1, -Md(I - 1, N) * ScalaSec + Yc, X1, Y1, NumRig, sN)
                End If
                Do
                    ' Zp is clamped to Ltra(I) so the last step may be shorter, and Zp then equals
                    ' Ltra(I) exactly, which ends the loop.
                    Zp = PasCor + Pas : If Zp > Ltra(I) Then Zp = Ltra(I)
                    Xa = x(I) + (Zp * 100)
                    Ya = -Mtrap(Zp, Ltra(I), Q1(I, N), Q1(I, N), Ms(I, N), Md(I, N)) * ScalaSec + Yc
                    LineDxf(X1, Y1, Xa, Ya, NumRig, sN)
                    PasCor = Zp : X1 = Xa : Y1 = Ya
                Loop Until Zp = Ltra(I)
                If I = nTra Then _
                    If Md(I, N) <> 0 Then LineDxf(X1, Yc, X1, Y1, NumRig, sN)
            Next
        Next
        If DisegnaV Then
            ' The shear diagram sits DistV*ScalaL below the moment baseline and, unlike the
            ' moments, is not negated.
            ScalaSec = ScalaL / ScalaV : Yc = Yc - (DistV * ScalaL)
            LineDxf(x(1), Yc, x(nTra) + Ltra(nTra) * 100, Yc, NumRig, sN)
            'Disegno il taglio
            For N = 1 To nCC
                For I = 1 To nTra
                    PasCor = 0 : X1 = x(I) : Y1 = Ac(I, N) * ScalaSec + Yc
                    If I = 1 Then
                        If Ac(I, N) <> 0 Then LineDxf(X1, Yc, X1, Y1, NumRig, sN)
                    Else
                        If Ac(I, N) <> Apc(I - 1, N) Then _
                        LineDxf(X1, Apc(I - 1, N) * ScalaSec + Yc, X1, Y1, NumRig, sN)
                    End If
                    Do
                        Zp = PasCor + Pas : If Zp > Ltra(I) Then Zp = Ltra(I)
                        Xa = x(I) + (Zp * 100)
                        Ya = Vtrap(Zp, Ltra(I), Q1(I, N), Q1(I, N), Ms(I, N), Md(I, N)) * ScalaSec + Yc
                        LineDxf(X1, Y1, Xa, Ya, NumRig, sN)
                        PasCor = Zp : X1 = Xa : Y1 = Ya
                    Loop Until Zp = Ltra(I)
                    If I = nTra Then _
                        If Apc(I, N) <> 0 Then LineDxf(X1, Yc, X1, Y1, NumRig, sN)
                Next
            Next
        End If
        AggiungiRiga("0", NumRig, sN) : AggiungiRiga("ENDSEC", NumRig, sN)
        AggiungiRiga("0", NumRig, sN) : AggiungiRiga("EOF", NumRig, sN)
        Dim IFree As Short
        IFree = FreeFile()
        ' OpenMode.Output replaces any existing file with the same name.
        FileOpen(IFree, PD.FileDominio, OpenMode.Output)
        For iRig = 1 To NumRig
            PrintLine(IFree, sN(iRig))
        Next iRig
        FileClose(IFree)
    End Sub

    ''' <summary>
    ''' Each LINE entity goes on layer 0, with codes 10/20 for the start point and 11/21 for the end
    ''' point; Str always uses a dot as the decimal sign.
    ''' </summary>
    Private Sub LineDxf(ByVal x1, ByVal y1, ByVal x2, ByVal y2, ByRef numRig, ByRef RigTxT())
        AggiungiRiga("0", numRig, RigTxT)
        AggiungiRiga("LINE", numRig, RigTxT)
        AggiungiRiga("8", numRig, RigTxT)
        AggiungiRiga("0", numRig, RigTxT)
        AggiungiRiga("10", numRig, RigTxT)
        AggiungiRiga(Str(x1), numRig, RigTxT)
        AggiungiRiga("20", numRig, RigTxT)
        AggiungiRiga(Str(y1), numRig, RigTxT)
        AggiungiRiga("11", numRig, RigTxT)
        AggiungiRiga(Str(x2), numRig, RigTxT)
        AggiungiRiga("21", numRig, RigTxT)
        AggiungiRiga(Str(y2), numRig, RigTxT)
    End Sub

    Private Function Mtria(ByVal z As Single, ByVal lung As Single, ByVal q As Single, ByVal M As Single) As Single
        Dim u As Single : u = z / lung
        ' This is M*u plus the simply supported moment of a triangular load rising to q at z=lung:
        ' with q=6, lung=2, u=0.5 and M=0 it gives 4*(0.5-0.125)=1.5.
        Mtria = M * u + q * lung ^ 2 / 6 * (u - u ^ 3)
    End Function

    Private Function Mtrap(ByVal z As Single, ByVal lung As Single, ByVal Qs As Single, ByVal Qd As Single, ByVal Ms As Single, ByVal Md As Single) As Single
        ' The right-end triangle plus the mirrored left-end one make a trapezoid: with Qs=Qd=6,
        ' lung=2, z=1 the result is 1.5+1.5=3, which is q*lung^2/8.
        Mtrap = Mtria(z, lung, Qd, Md) + Mtria(lung - z, lung, Qs, Ms)
    End Function

    Private Function Vtria(ByVal z As Single, ByVal lung As Single, ByVal q As Single, ByVal M As Single) As Single
        Dim u As Single : u = z / lung
        ' This is the derivative of Mtria with respect to z.
        Vtria = M / lung + q * lung / 6 * (1 - 3 * u ^ 2)
    End Function

    Private Function Vtrap(ByVal z As Single, ByVal lung As Single, ByVal Qs As Single, ByVal Qd As Single, ByVal Ms As Single, ByVal Md As Single) As Single
        ' The second term is subtracted because its argument lung-z reverses the sign of the
        ' derivative.
        Vtrap = Vtria(z, lung, Qd, Md) - Vtria(lung - z, lung, Qs, Ms)
    End Function

    Private Sub AggiungiRiga(ByVal RigaCorr As String, ByRef numRig As Integer, ByRef RigTxT() As String)
        numRig = numRig + 1
        ' Preserve keeps the lines already stored while the array grows by one slot.
        ReDim Preserve RigTxT(numRig)
        RigTxT(numRig) = RigaCorr
    End Sub

End Class
