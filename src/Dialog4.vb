''' <summary>
''' Shown by Form2.Block1_Berechnung when more than one of the art subjects MU, KU and DS qualifies.
''' It only informs; the subject whose two best courses sum highest is brought in.
''' </summary>
Public Class Dialog4

End Class
