''' <summary>
''' Shown by Form2.Block1_Berechnung when more than one of PW, GE, GEO and PL qualifies. It only
''' informs; the subject with the highest sum is brought in.
''' </summary>
Public Class Dialog5

End Class
