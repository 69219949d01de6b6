''' <summary>
''' Builds a course-planning grid at runtime with 25 rows, each holding an exam-role combo box, four
''' semester check boxes and a read-only hours box, plus five extra-offer selectors that feed rows
''' 21 to 25. Every change handler ends by calling Neuberechnung, which turns each row's ticks into
''' hours and totals them in TextBoxSum, and then clears LKontrolle. Laufbahnkontrolle reads those
''' roles, ticks and hours, appends "Fehler:" and "Hinweis:" lines to TextBoxLError, and sets
''' LKontrolle only when no error line was added. Showing Form2 is gated on that flag, so any edit
''' after a passing check forces a new check. All control arrays are used from index 1, and element
''' 0 stays Nothing.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' True only between a check that found no errors and the next edit; every change handler and
    ''' the clear button set it back to False, and ButtonLDruck_Click reads it.
    ''' </summary>
    Public LKontrolle As Boolean
    Public comboBoxes() As ComboBox = Nothing
    ''' <summary>
    ''' Row count shared by the combo and hours-box arrays; ReDim(anzahlCo) yields indices 0 to 25,
    ''' and only 1 to 25 are filled.
    ''' </summary>
    Public anzahlCo As Integer = 25
    Public checkBoxes() As CheckBox = Nothing
    ''' <summary>
    ''' Four check boxes per row, so row r owns boxes 4r-3 to 4r, and 100 boxes cover all 25 rows.
    ''' </summary>
    Public anzahlCh As Integer = 100
    Public textBoxes() As TextBox = Nothing
    ''' <summary>
    ''' Extra-offer selectors; selector z drives row 20+z, that is check boxes 4(20+z)-3 to 4(20+z)
    ''' and textBoxes(20+z).
    ''' </summary>
    Public comboZBoxes() As ComboBox = Nothing
    Public myfont As Font = New Font("Microsoft Sans Serif", 9.75, FontStyle.Regular, GraphicsUnit.Point)
    Public mysizeCombo As Size = New Size(53, 21)
    Public mysizeZCombo As Size = New Size(122, 21)
    Public mysizeCheck As Size = New Size(20, 20)
    Public mysizeText As Size = New Size(44, 22)

    Public Sub New()
        Dim posX, posY, z As Integer
        InitializeComponent()
        ReDim comboBoxes(anzahlCo)
        For z = 1 To anzahlCo
            ' Rows are 22 pixels apart, with 6 extra pixels after certain rows. For example, z=9
            ' gives Int(8/8)=1 and every other term 0, so 49+176+6=231; z=17 gives 2-1+1+0+0=2
            ' gaps, so 49+352+12=413.
            posY = 49 + (z - 1) * 22 + 6 * (Int((z - 1) / 8) - Int((z - 1) / 16) + Int((z - 1) / 12) + Int((z - 1) / 17) + Int((z - 1) / 18))
            comboBoxes(z) = New ComboBox()
            comboBoxes(z).Location = New Point(112, posY)
            comboBoxes(z).Size = mysizeCombo
            comboBoxes(z).DropDownStyle = ComboBoxStyle.DropDownList
            comboBoxes(z).Items.Add("")
            ' The first term is always true for z from 1. Rows 1-5 and 9-16 offer LF, rows 1-6 and
            ' 9-16 offer 3. PF, rows 1-6 and 9-18 offer 4. PF, and rows 1-18 offer 5. PK. Rows 7
            ' and 8 therefore get only the empty item and 5. PK.
            If (z > 0 And z < 6) Or (z >= 9 And z <= 16) Then comboBoxes(z).Items.Add("LF")
            If (z > 0 And z < 7) Or (z >= 9 And z <= 16) Then comboBoxes(z).Items.Add("3. PF")
            If (z > 0 And z < 7) Or (z >= 9 And z <= 18) Then comboBoxes(z).Items.Add("4. PF")
            Select Case z
                Case 1 To 18 : comboBoxes(z).Items.Add("5. PK")
            End Select
            ' Rows 19 to 25 keep only the empty item and are hidden, so their role is always ""
            ' and they count as plain rows everywhere.
            Select Case z
                Case 19 To anzahlCo
                    comboBoxes(z).Visible = False
            End Select
            ' SelectedIndex is set before AddHandler, so no COChanged runs during construction,
            ' while checkBoxes and textBoxes are still Nothing.
            comboBoxes(z).SelectedIndex = 0
            AddHandler comboBoxes(z).SelectedIndexChanged, AddressOf COChanged
        Next
        Panel1.Controls.AddRange(comboBoxes)

        ReDim checkBoxes(anzahlCh)
        For z = 1 To anzahlCh
            ' Four columns, 45 pixels apart, one per semester.
            posX = 210 + ((z - 1) Mod 4) * 45
            ' The row is Int((z-1)/4)+1, and each gap term fires at the first box of the same rows
            ' as the combo gaps (box 33 is row 9, 49 is row 13, and so on). For example, z=33
            ' gives 51+8·22+6=233, level with combo row 9 at 231.
            posY = 51 + Int((z - 1) / 4) * 22 + 6 * (Int((z - 1) / 32) - Int((z - 1) / 64) + Int((z - 1) / 48) + Int((z - 1) / 68) + Int((z - 1) / 72) - 2 * Int((z - 1) / 96))
            checkBoxes(z) = New CheckBox()
            checkBoxes(z).Location = New Point(posX, posY)
            checkBoxes(z).Size = mysizeCheck
            Select Case z
                ' These are the boxes CBChanged keeps ticked: all of rows 1, 13 and 18, and
                ' columns 3 and 4 of row 10. Ticking them before AddHandler avoids CBChanged
                ' firing here.
                Case 1 To 4, 39, 40, 49 To 52, 69 To 72
                    checkBoxes(z).Checked = True
            End Select
            Select Case z
                ' Columns 3 and 4 of rows 21 to 25 start hidden; COZChanged reveals them only for
                ' selector index 3.
                Case 83, 84, 87, 88, 91, 92, 95, 96, 99, 100
                    checkBoxes(z).Visible = False
            End Select
            AddHandler checkBoxes(z).CheckedChanged, AddressOf CBChanged
        Next
        Panel1.Controls.AddRange(checkBoxes)

        ReDim textBoxes(anzahlCo)
        For z = 1 To anzahlCo
            ' Same spacing as the combos, with an extra -2 term that lifts row 25 by 12 pixels.
            ' The check boxes use a matching -2·Int((z-1)/96) term.
            posY = 49 + (z - 1) * 22 + 6 * (Int((z - 1) / 8) - Int((z - 1) / 16) + Int((z - 1) / 12) + Int((z - 1) / 17) + Int((z - 1) / 18) - 2 * Int((z - 1) / 24))
            textBoxes(z) = New TextBox()
            textBoxes(z).Location = New Point(390, posY)
            textBoxes(z).Size = mysizeText
            ' These boxes are disabled and only ever written by Neuberechnung. Their text is read
            ' back with Val as a row's weekly hours.
            textBoxes(z).Enabled = False
            textBoxes(z).BackColor = Color.White
            textBoxes(z).TextAlign = HorizontalAlignment.Center
            textBoxes(z).Font = myfont
            ' The starting values match the locked ticks: row 1 and row 13 have four ticks at 1.5
            ' = 6, row 10 has two ticks = 3, and row 18 is the fixed 4 that Neuberechnung uses
            ' while its role is empty.
            Select Case z
                Case 1, 13 : textBoxes(z).Text = "6"
                Case 10 : textBoxes(z).Text = "3"
                Case 18 : textBoxes(z).Text = "4"
                Case Else : textBoxes(z).Text = "0"
            End Select
        Next
        Panel1.Controls.AddRange(textBoxes)

        ReDim comboZBoxes(5)
        For z = 1 To 5
            comboZBoxes(z) = New ComboBox()
            comboZBoxes(z).Location = New Point(12, 513 + (z - 1) * 22)
            comboZBoxes(z).Size = mysizeZCombo
            comboZBoxes(z).DropDownStyle = ComboBoxStyle.DropDownList
            ' Index 0 means no offer chosen. Laufbahnkontrolle treats index 0 as empty and
            ' compares the item text for the rest.
            comboZBoxes(z).Items.Add("Zusatzangebote")
            comboZBoxes(z).Items.Add("Zusatzkurs EN")
            comboZBoxes(z).Items.Add("Zusatzkurs FR")
            comboZBoxes(z).Items.Add("Zusatzkurs MA")
            comboZBoxes(z).Items.Add("Zusatzkurs BI")
            comboZBoxes(z).Items.Add("Seminarkurs EN")
            comboZBoxes(z).Items.Add("Studium und Beruf")
            comboZBoxes(z).SelectedIndex = 0
            AddHandler comboZBoxes(z).SelectedIndexChanged, AddressOf COZChanged
        Next
        Panel1.Controls.AddRange(comboZBoxes)

    End Sub
    ''' <summary>
    ''' Runs on every tick change. It re-locks the fixed boxes, applies the column exclusions in
    ''' rows 19 and 20, then recomputes the hours.
    ''' </summary>
    Private Sub CBChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        For z = 1 To anzahlCh
            Select Case z
                ' If the user unticked a locked box, setting it True fires CheckedChanged again.
                ' The nested call repeats the same loop, and then the outer loop continues.
                Case 1 To 4, 39, 40, 49 To 52, 69 To 72
                    checkBoxes(z).Checked = True
                ' In row 19 (boxes 73-76) and row 20 (77-80), ticking column 1 disables column 3
                ' and vice versa, and likewise for columns 2 and 4. Unticking re-enables the
                ' partner.
                Case 73
                    If checkBoxes(73).Checked Then checkBoxes(75).Enabled = False Else checkBoxes(75).Enabled = True
                Case 74
                    If checkBoxes(74).Checked Then checkBoxes(76).Enabled = False Else checkBoxes(76).Enabled = True
                Case 75
                    If checkBoxes(75).Checked Then checkBoxes(73).Enabled = False Else checkBoxes(73).Enabled = True
                Case 76
                    If checkBoxes(76).Checked Then checkBoxes(74).Enabled = False Else checkBoxes(74).Enabled = True
                Case 77
                    If checkBoxes(77).Checked Then checkBoxes(79).Enabled = False Else checkBoxes(79).Enabled = True
                Case 78
                    If checkBoxes(78).Checked Then checkBoxes(80).Enabled = False Else checkBoxes(80).Enabled = True
                Case 79
                    If checkBoxes(79).Checked Then checkBoxes(77).Enabled = False Else checkBoxes(77).Enabled = True
                Case 80
                    If checkBoxes(80).Checked Then checkBoxes(78).Enabled = False Else checkBoxes(78).Enabled = True
            End Select
        Next
        ' Runs after the exclusions so the totals reflect the final tick state.
        Neuberechnung()
        LKontrolle = False
    End Sub

    ''' <summary>
    ''' Any row with a non-empty role gets all four semesters ticked. Each tick that changes fires
    ''' CBChanged, which recomputes on its own; clearing a role leaves its ticks in place.
    ''' </summary>
    Private Sub COChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        For z = 1 To anzahlCo
            ' A row without an exam role has the empty first item selected.
            If comboBoxes(z).SelectedItem <> "" Then
                For y = 1 To 4
                    checkBoxes((z - 1) * 4 + y).Checked = True
                Next
            End If
        Next
        ' Also covers role changes that change no tick, such as LF to 3. PF on a fully ticked row,
        ' where only the 2.5 versus 1.5 factor differs.
        Neuberechnung()
        LKontrolle = False
    End Sub

    Private Sub COZChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myix As Integer
        Dim SenderCombo As ComboBox
        ' Finds which of the five selectors raised the event, so myix picks the row 20+myix.
        SenderCombo = CType(sender, ComboBox)
        For z = 1 To 5
            If SenderCombo.Equals(comboZBoxes(z)) Then myix = z
        Next

        ' Index 3 ("Zusatzkurs MA") reveals columns 3 and 4 of the row. Any other index unticks
        ' all four boxes and hides columns 3 and 4. For example, myix=2 addresses boxes 85 to 88,
        ' with 87 and 88 shown or hidden.
        Select Case SenderCombo.SelectedIndex
            Case 3
                checkBoxes(80 + (myix - 1) * 4 + 3).Visible = True
                checkBoxes(80 + (myix - 1) * 4 + 4).Visible = True
            Case Else
                checkBoxes(80 + (myix - 1) * 4 + 1).Checked = False
                checkBoxes(80 + (myix - 1) * 4 + 2).Checked = False
                checkBoxes(80 + (myix - 1) * 4 + 3).Checked = False
                checkBoxes(80 + (myix - 1) * 4 + 4).Checked = False
                checkBoxes(80 + (myix - 1) * 4 + 3).Visible = False
                checkBoxes(80 + (myix - 1) * 4 + 4).Visible = False
        End Select
        Neuberechnung()
        LKontrolle = False
    End Sub

    ''' <summary>
    ''' Recomputes every row's hours into textBoxes and their sum into TextBoxSum. Every handler
    ''' and, through the tick events, Laufbahnkontrolle depend on these values.
    ''' </summary>
    Private Sub Neuberechnung()
        Dim jws As Double = 0
        Dim summe As Double
        For z = 1 To anzahlCo
            If z <> 18 Then
                If comboBoxes(z).Text = "LF" Then
                    ' In VB, CInt(True) is -1, so the negative factor yields positive hours. Four
                    ' ticks on an LF row give -2.5 × -4 = 10. The same ticks on any other row give
                    ' -1.5 × -4 = 6, and two ticks give 3.
                    jws = -2.5 * (CInt(checkBoxes(4 * z - 3).Checked) +
                                CInt(checkBoxes(4 * z - 2).Checked) +
                                CInt(checkBoxes(4 * z - 1).Checked) +
                                CInt(checkBoxes(4 * z).Checked))
                Else
                    jws = -1.5 * (CInt(checkBoxes(4 * z - 3).Checked) +
                                CInt(checkBoxes(4 * z - 2).Checked) +
                                    CInt(checkBoxes(4 * z - 1).Checked) +
                                CInt(checkBoxes(4 * z).Checked))
                End If
            Else
                ' Row 18 ignores its ticks: 4 hours with no role, 7 with any role.
                If comboBoxes(18).Text = "" Then
                    jws = 4
                Else
                    jws = 7
                End If
            End If
            ' Str gives non-negative numbers a leading space (for example " 6"), which Val below
            ' and in Laufbahnkontrolle parses back.
            textBoxes(z).Text = Str(jws)
        Next
        ' The sum is rebuilt from the text boxes, not from jws, so it covers all 25 rows,
        ' including 19 to 25.
        summe = 0
        For z = 1 To anzahlCo
            summe = summe + Val(textBoxes(z).Text)
        Next
        TextBoxSum.Text = Str(summe)

    End Sub

    ''' <summary>
    ''' Unticking the BLL box blanks and disables its reference subject. No recalculation is needed
    ''' because the hours do not depend on ComboBox1.
    ''' </summary>
    Private Sub CheckBox85_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox85.CheckedChanged
        If Not CheckBox85.Checked Then
            ComboBox1.Text = ""
            ComboBox1.Enabled = False
        Else ComboBox1.Enabled = True
        End If
        LKontrolle = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Neuberechnung()
        LKontrolle = False
    End Sub

    ''' <summary>
    ''' Resets every role and tick except the locked boxes. Each role or tick that changes fires
    ''' COChanged or CBChanged, which recompute the totals.
    ''' </summary>
    Private Sub ButtonLClear_Click(sender As Object, e As EventArgs) Handles ButtonLClear.Click
        Dim z As Integer
        TextBoxLError.Text = ""
        For z = 1 To anzahlCo
            comboBoxes(z).SelectedItem = ""
        Next
        For z = 1 To anzahlCh
            ' The two Select blocks leave the same boxes ticked that CBChanged keeps locked: 1-4,
            ' 39, 40, 49-52 and 69-72.
            If z <= 40 Then
                Select Case z
                    Case 1 To 4, 39, 40
                    Case Else : checkBoxes(z).Checked = False
                End Select
            Else
                Select Case z
                    Case 49 To 52, 69 To 72
                    Case Else : checkBoxes(z).Checked = False
                End Select
            End If
        Next
        ' This fires CheckBox85_CheckedChanged when the box was ticked, which blanks and disables
        ' ComboBox1.
        CheckBox85.Checked = False
        For z = 1 To 5
            ' Where the index changes, COZChanged unticks that row and hides its columns 3 and 4.
            comboZBoxes(z).SelectedIndex = 0
        Next
        LKontrolle = False
    End Sub

    Private Sub ButtonLControl_Click(sender As Object, e As EventArgs) Handles ButtonLControl.Click
        Laufbahnkontrolle()
    End Sub

    Private Sub ButtonLDruck_Click(sender As Object, e As EventArgs) Handles ButtonLDruck.Click
        ' Form2 opens only after the last Laufbahnkontrolle found no error and nothing has changed
        ' since.
        If LKontrolle Then
            Form2.Show()
        Else
            MsgBox("Bitte überprüfen Sie Ihre Planung zunächst mit dem Kontrollknopf!",
                             MsgBoxStyle.Exclamation, "Achtung!")
        End If
    End Sub

    ''' <summary>
    ''' Checks the plan rule by rule and appends one line per finding to TextBoxLError. Only
    ''' "Fehler:" lines raise fehlerzahl, so "Hinweis:" lines never block approval.
    ''' </summary>
    Private Sub Laufbahnkontrolle()
        Dim fehlerb As String
        Dim fehlerc As String
        Dim fehlerzahl As Integer
        Dim z As Integer
        LKontrolle = False
        fehlerzahl = 0
        TextBoxLError.Text = ""

        'Prüfungsfach im 1. Semester prüfen:
        Dim lf As Integer = 0
        Dim f3 As Integer = 0
        Dim f4 As Integer = 0
        ' Counts LF roles across all rows; anything other than exactly two is an error.
        For z = 1 To anzahlCo
            If comboBoxes(z).SelectedItem = "LF" Then lf += 1
        Next
        If lf <> 2 Then
            fehlerb = "Fehler:"
            fehlerc = "Es müssen genau zwei Leistungsfächer gewählt werden! Falls drei Leistungsfächer gewählt wurden, sind die " &
                "für das Abitur festgelegten Leistungsfächer auszuwählen."
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
            lf = 1000
        End If

        ' Errors only when none of rows 1, 4, 5, 13, 14, 15 and 16 is LF.
        If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso
            comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso
            comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text <> "LF" Then
            fehlerb = "Fehler:"
            fehlerc = "Ein Leistungsfach muss aus der Fächergruppe DE, FS, MA, NW sein!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Exactly one row must hold 3. PF. None and two both fail, and the same holds for 4. PF
        ' below.
        f3 = 0
        For z = 1 To anzahlCo
            If comboBoxes(z).SelectedItem = "3. PF" Then f3 += 1
        Next
        If f3 <> 1 Then
            fehlerb = "Fehler:"
            fehlerc = "Es muss genau ein 3. Prüfungsfach gewählt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        f4 = 0
        For z = 1 To anzahlCo
            If comboBoxes(z).SelectedItem = "4. PF" Then f4 += 1
        Next
        If f4 <> 1 Then
            fehlerb = "Fehler:"
            fehlerc = "Es muss genau ein 4. Prüfungsfach gewählt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Row 18 as 4. PF adds a hint only; fehlerzahl is not raised.
        If comboBoxes(18).Text = "4. PF" Then
            fehlerb = "Hinweis:"
            fehlerc = "Es muss uneingeschränkte Sporttauglichkeit bestehen!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' lf is reused as a counter. Row 1 and row 13 each add 1 for any of LF, 3. PF or 4. PF,
        ' and rows 4 to 7 add at most 1 because of Exit For. For example, LF in rows 4 and 5 with
        ' nothing in rows 1 and 13 gives 1, which fails.
        lf = 0
        If comboBoxes(1).Text = "LF" Or comboBoxes(1).Text = "3. PF" Or comboBoxes(1).Text = "4. PF" Then lf += 1
        If comboBoxes(13).Text = "LF" Or comboBoxes(13).Text = "3. PF" Or comboBoxes(13).Text = "4. PF" Then lf += 1
        For z = 4 To 7
            If comboBoxes(z).Text = "LF" Or comboBoxes(z).Text = "3. PF" Or comboBoxes(z).Text = "4. PF" Then
                lf += 1
                Exit For
            End If
        Next
        If lf < 2 Then
            fehlerb = "Fehler:"
            fehlerc = "Zwei Fächer aus DE, FS und MA müssen Prüfungsfach sein!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        lf = 0
        ' Counts 3. PF and 4. PF among rows 2, 3, 8 and 18; more than one is an error.
        If comboBoxes(2).Text = "3. PF" Or comboBoxes(2).Text = "4. PF" Then lf += 1
        If comboBoxes(3).Text = "3. PF" Or comboBoxes(3).Text = "4. PF" Then lf += 1
        If comboBoxes(8).Text = "3. PF" Or comboBoxes(8).Text = "4. PF" Then lf += 1
        If comboBoxes(18).Text = "3. PF" Or comboBoxes(18).Text = "4. PF" Then lf += 1
        If lf > 1 Then
            fehlerb = "Fehler:"
            fehlerc = "Unter den Fächern des 3. und 4. PF darf nur eines der Fächer MU, KU, DS und SP sein!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        lf = 0
        For z = 1 To anzahlCo
            ' Counts rows marked as the presentation reference; lf keeps this count for the next
            ' two checks.
            If comboBoxes(z).SelectedItem = "5. PK" Then lf += 1
        Next
        If lf > 1 Then
            fehlerb = "Fehler:"
            fehlerc = "Es darf höchstens ein Fach als Referenzfach der 5. PK (Präsentation) ausgewählt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Exactly one form of the fifth component is required. A presentation row with BLL ticked
        ' fails, and so does neither. Two presentation rows without BLL pass this check but
        ' already failed the one above.
        If (lf = 0 And CheckBox85.Checked = False) Or
            (lf = 1 And CheckBox85.Checked = True) Then
            fehlerb = "Fehler:"
            fehlerc = "Bei der 5. PK ist eine Entscheidung zwischen BLL und Präsentationsprüfung erforderlich!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        If CheckBox85.Checked And ComboBox1.Text = "" Then
            fehlerb = "Hinweis"
            fehlerc = "Für die Besondere Lernleistung (BLL) wurde kein Referenzfach ausgewählt!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' ComboBox1's selected index is used directly as the row number into textBoxes. Below 6
        ' means the row lacks four ticked semesters, since LF rows reach 10.
        If CheckBox85.Checked And ComboBox1.SelectedIndex > 0 Then
            If Val(textBoxes(ComboBox1.SelectedIndex).Text) < 6 Then
                fehlerb = "Fehler:"
                fehlerc = "Das Referenzfach der 5. PK (BLL) muss vier Semester lang belegt werden!"
                fehlerzahl += 1
                TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
            End If
        End If

        Dim y As Integer
        ' Ticking the semesters of every role row fires CBChanged, and so Neuberechnung, for each
        ' box that changes. This updates the hours read by the checks below; it also clears
        ' LKontrolle, which is set again only at the end.
        For z = 1 To anzahlCo
            If comboBoxes(z).SelectedItem <> "" Then
                For y = 1 To 4
                    checkBoxes((z - 1) * 4 + y).Checked = True
                Next
            End If
        Next

        ' Errors when rows 9 to 12 have no role and the BLL subject is none of the four listed.
        ' Because this tests the text, a role of 5. PK also satisfies it.
        If comboBoxes(9).Text = "" And
            comboBoxes(10).Text = "" And
            comboBoxes(11).Text = "" And
            comboBoxes(12).Text = "" And
            ComboBox1.Text <> "PW" And
            ComboBox1.Text <> "GE" And
            ComboBox1.Text <> "GEO" And
            ComboBox1.Text <> "PL" Then
            fehlerb = "Fehler:"
            fehlerc = "Es muss ein PF oder das Referenzfach der 5. PK aus dem 2. Aufgabenfeld gewählt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Same rule for rows 13 to 17 and the five listed BLL subjects.
        If comboBoxes(13).Text = "" And
            comboBoxes(14).Text = "" And
            comboBoxes(15).Text = "" And
            comboBoxes(16).Text = "" And
            comboBoxes(17).Text = "" And
            ComboBox1.Text <> "MA" And
            ComboBox1.Text <> "PH" And
            ComboBox1.Text <> "CH" And
            ComboBox1.Text <> "BI" And
            ComboBox1.Text <> "IN" Then
            fehlerb = "Fehler:"
            fehlerc = "Es muss ein PF oder das Referenzfach der 5. PK aus dem 3. Aufgabenfeld gewählt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' At least one of rows 4 to 7 must reach 6 hours, meaning all four semesters.
        If Val(textBoxes(4).Text) < 6 And Val(textBoxes(5).Text) < 6 And
            Val(textBoxes(6).Text) < 6 And Val(textBoxes(7).Text) < 6 Then
            fehlerb = "Fehler:"
            fehlerc = "Eine Fremdsprache muss vier Semester lang belegt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Each pair is columns 1/2 or 3/4 of rows 2, 3 and 8 (boxes 5-12 and 29-32). The error
        ' fires only when no pair is fully ticked.
        If (checkBoxes(5).Checked = False Or checkBoxes(6).Checked = False) And
            (checkBoxes(7).Checked = False Or checkBoxes(8).Checked = False) And
            (checkBoxes(9).Checked = False Or checkBoxes(10).Checked = False) And
            (checkBoxes(11).Checked = False Or checkBoxes(12).Checked = False) And
            (checkBoxes(29).Checked = False Or checkBoxes(30).Checked = False) And
            (checkBoxes(31).Checked = False Or checkBoxes(32).Checked = False) Then
            fehlerb = "Fehler:"
            fehlerc = "Ein künstlerisches Fach muss mindestens zwei Semester (1/2 oder 3/4) belegt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Applies only when row 10 has any role and columns 3 and 4 of row 9 (boxes 35, 36) are
        ' not both ticked. If neither row 11 nor row 12 has full hours, it is an error; if one of
        ' them is full only through ticks and has no role, only a hint is added.
        If (comboBoxes(10).Text = "LF" Or comboBoxes(10).Text = "3. PF" Or comboBoxes(10).Text = "4. PF" Or
            comboBoxes(10).Text = "5. PK") And (checkBoxes(35).Checked = False Or checkBoxes(36).Checked = False) Then
            If Val(textBoxes(11).Text) < 6 And Val(textBoxes(12).Text) < 6 Then
                fehlerb = "Fehler:"
                fehlerc = "Es müssen zwei Pflichtkurse in Politikwissenschaft (3/4) belegt werden!"
                fehlerzahl += 1
                TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
            ElseIf Val(textBoxes(11).Text) = 6 And comboBoxes(11).SelectedIndex = 0 And Val(textBoxes(12).Text) < 6 Then
                fehlerb = "Hinweis:"
                fehlerc = "Falls Geografie abgewählt wird, muss Politikwissenschaft (3/4) belegt werden!"
                TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
            ElseIf Val(textBoxes(12).Text) = 6 And comboBoxes(12).SelectedIndex = 0 And Val(textBoxes(11).Text) < 6 Then
                fehlerb = "Hinweis:"
                fehlerc = "Falls Philosophie abgewählt wird, muss Politikwissenschaft (3/4) belegt werden!"
                TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
            End If
        End If
        ' A hint when row 10 has a role, row 9 is fully ticked without a role, and neither row 11
        ' nor row 12 is full.
        If (comboBoxes(10).Text = "LF" Or comboBoxes(10).Text = "3. PF" Or comboBoxes(10).Text = "4. PF" Or
            comboBoxes(10).Text = "5. PK") And
            Val(textBoxes(9).Text) = 6 And comboBoxes(9).SelectedIndex = 0 And
            Val(textBoxes(11).Text) < 6 And Val(textBoxes(12).Text) < 6 Then
            fehlerb = "Hinweis:"
            fehlerc = "Politikwissenschaft (3/4) kann nicht abgewählt werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' At least one of rows 14 to 16 must have all four semesters.
        If Val(textBoxes(14).Text) < 6 And Val(textBoxes(15).Text) < 6 And
            Val(textBoxes(16).Text) < 6 Then
            fehlerb = "Fehler:"
            fehlerc = "Eine Naturwissenschaft muss vier Semester lang belegt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Boxes 53-60 are rows 14 and 15. A full pair in columns 1/2 or 3/4 of either row is
        ' needed.
        If (checkBoxes(53).Checked = False Or checkBoxes(54).Checked = False) And
            (checkBoxes(55).Checked = False Or checkBoxes(56).Checked = False) And
            (checkBoxes(57).Checked = False Or checkBoxes(58).Checked = False) And
            (checkBoxes(59).Checked = False Or checkBoxes(60).Checked = False) Then
            fehlerb = "Fehler:"
            fehlerc = "Es müssen mindestens zwei Semester Physik oder Chemie (1/2 oder 3/4) belegt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Each tick is 1.5 hours, so more than 3 means more than two semesters across rows 19 and
        ' 20. For example, three ticks give 4.5.
        If Val(textBoxes(19).Text) + Val(textBoxes(20).Text) > 3 Then
            fehlerb = "Hinweis:"
            fehlerc = "Höchstens zwei Kurse Ensemblemusik (Chor/Orchester) können eingebracht werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        For z = 1 To 5
            ' A selector whose row has no ticks is reset to index 0. If that changes the index,
            ' COZChanged also hides the row's columns 3 and 4.
            If Val(textBoxes(20 + z).Text) = 0 Then
                comboZBoxes(z).SelectedIndex = 0
            End If
        Next

        For z = 1 To 5
            ' Ticks without a chosen offer are an error. Exit For reports it once, however many
            ' rows are affected.
            If Val(textBoxes(20 + z).Text) > 0 And comboZBoxes(z).SelectedIndex = 0 Then
                fehlerb = "Fehler:"
                fehlerc = "Es wurde kein bestimmtes Zusatzangebot ausgewählt!"
                fehlerzahl += 1
                TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                Exit For
            End If
        Next

        ' Collects chosen indices; the first repeated one is an error, and the loop stops there.
        Dim exists As New List(Of Integer)
        For z = 1 To 5
            If comboZBoxes(z).SelectedIndex = 0 Then
            Else
                If exists.Contains(comboZBoxes(z).SelectedIndex) Then
                    fehlerb = "Fehler:"
                    fehlerc = "Es wurde mehrfach dasselbe Zusatzangebot ausgewählt!"
                    fehlerzahl += 1
                    TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                    Exit For
                Else
                    exists.Add(comboZBoxes(z).SelectedIndex)
                End If
            End If
        Next
        exists.Clear()

        For z = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs EN" OrElse
                comboZBoxes(z).Text = "Seminarkurs EN" Then
                ' Row 4 below 3 hours means fewer than two ticked semesters (2 × 1.5 = 3), so the
                ' extra English offers only produce a hint.
                If Val(textBoxes(4).Text) < 3 Then
                    fehlerb = "Hinweis:"
                    fehlerc = "Die Zusatzkurse/Seminarkurse " &
                        "im Fach Englisch können nicht eingebracht werden!"
                    TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                    Exit For
                End If
            End If
        Next

        For z = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs FR" Then
                ' Same two-semester threshold, applied to row 5.
                If Val(textBoxes(5).Text) < 3 Then
                    fehlerb = "Hinweis:"
                    fehlerc = "Die Zusatzkurse im Fach Französisch " &
                        "können nicht eingebracht werden!"
                    TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                    Exit For
                End If
            End If
        Next

        For z = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs PH" Then
                If Val(textBoxes(14).Text) < 3 Then
                    fehlerb = "Hinweis:"
                    fehlerc = "Die Zusatzkurse im Fach Physik können nicht eingebracht werden!"
                    TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                    Exit For
                End If
            End If
        Next

        For z = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs CH" Then
                If Val(textBoxes(15).Text) < 3 Then
                    fehlerb = "Hinweis:"
                    fehlerc = "Die Zusatzkurse im Fach Chemie können nicht eingebracht werden!"
                    TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                    Exit For
                End If
            End If
        Next

        For z = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs BI" Then
                If Val(textBoxes(16).Text) < 3 Then
                    fehlerb = "Hinweis:"
                    fehlerc = "Die Zusatzkurse im Fach Biologie können nicht eingebracht werden!"
                    TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                    Exit For
                End If
            End If
        Next

        For z = 1 To 5
            If comboZBoxes(z).Text = "Seminarkurs GEO" Then
                If Val(textBoxes(11).Text) < 3 Then
                    fehlerb = "Hinweis:"
                    fehlerc = "Die Seminarkurse im Fach Geografie können nicht eingebracht werden!"
                    TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
                    Exit For
                End If
            End If
        Next

        ' These counters are in courses, not hours: Int(hours / 1.5) turns 4.5 into 3.
        Dim zusatz As Integer = 0
        Dim zusatzenglisch As Integer = 0
        Dim zusatzlf As Integer = 0
        Dim seminarenglisch As Integer = 0
        Dim seminargeo As Integer = 0
        Dim zusatzkurs As Integer = 0

        If Val(textBoxes(19).Text) > 0 Then
            ' The rows 19 and 20 courses count toward the overall limit, and toward the LF limit
            ' when row 2 is LF.
            zusatz += Int(Val(textBoxes(19).Text) / 1.5)
            If comboBoxes(2).Text = "LF" Then zusatzlf += Int(Val(textBoxes(19).Text) / 1.5)
        End If

        If Val(textBoxes(20).Text) > 0 Then
            zusatz += Int(Val(textBoxes(20).Text) / 1.5)
            If comboBoxes(2).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20).Text) / 1.5)
        End If

        ' Each selector adds its row's courses to the counters for its offer. zusatzlf grows only
        ' when the row linked to that offer is LF.
        For z = 1 To 5
            If Val(textBoxes(20 + z).Text) > 0 Then

                Select Case comboZBoxes(z).Text
                    Case "Zusatzkurs DE"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzkurs += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(1).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Zusatzkurs EN"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzenglisch += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzkurs += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(4).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Zusatzkurs FR"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzkurs += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(5).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Zusatzkurs MA"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzkurs += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(13).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Zusatzkurs PH"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzkurs += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(14).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Zusatzkurs CH"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzkurs += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(15).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Zusatzkurs BI"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzkurs += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(16).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Studium und Beruf"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Seminarkurs EN"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        zusatzenglisch += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        seminarenglisch += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(4).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                    Case "Seminarkurs GEO"
                        zusatz += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        seminargeo += Int(Val(textBoxes(20 + z).Text) / 1.5)
                        If comboBoxes(11).Text = "LF" Then zusatzlf += Int(Val(textBoxes(20 + z).Text) / 1.5)
                End Select
            End If
        Next

        ' A hint when the EN seminar is taken but BLL is not ticked or its subject is not EN.
        If CheckBox85.Checked = False OrElse
           ComboBox1.Text <> "EN" Then
            If seminarenglisch > 0 Then
                fehlerb = "Hinweis:"
                fehlerc = "Der Seminarkurs EN bereitet eine BLL vor. " &
                    "Daher sollte als 5. PK BLL mit dem Fach EN gewählt werden!"
                TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
            End If
        End If

        If CheckBox85.Checked = False OrElse
           ComboBox1.Text <> "GEO" Then
            If seminargeo > 0 Then
                fehlerb = "Hinweis:"
                fehlerc = "Der Seminarkurs GEO bereitet eine BLL vor. " &
                    "Daher sollte als 5. PK BLL mit dem Fach GEO gewählt werden!"
                TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
            End If
        End If

        ' A hint when the EN seminar is taken but row 4 is not LF.
        If comboBoxes(4).Text <> "LF" And seminarenglisch > 0 Then
            fehlerb = "Hinweis:"
            fehlerc = "Der Seminarkurs EN (Shakespeare) " &
                "sollte in Verbindung mit dem Leistungsfach Englisch gewählt werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Zusatzkurs EN and Seminarkurs EN courses are counted together; three or more gives a
        ' hint.
        If zusatzenglisch > 2 Then
            fehlerb = "Hinweis:"
            fehlerc = "Höchstens zwei Zusatzkurse/Seminarkurse " &
                "im Fach Englisch können eingebracht werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' The EN and GEO seminar courses share one limit of two.
        If seminarenglisch + seminargeo > 2 Then
            fehlerb = "Hinweis:"
            fehlerc = "Höchstens zwei Seminarkurse können eingebracht werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Only the "Zusatzkurs" offers feed this count, so "Studium und Beruf" and the seminars
        ' are excluded.
        If zusatzkurs > 4 Then
            fehlerb = "Hinweis:"
            fehlerc = "Höchstens vier Zusatzkurse (DE, EN, FR, MA, PH, CH, BI) können eingebracht werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Covers every extra offer plus the rows 19 and 20 courses.
        If zusatz > 8 Then
            fehlerb = "Hinweis:"
            fehlerc = "Höchstens acht Kurse aus dem Zusatzangebot (einschließlich der Ensemblekurse Musik) können eingebracht werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Extra courses tied to LF rows are summed across both LF subjects, with a limit of two.
        If zusatzlf > 2 Then
            fehlerb = "Hinweis:"
            fehlerc = "Zu beiden Leistungsfächern dürfen höchstens zwei Zusatzkurse/Seminarkurse eingebracht werden!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Exactly 66 produces no line. Below 66 is an error, and above 66 is only a hint.
        If Val(TextBoxSum.Text) < 66 Then
            fehlerb = "Fehler:"
            fehlerc = "Es müssen Kurse im Umfang von 66 Jahreswochenstunden belegt werden!"
            fehlerzahl += 1
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        ElseIf Val(TextBoxSum.Text) > 66 Then
            fehlerb = "Hinweis:"
            fehlerc = "Es werden mehr als die erforderlichen Jahreswochenstunden belegt!"
            TextBoxLError.Text &= vbNewLine & fehlerb & "  " & fehlerc
        End If

        ' Approval depends only on fehlerzahl. Leftover hint lines change the message icon to a
        ' warning but still set LKontrolle, which enables printing.
        If fehlerzahl = 0 Then
            If TextBoxLError.Text = "" Then
                fehlerc = "Die Laufbahnplanung ist zulässig."
                MsgBox(fehlerc, MsgBoxStyle.Information)
            Else
                fehlerc = "Die Laufbahnplanung ist zulässig. Bitte die Hinweise beachten!"
                MsgBox(fehlerc, MsgBoxStyle.Exclamation)
            End If
            LKontrolle = True
        End If
    End Sub
End Class
