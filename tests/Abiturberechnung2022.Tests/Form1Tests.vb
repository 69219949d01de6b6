''' <summary>
''' The course plan on Form1: one test for each of its jobs, then the rules of Kontrolle.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and disposes it afterwards, so the
    ''' default Form1 and Form2 that a test leaves open are released before the next test runs.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Aufraeumen()
    End Sub

    ''' <summary>
    ''' Lists the numbers of the ticked course boxes from 1 to anzahlCh, joined by commas. A box
    ''' number is (row - 1) * 4 + semester, as in Belege, so "1,2,3,4" means row 1 in all four
    ''' semesters.
    ''' </summary>
    Private Shared Function Angekreuzt(f As Form1) As String
        Return String.Join(",", Enumerable.Range(1, f.anzahlCh).Where(Function(z) f.checkBoxes(z).Checked))
    End Function

    ''' <summary>
    ''' Gives one entry per message in the error box, whether lines end in CRLF or LF, with blank
    ''' lines dropped, so the order and count of messages can be compared exactly.
    ''' </summary>
    Private Shared Function Fehlerliste(f As Form1) As String()
        Return f.TextBoxLError.Text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub Start_OeffnetDasStandardForm1MitDenPflichtkursen()
        ' Disposing first makes the program's own startup create Forms.Form1 rather than reuse one
        ' from an earlier test.
        Aufraeumen()
        Dim gesehen As String = Nothing
        ' Application.Run blocks in its message loop, so a timer on this thread reads the form
        ' once it is shown and then closes it, which ends Run.
        Using uhr As New Timer With {.Interval = 50}
            AddHandler uhr.Tick, Sub()
                                     uhr.Stop()
                                     Dim f = Forms.Form1
                                     ' The length minus one counts the rows from index 1.
                                     gesehen = $"{Application.OpenForms(0) Is f} {f.Visible} {f.comboBoxes.Length - 1} {f.TextBoxSum.Text} {Angekreuzt(f)}"
                                     f.Close()
                                 End Sub
            uhr.Start()
            Global.Abiturberechnung2022.My.MyProject.Application.Run(New String() {})
        End Using
        ' The form starts with 25 rows and a sum of 19. The ticked boxes decode to rows 1, 13 and
        ' 18 in all four semesters, plus row 10 in semesters 3 and 4.
        Assert.Equal("True True 25 19 1,2,3,4,39,40,49,50,51,52,69,70,71,72", gesehen)
    End Sub

    <Fact>
    Public Sub Pruefungsrolle_KreuztAlleSemesterAnUndRechnetNeu()
        Dim f = NeuesForm1()
        ' Giving a row an exam role ticks all four of its semesters. Here that is boxes 9 to 16,
        ' for rows 3 and 4.
        f.comboBoxes(4).SelectedItem = "LF"
        f.comboBoxes(3).SelectedItem = "3. PF"
        f.comboBoxes(18).SelectedItem = "4. PF"
        Assert.True(Enumerable.Range(9, 8).All(Function(z) f.checkBoxes(z).Checked))
        ' The row boxes show 10 hours for the LF row, 6 for the 3. PF row and 7 for the 4. PF row,
        ' and the total becomes 38.
        Assert.Equal({10.0, 6.0, 7.0, 38.0}, {Val(f.textBoxes(4).Text), Val(f.textBoxes(3).Text), Val(f.textBoxes(18).Text), Val(f.TextBoxSum.Text)})
    End Sub

    <Fact>
    Public Sub Semester_PflichtBleibtEnsembleSperrtStundenZaehlen()
        Dim f = NeuesForm1()
        ' Box 1 belongs to a mandatory row, so unticking it is undone.
        f.checkBoxes(1).Checked = False
        ' Box 73 is row 19, semester 1, and box 78 is row 20, semester 2. Ticking them disables
        ' boxes 75 and 80, two semesters later in the same rows, and leaves 76 and 79 enabled.
        f.checkBoxes(73).Checked = True
        f.checkBoxes(78).Checked = True
        Assert.True(f.checkBoxes(1).Checked)
        Assert.Equal({False, False, True, True}, {f.checkBoxes(75).Enabled, f.checkBoxes(80).Enabled, f.checkBoxes(76).Enabled, f.checkBoxes(79).Enabled})
        Assert.Equal(22.0, Val(f.TextBoxSum.Text))
        ' Unticking box 73 enables box 75 again, and row 19 drops back to 0 hours.
        f.checkBoxes(73).Checked = False
        Assert.True(f.checkBoxes(75).Enabled)
        Assert.Equal(0.0, Val(f.textBoxes(19).Text))
    End Sub

    <Fact>
    Public Sub Zusatzkurs_MaZeigtSemester3Und4AndereWahlLeertDieZeile()
        Dim f = NeuesForm1()
        ' Choosing "Zusatzkurs MA" in the first extra row (row 21) makes its semester 3 and 4
        ' boxes, 83 and 84, visible.
        f.comboZBoxes(1).SelectedItem = "Zusatzkurs MA"
        Assert.True(f.checkBoxes(83).Visible And f.checkBoxes(84).Visible)
        Belege(f, 21, 1, 3)
        Assert.Equal(3.0, Val(f.textBoxes(21).Text))
        ' Switching to another offer unticks and hides those boxes, so the sum returns to the
        ' starting 19.
        f.comboZBoxes(1).SelectedItem = "Studium und Beruf"
        Assert.False(f.checkBoxes(81).Checked Or f.checkBoxes(83).Checked Or f.checkBoxes(83).Visible Or f.checkBoxes(84).Visible)
        Assert.Equal(19.0, Val(f.TextBoxSum.Text))
    End Sub

    <Fact>
    Public Sub BesondereLernleistung_GibtDasReferenzfachFrei()
        Dim f = NeuesForm1()
        ' The reference subject box of the BLL stays disabled until CheckBox85 is ticked.
        ' Unticking CheckBox85 both clears the box and disables it again.
        Assert.False(f.ComboBox1.Enabled)
        f.CheckBox85.Checked = True
        f.ComboBox1.SelectedItem = "EN"
        Assert.True(f.ComboBox1.Enabled)
        f.CheckBox85.Checked = False
        Assert.Equal("", f.ComboBox1.Text)
        Assert.False(f.ComboBox1.Enabled)
    End Sub

    <Fact>
    Public Sub Kontrolle_ZulaessigerPlanOhneHinweise()
        Dim f = ZulaessigerPlan()
        f.ButtonLControl.PerformClick()
        Assert.Equal("", f.TextBoxLError.Text)
        Assert.Equal({"Abiturberechnung2022: Die Laufbahnplanung ist zulässig."}, Meldungen)
        ' LKontrolle is the flag that ButtonLDruck requires before it opens Form2, as
        ' Abiturberechnung_NurNachFrischerKontrolle shows.
        Assert.True(f.LKontrolle)
    End Sub

    <Fact>
    Public Sub Kontrolle_ListetJedenFehlerDerLeerenPlanung()
        Dim f = NeuesForm1()
        f.ButtonLControl.PerformClick()
        ' An empty plan yields these thirteen errors in exactly this order.
        Assert.Equal({
            "Fehler:  Es müssen genau zwei Leistungsfächer gewählt werden! Falls drei Leistungsfächer gewählt wurden, sind die für das Abitur festgelegten Leistungsfächer auszuwählen.",
            "Fehler:  Ein Leistungsfach muss aus der Fächergruppe DE, FS, MA, NW sein!",
            "Fehler:  Es muss genau ein 3. Prüfungsfach gewählt werden!",
            "Fehler:  Es muss genau ein 4. Prüfungsfach gewählt werden!",
            "Fehler:  Zwei Fächer aus DE, FS und MA müssen Prüfungsfach sein!",
            "Fehler:  Bei der 5. PK ist eine Entscheidung zwischen BLL und Präsentationsprüfung erforderlich!",
            "Fehler:  Es muss ein PF oder das Referenzfach der 5. PK aus dem 2. Aufgabenfeld gewählt werden!",
            "Fehler:  Es muss ein PF oder das Referenzfach der 5. PK aus dem 3. Aufgabenfeld gewählt werden!",
            "Fehler:  Eine Fremdsprache muss vier Semester lang belegt werden!",
            "Fehler:  Ein künstlerisches Fach muss mindestens zwei Semester (1/2 oder 3/4) belegt werden!",
            "Fehler:  Eine Naturwissenschaft muss vier Semester lang belegt werden!",
            "Fehler:  Es müssen mindestens zwei Semester Physik oder Chemie (1/2 oder 3/4) belegt werden!",
            "Fehler:  Es müssen Kurse im Umfang von 66 Jahreswochenstunden belegt werden!"}, Fehlerliste(f))
        ' While errors remain, Kontrolle shows no message box and leaves LKontrolle false.
        Assert.Empty(Meldungen)
        Assert.False(f.LKontrolle)
    End Sub

    <Fact>
    Public Sub Kontrolle_ListetDieFehlerDerRollenDerBllUndDerZusatzkurse()
        Dim f = NeuesForm1()
        ' Rows 2 and 3 take the 3. and 4. PF, two rows take the 5. PK, the BLL goes to LA, row 21
        ' has no offer, and rows 22 and 23 both choose FR.
        f.comboBoxes(2).SelectedItem = "3. PF"
        f.comboBoxes(3).SelectedItem = "4. PF"
        f.comboBoxes(1).SelectedItem = "5. PK"
        f.comboBoxes(10).SelectedItem = "5. PK"
        f.CheckBox85.Checked = True
        f.ComboBox1.SelectedItem = "LA"
        Belege(f, 21, 1)
        f.comboZBoxes(2).SelectedItem = "Zusatzkurs FR"
        f.comboZBoxes(3).SelectedItem = "Zusatzkurs FR"
        Belege(f, 22, 1)
        Belege(f, 23, 1)
        f.ButtonLControl.PerformClick()
        Dim liste = Fehlerliste(f)
        For Each fehler In {
            "Unter den Fächern des 3. und 4. PF darf nur eines der Fächer MU, KU, DS und SP sein!",
            "Es darf höchstens ein Fach als Referenzfach der 5. PK (Präsentation) ausgewählt werden!",
            "Das Referenzfach der 5. PK (BLL) muss vier Semester lang belegt werden!",
            "Es müssen zwei Pflichtkurse in Politikwissenschaft (3/4) belegt werden!",
            "Es wurde kein bestimmtes Zusatzangebot ausgewählt!",
            "Es wurde mehrfach dasselbe Zusatzangebot ausgewählt!"}
            ' The list is checked with Contains, because this plan also breaks other rules, such
            ' as the total hours.
            Assert.Contains("Fehler:  " & fehler, liste)
        Next
        Assert.False(f.LKontrolle)
    End Sub

    <Fact>
    Public Sub Kontrolle_MitNurHinweisenIstDiePlanungZulaessig()
        Dim f = ZulaessigerPlan()
        ' One extra course in row 19 pushes the hours past what is required. That produces only a
        ' Hinweis, and the plan still counts as admissible.
        Belege(f, 19, 1)
        f.ButtonLControl.PerformClick()
        Assert.Equal({"Hinweis:  Es werden mehr als die erforderlichen Jahreswochenstunden belegt!"}, Fehlerliste(f))
        Assert.Equal({"Abiturberechnung2022: Die Laufbahnplanung ist zulässig. Bitte die Hinweise beachten!"}, Meldungen)
        Assert.True(f.LKontrolle)
    End Sub

    <Fact>
    Public Sub EingabenLoeschen_SetztDieGanzePlanungZurueck()
        Dim f = ZulaessigerPlan()
        f.CheckBox85.Checked = True
        f.comboZBoxes(1).SelectedItem = "Zusatzkurs MA"
        Belege(f, 21, 1, 2, 3, 4)
        f.ButtonLControl.PerformClick()
        f.ButtonLClear.PerformClick()
        ' Clearing empties every role box and keeps only the mandatory courses ticked. It also
        ' turns off the BLL, sets the first extra row back to index 0, empties the error box and
        ' returns the sum to 19.
        Assert.True(f.comboBoxes.Skip(1).All(Function(c) c.Text = ""))
        Assert.Equal("1,2,3,4,39,40,49,50,51,52,69,70,71,72", Angekreuzt(f))
        Assert.False(f.CheckBox85.Checked Or f.ComboBox1.Enabled)
        Assert.Equal(0, f.comboZBoxes(1).SelectedIndex)
        Assert.Equal("", f.TextBoxLError.Text)
        Assert.Equal(19.0, Val(f.TextBoxSum.Text))
    End Sub

    <Fact>
    Public Sub Abiturberechnung_NurNachFrischerKontrolle()
        Dim f = ZulaessigerPlan()
        ' The first press comes before any Kontrolle. The second comes after a change made since
        ' the last Kontrolle. Both are refused with the same warning, and neither opens Form2.
        f.ButtonLDruck.PerformClick()
        f.ButtonLControl.PerformClick()
        f.checkBoxes(73).Checked = True
        f.ButtonLDruck.PerformClick()
        Assert.Equal(2, Meldungen.Where(Function(m) m = "Achtung!: Bitte überprüfen Sie Ihre Planung zunächst mit dem Kontrollknopf!").Count)
        Assert.Empty(Application.OpenForms.OfType(Of Form2)())
        ' Undoing the change and running Kontrolle again, inside OeffneForm2, is enough. Form2
        ' then replaces Form1 on screen.
        f.checkBoxes(73).Checked = False
        Dim f2 = OeffneForm2(f)
        Assert.True(f2.Visible)
        Assert.False(f.Visible)
    End Sub
End Class
