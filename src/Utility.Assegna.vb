' Writes a ByRef target and raises the flag only when the value differs.
Partial Module Utility
    Public Sub Assegna(ByRef Var As Object, ByVal TmpVar As Object, ByRef Modificato As Object)
        If Var = TmpVar Then Exit Sub
        Var = TmpVar
        Modificato = True
    End Sub

End Module
