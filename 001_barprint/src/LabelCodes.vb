''' <summary>
''' The control characters that start the ELTRON label language's commands: SOH before the
''' immediate ones, STX before the system-level ones.
''' </summary>
Module LabelCodes
    Public Const vbSoh As String = ChrW(1)
    Public Const vbStx As String = ChrW(2)
End Module
