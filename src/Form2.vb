' Lets a user enter course points for four semesters plus exam results, then decides whether the
' Abitur is passed and computes its average. The constructor builds a grid of 108 grade boxes with
' four boxes per subject row. Load hides the rows not chosen on Form1, derives the exam subjects
' from Form1's combo boxes and sorts the allowed-grade list for later binary searches. Button1
' checks that entries are complete, fills empty later semesters forward, then runs
' Block1_Berechnung, Block2_Berechnung and Ergebnis_Berechnung in that order, because each writes
' a total into a text box the next one reads. Block 1 uses box background colors as its selection
' state, and the public counters and the Abi flag are shared across these steps.
Imports System.ComponentModel

Public Class Form2
    ''' <summary>
    ''' Indexed 1 to anzahlTb; slot 0 stays Nothing after the ReDim. Box 4r+k holds semester k of
    ''' the subject at Lfaecher(r), so each subject occupies four consecutive indices; for example,
    ''' mathematics (r = 12) uses boxes 49 to 52.
    ''' </summary>
    Public text2Boxes As TextBox() = Nothing                '(Noten-) Textboxen im Array
    ''' <summary>
    ''' The hard-coded ranges below (69 to 80, 81 to 108, and the Step 4 loops ending at 105 to 108)
    ''' assume this value, so a change here has to be carried through to them.
    ''' </summary>
    Public anzahlTb As Integer = 108                        'Anzahl der Textboxen
    Public myfont As Font = New Font("Microsoft Sans Serif", 8.25, Drawing.FontStyle.Regular, GraphicsUnit.Point)
    Public mysizeText As Size = New Size(43, 20)            'Breite und Höhe einer Textbox
    ''' <summary>
    ''' The empty string lets a box stay blank, and single digits are accepted both plain and
    ''' zero-padded. Load sorts this array in place because every Validating handler looks values up
    ''' with Array.BinarySearch, which needs sorted input; a text not in the list gets a negative
    ''' index and is rejected.
    ''' </summary>
    Public noten As String() = {"", "0", "00", "1", "01", "2", "02", "3", "03", "4", "04", "5", "05", "6", "06", "7", "07", "8", "08", "9", "09", "10", "11", "12", "13", "14", "15"}    'erlaubte Noteneingabe
    ''' <summary>
    ''' Position r matches the subject of Form1 row r+1, so 4*(r+1) is that subject's 4th-semester
    ''' box. LF_1 and LF_2 are stored in this upper-case form and compared against it.
    ''' </summary>
    Public Lfaecher As String() = {"DE", "MU", "KU", "EN", "FR", "LA", "IT", "DS", "PW", "GE", "GEO", "PL", "MA", "PH", "CH", "BI", "IN", "SP"}     'alle möglichen Fächer, Votabkürzung
    ''' <summary>
    ''' Same order as Lfaecher, in lower case. PF_3, PF_4 and the row codes found for PK_5 are lower
    ''' case, and the matching loops pick Lfaecher or Gfaecher according to the case of the stored
    ''' code.
    ''' </summary>
    Public Gfaecher As String() = {"de", "mu", "ku", "en", "fr", "la", "it", "ds", "pw", "ge", "geo", "pl", "ma", "ph", "ch", "bi", "in", "sp"}     'alle möglichen Fächer, Votabkürzung (kleingeschrieben)
    ''' <summary>
    ''' Set by Lk_Finden from the Form1 row marked "LF"; it keeps its previous value if no allowed
    ''' row is marked.
    ''' </summary>
    Public LF_1 As String                                 'Leistungsfach 1
    Public LF_2 As String                                 'Leistungsfach 2
    Public PF_3 As String                                  '3.Prüfungsfach
    Public PF_4 As String                                  '4.Prüfungsfach
    ''' <summary>
    ''' Holds either the free text of Form1.ComboBox1 or a lower-case row code from Pk5_Finden. This
    ''' is why later comparisons test both cases, e.g. "sp" or "SP", and check both Gfaecher and
    ''' Lfaecher.
    ''' </summary>
    Public PK_5 As String                                  '5. Prüfungskomponente
    ''' <summary>
    ''' Set True at the start of each evaluation in Button1_Click. Any failing check in
    ''' Block1_Berechnung or Block2_Berechnung sets it False, and Ergebnis_Berechnung shows the
    ''' average only while it is still True.
    ''' </summary>
    Public Abi As Boolean                                   'Abitur bestanden oder nicht
    ''' <summary>
    ''' Number of sport boxes (69 to 80) brought into block 1. Block filling caps it at 4, with one
    ''' more allowed when sport is the 4th exam subject or the 5th component.
    ''' </summary>
    Public SP As Integer
    ''' <summary>
    ''' These block-filling counters are all reset at the start of Block1_Berechnung. MUEK counts
    ''' choir and orchestra courses (max 2), and each subject EK field counts that subject's
    ''' additional courses (max 2). LKEK counts courses tied to an LK subject (max 2), EKGES all
    ''' subject additional courses (max 4), SEMK seminar courses (max 2), and ALLEZK every choir,
    ''' orchestra and additional course (max 8).
    ''' </summary>
    Public MUEK As Integer
    Public DEEK As Integer
    Public ENEK As Integer
    Public FREK As Integer
    Public MAEK As Integer
    Public PHEK As Integer
    Public CHEK As Integer
    Public BIEK As Integer
    Public LKEK As Integer
    Public EKGES As Integer
    Public SEMK As Integer
    Public ALLEZK As Integer
    ''' <summary>
    ''' Only indices 1 to 4 are used, one per Form1 row 9 to 12 (boxes 33 to 48). Each holds that
    ''' row's four-semester sum, or 0 when Form1's text box for the row is not Str(6).
    ''' </summary>
    Public AF2(4) As Integer                              'Summen der Gesellschaftswissenschaften
    ''' <summary>
    ''' Indices 1 to 4 cover Form1 rows 4 to 7 (boxes 13 to 28) and are filled the same way as AF2.
    ''' </summary>
    Public FS(4) As Integer                               'Summen der Fremdsprachen
    ''' <summary>
    ''' Indices 1 to 3 cover Form1 rows 14 to 16 (boxes 53 to 64).
    ''' </summary>
    Public NW(3) As Integer                               'Summen der Naturwissenschaften
    ''' <summary>
    ''' Indices 1 to 3 hold the sums of the two best courses in boxes 5 to 8, 9 to 12 and 29 to 32.
    ''' </summary>
    Public KF(3) As Integer                               'Summen der künstlerischen Fächer
    ''' <summary>
    ''' Sum of the two best courses among boxes 53 to 56. It is computed only when the biology row
    ''' already counts and neither physics nor chemistry does; CHSumme does the same for boxes 57 to
    ''' 60.
    ''' </summary>
    Public PHSumme As Integer                             'Physik-Summe
    Public CHSumme As Integer                             'Chemie-Summe

    Public Sub New()
        InitializeComponent()
        ' ReDim to anzahlTb creates 109 slots. The loops start at 1, so each box's index is also
        ' its grade position.
        ReDim text2Boxes(anzahlTb)
        For i = 1 To anzahlTb                                               'Noten-Textboxen erzeugen und anordnen
            ' Four columns per row, one per semester, 60 pixels apart: for i = 6, (6-1) Mod 4 = 1,
            ' so x = 245.
            Dim posX As Integer = 185 + ((i - 1) Mod 4) * 60
            ' Each group of four boxes sits 22 pixels lower than the previous one, and the Int
            ' terms add extra 6-pixel steps at certain indices. Example for i = 69: 70 + 17*22 +
            ' 6*(2-1+1-0+1+0) = 462.
            Dim posY As Integer = 70 + Int((i - 1) / 4) * 22 + 6 * (Int((i - 1) / 32) - Int((i - 1) / 64) + Int((i - 1) / 48) - 2 * Int((i - 1) / 96) + Int((i - 1) / 68) + Int((i - 1) / 80))
            text2Boxes(i) = New TextBox()
            text2Boxes(i).Location = New Point(posX, posY)
            text2Boxes(i).Size = mysizeText
            text2Boxes(i).BackColor = Color.White
            text2Boxes(i).TextAlign = HorizontalAlignment.Center
            text2Boxes(i).Font = myfont
            text2Boxes(i).Text = ""
            ' Validating rejects texts outside the noten list, and KeyDown provides arrow-key
            ' movement across the grid.
            AddHandler text2Boxes(i).Validating, AddressOf TbValidating
            AddHandler text2Boxes(i).KeyDown, AddressOf TbKeyDown
        Next i
        ' The boxes are added only once, here. Load just toggles visibility, so hidden boxes keep
        ' their index and text.
        Me.Controls.AddRange(text2Boxes)
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Boxes 1 to 68 map one-to-one onto Form1.checkBoxes. An unchecked course hides its box,
        ' which excludes it from arrow navigation and from the visible-only checks in
        ' Button1_Click. Boxes 69 to 76 are never hidden here.
        For i = 1 To 68
            If Not Form1.checkBoxes(i).Checked Then
                text2Boxes(i).Visible = False                                                                               'nicht belegte Kurse ausblenden
            End If
        Next i
        text2Boxes(77).Visible = False                                                                                      'nur 2. Prüfungskomponente im Sport für Überführung verwendet
        text2Boxes(78).Visible = False
        ' Boxes 79 and 80 are shown regardless of Form1, because Block1_Berechnung compares them
        ' when sport is the 4th exam subject and uses box 80 when sport is the 5th component.
        text2Boxes(79).Visible = True
        text2Boxes(80).Visible = True
        ' Offset of 8: box 81 follows checkBoxes(73) and box 108 follows checkBoxes(100), so boxes
        ' 69 to 80 take no checkbox in this loop.
        For i = 81 To 108                                                                                                   'Zusatzkurse
            If Not Form1.checkBoxes(i - 8).Checked Then
                text2Boxes(i).Visible = False
            End If
        Next i
        If Not Form1.CheckBox85.Checked Then
            Label25.Visible = False                                                                                         '(BLL) ausblenden, wenn kein Überspringer
        End If
        ' "Zusatzangebote" is the unselected placeholder, so only a real choice is copied.
        ' Block1_Berechnung later matches these label texts, e.g. "Zusatzkurs DE", to apply
        ' per-subject limits.
        If Not Form1.comboZBoxes(1).Text = "Zusatzangebote" Then
            TextBoxZK1.Text = Form1.comboZBoxes(1).Text                                                                     'Beschriftung der integrierten Zusatzkurse
        End If
        If Not Form1.comboZBoxes(2).Text = "Zusatzangebote" Then
            TextBoxZK2.Text = Form1.comboZBoxes(2).Text
        End If
        If Not Form1.comboZBoxes(3).Text = "Zusatzangebote" Then
            TextBoxZK3.Text = Form1.comboZBoxes(3).Text
        End If
        If Not Form1.comboZBoxes(4).Text = "Zusatzangebote" Then
            TextBoxZK4.Text = Form1.comboZBoxes(4).Text
        End If
        If Not Form1.comboZBoxes(5).Text = "Zusatzangebote" Then
            TextBoxZK5.Text = Form1.comboZBoxes(5).Text
        End If
        ' The four lookups read only Form1 and do not depend on one another. They must run before
        ' the labels below are set and before any calculation, since the calculations compare rows
        ' against LF_1 to PK_5.
        Lk_Finden()
        Pf3_Finden()
        Pf4_Finden()
        Pk5_Finden()
        Label20.Text = LF_1                                                                                                 'Prüfungsfächer in Überschriften des 2. Blocks darstellen
        Label21.Text = LF_2
        Label22.Text = PF_3
        Label23.Text = PF_4
        Label24.Text = PK_5
        ' Must happen before the first Validating event; BinarySearch on the unsorted array could
        ' miss valid entries.
        Array.Sort(noten)
        MsgBox("Trotz sorgfältiger Prüfung können Fehler bei der Berechnung des Abiturdurchschnitts nicht völlig ausgeschlossen werden. Maßgeblich ist nur die Berechnung der pädagogischen Koordinatoren. Wenden Sie sich bei Unsicherheiten und Zweifelsfällen an diese!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Warnung!")
        ' Form1 stays loaded but hidden while this form is open; its controls are read directly
        ' through its default instance, and FormClosed shows it again.
        Form1.Hide()
        text2Boxes(1).Select()                                                                                              'Cursor in Textbox 1
    End Sub

    Private Sub Form2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Show()
    End Sub

    ''' <summary>
    ''' Scans Form1.comboBoxes rows 1 to 16 twice. The first LK may only come from rows 1, 4, 5 and
    ''' 13 to 16, and the loop stops at the first such row marked "LF". If none is marked, i ends at
    ''' 17, no case matches and LF_1 keeps its prior value.
    ''' </summary>
    Private Sub Lk_Finden()                                                                                                 'Leistungsfächer 1 und 2 ermitteln
        Dim i As Integer
        For i = 1 To 16
            If (i = 1 Or (i >= 4 And i <= 5) Or (i >= 13 And i <= 16)) And Form1.comboBoxes(i).Text = "LF" Then
                Exit For                                                                                                    '1. LK in den Zeilen DE, EN, FR, MA, PH, CH, BI gesucht
            End If
        Next i
        Select Case i
            Case 1
                LF_1 = "DE"

            Case 4
                LF_1 = "EN"

            Case 5
                LF_1 = "FR"

            Case 13
                LF_1 = "MA"

            Case 14
                LF_1 = "PH"

            Case 15
                LF_1 = "CH"

            Case 16
                LF_1 = "BI"

        End Select
        Dim j As Integer
        ' The second LK is the first row marked "LF" in rows 1 to 16 other than the first LK's
        ' row. Rows 6 to 8 have no case, so a mark there leaves LF_2 unchanged. Example: with
        ' marks on rows 3 and 13, the first loop skips row 3 and gives i = 13 ("MA"), then j = 3,
        ' so LF_2 = "KU".
        For j = 1 To 16                                                                                                     '2. LK gesucht
            If Form1.comboBoxes(j).Text = "LF" And j <> i Then
                Exit For
            End If
        Next j
        Select Case j
            Case 1
                LF_2 = "DE"

            Case 2
                LF_2 = "MU"

            Case 3
                LF_2 = "KU"

            Case 4
                LF_2 = "EN"

            Case 5
                LF_2 = "FR"

            Case 9
                LF_2 = "PW"

            Case 10
                LF_2 = "GE"

            Case 11
                LF_2 = "GEO"

            Case 12
                LF_2 = "PL"

            Case 13
                LF_2 = "MA"

            Case 14
                LF_2 = "PH"

            Case 15
                LF_2 = "CH"

            Case 16
                LF_2 = "BI"

        End Select
    End Sub

    ''' <summary>
    ''' Takes the first row from 1 to 17 whose combo reads "3. PF", stored in lower case to match
    ''' Gfaecher. Rows 7, 8 and 17 and the no-match value 18 have no case and leave PF_3 unchanged.
    ''' </summary>
    Private Sub Pf3_Finden()                                                'Funktion zum Finden des 3. Prüfungsfach in Zeile 1:17
        Dim i As Integer
        For i = 1 To 17
            If Form1.comboBoxes(i).Text = "3. PF" Then
                Exit For
            End If
        Next i
        Select Case i
            Case 1
                PF_3 = "de"

            Case 2
                PF_3 = "mu"

            Case 3
                PF_3 = "ku"

            Case 4
                PF_3 = "en"

            Case 5
                PF_3 = "fr"

            Case 6
                PF_3 = "la"

            Case 9
                PF_3 = "pw"

            Case 10
                PF_3 = "ge"

            Case 11
                PF_3 = "geo"

            Case 12
                PF_3 = "pl"

            Case 13
                PF_3 = "ma"

            Case 14
                PF_3 = "ph"

            Case 15
                PF_3 = "ch"

            Case 16
                PF_3 = "bi"

        End Select
    End Sub

    ''' <summary>
    ''' Same scan over rows 1 to 18 for "4. PF", but rows 17 and 18 also map to "in" and "sp";
    ''' Block1_Berechnung treats "sp" specially. Rows 7 and 8 and the no-match value 19 leave PF_4
    ''' unchanged.
    ''' </summary>
    Private Sub Pf4_Finden()                                                'Funktion zum Finden des 4. Prüfungsfaches in Zeile 1:18
        Dim i As Integer
        For i = 1 To 18
            If Form1.comboBoxes(i).Text = "4. PF" Then
                Exit For
            End If
        Next i
        Select Case i
            Case 1
                PF_4 = "de"

            Case 2
                PF_4 = "mu"

            Case 3
                PF_4 = "ku"

            Case 4
                PF_4 = "en"

            Case 5
                PF_4 = "fr"

            Case 6
                PF_4 = "la"

            Case 9
                PF_4 = "pw"

            Case 10
                PF_4 = "ge"

            Case 11
                PF_4 = "geo"

            Case 12
                PF_4 = "pl"

            Case 13
                PF_4 = "ma"

            Case 14
                PF_4 = "ph"

            Case 15
                PF_4 = "ch"

            Case 16
                PF_4 = "bi"

            Case 17
                PF_4 = "in"

            Case 18
                PF_4 = "sp"

        End Select
    End Sub

    ''' <summary>
    ''' A non-empty Form1.ComboBox1 takes priority and its text is stored as is, possibly in upper
    ''' case. Only otherwise are rows 1 to 18 scanned for "5. PK", and each of those rows has a
    ''' lower-case code. If nothing matches, i ends at 19 and PK_5 stays unchanged.
    ''' </summary>
    Private Sub Pk5_Finden()                                                'Funktion zum Finden der 5. Prüfungskomponente
        If Not Form1.ComboBox1.Text = "" Then                               'wenn ComboBox 1 (5. PK-Auswahl) verwendet wird
            PK_5 = Form1.ComboBox1.Text
            Exit Sub
        End If
        Dim i As Integer
        For i = 1 To 18                                                     'erstes Vorkommen einer 5. PK in Zeilen 1-18 ermitteln
            If Form1.comboBoxes(i).Text = "5. PK" Then
                Exit For
            End If
        Next i
        Select Case i
            Case 1
                PK_5 = "de"

            Case 2
                PK_5 = "mu"

            Case 3
                PK_5 = "ku"

            Case 4
                PK_5 = "en"

            Case 5
                PK_5 = "fr"

            Case 6
                PK_5 = "la"

            Case 7
                PK_5 = "it"

            Case 8
                PK_5 = "ds"

            Case 9
                PK_5 = "pw"

            Case 10
                PK_5 = "ge"

            Case 11
                PK_5 = "geo"

            Case 12
                PK_5 = "pl"

            Case 13
                PK_5 = "ma"

            Case 14
                PK_5 = "ph"

            Case 15
                PK_5 = "ch"

            Case 16
                PK_5 = "bi"

            Case 17
                PK_5 = "in"

            Case 18
                PK_5 = "sp"

        End Select
    End Sub

    ''' <summary>
    ''' Runs the whole evaluation in three phases. First come blocking checks that show a message
    ''' and return, then empty semesters and missing exam values are filled in, then the three
    ''' calculation steps run. Nothing is calculated unless every check passes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        Dim j As Integer
        ' Highest semester confirmed as finished by CheckBox2 to CheckBox4. It starts at 1 because
        ' the 1st semester is always required, and it later decides from which semester empty
        ' boxes are filled forward.
        Dim x As Integer = 1               'max. belegte Semesterzahl
        ' Step 4 visits each row's 1st-semester box: 1, 5, ..., 105. Only visible boxes are
        ' tested, so hidden courses may stay empty.
        For i = 1 To 105 Step 4         '1. Semester: jede 1. Semesternote ("leere" Teilkurse ausgenommen) eingegeben? (nur Sportbeurlaubung darf leer sein)
            If i <> 69 And i <> 73 Then     '2. PK Sp 1.Semester hat eine andere Punktzahl als 2.PK Sp 2.-4.Semester
                If text2Boxes(i).Visible = True And text2Boxes(i).Text = "" Then
                    MsgBox("Mindestens für das 1. Semester müssen alle Noten eingegeben werden (Ausnahme: Sportbeurlaubung)! Gegebenenfalls sind erwartete Noten einzugeben!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler!")
                    Exit Sub
                End If
            End If
        Next i
        ' The CheckBox handlers keep 4 implying 3 implying 2, so x ends as the highest checked
        ' semester; for example, CheckBox3 checked gives x = 3.
        If CheckBox2.Checked Then
            x = 2
            For i = 2 To 106 Step 4         '2. Semester: jede Semesternote ("leere" Teilkurse ausgenommen) eingegeben? (nur Sportbeurlaubung darf leer sein)
                If i <> 70 And i <> 74 Then
                    If text2Boxes(i).Visible = True And text2Boxes(i).Text = "" Then
                        MsgBox("Im bereits beendeten 2. Semester müssen alle Noten eingetragen sein (Ausnahme: Sportbeurlaubung)!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler!")
                        Exit Sub
                    End If
                End If
            Next i
        End If
        If CheckBox3.Checked Then
            x = 3
            For i = 3 To 107 Step 4         '3. Semester: jede Semesternote ("leere" Teilkurse ausgenommen) eingegeben? (nur Sportbeurlaubung darf leer sein)
                If i <> 71 And i <> 75 And i <> 79 Then
                    If text2Boxes(i).Visible = True And text2Boxes(i).Text = "" Then
                        MsgBox("Im bereits beendeten 3. Semester müssen alle Noten eingetragen sein (Ausnahme: Sportbeurlaubung)!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler!")
                        Exit Sub
                    End If
                End If
            Next i
        End If
        If CheckBox4.Checked Then
            x = 4
            For i = 4 To 108 Step 4         '4. Semester: jede Semesternote ("leere" Teilkurse ausgenommen) eingegeben? (nur Sportbeurlaubung darf leer sein)
                If i <> 72 And i <> 76 And i <> 80 Then
                    If text2Boxes(i).Visible = True And text2Boxes(i).Text = "" Then
                        MsgBox("Im bereits beendeten 4. Semester müssen alle Noten eingetragen sein (Ausnahme: Sportbeurlaubung)!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler!")
                        Exit Sub
                    End If
                End If
            Next i
        End If
        ' Catches a course that starts after semester 1: within a row, a visible empty box right
        ' after a hidden one means its first semester was skipped. Example: box 29 hidden and box
        ' 30 visible and empty report Faechername(29), "Darstellendes Spiel". Rows starting at 69,
        ' 73 and 77 are not checked.
        For i = 1 To 105 Step 4
            If i <> 69 And i <> 73 And i <> 77 Then                 'Nicht zu checken für "leere" Teilkurse in Semester 1
                For j = 1 To 3                                      'Noteneingaben 2.-4.Semester: Wenn Eingabeschritt uebersprungenen wurde
                    If text2Boxes(i + j).Visible = True And text2Boxes(i + j).Text = "" And text2Boxes(i + j - 1).Visible = False Then
                        MsgBox("Bei Fächern (hier: " & Faechername(i) & "), die später als im 1. Semester begonnen werden, muss die erste Note eingetragen werden. Gegebenenfalls sind erwartete Noten einzutragen!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler")
                        Exit Sub
                    End If
                Next j
            End If
        Next i
        ' The three If blocks cascade, because each one sets x to the next semester. Starting at x
        ' = 1, all three run, so a grade in box 1 fills empty visible boxes 2, 3 and 4 in turn.
        ' With x = 4 nothing is filled, and boxes 74, 75 and 76 are never filled.
        If x = 1 Then               '2.-3.(4.)Semester: Wenn Eingabe aus 1.((2.)3.) Semester uebernommen werden soll
            For i = 2 To 106 Step 4
                If i <> 74 Then
                    If text2Boxes(i).Visible = True And text2Boxes(i).Text = "" Then        'gilt auch für Uebersprunger (nur 1. Semester sichtbar)
                        text2Boxes(i).Text = text2Boxes(i - 1).Text
                    End If
                End If
            Next i
            x = 2
        End If
        If x = 2 Then
            For i = 3 To 107 Step 4
                If i <> 75 Then
                    If text2Boxes(i).Visible = True And text2Boxes(i).Text = "" Then        'gilt auch für Uebersprunger (nur 1. und 2. Semester sichtbar)
                        text2Boxes(i).Text = text2Boxes(i - 1).Text
                    End If
                End If
            Next i
            x = 3
        End If
        If x = 3 Then
            For i = 4 To 108 Step 4
                If i <> 76 Then
                    If text2Boxes(i).Visible = True And text2Boxes(i).Text = "" Then        'gilt auch für Uebersprunger (nur 1. bis 3. Semester sichtbar)
                        text2Boxes(i).Text = text2Boxes(i - 1).Text
                    End If
                End If
            Next i
            x = 4
        End If
        ' Each empty exam box takes the 4th-semester grade of its subject from box 4*(i+1). For
        ' example, LF_1 = "MA" gives i = 12, so TextBox91 gets box 52. Block2_Berechnung then
        ' treats these values as the exam results.
        If TextBox91.Text = "" Then                                         'Wert aus dem 4. Semester übernehmen, wenn kein Prüfungsergebnis eingetragen ist
            For i = 0 To 17
                If Lfaecher(i) = LF_1 Then
                    TextBox91.Text = text2Boxes(4 * (i + 1)).Text           'übernehmen: schriftl. 1.LK
                End If
            Next i
        End If
        If TextBox94.Text = "" Then
            For i = 0 To 17
                If Lfaecher(i) = LF_2 Then
                    TextBox94.Text = text2Boxes(4 * (i + 1)).Text           'übernehmen: schriftl. 2.LK
                End If
            Next i
        End If
        ' PF_3 and PF_4 are lower case, so they are matched against Gfaecher, not Lfaecher.
        If TextBox97.Text = "" Then
            For i = 0 To 17
                If Gfaecher(i) = PF_3 Then
                    TextBox97.Text = text2Boxes(4 * (i + 1)).Text           'übernehmen: schriftl. 3.PF
                End If
            Next i
        End If
        If TextBox100.Text = "" Then
            For i = 0 To 17
                If Gfaecher(i) = PF_4 Then
                    TextBox100.Text = text2Boxes(4 * (i + 1)).Text          'übernehmen: 4.PF
                End If
            Next i
        End If
        ' The loop stops at index 16, which leaves sport out, and it tests both arrays because
        ' PK_5 may come from ComboBox1 in either case. Sport as 5th component takes box 80
        ' instead.
        If TextBox103.Text = "" Then
            For i = 0 To 16                                                 'Wert aus dem 4. Semester übernehmen: 5.PK
                If Gfaecher(i) = PK_5 Or Lfaecher(i) = PK_5 Then
                    TextBox103.Text = text2Boxes(4 * (i + 1)).Text
                End If
            Next i
            If PK_5 = "sp" Or PK_5 = "SP" Then
                TextBox103.Text = text2Boxes(80).Text                       '2. Prüfungskomponente Sport übernehmen
            End If
        End If
        ' Reset before the three steps, each of which can only clear it. The steps must run in
        ' this order, because Ergebnis_Berechnung adds the totals the other two write into
        ' TextBox105 and TextBox106.
        Abi = True                                      'Annahme: Abitur bestanden
        Block1_Berechnung()
        Block2_Berechnung()
        Ergebnis_Berechnung()
    End Sub

    ''' <summary>
    ''' Maps a row's 1st-semester box index to a subject name for error messages. Int(I / 4) picks
    ''' the entry: 29 gives 7 ("Darstellendes Spiel") and 49 gives 12 ("Mathematik"). Entries 22 to
    ''' 26 use the current additional-course labels.
    ''' </summary>
    Private Function Faechername(ByVal I As Integer)
        Dim faecher As String() = {"Deutsch", "Musik", "Bildende Kunst", "Englisch", "Französisch", "Latein", "Italienisch", "Darstellendes Spiel", "Politikwissenschaft", "Geschichte", "Geografie", "Philosophie", "Mathematik", "Physik", "Chemie", "Biologie", "Informatik", "Sport", "Sport", "Sporttheorie", "Chor", "Orchester", "Zusatzkurs " + TextBoxZK1.Text, "Zusatzkurs " + TextBoxZK2.Text, "Zusatzkurs " + TextBoxZK3.Text, "Zusatzkurs " + TextBoxZK4.Text, "Zusatzkurs " + TextBoxZK5.Text}
        I = Int(I / 4)      'zum Fach zugehörig - Fächer sind 4 Spalten breit
        Return faecher(I)
    End Function

    ''' <summary>
    ''' Chooses which courses count in block 1, using background color as the selection state. White
    ''' means free, LightPink marks the two LK rows (all eight counted twice in Bl0), and Yellow
    ''' marks courses counted once in Bl3. Mandatory and subject-group courses are marked first,
    ''' then the highest remaining grades fill up to 24 yellow courses, and TextBox105 gets Bl0 +
    ''' Bl3. Sections test for White, so a row marked earlier is skipped later and the order of
    ''' sections matters.
    ''' </summary>
    Sub Block1_Berechnung()                         'Berechnung(en) in Block 1
        Dim Bl0 As Integer = 0                      'Punktsumme der Leistungskurse (doppelt gewertet)
        Dim Bl3 As Integer = 0                      'Punktsumme der übrigen eingebrachten Kurse
        Dim Anzahl3 As Integer = 0                  'Anzahl der übrigen eingebrachten Kurse
        ' The counters are fields, so they are reset here to give every button press a fresh
        ' count.
        SP = 0
        MUEK = 0
        DEEK = 0
        ENEK = 0
        FREK = 0
        MAEK = 0
        PHEK = 0
        CHEK = 0
        BIEK = 0
        LKEK = 0
        EKGES = 0
        SEMK = 0
        ALLEZK = 0
        ' Colors left over from an earlier run would otherwise count as already chosen.
        For i = 1 To anzahlTb                                           'noch kein Feld im 1.Block belegt
            text2Boxes(i).BackColor = Color.White
        Next i
        ' Each LK row's four boxes turn pink; for example, LF_1 = "EN" (index 3) colors boxes 13
        ' to 16.
        For i = 0 To 17                                                 'LK
            If Lfaecher(i) = LF_1 Then
                For k = 1 To 4                                          'Felder entsprechend einfärben
                    text2Boxes(4 * i + k).BackColor = Color.LightPink
                Next k
            End If
        Next i
        For i = 0 To 17
            If Lfaecher(i) = LF_2 Then
                For k = 1 To 4
                    text2Boxes(4 * i + k).BackColor = Color.LightPink
                Next k
            End If
        Next i
        ' Val of an empty box is 0. Example: eight LK courses of 10 points give Bl0 = 160.
        For i = 1 To anzahlTb                                           'Berechnung "Bl0": Summe der Punkte der 2 LK´s, doppelt gewertet
            If text2Boxes(i).BackColor = Color.LightPink Then
                Bl0 += 2 * Val(text2Boxes(i).Text)
            End If
        Next i
        ' Exam subjects 3 and 4 bring in all four semesters. Anzahl3 counts each yellow box toward
        ' the limit of 24.
        For i = 0 To 17                                                 '3. PF
            If Gfaecher(i) = PF_3 Then
                For j = 1 To 4
                    text2Boxes(4 * i + j).BackColor = Color.Yellow
                    Anzahl3 += 1
                Next j
            End If
        Next i
        ' Stops at index 16, so sport as 4th exam subject is handled separately below.
        For i = 0 To 16                                                 '4. PF
            If Gfaecher(i) = PF_4 Then
                For j = 1 To 4
                    text2Boxes(4 * i + j).BackColor = Color.Yellow
                    Anzahl3 += 1
                Next j
            End If
        Next i
        ' Box 79 is taken only when it beats box 80 and PK_5 is not "SP"; on a tie, box 80 wins.
        ' The best remaining white boxes 69 to 80 are then added until SP reaches 4, scanning
        ' grades from 15 down so higher points go first.
        If PF_4 = "sp" Then                                             'Sport als 4. Prüfungsfach
            If Val(text2Boxes(79).Text) > Val(text2Boxes(80).Text) And Not PK_5 = "SP" Then
                text2Boxes(79).BackColor = Color.Yellow                 '1. PK Sport höher als 2. PK Sport
                Anzahl3 += 1
                SP += 1
            Else
                text2Boxes(80).BackColor = Color.Yellow                 '2. PK Sport höher als 1. PK Sport (immer Prüfungswert)
                Anzahl3 += 1
                SP += 1
            End If
            ' For equal grades the lower box index is picked first. Empty boxes give 0 and are
            ' never picked, since k stops at 1.
            For k = 15 To 1 Step -1    'beste Sportkurse absteigend auswählen
                For i = 69 To 80
                    If Val(text2Boxes(i).Text) = k And SP < 4 And text2Boxes(i).BackColor = Color.White Then
                        text2Boxes(i).BackColor = Color.Yellow              'höchstens 4 Sportkurse
                        Anzahl3 += 1
                        SP += 1
                    End If
                Next i
            Next k
        End If

        ' The Deutsch and Mathematik rows are taken in full. The White test skips boxes already
        ' pink as LK, so an LK row is not counted a second time.
        For i = 1 To 4              'Deutsch:
            If text2Boxes(i).BackColor = Color.White Then
                text2Boxes(i).BackColor = Color.Yellow                  'alle 4 Kurse einbringen
                Anzahl3 += 1
            End If
        Next i
        For i = 49 To 52
            If text2Boxes(i).BackColor = Color.White Then
                text2Boxes(i).BackColor = Color.Yellow                  'Mathematik: alle 4 Kurse einbringen
                Anzahl3 += 1
            End If
        Next i
        ' The 5th component adds only its subject's 4th-semester box, unless that box is already
        ' colored. For example, "ph" (index 13) marks box 56.
        For i = 0 To 16                             '5.PK: Kurs des 4. Semesters
            If Gfaecher(i) = PK_5 Or Lfaecher(i) = PK_5 Then            'kein Sport
                If text2Boxes(4 * (i + 1)).BackColor = Color.White Then
                    text2Boxes(4 * (i + 1)).BackColor = Color.Yellow    'Prüfungskomponente
                    Anzahl3 += 1
                End If
            End If
        Next i
        If PK_5 = "sp" Or PK_5 = "SP" Then                              'Sport als 5. PK
            If text2Boxes(80).BackColor = Color.White Then
                text2Boxes(80).BackColor = Color.Yellow
                Anzahl3 += 1
                SP += 1
            End If
        End If

        ' Social-science group: runs only when none of the rows starting at boxes 33, 37, 41 and
        ' 45 is marked yet. Example of a sum: i = 9 adds boxes 33 to 36.
        If text2Boxes(33).BackColor = Color.White And text2Boxes(37).BackColor = Color.White And text2Boxes(41).BackColor = Color.White And text2Boxes(45).BackColor = Color.White Then
            For i = 9 To 12                         'für AF2 Summanden
                If Form1.textBoxes(i).Text = Str(6) Then
                    AF2(i - 8) = Val(text2Boxes((4 * i) - 3).Text) + Val(text2Boxes((4 * i) - 2).Text) + Val(text2Boxes((4 * i) - 1).Text) + Val(text2Boxes(4 * i).Text)
                Else
                    AF2(i - 8) = 0
                End If
            Next i
            ' The total differs from every single entry only if at least two entries are non-zero.
            ' For example, {40,0,0,0} gives 40 = AF2(1) and no dialog, while {40,35,0,0} gives 75,
            ' so Dialog5 is shown modally; its result is not read.
            If Not (AF2(1) + AF2(2) + AF2(3) + AF2(4) = AF2(1)) And Not (AF2(1) + AF2(2) + AF2(3) + AF2(4) = AF2(2)) And Not (AF2(1) + AF2(2) + AF2(3) + AF2(4) = AF2(3)) And Not (AF2(1) + AF2(2) + AF2(3) + AF2(4) = AF2(4)) Then                 'mehrere Fächer belegt?
                Dialog5.ShowDialog()
            End If
            ' The first row holding the maximum wins, so ties go to the lower index. Box 4i+28+j
            ' maps i = 1 to boxes 33 to 36 and i = 4 to boxes 45 to 48, and with all sums 0 the
            ' row for i = 1 is marked.
            Dim k As Integer = Math.Max(AF2(1), AF2(2))                               'Fach mit der höchsten Summe
            k = Math.Max(k, AF2(3))
            k = Math.Max(k, AF2(4))
            For i = 1 To 4
                If k = AF2(i) Then
                    For j = 1 To 4
                        If text2Boxes(4 * i + 28 + j).BackColor = Color.White Then
                            text2Boxes(4 * i + 28 + j).BackColor = Color.Yellow
                            Anzahl3 += 1
                        End If
                    Next j
                    Exit For
                End If
            Next i
        End If

        ' Runs if box 39 is still white. When history is the 5th component, its box 40 is already
        ' yellow, so only the best of boxes 37 to 39 is added; otherwise its two best of boxes 37
        ' to 40 are added. For equal grades the later semester wins, since i counts down.
        If text2Boxes(39).BackColor = Color.White Then                        'Geschichte
            If PK_5 = "ge" Or PK_5 = "GE" Then
                Dim GE As Boolean = False
                For k = 15 To 1 Step -1
                    For i = 39 To 37 Step -1
                        If Val(text2Boxes(i).Text) = k Then
                            text2Boxes(i).BackColor = Color.Yellow
                            Anzahl3 += 1
                            GE = True
                            Exit For
                        End If
                    Next i
                    If GE Then
                        Exit For
                    End If
                Next k
            Else
                ' j caps the picks at two; the outer k loop keeps running but adds nothing once j
                ' = 2.
                Dim j As Integer = 0
                For k = 15 To 1 Step -1
                    For i = 40 To 37 Step -1
                        If Val(text2Boxes(i).Text) = k And j < 2 Then   'zwei beste Kurse
                            text2Boxes(i).BackColor = Color.Yellow
                            Anzahl3 += 1
                            j += 1
                        End If
                    Next i
                Next k
            End If
        End If
        ' Political science is added only if its box 35 is free, history's box 37 is already
        ' marked, and Form1's text boxes 9, 11 and 12 are not Str(6). It then follows the history
        ' logic on boxes 33 to 36.
        If text2Boxes(35).BackColor = Color.White And (text2Boxes(37).BackColor <> Color.White And Not Form1.textBoxes(9).Text = Str(6) And Not Form1.textBoxes(11).Text = Str(6) And Not Form1.textBoxes(12).Text = Str(6)) Then                        'Politikwiss.
            If PK_5 = "pw" Or PK_5 = "PW" Then
                Dim PW As Boolean = False
                For k = 15 To 1 Step -1
                    For i = 35 To 33 Step -1
                        If Val(text2Boxes(i).Text) = k Then
                            text2Boxes(i).BackColor = Color.Yellow
                            Anzahl3 += 1
                            PW = True
                            Exit For
                        End If
                    Next i
                    If PW Then
                        Exit For
                    End If
                Next k
            Else
                Dim j As Integer = 0
                For k = 15 To 1 Step -1
                    For i = 36 To 33 Step -1
                        If Val(text2Boxes(i).Text) = k And j < 2 Then   'zwei beste Kurse
                            text2Boxes(i).BackColor = Color.Yellow
                            Anzahl3 += 1
                            j += 1
                        End If
                    Next i
                Next k
            End If
        End If
        ' Foreign languages follow the same pattern as the social-science group for rows 4 to 7.
        ' Dialog1 is shown when several rows have non-zero sums, and box 4i+8+j maps i = 1 to
        ' boxes 13 to 16.
        If text2Boxes(13).BackColor = Color.White And text2Boxes(17).BackColor = Color.White And text2Boxes(21).BackColor = Color.White And text2Boxes(25).BackColor = Color.White Then
            For i = 4 To 7                                                                      'Fremdsprachen-Hochrechnung
                If Form1.textBoxes(i).Text = Str(6) Then
                    FS(i - 3) = Val(text2Boxes((4 * i) - 3).Text) + Val(text2Boxes((4 * i) - 2).Text) + Val(text2Boxes((4 * i) - 1).Text) + Val(text2Boxes(4 * i).Text)
                Else
                    FS(i - 3) = 0
                End If
            Next i
            If Not (FS(1) + FS(2) + FS(3) + FS(4) = FS(1)) And Not (FS(1) + FS(2) + FS(3) + FS(4) = FS(2)) And Not (FS(1) + FS(2) + FS(3) + FS(4) = FS(3)) And Not (FS(1) + FS(2) + FS(3) + FS(4) = FS(4)) Then                 'mehrere Fremdsprachen belegt?
                Dialog1.ShowDialog()
            End If
            Dim k As Integer = Math.Max(FS(1), FS(2))                               'Fremdsprache mit der höchsten Summe
            k = Math.Max(k, FS(3))
            k = Math.Max(k, FS(4))
            For i = 1 To 4
                If k = FS(i) Then
                    For j = 1 To 4
                        If text2Boxes(4 * i + 8 + j).BackColor = Color.White Then
                            text2Boxes(4 * i + 8 + j).BackColor = Color.Yellow
                            Anzahl3 += 1
                        End If
                    Next j
                    Exit For
                End If
            Next i
        End If
        ' Arts group, entered only when none of the rows starting at boxes 5, 9 and 29 is marked.
        ' Each subject's score is its two best courses, computed only if semesters 1 and 2 or
        ' semesters 3 and 4 are both visible; otherwise the score stays 0.
        If text2Boxes(5).BackColor = Color.White And text2Boxes(9).BackColor = Color.White And text2Boxes(29).BackColor = Color.White Then 'künstlerisches Fach (MU, KU, DS)
            Dim j As Integer = 0
            KF(1) = 0
            If (text2Boxes(5).Visible = True And text2Boxes(6).Visible = True) Or (text2Boxes(7).Visible = True And text2Boxes(8).Visible = True) Then
                For k = 15 To 1 Step -1
                    For i = 8 To 5 Step -1
                        ' Example: grades 10, 12, 12, 9 in boxes 5 to 8 give picks at k = 12 of
                        ' boxes 7 and 6, so KF(1) = 24.
                        If Val(text2Boxes(i).Text) = k And j < 2 Then
                            KF(1) += Val(text2Boxes(i).Text)
                            j += 1
                        End If
                    Next i
                Next k
            End If
            Dim jj As Integer = 0
            KF(2) = 0
            If (text2Boxes(9).Visible = True And text2Boxes(10).Visible = True) Or (text2Boxes(11).Visible = True And text2Boxes(12).Visible = True) Then
                For k = 15 To 1 Step -1
                    For i = 12 To 9 Step -1
                        If Val(text2Boxes(i).Text) = k And jj < 2 Then
                            KF(2) += Val(text2Boxes(i).Text)
                            jj += 1
                        End If
                    Next i
                Next k
            End If
            Dim jjj As Integer = 0
            KF(3) = 0
            If (text2Boxes(29).Visible = True And text2Boxes(30).Visible = True) Or (text2Boxes(31).Visible = True And text2Boxes(32).Visible = True) Then
                For k = 15 To 1 Step -1
                    For i = 32 To 29 Step -1
                        If Val(text2Boxes(i).Text) = k And jjj < 2 Then
                            KF(3) += Val(text2Boxes(i).Text)
                            jjj += 1
                        End If
                    Next i
                Next k
            End If
            ' Dialog4 is shown when at least two arts sums are non-zero, using the same test as
            ' for AF2.
            If Not (KF(1) + KF(2) + KF(3) = KF(1)) And Not (KF(1) + KF(2) + KF(3) = KF(2)) And Not (KF(1) + KF(2) + KF(3) = KF(3)) Then  'mehrere künstlerische Fächer belegt?
                Dialog4.ShowDialog()
            End If
            ' These counters are reset because the marking loops below reuse them to cap at two
            ' picks.
            j = 0
            jj = 0
            jjj = 0
            Dim maxKF As Integer
            maxKF = Math.Max(KF(1), KF(2))
            maxKF = Math.Max(maxKF, KF(3))
            ' Ties go to music, then art, then drama, since the checks run in that order. If the
            ' winning subject is the 5th component, only its best course from semesters 1 to 3 is
            ' added, because its 4th-semester box is already yellow.
            If maxKF = KF(1) Then
                If PK_5 = "mu" Or PK_5 = "MU" Then
                    Dim MU As Boolean = False
                    For kk = 15 To 1 Step -1
                        For ii = 7 To 5 Step -1
                            If Val(text2Boxes(ii).Text) = kk Then
                                text2Boxes(ii).BackColor = Color.Yellow
                                Anzahl3 += 1                             'bester weiterer Musikkurs
                                MU = True
                                Exit For
                            End If
                        Next ii
                        If MU Then
                            Exit For
                        End If
                    Next kk
                Else
                    For k = 15 To 1 Step -1          'Musik: zwei beste Kurse
                        For i = 8 To 5 Step -1
                            If Val(text2Boxes(i).Text) = k And j < 2 Then
                                text2Boxes(i).BackColor = Color.Yellow
                                Anzahl3 += 1
                                j += 1
                            End If
                        Next i
                    Next k
                End If
            Else
                If maxKF = KF(2) Then
                    If PK_5 = "ku" Or PK_5 = "KU" Then
                        Dim KU As Boolean = False
                        For kk = 15 To 1 Step -1
                            For ii = 11 To 9 Step -1
                                If Val(text2Boxes(ii).Text) = kk Then
                                    text2Boxes(ii).BackColor = Color.Yellow
                                    Anzahl3 += 1
                                    KU = True
                                    Exit For
                                End If
                            Next ii
                            If KU Then
                                Exit For
                            End If
                        Next kk
                    Else
                        For k = 15 To 1 Step -1          'Kunst: zwei beste Kurse
                            For i = 12 To 9 Step -1
                                If Val(text2Boxes(i).Text) = k And jj < 2 Then
                                    text2Boxes(i).BackColor = Color.Yellow
                                    Anzahl3 += 1
                                    jj += 1
                                End If
                            Next i
                        Next k
                    End If
                Else
                    If maxKF = KF(3) Then
                        If PK_5 = "ds" Or PK_5 = "DS" Then
                            Dim DS As Boolean = False
                            For kk = 15 To 1 Step -1
                                For ii = 31 To 29 Step -1
                                    If Val(text2Boxes(ii).Text) = kk Then
                                        text2Boxes(ii).BackColor = Color.Yellow
                                        Anzahl3 += 1
                                        DS = True
                                        Exit For
                                    End If
                                Next ii
                                If DS Then
                                    Exit For
                                End If
                            Next kk
                        Else
                            For k = 15 To 1 Step -1          'Darst. Spiel: zwei beste Kurse
                                For i = 32 To 29 Step -1
                                    If Val(text2Boxes(i).Text) = k And jjj < 2 Then
                                        text2Boxes(i).BackColor = Color.Yellow
                                        Anzahl3 += 1
                                        jjj += 1
                                    End If
                                Next i
                            Next k
                        End If
                    End If
                End If
            End If
        End If
        ' Science group: if none of the physics, chemistry and biology rows is marked, the
        ' Form1-flagged row with the highest four-semester sum is taken whole. Box 4i+48+j maps i
        ' = 1 to boxes 53 to 56 and i = 3 to boxes 61 to 64.
        If text2Boxes(53).BackColor = Color.White And text2Boxes(57).BackColor = Color.White And text2Boxes(61).BackColor = Color.White Then 'Naturwissenschaft (PH, CH, BI)
            For i = 14 To 16
                If Form1.textBoxes(i).Text = Str(6) Then
                    NW(i - 13) = Val(text2Boxes((4 * i) - 3).Text) + Val(text2Boxes((4 * i) - 2).Text) + Val(text2Boxes((4 * i) - 1).Text) + Val(text2Boxes(4 * i).Text)
                Else
                    NW(i - 13) = 0
                End If
            Next i
            If Not (NW(1) + NW(2) + NW(3) = NW(1)) And Not (NW(1) + NW(2) + NW(3) = NW(2)) And Not (NW(1) + NW(2) + NW(3) = NW(3)) Then   'mehrere Naturwissenschaften belegt?
                Dialog2.ShowDialog()
            End If
            Dim k As Integer = Math.Max(NW(1), NW(2))                               'Naturwissenschaft mit der höchsten Summe
            k = Math.Max(k, NW(3))
            For i = 1 To 3
                If k = NW(i) Then
                    For j = 1 To 4
                        If text2Boxes(4 * i + 48 + j).BackColor = Color.White Then
                            text2Boxes(4 * i + 48 + j).BackColor = Color.Yellow
                            Anzahl3 += 1
                        End If
                    Next j
                    Exit For
                End If
            Next i
        End If
        ' Biology is counted but neither physics nor chemistry is. One of them adds its two best
        ' courses, or its best of semesters 1–3 when it is the 5th component. PHSumme and CHSumme
        ' are two-best sums, and a tie goes to physics.
        If text2Boxes(61).BackColor <> Color.White And text2Boxes(53).BackColor = Color.White And text2Boxes(57).BackColor = Color.White Then 'weitere Naturwissenschaft neben Biologie (PH oder CH)
            Dim jj As Integer = 0
            PHSumme = 0
            ' Same adjacency rule as in the arts group: a sum is built only when semesters 1 and 2
            ' or semesters 3 and 4 are both visible.
            If (text2Boxes(53).Visible = True And text2Boxes(54).Visible = True) Or (text2Boxes(55).Visible = True And text2Boxes(56).Visible = True) Then
                For k = 15 To 1 Step -1
                    For i = 56 To 53 Step -1
                        If Val(text2Boxes(i).Text) = k And jj < 2 Then
                            PHSumme += Val(text2Boxes(i).Text)
                            jj += 1
                        End If
                    Next i
                Next k
            End If
            Dim jjj As Integer = 0
            CHSumme = 0
            If (text2Boxes(57).Visible = True And text2Boxes(58).Visible = True) Or (text2Boxes(59).Visible = True And text2Boxes(60).Visible = True) Then
                For k = 15 To 1 Step -1
                    For i = 60 To 57 Step -1
                        If Val(text2Boxes(i).Text) = k And jjj < 2 Then
                            CHSumme += Val(text2Boxes(i).Text)
                            jjj += 1
                        End If
                    Next i
                Next k
            End If
            ' Dialog3 appears only when both sums are non-zero; its result is not read.
            If PHSumme <> 0 And CHSumme <> 0 Then
                Dialog3.ShowDialog()
            End If
            jj = 0
            jjj = 0
            If Math.Max(PHSumme, CHSumme) = PHSumme Then
                If PK_5 = "ph" Or PK_5 = "PH" Then
                    Dim PH As Boolean = False
                    For k = 15 To 1 Step -1
                        For i = 55 To 53 Step -1
                            If Val(text2Boxes(i).Text) = k Then
                                text2Boxes(i).BackColor = Color.Yellow
                                Anzahl3 += 1
                                PH = True
                                Exit For
                            End If
                        Next i
                        If PH Then
                            Exit For
                        End If
                    Next k
                Else
                    For k = 15 To 1 Step -1
                        For i = 56 To 53 Step -1
                            If Val(text2Boxes(i).Text) = k And jj < 2 Then  'Physik: zwei beste Kurse
                                text2Boxes(i).BackColor = Color.Yellow
                                Anzahl3 += 1
                                jj += 1
                            End If
                        Next i
                    Next k
                End If
            ElseIf Math.Max(PHSumme, CHSumme) = CHSumme Then
                If PK_5 = "ch" Or PK_5 = "CH" Then
                    Dim CH As Boolean = False
                    For k = 15 To 1 Step -1
                        For i = 59 To 57 Step -1
                            If Val(text2Boxes(i).Text) = k Then
                                text2Boxes(i).BackColor = Color.Yellow
                                Anzahl3 += 1
                                CH = True
                                Exit For
                            End If
                        Next i
                        If CH Then
                            Exit For
                        End If
                    Next k
                Else
                    For k = 15 To 1 Step -1
                        For i = 60 To 57 Step -1
                            If Val(text2Boxes(i).Text) = k And jj < 2 Then  'Chemie: zwei beste Kurse
                                text2Boxes(i).BackColor = Color.Yellow
                                Anzahl3 += 1
                                jj += 1
                            End If
                        Next i
                    Next k
                End If
            End If
        End If
        ' Block filling scans grades from 15 down and, within a grade, boxes from 1 upward, so the
        ' highest free courses come first and ties go to the lower index. Only white boxes with at
        ' least 1 point qualify, and both loops stop once Anzahl3 reaches 24.
        For k = 15 To 1 Step -1                                                         '"Blockfüllen": höchste Punkte verwenden
            For i = 1 To anzahlTb
                If text2Boxes(i).BackColor = Color.White Then                           'aber nicht, wenn schon eingebracht
                    If Val(text2Boxes(i).Text) = k Then                                 'einbringen, wenn noch keine 24 Kurse
                        If Anzahl3 < 24 Then
                            If i >= 69 And i <= 80 Then                                 'Sport: höchstens 4 Kurse (mehr bei Sport als Prüfungsfach)
                                ' At SP = 4 one more sport course is allowed if sport is the 4th
                                ' exam subject or the 5th component; at SP = 5 none are allowed.
                                If SP < 4 Or (SP = 4 And (PF_4 = "sp" Or PK_5 = "SP" Or PK_5 = "sp")) Then
                                    text2Boxes(i).BackColor = Color.Yellow
                                    Anzahl3 += 1
                                    SP += 1
                                End If
                            ElseIf i >= 81 And i <= 88 Then                             'Chor/Orchester: höchstens 2 Kurse, Begrenzungen beachten
                                ' Choir and orchestra together count at most two. When music is an
                                ' LK (box 5 pink) they also count toward LKEK, and every one
                                ' counts toward ALLEZK.
                                If MUEK < 2 And (LKEK < 2 Or Not text2Boxes(5).BackColor = Color.LightPink) And ALLEZK < 8 Then
                                    text2Boxes(i).BackColor = Color.Yellow
                                    Anzahl3 += 1
                                    MUEK += 1
                                    If text2Boxes(5).BackColor = Color.LightPink Then
                                        LKEK += 1
                                    End If
                                    ALLEZK += 1
                                End If
                            ElseIf i >= 89 And i <= 108 Then                            'Zusatzkurse: Begrenzungen je Fach beachten
                                ' The box index selects which of the five additional-course labels
                                ' applies; for example, box 95 falls in 93 to 96 and uses
                                ' TextBoxZK2.
                                Dim ZKName As String = ""
                                Select Case i                                           'in welchem Zusatzkurs?
                                    Case 89 To 92
                                        ZKName = TextBoxZK1.Text
                                    Case 93 To 96
                                        ZKName = TextBoxZK2.Text
                                    Case 97 To 100
                                        ZKName = TextBoxZK3.Text
                                    Case 101 To 104
                                        ZKName = TextBoxZK4.Text
                                    Case 105 To 108
                                        ZKName = TextBoxZK5.Text
                                End Select
                                ' Only these label texts are recognized; a box whose label matches
                                ' none stays white and is never counted. Each subject case caps
                                ' its own counter at 2, EKGES at 4 and ALLEZK at 8. A course also
                                ' counts toward LKEK when that subject's first box is pink.
                                Select Case ZKName
                                    Case "Zusatzkurs DE"
                                        If DEEK < 2 And (LKEK < 2 Or Not text2Boxes(1).BackColor = Color.LightPink) And EKGES < 4 And ALLEZK < 8 Then
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            DEEK += 1
                                            EKGES += 1
                                            If text2Boxes(1).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    Case "Zusatzkurs EN"
                                        ' Language and science additional courses also need
                                        ' Form1's value for that subject row to be at least 3;
                                        ' Deutsch and Mathematik have no such condition.
                                        If ENEK < 2 And (LKEK < 2 Or Not text2Boxes(13).BackColor = Color.LightPink) And EKGES < 4 And (Val(Form1.textBoxes(4).Text) >= 3) And ALLEZK < 8 Then 'Wenn HS-Englisch >=3
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            ENEK += 1
                                            EKGES += 1
                                            If text2Boxes(13).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    Case "Zusatzkurs FR"
                                        If FREK < 2 And (LKEK < 2 Or Not text2Boxes(17).BackColor = Color.LightPink) And EKGES < 4 And (Val(Form1.textBoxes(5).Text) >= 3) And ALLEZK < 8 Then 'Wenn HS-Französisch >=3
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            FREK += 1
                                            EKGES += 1
                                            If text2Boxes(17).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    Case "Zusatzkurs MA"
                                        If MAEK < 2 And (LKEK < 2 Or Not text2Boxes(49).BackColor = Color.LightPink) And EKGES < 4 And ALLEZK < 8 Then
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            MAEK += 1
                                            EKGES += 1
                                            If text2Boxes(49).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    Case "Zusatzkurs PH"
                                        If PHEK < 2 And (LKEK < 2 Or Not text2Boxes(53).BackColor = Color.LightPink) And EKGES < 4 And (Val(Form1.textBoxes(14).Text) >= 3) And ALLEZK < 8 Then 'Wenn HS-Physik >=3
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            PHEK += 1
                                            EKGES += 1
                                            If text2Boxes(53).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    Case "Zusatzkurs CH"
                                        If CHEK < 2 And (LKEK < 2 Or Not text2Boxes(57).BackColor = Color.LightPink) And EKGES < 4 And (Val(Form1.textBoxes(15).Text) >= 3) And ALLEZK < 8 Then 'Wenn HS-Chemie >=3
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            CHEK += 1
                                            EKGES += 1
                                            If text2Boxes(57).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    Case "Zusatzkurs BI"
                                        If BIEK < 2 And (LKEK < 2 Or Not text2Boxes(61).BackColor = Color.LightPink) And EKGES < 4 And (Val(Form1.textBoxes(16).Text) >= 3) And ALLEZK < 8 Then  'Wenn HS-Biologie >=3
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            BIEK += 1
                                            EKGES += 1
                                            If text2Boxes(61).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    ' Seminar courses share SEMK (max 2) and do not count toward
                                    ' EKGES.
                                    Case "Seminarkurs EN"
                                        If SEMK < 2 And (LKEK < 2 Or Not text2Boxes(13).BackColor = Color.LightPink) And (Val(Form1.textBoxes(4).Text) >= 3) And ALLEZK < 8 Then 'Wenn HS-Englisch >=3
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            SEMK += 1
                                            If text2Boxes(13).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    Case "Seminarkurs GEO"
                                        If SEMK < 2 And (LKEK < 2 Or Not text2Boxes(41).BackColor = Color.LightPink) And (Val(Form1.textBoxes(11).Text) >= 3) And ALLEZK < 8 Then 'Wenn HS-Geografie >=3
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            SEMK += 1
                                            If text2Boxes(41).BackColor = Color.LightPink Then
                                                LKEK += 1
                                            End If
                                            ALLEZK += 1
                                        End If
                                    ' Only the overall limit of 8 applies here.
                                    Case "Studium und Beruf"
                                        If ALLEZK < 8 Then
                                            text2Boxes(i).BackColor = Color.Yellow
                                            Anzahl3 += 1
                                            ALLEZK += 1
                                        End If
                                End Select
                            Else                                                        'übrige Kurse
                                ' All other rows have no limit beyond the 24-course total.
                                text2Boxes(i).BackColor = Color.Yellow
                                Anzahl3 += 1
                            End If
                        End If
                    End If
                End If
                ' Checked after each box, so the scan ends as soon as the 24th course is taken. If
                ' free courses run out, fewer than 24 can remain.
                If Anzahl3 = 24 Then
                    Exit For
                End If
            Next i
            If Anzahl3 = 24 Then
                Exit For
            End If
        Next k
        ' Each yellow box is counted once; pink boxes are already in Bl0, doubled.
        For i = 1 To anzahlTb                                                           'Berechnen der Punkte der übrigen Kurse
            If text2Boxes(i).BackColor = Color.Yellow Then
                Bl3 += Val(text2Boxes(i).Text)
            End If
        Next i
        TextBox105.Text = (Bl0 + Bl3).ToString                                          'Gesamtpunktzahl Block1
        ' Any counted course, pink or yellow, with 0 points fails the Abitur. The first one found
        ' is reported with its index placed before the message, and the loop stops. Later checks
        ' still run, so several messages can appear.
        For i = 1 To anzahlTb                                                           'Prüfen, ob eingebrachte Kurse mit null Punkten
            If text2Boxes(i).BackColor <> Color.White And Val(text2Boxes(i).Text) = 0 Then
                MsgBox(CStr(i) & "Das Abitur ist nicht bestanden. Kurse mit null Punkten können nicht in den 1. Block eingebracht werden!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
                Abi = False
                Exit For
            End If
        Next i
        ' More than two of the eight doubled LK courses below 5 points fail; for example, grades
        ' of 4, 3 and 2 give unter = 3.
        Dim unter As Integer = 0                                                        'Prüfen, ob >2 LK-Ausfälle im 1.Block
        For i = 1 To anzahlTb
            If text2Boxes(i).BackColor = Color.LightPink And Val(text2Boxes(i).Text) < 5 Then
                unter += 1
            End If
        Next i
        If unter > 2 Then
            MsgBox("Das Abitur ist nicht bestanden. Im 1. Block haben Sie mehr als 2 Leistungskursausfälle!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
        ' Bl0 is already doubled, so 80 corresponds to an average of 5 points over the eight LK
        ' courses.
        If Bl0 < 80 Then
            MsgBox("Das Abitur ist nicht bestanden. In 8 Leistungskursen haben Sie bei doppelter Wertung weniger als 80 Punkte erreicht!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
        ' Only yellow boxes are counted here; more than four under 5 points fail.
        unter = 0                                                                       'Prüfen, ob >4 Grundkurs-Ausfälle im 1.Block
        For i = 1 To anzahlTb
            If text2Boxes(i).BackColor = Color.Yellow And Val(text2Boxes(i).Text) < 5 Then
                unter += 1
            End If
        Next i
        If unter > 4 Then
            MsgBox("Das Abitur ist nicht bestanden. Im 1. Block haben Sie mehr als 4 Grundkursausfälle!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
        ' Example: 24 courses of 5 points give exactly 120 and pass.
        If Bl3 < 120 Then
            MsgBox("Das Abitur ist nicht bestanden. In 24 Grundkursen haben Sie weniger als 120 Punkte erreicht!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the fourfold-weighted columns. Without an oral result the value is written × 4; with
    ''' one it is (2 × written + oral) × 4 / 3, rounded. For example, written 9 and oral 12 give 30
    ''' × 4 / 3 = 40, and written 10 and oral 11 give 41.33, rounded to 41. The fraction is always
    ''' 0, 1/3 or 2/3, so Math.Round never meets a .5 case.
    ''' </summary>
    Public Sub Block2_Berechnung()                                                      'Berechnung(en) in Block 2
        If TextBox92.Text = "" Then
            TextBox93.Text = 4 * Val(TextBox91.Text)                                    'Auffüllen der 4fachen Notenpunkte-Spalten
        Else
            TextBox93.Text = Math.Round(((2 * Val(TextBox91.Text) + Val(TextBox92.Text)) * 4 / 3))
        End If
        If TextBox95.Text = "" Then
            TextBox96.Text = 4 * Val(TextBox94.Text)
        Else
            TextBox96.Text = Math.Round(((2 * Val(TextBox94.Text) + Val(TextBox95.Text)) * 4 / 3))
        End If
        If TextBox98.Text = "" Then
            TextBox99.Text = 4 * Val(TextBox97.Text)
        Else
            TextBox99.Text = Math.Round(((2 * Val(TextBox97.Text) + Val(TextBox98.Text)) * 4 / 3))
        End If
        ' The 4th exam subject and the 5th component have no oral column and are always multiplied
        ' by 4.
        TextBox101.Text = 4 * Val(TextBox100.Text)

        TextBox104.Text = 4 * Val(TextBox103.Text)
        ' The sum of the five weighted columns is Block 2's total, which Ergebnis_Berechnung reads
        ' back from this box.
        TextBox106.Text = Val(TextBox93.Text) + Val(TextBox96.Text) + Val(TextBox99.Text) + Val(TextBox101.Text) + Val(TextBox104.Text)
        ' Fails only if all three written results of exam subjects 1 to 3 are below 5.
        If Val(TextBox91.Text) < 5 And Val(TextBox94.Text) < 5 And Val(TextBox97.Text) < 5 Then
            MsgBox("Das Abitur ist nicht bestanden. In keiner schriftlichen Prüfungsarbeit des 1. bis 3. Prüfungsfaches haben Sie mindestens fünf Punkte erreicht!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
        ' Fails when neither LK result reaches 20 weighted points.
        If Val(TextBox93.Text) < 20 And Val(TextBox96.Text) < 20 Then
            MsgBox("Das Abitur ist nicht bestanden. In keinem Leistungsfach haben Sie bei vierfacher Wertung des Prüfungsergebnisses mindestens 20 Punkte erreicht!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
        ' PP counts exam subjects 1 to 4 below 20 weighted points, and three or more fail; for
        ' example, 40, 16, 12 and 18 give PP = 3.
        Dim PP As Integer = 0
        If Val(TextBox93.Text) < 20 Then
            PP += 1
        End If
        If Val(TextBox96.Text) < 20 Then
            PP += 1
        End If
        If Val(TextBox99.Text) < 20 Then
            PP += 1
        End If
        If Val(TextBox101.Text) < 20 Then
            PP += 1
        End If
        If PP >= 3 Then
            MsgBox("Das Abitur ist nicht bestanden. Sie haben nicht in mindestens zwei der vier Prüfungsfächer bei vierfacher Wertung des Prüfungsergebnisses mindestens 20 Punkte erreicht!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
        ' 100 points correspond to an average of 5 points across five results, each weighted by 4.
        If Val(TextBox106.Text) < 100 Then
            MsgBox("Das Abitur ist nicht bestanden. Im 2. Block haben Sie weniger als 100 Punkte erreicht!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sorry!")
            Abi = False
        End If
    End Sub

    ''' <summary>
    ''' Adds the block totals from TextBox105 and TextBox106 and maps them to an average. 300 gives
    ''' "4,0", each further band of 18 points lowers it by 0.1, and 823 to 900 give "1,0". For
    ''' example, 560 lies in 553 to 570 and gives "2,5". Totals under 300 or above 900 leave
    ''' Durchschnitt empty.
    ''' </summary>
    Sub Ergebnis_Berechnung()
        Dim Gesamtpunktzahl As Integer = Val(TextBox105.Text) + Val(TextBox106.Text)
        Dim Durchschnitt As String = ""
        TextBox107.Text = Gesamtpunktzahl                   'Gesamtpunktzahl
        Select Case Gesamtpunktzahl
            Case 300
                Durchschnitt = "4,0"
            Case 301 To 318
                Durchschnitt = "3,9"

            Case 319 To 336
                Durchschnitt = "3,8"

            Case 337 To 354
                Durchschnitt = "3,7"

            Case 355 To 372
                Durchschnitt = "3,6"

            Case 373 To 390
                Durchschnitt = "3,5"

            Case 391 To 408
                Durchschnitt = "3,4"

            Case 409 To 426
                Durchschnitt = "3,3"

            Case 427 To 444
                Durchschnitt = "3,2"

            Case 445 To 462
                Durchschnitt = "3,1"

            Case 463 To 480
                Durchschnitt = "3,0"

            Case 481 To 498
                Durchschnitt = "2,9"

            Case 499 To 516
                Durchschnitt = "2,8"

            Case 517 To 534
                Durchschnitt = "2,7"

            Case 535 To 552
                Durchschnitt = "2,6"

            Case 553 To 570
                Durchschnitt = "2,5"

            Case 571 To 588
                Durchschnitt = "2,4"

            Case 589 To 606
                Durchschnitt = "2,3"

            Case 607 To 624
                Durchschnitt = "2,2"

            Case 625 To 642
                Durchschnitt = "2,1"

            Case 643 To 660
                Durchschnitt = "2,0"

            Case 661 To 678
                Durchschnitt = "1,9"

            Case 679 To 696
                Durchschnitt = "1,8"

            Case 697 To 714
                Durchschnitt = "1,7"

            Case 715 To 732
                Durchschnitt = "1,6"

            Case 733 To 750
                Durchschnitt = "1,5"

            Case 751 To 768
                Durchschnitt = "1,4"

            Case 769 To 786
                Durchschnitt = "1,3"

            Case 787 To 804
                Durchschnitt = "1,2"

            Case 805 To 822
                Durchschnitt = "1,1"

            Case 823 To 900
                Durchschnitt = "1,0"

        End Select
        ' Otherwise TextBox108 is cleared, so an average from an earlier run does not remain.
        If Gesamtpunktzahl >= 300 And Abi Then                'Abitur bestanden - Durchschnitt ausgeben
            TextBox108.Text = Durchschnitt
            MsgBox("Das Abitur ist bestanden." & vbLf & vbLf & "Durchschnitt:   " & Durchschnitt, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Herzlichen Glückwunsch!")
        Else
            TextBox108.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, clears all box colors, every semester column from 2 to 4 whose CheckBox
    ''' is not checked, and every exam and result box. 1st-semester grades and semesters marked as
    ''' finished are kept.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox("Es werden alle Prüfungsergebnisse und alle Noten noch nicht beendeter Semester gelöscht!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "Warnung!") = vbCancel Then
            Exit Sub
        End If
        For i = 1 To anzahlTb
            text2Boxes(i).BackColor = Color.White               'alle Hintergründe weiß
        Next i
        If Not CheckBox2.Checked Then
            ' Step 4 from 2 reaches the 2nd-semester box of every row.
            For i = 2 To 106 Step 4                             '2. bis 4. Semester löschen
                text2Boxes(i).Text = ""
            Next i
        End If
        If Not CheckBox3.Checked Then
            For i = 3 To 107 Step 4
                text2Boxes(i).Text = ""
            Next i
        End If
        If Not CheckBox4.Checked Then
            For i = 4 To 108 Step 4
                text2Boxes(i).Text = ""
            Next i
        End If
        TextBox91.Text = "" : TextBox92.Text = "" : TextBox93.Text = "" : TextBox94.Text = "" : TextBox95.Text = "" : TextBox96.Text = "" : TextBox97.Text = "" : TextBox98.Text = "" : TextBox99.Text = "" : TextBox100.Text = "" : TextBox101.Text = "" : TextBox103.Text = "" : TextBox104.Text = "" : TextBox105.Text = "" : TextBox106.Text = "" : TextBox107.Text = "" : TextBox108.Text = ""
    End Sub

    ''' <summary>
    ''' The three CheckedChanged handlers keep the finished-semester boxes consistent: checking 4
    ''' also checks 3 and 2, and unchecking 2 clears 3 and 4. Setting Checked here raises the other
    ''' handlers, so one change can cascade.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If Not CheckBox2.Checked Then
            CheckBox3.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking 3 requires 2, and unchecking 3 also unchecks 4.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox2.Checked = True
        Else
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            CheckBox2.Checked = True
            CheckBox3.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Finds the focused grade box by scanning all indices, then moves focus according to the arrow
    ''' key. Left and Right step one index; Up and Down step four indices, which is the same
    ''' semester in the neighboring row. Each move repeats past hidden boxes until it reaches a
    ''' visible one or the edge of the grid.
    ''' </summary>
    Private Sub TbKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)             'Pfeiltastenbedienung für die Textboxen
        Dim i As Integer = 1
        Dim zeile As Integer
        Do
            If text2Boxes(i).Focused Then
                zeile = i                                                                                   'Textbox mit Fokus ermitteln
                Exit Do
            End If
            i += 1
        Loop Until i > anzahlTb
        If e.KeyCode = Keys.Right And zeile < anzahlTb Then
            i = 0
            Do
                i += 1
                text2Boxes(zeile + i).Focus()
            Loop Until text2Boxes(zeile + i).Visible Or zeile + i = anzahlTb
            ' Reaching box 108 passes focus on to TextBox91, the first exam field.
            If zeile + i = anzahlTb Then
                TextBox91.Focus()                                                                           'nach rechts weiter zum 2. Block
            End If
        End If
        If e.KeyCode = Keys.Left And zeile > 1 Then
            i = 0
            Do
                i += 1
                text2Boxes(zeile - i).Focus()
            Loop Until text2Boxes(zeile - i).Visible Or zeile - i = 1
        End If
        ' The bound of 105 keeps zeile + 4 within 108: from 104, one step reaches 108 and the loop
        ' ends.
        If e.KeyCode = Keys.Down And zeile < 105 Then
            i = 0
            Do
                i += 4
                text2Boxes(zeile + i).Focus()
            Loop Until text2Boxes(zeile + i).Visible Or zeile + i >= 105
        End If
        ' Likewise, zeile > 4 keeps zeile - 4 at 1 or more.
        If e.KeyCode = Keys.Up And zeile > 4 Then
            i = 0
            Do
                i += 4
                text2Boxes(zeile - i).Focus()
            Loop Until text2Boxes(zeile - i).Visible Or zeile - i <= 4
        End If
    End Sub

    ''' <summary>
    ''' Runs when a grade box is left and checks every grade box against noten. A value not found
    ''' gives a negative BinarySearch index, which shows the warning and sets e.Cancel, so focus
    ''' stays in the box being left. Entries such as "7" or "07" pass, while "16" or "a" do not.
    ''' </summary>
    Private Sub TbValidating(sender As Object, e As CancelEventArgs)
        Dim i As Integer
        For i = 1 To anzahlTb                                               'Verbotene Werte in Textboxen eingegeben?
            Dim index = Array.BinarySearch(noten, text2Boxes(i).Text)
            If index < 0 Or index > 26 Then
                MsgBox("Keine erlaubte Notenpunktzahl!",
                                   MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
                e.Cancel = True                                             'Verlassen der Textbox verhindern
            End If
        Next i
    End Sub

    ''' <summary>
    ''' The exam fields form a small grid: Right moves along the sequence 91, 92, 94, 95, 97, 98,
    ''' 100, 103, and Down moves to the same column of the next exam subject.
    ''' </summary>
    Private Sub TextBox91_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox91.KeyDown
        If e.KeyCode = Keys.Right Then
            TextBox92.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            ' Left returns to the last visible grade box, scanning down from 108.
            Dim zeile As Integer = anzahlTb
            Do
                If text2Boxes(zeile).Visible Then
                    Exit Do
                End If
                zeile -= 1
            Loop Until zeile < 1
            text2Boxes(zeile).Focus()
        End If
        If e.KeyCode = Keys.Down Then
            TextBox94.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same check as TbValidating, but for this one exam field; an empty field passes because "" is
    ''' in noten.
    ''' </summary>
    Private Sub TextBox91_Validating(sender As Object, e As CancelEventArgs) Handles TextBox91.Validating
        Dim index = Array.BinarySearch(noten, TextBox91.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

    Private Sub TextBox92_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox92.KeyDown
        If e.KeyCode = Keys.Right Then
            TextBox94.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            TextBox91.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            TextBox95.Focus()
        End If
    End Sub

    Private Sub TextBox92_Validating(sender As Object, e As CancelEventArgs) Handles TextBox92.Validating
        Dim index = Array.BinarySearch(noten, TextBox92.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

    Private Sub TextBox94_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox94.KeyDown
        If e.KeyCode = Keys.Right Then
            TextBox95.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            TextBox92.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            TextBox97.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            TextBox91.Focus()
        End If
    End Sub

    Private Sub TextBox94_Validating(sender As Object, e As CancelEventArgs) Handles TextBox94.Validating
        Dim index = Array.BinarySearch(noten, TextBox94.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

    Private Sub TextBox95_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox95.KeyDown
        If e.KeyCode = Keys.Right Then
            TextBox97.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            TextBox94.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            TextBox98.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            TextBox92.Focus()
        End If
    End Sub

    Private Sub TextBox95_Validating(sender As Object, e As CancelEventArgs) Handles TextBox95.Validating
        Dim index = Array.BinarySearch(noten, TextBox95.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

    Private Sub TextBox97_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox97.KeyDown
        If e.KeyCode = Keys.Right Then
            TextBox98.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            TextBox95.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            TextBox100.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            TextBox94.Focus()
        End If
    End Sub

    Private Sub TextBox97_Validating(sender As Object, e As CancelEventArgs) Handles TextBox97.Validating
        Dim index = Array.BinarySearch(noten, TextBox97.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Right and Down both lead to TextBox100, since the 4th exam subject has only one column.
    ''' </summary>
    Private Sub TextBox98_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox98.KeyDown
        If e.KeyCode = Keys.Right Then
            TextBox100.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            TextBox97.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            TextBox100.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            TextBox95.Focus()
        End If
    End Sub

    Private Sub TextBox98_Validating(sender As Object, e As CancelEventArgs) Handles TextBox98.Validating
        Dim index = Array.BinarySearch(noten, TextBox98.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

    Private Sub TextBox100_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox100.KeyDown
        If e.KeyCode = Keys.Right Then
            TextBox103.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            TextBox98.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            TextBox103.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            TextBox98.Focus()
        End If
    End Sub

    Private Sub TextBox100_Validating(sender As Object, e As CancelEventArgs) Handles TextBox100.Validating
        Dim index = Array.BinarySearch(noten, TextBox100.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' As the last exam field, TextBox103 handles only Left and Up, both leading back to
    ''' TextBox100.
    ''' </summary>
    Private Sub TextBox103_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox103.KeyDown
        If e.KeyCode = Keys.Left Then
            TextBox100.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            TextBox100.Focus()
        End If
    End Sub

    Private Sub TextBox103_Validating(sender As Object, e As CancelEventArgs) Handles TextBox103.Validating
        Dim index = Array.BinarySearch(noten, TextBox103.Text)
        If index < 0 Or index > 26 Then
            MsgBox("Keine erlaubte Notenpunktzahl!",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Achtung!")
            e.Cancel = True
        End If
    End Sub

End Class
