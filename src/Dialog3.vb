''' <summary>
''' Shown by Form2.Block1_Berechnung when biology is counted and both physics and chemistry have two
''' best courses. It only informs; the higher of the two is brought in.
''' </summary>
Public Class Dialog3

End Class
