''' <summary>
''' Computes a group's drop chance for a chosen monster item from the members' prospecting values,
''' chest value, challenge percentages and a count, and reports whether the group reaches the item's
''' minimal prospecting. Choosing an entry in cboMonsterItem fills txtMonster with its chance and
''' sets dFilzsperre, the field shared with cmdBerechnen_Click, which reads every input through Val
''' and writes the two result labels. Each numeric input clamps itself to its constant range on
''' every text change and, while chkSofort is checked, reruns the calculation, so the button is
''' needed only in manual mode. Load restores options and player values via GetSetting, and
''' cmdEnde_Click writes them back with SaveSetting before ending the application.
''' </summary>
Public Class frmFilz
    ''' <summary>
    ''' Range every txtSpieler box and txtTruhen is clamped to; the four-character selection on
    ''' click matches the four digits of the maximum.
    ''' </summary>
    Private Const FILZ_MIN As Integer = 0
    Private Const FILZ_MAX As Integer = 9999

    ''' <summary>
    ''' Range for the two challenge percentage boxes; a value of 50 adds 0.5 to the multiplier in
    ''' cmdBerechnen_Click.
    ''' </summary>
    Private Const CHAL_MIN As Integer = 0
    Private Const CHAL_MAX As Integer = 999

    ''' <summary>
    ''' Range for the per-monster drop chance in txtMonster, in percent.
    ''' </summary>
    Private Const DROP_MIN As Double = 0.0

    Private Const DROP_MAX As Double = 100.0

    ''' <summary>
    ''' Range of cboAnzahl; the load handler fills it with every integer from the minimum to the
    ''' maximum, nine entries.
    ''' </summary>
    Private Const ANZAHL_MIN As Integer = 0

    Private Const ANZAHL_MAX As Integer = 8

    ''' <summary>
    ''' Each DROP_n is the text listed in cboMonsterItem, DROP_nC the chance written into txtMonster
    ''' and DROP_nF the minimal prospecting stored in dFilzsperre. The handler matches entries by
    ''' exact text, so changing a label string here changes which branch that text selects. DROP_0
    ''' carries no values and switches to manual entry.
    ''' </summary>
    Private Const DROP_0 As String = "...insert drop chance by hand!"
    Private Const DROP_1 As String = "Dragon Pig / Turquise-Dofus (Item: + 11 to 20 Critical Hits) / Minimal Prospecting: 800"
    Private Const DROP_1C As String = "0.05"
    Private Const DROP_1F As String = "800"
    Private Const DROP_2 As String = "Crocabulia / Dofus Vulbis (Item: + 1 MP) / Minimal Prospecting: 800"
    Private Const DROP_2C As String = "0.05"
    Private Const DROP_2F As String = "800"

    Private Const DROP_3 As String = "Strawberry Gelee / Gelano (Item: + 1 AP) / Minimal Prospecting: 200 *not sure^^"
    Private Const DROP_3C As String = "0.07"
    Private Const DROP_3F As String = "200"
    Private Const DROP_4 As String = "Tynril / Tynril-Amber (Ressource) / Minimal Prospecting: 1000"
    Private Const DROP_4C As String = "1.0"
    Private Const DROP_4F As String = "1000"
    Private Const DROP_5 As String = "Bworker / Bworker-Hide (Ressource) / Minimal Prospecting: 800"
    Private Const DROP_5C As String = "5.4"
    Private Const DROP_5F As String = "800"
    Private Const DROP_6 As String = "Oaga / Oagasting (Ressource) / Minimal Prospecting: 300"
    Private Const DROP_6C As String = "5.4"
    Private Const DROP_6F As String = "300"
    Private Const DROP_7 As String = "Minotot / Minotot-Wool (Ressource) / Minimal Prospecting: 800"
    Private Const DROP_7C As String = "1.0"
    Private Const DROP_7F As String = "800"
    Private Const DROP_8 As String = "Minotot / Minotot-Leather (Ressource) / Minimal Prospecting: 800"
    Private Const DROP_8C As String = "1.0"
    Private Const DROP_8F As String = "800"
    Private Const DROP_9 As String = "Minotot / Minotot-Tibias (Ressource) / Minimal Prospecting: 800"
    Private Const DROP_9C As String = "1.0"
    Private Const DROP_9F As String = "800"
    Private Const DROP_10 As String = "Minotot / Minotot-Hoof (Ressource) / Minimal Prospecting: 800"
    Private Const DROP_10C As String = "0.5"
    Private Const DROP_10F As String = "800"
    Private Const DROP_11 As String = "Minotot / Minotot-Horn (Ressource) / Minimal Prospecting: 800"
    Private Const DROP_11C As String = "0.5"
    Private Const DROP_11F As String = "800"
    Private Const DROP_12 As String = "Minotoror / Purpur-Dofus (Item: +21 to 50% Damage) / Minimal Prospecting: 800"
    Private Const DROP_12C As String = "0.01"
    Private Const DROP_12F As String = "800"
    Private Const DROP_13 As String = "Softoak / Turquise-Dofus (Item: + 11 to 20 Critical Hits) / Minimal Prospecting: 800"
    Private Const DROP_13C As String = "0.05"
    Private Const DROP_13F As String = "800"
    Private Const DROP_14 As String = "Dark Vlad / Smaragd-Dofus (Item: +51 to 100 Vitality) / Minimal Prospecting: 800"
    Private Const DROP_14C As String = "0.1"
    Private Const DROP_14F As String = "800"

    ''' <summary>
    ''' Minimal prospecting of the selected item, written only by cboMonsterItem_TextChanged and
    ''' read by cmdBerechnen_Click; 0 means no threshold is known, and the result is then shown
    ''' without the sufficiency check.
    ''' </summary>
    Public dFilzsperre As Decimal

    ''' <summary>
    ''' Saves options and the group before ending. With saving enabled, all three options and the
    ''' eight player texts are stored; with it disabled, only the Speichern flag is stored and the
    ''' players are reset to 100 and zeros, while the stored ToolTip and Sofort values stay as they
    ''' were. txtTruhen and the challenge boxes are not stored here.
    ''' </summary>
    Private Sub cmdEnde_Click() Handles cmdEnde.Click

        If chkSpeichern.Checked = True Then
            SaveSetting("DCC", "Optionen", "Speichern", CStr(chkSpeichern.Checked))
            SaveSetting("DCC", "Optionen", "ToolTip", CStr(chkToolTip.Checked))
            SaveSetting("DCC", "Optionen", "Sofort", CStr(chkSofort.Checked))
            SaveSetting("DCC", "Gruppe", "Spieler1", txtSpieler1.Text)
            SaveSetting("DCC", "Gruppe", "Spieler2", txtSpieler2.Text)
            SaveSetting("DCC", "Gruppe", "Spieler3", txtSpieler3.Text)
            SaveSetting("DCC", "Gruppe", "Spieler4", txtSpieler4.Text)
            SaveSetting("DCC", "Gruppe", "Spieler5", txtSpieler5.Text)
            SaveSetting("DCC", "Gruppe", "Spieler6", txtSpieler6.Text)
            SaveSetting("DCC", "Gruppe", "Spieler7", txtSpieler7.Text)
            SaveSetting("DCC", "Gruppe", "Spieler8", txtSpieler8.Text)
        ElseIf chkSpeichern.Checked = False Then
            SaveSetting("DCC", "Optionen", "Speichern", CStr(chkSpeichern.Checked))
            SaveSetting("DCC", "Gruppe", "Spieler1", "100")
            SaveSetting("DCC", "Gruppe", "Spieler2", "0")
            SaveSetting("DCC", "Gruppe", "Spieler3", "0")
            SaveSetting("DCC", "Gruppe", "Spieler4", "0")
            SaveSetting("DCC", "Gruppe", "Spieler5", "0")
            SaveSetting("DCC", "Gruppe", "Spieler6", "0")
            SaveSetting("DCC", "Gruppe", "Spieler7", "0")
            SaveSetting("DCC", "Gruppe", "Spieler8", "0")
        End If

        End

    End Sub

    ''' <summary>
    ''' Computes the result from the current control texts. Val turns empty or non-numeric text into
    ''' 0 and reads only a leading number, so a blank player box counts as 0. Example: players 100
    ''' and 200 with chests 0 give 300; challenges 20 and 30 give 1 + 0.2 + 0.3 = 1.5; chance 0.05
    ''' with count 2 gives 0.05 * 3 * 2 * 1.5 = 0.45.
    ''' </summary>
    Private Sub cmdBerechnen_Click() Handles cmdBerechnen.Click
        Dim dChallengeTotal As Decimal
        Dim dGruppenfilzsperre As Decimal
        Dim dGruppe As Decimal

        ' Challenges are percent bonuses added to a base factor of 1, so two disabled challenges
        ' (text 0) leave the chance unchanged.
        dChallengeTotal = 1 + (Val(txtChallenge1.Text) / 100) + (Val(txtChallenge2.Text) / 100)

        ' Total prospecting is the plain sum of the eight players plus txtTruhen; this undivided
        ' sum is what gets compared with dFilzsperre.
        dGruppenfilzsperre = Val(txtSpieler1.Text) + Val(txtSpieler2.Text) + Val(txtSpieler3.Text) + Val(txtSpieler4.Text) + Val(txtSpieler5.Text) + Val(txtSpieler6.Text) + Val(txtSpieler7.Text) + Val(txtSpieler8.Text) + Val(txtTruhen.Text)
        ' Each 100 prospecting multiplies the base chance once, then the count from cboAnzahl
        ' scales it linearly; a count of 0 makes the chance 0.
        dGruppe = Val(txtMonster.Text) * (dGruppenfilzsperre / 100) * Val(cboAnzahl.Text) * dChallengeTotal

        ' Branches on the shared threshold: 0 skips the check, a sum at or above it keeps dGruppe,
        ' and a shortfall reports the missing amount. With an 800 threshold and a sum of 300 the
        ' message says 500 are lacking.
        If dFilzsperre = 0 Then
            lblFilzsperre.Text = "Make your own with manual input to the minimal prospecting!"
            lblFilzsperre.ForeColor = Color.SteelBlue
        ElseIf dFilzsperre <= dGruppenfilzsperre Then
            lblFilzsperre.Text = "Your Groupprospecting is sufficient for a drop!"
            lblFilzsperre.ForeColor = Color.SteelBlue
        ElseIf dFilzsperre > dGruppenfilzsperre Then
            lblFilzsperre.Text = "They lack " & (dFilzsperre - dGruppenfilzsperre) & " prospecting in order to drop the desired item!"
            lblFilzsperre.ForeColor = Color.Crimson
            ' Below the threshold the item cannot drop, so the displayed chance is forced to zero
            ' regardless of the formula.
            dGruppe = 0.0 'Chance = 0%
        End If

        lblAuswertung.Text = "This group has a prospecting (pp) by " & dGruppenfilzsperre & " and thus constructed a " & dGruppe & " percent chance to drop the desired items."

    End Sub


    ''' <summary>
    ''' Clicking the box has already toggled Checked, so the handler sees the new state. In instant
    ''' mode every input handler recalculates, so the button is disabled; the call at the end
    ''' refreshes the result either way.
    ''' </summary>
    Private Sub chkSofort_Click() Handles chkSofort.Click
        If chkSofort.Checked = True Then
            cmdBerechnen.Enabled = False ' Deaktivieren
        Else
            cmdBerechnen.Enabled = True
        End If
        cmdBerechnen_Click()
    End Sub

    ''' <summary>
    ''' Selects the first four characters on click so that typing a new value up to the four-digit
    ''' maximum replaces the old one.
    ''' </summary>
    Private Sub txtSpieler1_Click() Handles txtSpieler1.Click
        txtSpieler1.SelectionStart = 0 ' Bei Anklicken wird vorhandener
        txtSpieler1.SelectionLength = 4 ' Wert markiert.
    End Sub

    Private Sub txtSpieler2_Click() Handles txtSpieler2.Click
        txtSpieler2.SelectionStart = 0
        txtSpieler2.SelectionLength = 4
    End Sub

    Private Sub txtSpieler3_Click() Handles txtSpieler3.Click
        txtSpieler3.SelectionStart = 0
        txtSpieler3.SelectionLength = 4
    End Sub

    Private Sub txtSpieler4_Click() Handles txtSpieler4.Click
        txtSpieler4.SelectionStart = 0
        txtSpieler4.SelectionLength = 4
    End Sub

    Private Sub txtSpieler5_Click() Handles txtSpieler5.Click
        txtSpieler5.SelectionStart = 0
        txtSpieler5.SelectionLength = 4
    End Sub

    Private Sub txtSpieler6_Click() Handles txtSpieler6.Click
        txtSpieler6.SelectionStart = 0
        txtSpieler6.SelectionLength = 4
    End Sub

    Private Sub txtSpieler7_Click() Handles txtSpieler7.Click
        txtSpieler7.SelectionStart = 0
        txtSpieler7.SelectionLength = 4
    End Sub

    Private Sub txtSpieler8_Click() Handles txtSpieler8.Click
        txtSpieler8.SelectionStart = 0
        txtSpieler8.SelectionLength = 4
    End Sub

    Private Sub txtTruhen_Click() Handles txtTruhen.Click
        txtTruhen.SelectionStart = 0
        txtTruhen.SelectionLength = 4
    End Sub

    ''' <summary>
    ''' Clamps the box: a Val below 0 or above 9999 rewrites the text, which raises TextChanged
    ''' again; the second pass is within range and stops. Typing 12345 ends as 9999, and -5 ends as
    ''' 0. Non-numeric text reads as 0 and is kept as typed.
    ''' </summary>
    Private Sub txtSpieler1_TextChanged() Handles txtSpieler1.TextChanged
        If Val(txtSpieler1.Text) < FILZ_MIN Then
            txtSpieler1.Text = FILZ_MIN
        ElseIf Val(txtSpieler1.Text) > FILZ_MAX Then
            txtSpieler1.Text = FILZ_MAX
        End If
        ' Recalculates only in instant mode; otherwise the result waits for cmdBerechnen.
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    ''' <summary>
    ''' Same clamping and instant recalculation as the first player box.
    ''' </summary>
    Private Sub txtSpieler2_TextChanged() Handles txtSpieler2.TextChanged
        If Val(txtSpieler2.Text) < FILZ_MIN Then
            txtSpieler2.Text = FILZ_MIN
        ElseIf Val(txtSpieler2.Text) > FILZ_MAX Then
            txtSpieler2.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    Private Sub txtSpieler3_TextChanged() Handles txtSpieler3.TextChanged
        If Val(txtSpieler3.Text) < FILZ_MIN Then
            txtSpieler3.Text = FILZ_MIN
        ElseIf Val(txtSpieler3.Text) > FILZ_MAX Then
            txtSpieler3.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    Private Sub txtSpieler4_TextChanged() Handles txtSpieler4.TextChanged
        If Val(txtSpieler4.Text) < FILZ_MIN Then
            txtSpieler4.Text = FILZ_MIN
        ElseIf Val(txtSpieler4.Text) > FILZ_MAX Then
            txtSpieler4.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    Private Sub txtSpieler5_TextChanged() Handles txtSpieler5.TextChanged
        If Val(txtSpieler5.Text) < FILZ_MIN Then
            txtSpieler5.Text = FILZ_MIN
        ElseIf Val(txtSpieler5.Text) > FILZ_MAX Then
            txtSpieler5.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    Private Sub txtSpieler6_TextChanged() Handles txtSpieler6.TextChanged
        If Val(txtSpieler6.Text) < FILZ_MIN Then
            txtSpieler6.Text = FILZ_MIN
        ElseIf Val(txtSpieler6.Text) > FILZ_MAX Then
            txtSpieler6.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    Private Sub txtSpieler7_TextChanged() Handles txtSpieler7.TextChanged
        If Val(txtSpieler7.Text) < FILZ_MIN Then
            txtSpieler7.Text = FILZ_MIN
        ElseIf Val(txtSpieler7.Text) > FILZ_MAX Then
            txtSpieler7.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    Private Sub txtSpieler8_TextChanged() Handles txtSpieler8.TextChanged
        If Val(txtSpieler8.Text) < FILZ_MIN Then
            txtSpieler8.Text = FILZ_MIN
        ElseIf Val(txtSpieler8.Text) > FILZ_MAX Then
            txtSpieler8.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    ''' <summary>
    ''' Clamps the chance to 0–100 percent. This also runs when cboMonsterItem writes a preset
    ''' chance, so in instant mode it recalculates before dFilzsperre has been updated.
    ''' </summary>
    Private Sub txtMonster_TextChanged() Handles txtMonster.TextChanged
        If Val(txtMonster.Text) < DROP_MIN Then
            txtMonster.Text = DROP_MIN
        ElseIf Val(txtMonster.Text) > DROP_MAX Then
            txtMonster.Text = DROP_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    ''' <summary>
    ''' Fills the combos, restores options and players, then syncs dependent state. chkSofort is
    ''' restored before the player boxes, so when instant mode was saved, each restored player text
    ''' already triggers a recalculation.
    ''' </summary>
    Private Sub frmFilz_Load() Handles MyBase.Load
        Dim i As Integer

        ' Array bounds 0 to ANZAHL_MAX give nine slots, one per count 0 to 8.
        Dim anzahl(ANZAHL_MAX) As Object
        For i = ANZAHL_MIN To ANZAHL_MAX
            anzahl(i) = i
        Next i
        cboAnzahl.Items.AddRange(anzahl)

        cboMonsterItem.Items.Add(DROP_0)
        cboMonsterItem.Items.Add(DROP_1)
        cboMonsterItem.Items.Add(DROP_2)
        cboMonsterItem.Items.Add(DROP_3)
        cboMonsterItem.Items.Add(DROP_4)
        cboMonsterItem.Items.Add(DROP_5)
        cboMonsterItem.Items.Add(DROP_6)
        cboMonsterItem.Items.Add(DROP_7)
        cboMonsterItem.Items.Add(DROP_8)
        cboMonsterItem.Items.Add(DROP_9)
        cboMonsterItem.Items.Add(DROP_10)
        cboMonsterItem.Items.Add(DROP_11)
        cboMonsterItem.Items.Add(DROP_12)
        cboMonsterItem.Items.Add(DROP_13)
        cboMonsterItem.Items.Add(DROP_14)

        ' Starts in manual mode; the assignment raises cboMonsterItem_TextChanged, which enables
        ' txtMonster and sets dFilzsperre to 0. The count defaults to 1 so the formula is not zero
        ' at start.
        cboMonsterItem.Text = DROP_0
        cboAnzahl.Text = 1

        ' GetSetting returns the stored string, which is converted implicitly to Boolean, so the
        ' stored text must be True or False.
        chkSpeichern.Checked = GetSetting("DCC", "Optionen", "Speichern", "True")
        chkToolTip.Checked = GetSetting("DCC", "Optionen", "ToolTip", "True")
        chkSofort.Checked = GetSetting("DCC", "Optionen", "Sofort", "False")

        ' Player defaults of 100 and 0 match what cmdEnde_Click and cmdClear_Click write back.
        txtSpieler1.Text = GetSetting("DCC", "Gruppe", "Spieler1", "100")
        txtSpieler2.Text = GetSetting("DCC", "Gruppe", "Spieler2", "0")
        txtSpieler3.Text = GetSetting("DCC", "Gruppe", "Spieler3", "0")
        txtSpieler4.Text = GetSetting("DCC", "Gruppe", "Spieler4", "0")
        txtSpieler5.Text = GetSetting("DCC", "Gruppe", "Spieler5", "0")
        txtSpieler6.Text = GetSetting("DCC", "Gruppe", "Spieler6", "0")
        txtSpieler7.Text = GetSetting("DCC", "Gruppe", "Spieler7", "0")
        txtSpieler8.Text = GetSetting("DCC", "Gruppe", "Spieler8", "0")

        ' Setting Checked in code does not raise Click, so the two Click handlers are called
        ' directly to apply the tooltip state and the button state; chkSofort_Click also performs
        ' the first calculation.
        chkToolTip_Click()
        chkSofort_Click()

    End Sub

    ''' <summary>
    ''' Handles both typing and list selection; clamping writes ANZAHL_MIN or ANZAHL_MAX back,
    ''' re-entering this handler once with an in-range value.
    ''' </summary>
    Private Sub cboAnzahl_TextChanged() Handles cboAnzahl.TextChanged, cboAnzahl.SelectedIndexChanged
        If Val(cboAnzahl.Text) < ANZAHL_MIN Then
            cboAnzahl.Text = ANZAHL_MIN
        ElseIf Val(cboAnzahl.Text) > ANZAHL_MAX Then
            cboAnzahl.Text = ANZAHL_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected text to its preset. Only the manual entry enables txtMonster and zeroes
    ''' dFilzsperre; any other text disables the box, and text matching no entry leaves the
    ''' txtMonster value and dFilzsperre as they were.
    ''' </summary>
    Private Sub cboMonsterItem_TextChanged() Handles cboMonsterItem.TextChanged, cboMonsterItem.SelectedIndexChanged

        If cboMonsterItem.Text = DROP_0 Then
            txtMonster.Enabled = True 'Aktivieren da manuelle Eingabe
            txtMonster.Focus() 'Mauszeiger auf das Textfeld, eingabemotivation.
            dFilzsperre = 0.0
        ElseIf cboMonsterItem.Text <> DROP_0 Then
            txtMonster.Enabled = False 'Deaktivieren da kein manueller Text + sauber halten
        End If

        ' Writing txtMonster.Text first runs its clamp handler; dFilzsperre is converted from the
        ' preset string afterwards, so DROP_3F gives 200.
        If cboMonsterItem.Text = DROP_1 Then
            txtMonster.Text = DROP_1C
            dFilzsperre = DROP_1F
        ElseIf cboMonsterItem.Text = DROP_2 Then
            txtMonster.Text = DROP_2C
            dFilzsperre = DROP_2F
        ElseIf cboMonsterItem.Text = DROP_3 Then
            txtMonster.Text = DROP_3C
            dFilzsperre = DROP_3F
        ElseIf cboMonsterItem.Text = DROP_4 Then
            txtMonster.Text = DROP_4C
            dFilzsperre = DROP_4F
        ElseIf cboMonsterItem.Text = DROP_5 Then
            txtMonster.Text = DROP_5C
            dFilzsperre = DROP_5F
        ElseIf cboMonsterItem.Text = DROP_6 Then
            txtMonster.Text = DROP_6C
            dFilzsperre = DROP_6F
        ElseIf cboMonsterItem.Text = DROP_7 Then
            txtMonster.Text = DROP_7C
            dFilzsperre = DROP_7F
        ElseIf cboMonsterItem.Text = DROP_8 Then
            txtMonster.Text = DROP_8C
            dFilzsperre = DROP_8F
        ElseIf cboMonsterItem.Text = DROP_9 Then
            txtMonster.Text = DROP_9C
            dFilzsperre = DROP_9F
        ElseIf cboMonsterItem.Text = DROP_10 Then
            txtMonster.Text = DROP_10C
            dFilzsperre = DROP_10F
        ElseIf cboMonsterItem.Text = DROP_11 Then
            txtMonster.Text = DROP_11C
            dFilzsperre = DROP_11F
        ElseIf cboMonsterItem.Text = DROP_12 Then
            txtMonster.Text = DROP_12C
            dFilzsperre = DROP_12F
        ElseIf cboMonsterItem.Text = DROP_13 Then
            txtMonster.Text = DROP_13C
            dFilzsperre = DROP_13F
        ElseIf cboMonsterItem.Text = DROP_14 Then
            txtMonster.Text = DROP_14C
            dFilzsperre = DROP_14F
        End If

        ' The final recalculation uses the updated threshold, replacing the earlier pass triggered
        ' through txtMonster.
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If

    End Sub

    ''' <summary>
    ''' The chest value shares the player range and is added straight into the group sum.
    ''' </summary>
    Private Sub txtTruhen_TextChanged() Handles txtTruhen.TextChanged
        If Val(txtTruhen.Text) < FILZ_MIN Then
            txtTruhen.Text = FILZ_MIN
        ElseIf Val(txtTruhen.Text) > FILZ_MAX Then
            txtTruhen.Text = FILZ_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    ''' <summary>
    ''' Checking only enables and focuses the box; unchecking writes 0, whose TextChanged
    ''' recalculates in instant mode, so a removed challenge stops counting.
    ''' </summary>
    Private Sub chkChallenge1_Click() Handles chkChallenge1.Click
        If chkChallenge1.Checked = True Then
            txtChallenge1.Enabled = True
            txtChallenge1.Focus()
        Else
            txtChallenge1.Enabled = False
            txtChallenge1.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Percent bonus, clamped to 0–999; a single 999 makes the multiplier 10.99.
    ''' </summary>
    Private Sub txtChallenge1_TextChanged() Handles txtChallenge1.TextChanged
        If Val(txtChallenge1.Text) < CHAL_MIN Then
            txtChallenge1.Text = CHAL_MIN
        ElseIf Val(txtChallenge1.Text) > CHAL_MAX Then
            txtChallenge1.Text = CHAL_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    Private Sub chkChallenge2_Click() Handles chkChallenge2.Click
        If chkChallenge2.Checked = True Then
            txtChallenge2.Enabled = True
            txtChallenge2.Focus()
        Else
            txtChallenge2.Enabled = False
            txtChallenge2.Text = 0
        End If
    End Sub

    Private Sub txtChallenge2_TextChanged() Handles txtChallenge2.TextChanged
        If Val(txtChallenge2.Text) < CHAL_MIN Then
            txtChallenge2.Text = CHAL_MIN
        ElseIf Val(txtChallenge2.Text) > CHAL_MAX Then
            txtChallenge2.Text = CHAL_MAX
        End If
        If chkSofort.Checked = True Then
            cmdBerechnen_Click()
        End If
    End Sub

    ''' <summary>
    ''' Turns the form's tooltips on or off to match the option.
    ''' </summary>
    Private Sub chkToolTip_Click() Handles chkToolTip.Click
        If chkToolTip.Checked = True Then
            tipHilfe.Active = True
        Else
            tipHilfe.Active = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the form between 420 and 468 pixels high; the 440 threshold lies between them, so
    ''' any height below it counts as collapsed.
    ''' </summary>
    Private Sub cmdOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptionen.Click
        If Me.Height < 440 Then
            Me.Height = 468
            cmdOptionen.Text = "Hide Options..."
        Else
            Me.Height = 420
            cmdOptionen.Text = "Show options..."
        End If
    End Sub

    ''' <summary>
    ''' Resets the group to 100 and zeros. Setting Checked in code skips the challenge Click
    ''' handlers, so their boxes are disabled and zeroed here directly; each text change still
    ''' recalculates in instant mode. The item and count combos are left untouched.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        'Die Gruppe
        txtSpieler1.Text = "100"
        txtSpieler2.Text = "0"
        txtSpieler3.Text = "0"
        txtSpieler4.Text = "0"
        txtSpieler5.Text = "0"
        txtSpieler6.Text = "0"
        txtSpieler7.Text = "0"
        txtSpieler8.Text = "0"
        txtTruhen.Text = "0"

        'Truhen/Chals löschen
        chkChallenge1.Checked = False
        chkChallenge2.Checked = False
        txtChallenge1.Text = "0"
        txtChallenge2.Text = "0"
        txtChallenge1.Enabled = False
        txtChallenge2.Enabled = False

    End Sub

    Private Sub chkSofort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSofort.CheckedChanged

    End Sub

    ''' <summary>
    ''' Launches explorer.exe with a web address, minimized but focused.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Shell("explorer.exe http://www.blog.example", AppWinStyle.MinimizedFocus)
    End Sub
End Class
