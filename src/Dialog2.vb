''' <summary>
''' Shown by Form2.Block1_Berechnung when more than one of the sciences PH, CH and BI qualifies. It
''' only informs; the science with the highest sum is brought in.
''' </summary>
Public Class Dialog2

End Class
