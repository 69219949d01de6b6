<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user would, through the default instances that the program itself
''' joins, and answers its modal message boxes and dialogs as they appear.
''' </summary>
Friend Module Programm
    ''' <summary>
    ''' Title and text of every modal window answered since the last NeuesForm1, in order.
    ''' </summary>
    Friend ReadOnly Meldungen As New List(Of String)
    ''' <summary>
    ''' The button a user presses in the modal windows: OK unless a test says otherwise.
    ''' </summary>
    Friend Antwort As DialogResult
    Private WithEvents Uhr As Timer

    Friend ReadOnly Property Forms As Global.Abiturberechnung2022.My.MyProject.MyForms
        Get
            Return Global.Abiturberechnung2022.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Disposes what an earlier test left open and shows a fresh default Form1. The timer that
    ''' answers modal windows runs on the test's own thread, inside their message loops.
    ''' </summary>
    Friend Function NeuesForm1() As Form1
        Aufraeumen()
        Meldungen.Clear()
        Antwort = DialogResult.OK
        If Uhr IsNot Nothing Then Uhr.Dispose()
        Uhr = New Timer With {.Interval = 20}
        Uhr.Start()
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ''' <summary>
    ''' Disposes the default instances of Form1 and Form2 on the test's thread.
    ''' </summary>
    Friend Sub Aufraeumen()
        Forms.Form2 = Nothing
        Forms.Form1 = Nothing
    End Sub

    Private Sub Antworten(sender As Object, e As EventArgs) Handles Uhr.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal Then
                Dim feld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim text = If(feld Is Nothing, f.Controls("LabelHinweis").Text, CStr(feld.GetValue(f)))
                Meldungen.Add(f.Text & ": " & text)
                f.DialogResult = Antwort
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Raises the KeyDown event of a box, as a key press on it does.
    ''' </summary>
    Friend Sub Taste(feld As Control, taste As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(feld, {New KeyEventArgs(taste)})
    End Sub

    Friend Sub Belege(f As Form1, zeile As Integer, ParamArray semester As Integer())
        For Each s In semester
            f.checkBoxes((zeile - 1) * 4 + s).Checked = True
        Next
    End Sub

    ''' <summary>
    ''' An admissible plan of 66 JWS: DE and MA LF, EN 3. PF, IN 4. PF, PW 5. PK, KU, FR and PH
    ''' in semesters 1/2, PL and BI in all four.
    ''' </summary>
    Friend Function ZulaessigerPlan() As Form1
        Dim f = NeuesForm1()
        f.comboBoxes(1).SelectedItem = "LF"
        f.comboBoxes(13).SelectedItem = "LF"
        f.comboBoxes(4).SelectedItem = "3. PF"
        f.comboBoxes(17).SelectedItem = "4. PF"
        f.comboBoxes(9).SelectedItem = "5. PK"
        Belege(f, 3, 1, 2)
        Belege(f, 5, 1, 2)
        Belege(f, 14, 1, 2)
        Belege(f, 12, 1, 2, 3, 4)
        Belege(f, 16, 1, 2, 3, 4)
        Return f
    End Function

    ''' <summary>
    ''' Checks the plan and opens Form2 by Form1's button, answering the warning.
    ''' </summary>
    Friend Function OeffneForm2(f As Form1) As Form2
        f.ButtonLControl.PerformClick()
        f.ButtonLDruck.PerformClick()
        Return Forms.Form2
    End Function

    ''' <summary>
    ''' Enters the same points in every visible grade box and in the written exam fields.
    ''' </summary>
    Friend Sub Noten(f2 As Form2, kurse As String, pruefungen As String)
        For i = 1 To f2.anzahlTb
            If f2.text2Boxes(i).Visible Then f2.text2Boxes(i).Text = kurse
        Next
        For Each feld In {f2.TextBox91, f2.TextBox94, f2.TextBox97, f2.TextBox100, f2.TextBox103}
            feld.Text = pruefungen
        Next
    End Sub
End Module
