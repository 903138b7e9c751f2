' Module-level state shared across the program: counts, scale factors, working arrays and flags,
' including DatiDaSalvare, which Assegna raises whenever a stored value changes.
Partial Module Utility


    Public Const nTraMax = 50

    Public nTra As Short
    Public nCC As Short
    Public Ltra() As Single
    Public Q1(,) As Single
    Public Q2(,) As Single
    Public Ms(,) As Single
    Public Md(,) As Single
    Public ScalaL As Single
    Public ScalaM As Single
    Public DisegnaV As Boolean
    Public ScalaV As Single
    Public DistV As Single
    Public TmpQ(,) As Single
    Public TmpMs(,) As Single
    Public TmpMd(,) As Single
    Public DatiDaSalvare As Boolean
    Public nDiagr As Short

    Public Formatta As Boolean = True
    Public CaricoLineare As Boolean = False
End Module
