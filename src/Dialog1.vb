''' <summary>
''' Shown by Form2.Block1_Berechnung when more than one of the foreign languages EN, FR, LA and IT
''' qualifies. It only informs; the language with the highest sum is brought in.
''' </summary>
Public Class Dialog1

End Class
