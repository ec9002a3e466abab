Module Module1
    ' The dialog's mode and the value it is setting, in the units its display shows.
    Public AdjStatus As String = ""
    Public SetTemp As Integer
    Public SourceType As Integer = 0
    ' Nothing here links to the supply, so this stays False.
    Public CommunicationFlag As Boolean = False
    Public Cmd_count As Integer
    ' Memories 0 to 9 of each side, stored as FormSet's OK gives them.
    Public SetMV(9) As Integer
    Public SetMA(9) As Integer
    Public SetSV(9) As Integer
    Public SetSA(9) As Integer
    ' Limits in volts and amps, the largest the three-digit display shows.
    Public SetVMax As Double = 99.9
    Public SetAMax As Double = 9.99
End Module
