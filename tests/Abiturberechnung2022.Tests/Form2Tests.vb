''' <summary>
''' The Abitur calculation on Form2, opened by Form1's button: one test for each of its jobs, then
''' the rules of Berechnung.
''' </summary>
Public Class Form2Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test's instance is disposed after it runs, which closes that test's default forms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Aufraeumen()
    End Sub

    ''' <summary>
    ''' Returns the results in this order: Block 1, Block 2, total and average. A grade of 5
    ''' everywhere gives 200 and 100, so a total of 300 and an average of "4,0", written with a
    ''' comma.
    ''' </summary>
    Private Shared Function Ergebnis(f2 As Form2) As String()
        Return {f2.TextBox105.Text, f2.TextBox106.Text, f2.TextBox107.Text, f2.TextBox108.Text}
    End Function

    ''' <summary>
    ''' Returns the grade boxes whose back colour matches the given colour. Berechnung colours the
    ''' courses it brings in: with all grades at 5 it marks 8 boxes LightPink and 24 Yellow, and
    ''' clearing resets every box to White.
    ''' </summary>
    Private Shared Function Gefaerbt(f2 As Form2, farbe As Color) As Integer()
        Return Enumerable.Range(1, f2.anzahlTb).Where(Function(i) f2.text2Boxes(i).BackColor = farbe).ToArray()
    End Function

    <Fact>
    Public Sub Oeffnen_ZeigtNurDieGeplantenKurseUndDiePruefungsfaecher()
        Dim f = ZulaessigerPlan()
        ' With row 9 given no role and the BLL on PL, PL becomes the fifth exam subject shown in
        ' Label24.
        f.comboBoxes(9).SelectedItem = ""
        f.CheckBox85.Checked = True
        f.ComboBox1.SelectedItem = "PL"
        f.comboZBoxes(1).SelectedItem = "Zusatzkurs MA"
        Belege(f, 21, 1, 2, 3, 4)
        Dim f2 = OeffneForm2(f)
        ' Only the boxes of planned courses are visible, numbered (row - 1) * 4 + semester as on
        ' Form1. Rows 2, 6 and 7 are absent, and row 21 appears because of its extra course.
        Assert.Equal("1,2,3,4,9,10,13,14,15,16,17,18,33,34,35,36,39,40,45,46,47,48,49,50,51,52,53,54,61,62,63,64,65,66,67,68,69,70,71,72,73,74,75,76,79,80,89,90,91,92",
                     String.Join(",", Enumerable.Range(1, f2.anzahlTb).Where(Function(i) f2.text2Boxes(i).Visible)))
        ' The 3. and 4. PF appear in lower case as "en" and "in". The second extra course field
        ' stays empty.
        Assert.Equal({"DE", "MA", "en", "in", "PL", "Zusatzkurs MA", ""}, {f2.Label20.Text, f2.Label21.Text, f2.Label22.Text, f2.Label23.Text, f2.Label24.Text, f2.TextBoxZK1.Text, f2.TextBoxZK2.Text})
        Assert.True(f2.Label25.Visible)
        ' Opening Form2 answers a warning that starts with "Warnung!: Trotz sorgfältiger Prüfung".
        Assert.StartsWith("Warnung!: Trotz sorgfältiger Prüfung", Meldungen.Last())
    End Sub

    <Fact>
    Public Sub Noteneingabe_VerweigertUnerlaubtePunktzahlen()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        ' A value of 16 is refused, so focus stays in the box. "07" is accepted, and so focus can
        ' move on.
        f2.text2Boxes(1).Text = "16"
        f2.text2Boxes(2).Focus()
        Assert.Same(f2.text2Boxes(1), f2.ActiveControl)
        f2.text2Boxes(1).Text = "07"
        f2.text2Boxes(2).Focus()
        Assert.Same(f2.text2Boxes(2), f2.ActiveControl)
        f2.TextBox91.Focus()
        ' The exam fields refuse a decimal value such as "1,5" in the same way.
        f2.TextBox91.Text = "1,5"
        f2.TextBox94.Focus()
        Assert.Same(f2.TextBox91, f2.ActiveControl)
        ' The first two messages come from Kontrolle and from the warning when Form2 opens.
        Assert.Equal({"Achtung!: Keine erlaubte Notenpunktzahl!", "Achtung!: Keine erlaubte Notenpunktzahl!"}, Meldungen.Skip(2))
    End Sub

    <Fact>
    Public Sub Pfeiltasten_UeberspringenVerborgeneKursfelder()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        f2.text2Boxes(4).Focus()
        ' Moving right from box 4 (row 1, semester 4) continues at the next visible row. Boxes 5
        ' to 8 are hidden, so focus lands on 9. Down from 9 likewise reaches 13, the next visible
        ' row.
        Taste(f2.text2Boxes(4), Keys.Right)
        Assert.Same(f2.text2Boxes(9), f2.ActiveControl)
        Taste(f2.text2Boxes(9), Keys.Down)
        Assert.Same(f2.text2Boxes(13), f2.ActiveControl)
        f2.text2Boxes(80).Focus()
        ' Moving right from the last grid box leaves the grid for the first exam field, and Left
        ' from that field returns to box 80.
        Taste(f2.text2Boxes(80), Keys.Right)
        Assert.Same(f2.TextBox91, f2.ActiveControl)
        Taste(f2.TextBox91, Keys.Left)
        Assert.Same(f2.text2Boxes(80), f2.ActiveControl)
    End Sub

    <Fact>
    Public Sub Beendet_SemesterBleibenLueckenlos()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        ' The "ended" semesters are kept without gaps. Ending semester 4 also ends 2 and 3, and
        ' un-ending 2 un-ends 3 and 4.
        f2.CheckBox4.Checked = True
        Assert.True(f2.CheckBox2.Checked And f2.CheckBox3.Checked)
        f2.CheckBox2.Checked = False
        Assert.False(f2.CheckBox3.Checked Or f2.CheckBox4.Checked)
    End Sub

    <Fact>
    Public Sub Berechnung_FuelltFortRechnetHochUndBestehtMitVierNull()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "5", "")
        f2.text2Boxes(4).Text = ""
        f2.text2Boxes(52).Text = ""
        f2.Button1.PerformClick()
        ' The empty grade boxes 4 and 52 are filled with 5. Exam fields TextBox94 and TextBox100,
        ' which were left empty, also show 5 afterwards.
        Assert.Equal({"5", "5", "5", "5"}, {f2.text2Boxes(4).Text, f2.text2Boxes(52).Text, f2.TextBox94.Text, f2.TextBox100.Text})
        Assert.Equal(8, Gefaerbt(f2, Color.LightPink).Length)
        Assert.Equal(24, Gefaerbt(f2, Color.Yellow).Length)
        Assert.Equal({"200", "100", "300", "4,0"}, Ergebnis(f2))
        ' An average of 4,0 still passes, and the pass message states it.
        Assert.Equal("Herzlichen Glückwunsch!: Das Abitur ist bestanden." & vbLf & vbLf & "Durchschnitt:   4,0", Meldungen.Last())
    End Sub

    <Fact>
    Public Sub EingabenLoeschen_LeertNachBestaetigungNurUnbeendetes()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "5", "5")
        f2.CheckBox2.Checked = True
        f2.Button1.PerformClick()
        ' With Cancel, the results stay as they were. With OK, clearing keeps the grades of
        ' semesters 1 and 2, which are marked as ended, and empties everything else: exam fields,
        ' results and colours.
        Antwort = DialogResult.Cancel
        f2.Button2.PerformClick()
        Assert.Equal({"200", "100", "300", "4,0"}, Ergebnis(f2))
        Antwort = DialogResult.OK
        f2.Button2.PerformClick()
        Assert.Equal({"5", "5", "", ""}, f2.text2Boxes.Skip(1).Take(4).Select(Function(t) t.Text))
        Assert.True({f2.TextBox91, f2.TextBox94, f2.TextBox97, f2.TextBox100, f2.TextBox103}.All(Function(t) t.Text = ""))
        Assert.Equal({"", "", "", ""}, Ergebnis(f2))
        Assert.Equal(f2.anzahlTb, Gefaerbt(f2, Color.White).Length)
    End Sub

    <Fact>
    Public Sub Schliessen_ZeigtForm1MitDerPlanungWieder()
        Dim f = ZulaessigerPlan()
        ' Closing Form2 brings back Form1 with the plan unchanged, such as row 13 as LF, row 17 as
        ' 4. PF and 66 hours.
        OeffneForm2(f).Close()
        Assert.True(f.Visible)
        Assert.Equal({"LF", "4. PF", "66"}, {f.comboBoxes(13).Text, f.comboBoxes(17).Text, Val(f.TextBoxSum.Text).ToString()})
    End Sub

    <Fact>
    Public Sub Berechnung_BringtVonMehrerenFaechernDesZweitenFeldesDasBessereEin()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "10", "10")
        ' Two rows from the second field both qualify. Boxes 33 to 35 get 5 and boxes 45 to 48 get
        ' 12, so a Dialog5 notice appears and only the row with 12s is coloured Yellow.
        For i = 33 To 35
            f2.text2Boxes(i).Text = "5"
        Next
        For i = 45 To 48
            f2.text2Boxes(i).Text = "12"
        Next
        f2.Button1.PerformClick()
        Assert.Contains("Hinweis: " & Forms.Dialog5.LabelHinweis.Text, Meldungen)
        Assert.Equal({45, 46, 47, 48}, Gefaerbt(f2, Color.Yellow).Where(Function(i) i >= 45 And i <= 48))
        Assert.Equal({33, 34, 35}, Gefaerbt(f2, Color.White).Where(Function(i) i >= 33 And i <= 35))
    End Sub

    <Fact>
    Public Sub Berechnung_InformatikAlsViertesPruefungsfach()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "10", "")
        ' TextBox100 is left empty. Berechnung fills it with 14, the last grade of row 17 from box
        ' 68, and TextBox101 shows 14 * 4 = 56.
        f2.text2Boxes(68).Text = "14"
        f2.TextBox91.Text = "12"
        f2.TextBox94.Text = "9"
        f2.TextBox97.Text = "11"
        f2.TextBox103.Text = "13"
        f2.Button1.PerformClick()
        Assert.Equal({"in", "14", "56"}, {f2.Label23.Text, f2.TextBox100.Text, f2.TextBox101.Text})
        Assert.Equal({65, 66, 67, 68}, Gefaerbt(f2, Color.Yellow).Where(Function(i) i >= 65 And i <= 68))
    End Sub

    <Fact>
    Public Sub Berechnung_VerweigertFehlendeNotenOhneEtwasZuAendern()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "5", "")
        ' Each of the three presses stops with its own error. The first is an empty semester 1
        ' box, the second an empty first grade of a subject begun later (box 39), and the third an
        ' empty grade in semester 2 once that semester is marked ended.
        f2.text2Boxes(1).Text = ""
        f2.text2Boxes(2).Text = ""
        f2.Button1.PerformClick()
        f2.text2Boxes(1).Text = "5"
        f2.text2Boxes(39).Text = ""
        f2.Button1.PerformClick()
        f2.text2Boxes(39).Text = "5"
        f2.CheckBox2.Checked = True
        f2.Button1.PerformClick()
        Assert.Equal({
            "Fehler!: Mindestens für das 1. Semester müssen alle Noten eingegeben werden (Ausnahme: Sportbeurlaubung)! Gegebenenfalls sind erwartete Noten einzugeben!",
            "Fehler: Bei Fächern (hier: Geschichte), die später als im 1. Semester begonnen werden, muss die erste Note eingetragen werden. Gegebenenfalls sind erwartete Noten einzutragen!",
            "Fehler!: Im bereits beendeten 2. Semester müssen alle Noten eingetragen sein (Ausnahme: Sportbeurlaubung)!"}, Meldungen.Skip(2))
        ' A refused run changes nothing: nothing is filled in, no results appear, and no box is
        ' coloured.
        Assert.Equal({"", ""}, {f2.text2Boxes(2).Text, f2.TextBox91.Text})
        Assert.Equal({"", "", "", ""}, Ergebnis(f2))
        Assert.Equal(f2.anzahlTb, Gefaerbt(f2, Color.White).Length)
    End Sub

    <Fact>
    Public Sub Berechnung_FuelltAbDemLetztenBeendetenSemesterFort()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "5", "5")
        f2.text2Boxes(2).Text = "9"
        f2.text2Boxes(3).Text = ""
        f2.text2Boxes(4).Text = ""
        ' Filling starts from the last ended semester. Semester 2 holds 9, so semesters 3 and 4 of
        ' row 1 also get 9, and semester 1 keeps 5.
        f2.CheckBox2.Checked = True
        f2.Button1.PerformClick()
        Assert.Equal({"5", "9", "9", "9"}, f2.text2Boxes.Skip(1).Take(4).Select(Function(t) t.Text))
    End Sub

    <Fact>
    Public Sub Berechnung_NenntJedenGrundDesNichtBestehens()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "4", "4")
        f2.text2Boxes(13).Text = "0"
        f2.Button1.PerformClick()
        ' Every failure reason is reported as its own "Sorry!" message. The comparison uses only
        ' the text after "bestanden. ".
        Assert.Equal({
            "Kurse mit null Punkten können nicht in den 1. Block eingebracht werden!",
            "Im 1. Block haben Sie mehr als 2 Leistungskursausfälle!",
            "In 8 Leistungskursen haben Sie bei doppelter Wertung weniger als 80 Punkte erreicht!",
            "Im 1. Block haben Sie mehr als 4 Grundkursausfälle!",
            "In 24 Grundkursen haben Sie weniger als 120 Punkte erreicht!",
            "In keiner schriftlichen Prüfungsarbeit des 1. bis 3. Prüfungsfaches haben Sie mindestens fünf Punkte erreicht!",
            "In keinem Leistungsfach haben Sie bei vierfacher Wertung des Prüfungsergebnisses mindestens 20 Punkte erreicht!",
            "Sie haben nicht in mindestens zwei der vier Prüfungsfächer bei vierfacher Wertung des Prüfungsergebnisses mindestens 20 Punkte erreicht!",
            "Im 2. Block haben Sie weniger als 100 Punkte erreicht!"},
            Meldungen.Where(Function(m) m.StartsWith("Sorry!")).Select(Function(m) m.Substring(m.IndexOf("bestanden. ") + 11)))
        ' Block 2 is 80, which is five exams × 4 points × 4. Since the Abitur is failed, no
        ' average is shown.
        Assert.Equal({"156", "80", "236", ""}, Ergebnis(f2))
    End Sub

    <Fact>
    Public Sub Berechnung_DurchschnittAnDerGrenzeZweierStufenMitMuendlicherPruefung()
        Dim f2 = OeffneForm2(ZulaessigerPlan())
        Noten(f2, "5", "12")
        f2.TextBox91.Text = "13"
        f2.Button1.PerformClick()
        Assert.Equal({"444", "3,2"}, Ergebnis(f2).Skip(2))
        ' Entering 14 in TextBox92 sets TextBox93 to 53. That raises the total by one point, from
        ' 444 to 445, and the average from 3,2 to 3,1, so the total sits at a boundary between two
        ' grades.
        f2.TextBox92.Text = "14"
        f2.Button1.PerformClick()
        Assert.Equal({"53", "445", "3,1"}, {f2.TextBox93.Text, f2.TextBox107.Text, f2.TextBox108.Text})
    End Sub
End Class
