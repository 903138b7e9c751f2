' String helpers for file names, reversal, blank-for-zero display and decimal-comma conversion,
' plus removing leading grid rows. NomeFileSenzaEst builds on NomeFileConEst, which uses
' RevStringa to find the last backslash.
Partial Module Utility
    Public Function NomeFileConEst(ByVal NF As String) As String
        Dim N1 As String
        N1 = RevStringa(NF)
        Dim P As Short
        ' In the reversed text the first backslash is the path's last one; "C:\a\b.txt" gives P=6,
        ' so Right takes 5 characters: "b.txt".
        P = InStr(N1, "\")
        NomeFileConEst = ""
        If P = 0 Then
            NomeFileConEst = NF
            Exit Function
        End If
        ' A path ending in a backslash gives P=1 and an empty name.
        If P > 1 Then NomeFileConEst = Microsoft.VisualBasic.Right(NF, P - 1)
    End Function

    Public Function NomeFileSenzaEst(ByVal NF As String) As String
        Dim N1 As String
        N1 = NomeFileConEst(NF)
        Dim P As Short
        ' InStr finds the first dot, so "a.tar.gz" yields "a".
        P = InStr(N1, ".")
        NomeFileSenzaEst = ""
        If P = 0 Then
            NomeFileSenzaEst = N1
            Exit Function
        End If
        If P > 1 Then NomeFileSenzaEst = Microsoft.VisualBasic.Left(N1, P - 1)
    End Function

    Public Function RevStringa(ByVal Str As String) As String
        Dim i As Short
        Dim n As Short
        n = Len(Str)
        RevStringa = ""
        For i = 1 To n
            RevStringa = RevStringa & Microsoft.VisualBasic.Mid(Str, n + 1 - i, 1)
        Next
    End Function

    Public Function Val_Null(ByVal V) As String
        If Val(V) = 0 Then
            Val_Null = ""
        Else
            Val_Null = Format(V, "")
        End If
    End Function

    Public Function VirgPunt(ByVal S As String) As String
        Dim C As String
        If Len(S) = 0 Then
            ' Empty input returns "0", which Val reads as zero.
            VirgPunt = 0
            Exit Function
        End If
        Dim i As Short
        VirgPunt = ""
        For i = 1 To Len(S)
            C = Mid(S, i, 1)
            If C = ","c Then C = "."c
            VirgPunt = VirgPunt & C
        Next
    End Function

    Public Function VirgPuntN(ByVal V) As String
        VirgPuntN = VirgPunt(Str(V))
    End Function

    Public Sub EliminaRighe(ByRef DGV As DataGridView, ByVal nRighe As Short)
        Dim i As Short
        ' Always removes row 0, so the first nRighe rows go; fewer rows than nRighe makes RemoveAt
        ' throw.
        For i = 0 To nRighe - 1
            DGV.Rows.RemoveAt(0)
        Next
    End Sub

End Module
