''' <summary>
''' One test per job of the window frmFilz, shown as the program shows it, then the rules and
''' branches the jobs rest on. The stored settings live in the home that test.runsettings gives.
''' </summary>
Public Class FrmFilzJobsTests
    Implements IDisposable

    ''' <summary>
    ''' These texts must equal frmFilz's list entries character for character, since
    ''' cboMonsterItem_TextChanged picks the drop chance and minimum by comparing the combo box
    ''' text.
    ''' </summary>
    Private Const HAND_ENTRY As String = "...insert drop chance by hand!"
    Private Const DRAGON_PIG As String = "Dragon Pig / Turquise-Dofus (Item: + 11 to 20 Critical Hits) / Minimal Prospecting: 800"
    Private Const TYNRIL As String = "Tynril / Tynril-Amber (Ressource) / Minimal Prospecting: 1000"

    ''' <summary>
    ''' xUnit builds a new test class instance for each test, so every test gets its own form and
    ''' nothing carries over between tests except the stored settings.
    ''' </summary>
    Private ReadOnly f As New frmFilz()

    ''' <summary>
    ''' The shared constructor runs once, before the first test of this class, so the first Load
    ''' reads the default settings.
    ''' </summary>
    Shared Sub New()
        ' A run that stopped halfway may have left settings behind.
        ForgetSettings()
    End Sub

    Friend Shared Sub ForgetSettings()
        ' The Speichern key marks stored settings because cmdEnde_Click writes it in both
        ' branches. The check avoids calling DeleteSetting on a section that does not exist, which
        ' throws an exception.
        If GetSetting("DCC", "Optionen", "Speichern", "") <> "" Then DeleteSetting("DCC")
    End Sub

    Public Sub New()
        ' Show raises Load, which fills both lists, reads the settings and runs one calculation
        ' through chkSofort_Click.
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    ''' <summary>Raises a control's Click as a mouse click does; a check box toggles first.</summary>
    Private Shared Sub ClickOn(c As Control)
        ' OnClick is protected, so it is reached through reflection. It raises the same Click
        ' event that the form's Handles clauses listen to.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Function Players() As TextBox()
        Return {f.txtSpieler1, f.txtSpieler2, f.txtSpieler3, f.txtSpieler4, f.txtSpieler5, f.txtSpieler6, f.txtSpieler7, f.txtSpieler8}
    End Function

    Private Function Challenges() As (Box As CheckBox, Percent As TextBox)()
        Return {(f.chkChallenge1, f.txtChallenge1), (f.chkChallenge2, f.txtChallenge2)}
    End Function

    ''' <summary>Checks both challenges and enters their percentages.</summary>
    Private Sub CompleteChallenges(first As String, second As String)
        ' The percent box must be enabled by the click before the value is typed in. Setting the
        ' text raises TextChanged, which clamps the value.
        ClickOn(f.chkChallenge1)
        f.txtChallenge1.Text = first
        ClickOn(f.chkChallenge2)
        f.txtChallenge2.Text = second
    End Sub

    <Fact>
    Public Sub Start_FillsTheListsAndLoadsTheDefaultSettings()
        ' The list holds the hand-entry item plus 14 monster items. The loop checks that every
        ' pair of neighbours is in ascending order, which shows the list is sorted.
        Assert.Equal(15, f.cboMonsterItem.Items.Count)
        Assert.Equal(HAND_ENTRY, f.cboMonsterItem.SelectedItem)
        For i = 1 To 14
            Assert.True(String.Compare(f.cboMonsterItem.Items(i - 1), f.cboMonsterItem.Items(i)) < 0)
        Next
        ' Load adds the boxed Integers 0 to 8, not strings, so the items cast directly to Integer.
        Assert.Equal({0, 1, 2, 3, 4, 5, 6, 7, 8}, f.cboAnzahl.Items.Cast(Of Integer)())
        Assert.Equal("1", f.cboAnzahl.Text)
        Assert.True(f.chkSpeichern.Checked)
        Assert.True(f.chkToolTip.Checked)
        Assert.False(f.chkSofort.Checked)
        ' Load calls chkSofort_Click, and with Sofort stored as False that call leaves the
        ' Calculate button enabled.
        Assert.True(f.cmdBerechnen.Enabled)
        Assert.Equal({"100", "0", "0", "0", "0", "0", "0", "0"}, Players().Select(Function(t) t.Text))
    End Sub

    <Fact>
    Public Sub Calculate_ShowsGroupProspectingAndChance()
        ' The item stays on hand entry, so dFilzsperre is 0 and the minimum check never zeroes the
        ' result.
        f.txtMonster.Text = "0.05"
        ' Players 2 to 7 keep their default of 0, so the group sum is 500 + 250 + 50 from the
        ' chests = 800.
        f.txtSpieler1.Text = "500"
        f.txtSpieler8.Text = "250"
        f.txtTruhen.Text = "50"
        f.cboAnzahl.Text = "2"
        CompleteChallenges("20", "30")
        ClickOn(f.cmdBerechnen)
        ' 0.05 x 800 / 100 x 2 x (1 + 0.2 + 0.3)
        Assert.Equal("This group has a prospecting (pp) by 800 and thus constructed a 1.2 percent chance to drop the desired items.", f.lblAuswertung.Text)
    End Sub

    <Fact>
    Public Sub MinimumCheck_TellsHandEntryReachedOrLacking()
        ' Selecting this item sets txtMonster to 0.05 and the minimum to 800.
        f.cboMonsterItem.SelectedItem = DRAGON_PIG
        ' The group sum is 650 against a minimum of 800, so the shortfall is 150 and the chance is
        ' forced to 0.
        f.txtSpieler1.Text = "650"
        ClickOn(f.cmdBerechnen)
        Assert.Equal("They lack 150 prospecting in order to drop the desired item!", f.lblFilzsperre.Text)
        Assert.Equal(Color.Crimson, f.lblFilzsperre.ForeColor)
        Assert.Contains("by 650 and thus constructed a 0 percent", f.lblAuswertung.Text)

        ' Adding 150 from the chests makes 800. That passes because the check uses less-or-equal,
        ' and the chance becomes 0.05 × 8 × 1 monster × 1 = 0.4.
        f.txtTruhen.Text = "150"
        ClickOn(f.cmdBerechnen)
        Assert.Equal("Your Groupprospecting is sufficient for a drop!", f.lblFilzsperre.Text)
        Assert.Equal(Color.SteelBlue, f.lblFilzsperre.ForeColor)
        Assert.Contains("by 800 and thus constructed a 0.4 percent", f.lblAuswertung.Text)

        ' Hand entry resets the minimum to 0, so the neutral message appears whatever the group
        ' sum is.
        f.cboMonsterItem.SelectedItem = HAND_ENTRY
        f.txtSpieler1.Text = "0"
        ClickOn(f.cmdBerechnen)
        Assert.Equal("Make your own with manual input to the minimal prospecting!", f.lblFilzsperre.Text)
        Assert.Equal(Color.SteelBlue, f.lblFilzsperre.ForeColor)
    End Sub

    <Fact>
    Public Sub ChooseMonsterItem_FillsAndLocksOrUnlocksTheDropChance()
        ' The drop chance is copied as the text "1.0", while the minimum string "1000" converts to
        ' Decimal.
        f.cboMonsterItem.SelectedItem = TYNRIL
        Assert.Equal("1.0", f.txtMonster.Text)
        Assert.False(f.txtMonster.Enabled)
        Assert.Equal(1000D, f.dFilzsperre)

        f.cboMonsterItem.SelectedItem = HAND_ENTRY
        Assert.True(f.txtMonster.Enabled)
        Assert.Equal(0D, f.dFilzsperre)
    End Sub

    <Fact>
    Public Sub InputLimits_SetValuesBelowToZeroAndAboveToTheMaximum()
        ' Each tuple is a field, the text entered and the expected text. The clamp writes
        ' FILZ_MIN, DROP_MIN or CHAL_MIN as a number, so -0.5 turns into the text "0".
        Dim cases = {(f.txtSpieler4, "-5", "0"), (f.txtSpieler4, "12345", "9999"),
                     (f.txtTruhen, "-1", "0"), (f.txtTruhen, "10000", "9999"),
                     (f.txtMonster, "-0.5", "0"), (f.txtMonster, "150", "100"),
                     (f.txtChallenge1, "-3", "0"), (f.txtChallenge2, "1000", "999")}
        For Each c In cases
            c.Item1.Text = c.Item2
            Assert.Equal(c.Item3, c.Item1.Text)
        Next
    End Sub

    <Fact>
    Public Sub Challenges_CheckingUnlocksUncheckingLocksAndZeroes()
        For Each c In Challenges()
            ' The first click checks and enables the field. The second click unchecks it, disables
            ' it and writes 0.
            ClickOn(c.Box)
            Assert.True(c.Percent.Enabled)
            c.Percent.Text = "25"
            ClickOn(c.Box)
            Assert.False(c.Percent.Enabled)
            Assert.Equal("0", c.Percent.Text)
        Next
    End Sub

    <Fact>
    Public Sub InstantMode_DisablesCalculateAndRecalculatesOnEveryChange()
        f.txtSpieler2.Text = "50"
        ' Instant mode is off, so the label still shows the result of the calculation run during
        ' Load with 100.
        Assert.Contains("by 100 and", f.lblAuswertung.Text)
        ' Switching instant mode on disables the button and recalculates at once, which picks up
        ' the 150.
        ClickOn(f.chkSofort)
        Assert.False(f.cmdBerechnen.Enabled)
        Assert.Contains("by 150 and", f.lblAuswertung.Text)
        f.txtSpieler3.Text = "50"
        Assert.Contains("by 200 and", f.lblAuswertung.Text)
        f.cboAnzahl.SelectedItem = 2
        Assert.Contains("a 400 percent", f.lblAuswertung.Text)

        ' The label is blanked so that the next assertion proves that switching the mode off
        ' recalculates.
        f.lblAuswertung.Text = ""
        ClickOn(f.chkSofort)
        Assert.True(f.cmdBerechnen.Enabled)
        Assert.Contains("by 200 and thus constructed a 400 percent", f.lblAuswertung.Text)
    End Sub

    <Fact>
    Public Sub ClickOnPlayerOrChestField_SelectsItsValue()
        For Each t In Players().Append(f.txtTruhen)
            t.Text = "1234"
            ' The caret is moved to the end first, so the assertion shows that the click handler
            ' moved the selection.
            t.SelectionStart = 4
            ClickOn(t)
            Assert.Equal(0, t.SelectionStart)
            Assert.Equal(4, t.SelectionLength)
        Next
    End Sub

    <Fact>
    Public Sub ToolTips_SwitchOffAndOn()
        ' Tooltips start on from the default setting, so the first click switches them off.
        ClickOn(f.chkToolTip)
        Assert.False(f.tipHilfe.Active)
        ClickOn(f.chkToolTip)
        Assert.True(f.tipHilfe.Active)
    End Sub

    <Fact>
    Public Sub ShowOptions_GrowsToShowTheOptionsAndShrinksAgain()
        ' At the starting height the options group sits below the visible client area.
        Assert.True(f.grpOptionen.Top >= f.ClientSize.Height)
        ClickOn(f.cmdOptionen)
        Assert.Equal("Hide Options...", f.cmdOptionen.Text)
        Assert.True(f.grpOptionen.Bottom <= f.ClientSize.Height)
        ClickOn(f.cmdOptionen)
        Assert.Equal("Show options...", f.cmdOptionen.Text)
        Assert.True(f.grpOptionen.Top >= f.ClientSize.Height)
    End Sub

    <Fact>
    Public Sub Clear_ResetsPlayersChestsAndChallenges()
        For Each t In Players()
            t.Text = "7"
        Next
        f.txtTruhen.Text = "7"
        CompleteChallenges("7", "7")
        ClickOn(f.cmdClear)
        ' Clear writes the start values back: 100 for player 1 and 0 for the others.
        Assert.Equal({"100", "0", "0", "0", "0", "0", "0", "0"}, Players().Select(Function(t) t.Text))
        Assert.Equal("0", f.txtTruhen.Text)
        For Each c In Challenges()
            Assert.False(c.Box.Checked)
            Assert.Equal("0", c.Percent.Text)
            Assert.False(c.Percent.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub BlogLink_AsksExplorerToOpenTheBlog()
        ' The stubs folder sits four levels above the build output. Putting it first on PATH makes
        ' Shell's "explorer.exe" resolve there, and the test expects the URL it receives to be
        ' logged to explorer.log in the working folder.
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Dim workDir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "dcc-blog-" & Guid.NewGuid().ToString("N"))).FullName
        Dim log = Path.Combine(workDir, "explorer.log")
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        Dim oldDir = Environment.CurrentDirectory
        Try
            Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & oldPath)
            Environment.CurrentDirectory = workDir
            ClickOn(f.PictureBox1)
            ' Shell returns without waiting for the started program, so the log is polled for up
            ' to 50 × 100 ms = 5 seconds.
            For i = 1 To 50
                If File.Exists(log) AndAlso File.ReadAllText(log) <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("http://www.blog.example", File.ReadAllText(log).Trim())
        Finally
            ' PATH and the working folder are process-wide, so they are restored even when the
            ' assertion fails.
            Environment.CurrentDirectory = oldDir
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(workDir, True)
        End Try
    End Sub
End Class

''' <summary>
''' The Exit job ends the process, so its test runs the built program in processes of its own and
''' drives them as a user does, with no window of the tests' own shown meanwhile.
''' </summary>
Public Class ExitJobTests

    ''' <summary>
    ''' Starts the built program in a process of its own on the display, waits for its window and
    ''' drives it with xdotool (%1 is the window), then waits for the program to end.
    ''' </summary>
    Private Shared Sub RunProgramAndExit(xdotoolSteps As String)
        ' cmdEnde_Click ends the process with End, so the program runs under mono in a process of
        ' its own instead of inside the test host.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DropChanceCalculatorEnglish.exe") & """") With {.UseShellExecute = False})
        Try
            ' search --sync waits until a window with this title exists, and %1 refers to the
            ' first window found. The xdotool run may take up to 30 seconds.
            Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ""Drop Chance Calculator"" windowfocus --sync %1 " & xdotoolSteps) With {.UseShellExecute = False}).WaitForExit(30000)
            Assert.True(program.WaitForExit(30000), "the program did not end")
        Finally
            ' A program that never exited is killed so it does not stay on the display for later
            ' runs.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    ''' <summary>The middle of a control, counted from the window's corner, for xdotool.</summary>
    Private Shared Function Spot(c As Control) As String
        ' The loop adds each parent's offset until it reaches the form. For example, an 80 × 24
        ' control at 10,20 inside a group at 5,300 gives 40+10+5 and 12+20+300, that is "55 332".
        Dim x = c.Width \ 2
        Dim y = c.Height \ 2
        Do Until TypeOf c Is Form
            x += c.Left
            y += c.Top
            c = c.Parent
        Loop
        Return x & " " & y
    End Function

    <Fact>
    Public Sub Exit_StoresTheSettingsThatTheNextStartShows()
        ' This form is never shown. It only supplies control positions that match the designer
        ' layout of the built program.
        Dim f As New frmFilz()
        Try
            ' A click selects the value of Player 1 for typing over; Alt+E presses "Exit Programm".
            RunProgramAndExit("mousemove --window %1 " & Spot(f.txtSpieler1) & " click 1 type --args 1 4321 key alt+e")
            ' Saving is on by default, so Exit stores the typed 4321.
            Assert.Equal("4321", GetSetting("DCC", "Gruppe", "Spieler1"))
            ' The next start shows 4321, and exiting at once stores again what it shows.
            RunProgramAndExit("key alt+e")
            Assert.Equal("4321", GetSetting("DCC", "Gruppe", "Spieler1"))
            Assert.Equal("True", GetSetting("DCC", "Optionen", "Speichern"))

            ' Show the options, switch "Save..." off, then exit.
            RunProgramAndExit("mousemove --window %1 " & Spot(f.cmdOptionen) & " click 1 sleep 0.5 mousemove --window %1 " & Spot(f.chkSpeichern) & " click 1 sleep 0.5 key alt+e")
            ' With saving off, Exit stores False and resets player 1 to 100.
            Assert.Equal("False", GetSetting("DCC", "Optionen", "Speichern"))
            Assert.Equal("100", GetSetting("DCC", "Gruppe", "Spieler1"))
        Finally
            f.Dispose()
            ' The settings are removed so that later runs start from the defaults again.
            FrmFilzJobsTests.ForgetSettings()
        End Try
    End Sub
End Class
