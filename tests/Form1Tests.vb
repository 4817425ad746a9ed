Imports NUnit.Framework

''' <summary>
''' The jobs of the main window and its Settings dialog, driven as a user drives them, each from a
''' freshly loaded main window and the default settings.
''' </summary>
Public Class Form1Tests

    Private Shared ReadOnly Property Main As EarTraining.Form1
        Get
            ' My.Forms hands back a new Form1 once the old one is disposed, which is why each test
            ' starts from a freshly loaded window.
            Return EarTraining.My.MyProject.Forms.Form1
        End Get
    End Property

    Private Shared ReadOnly Property Dialog As EarTraining.Form2
        Get
            Return EarTraining.My.MyProject.Forms.Form2
        End Get
    End Property

    Private Shared ReadOnly Property Notes As Object()
        Get
            ' Copies the current notes into an array so the tests can compare them as a sequence
            ' and read them by index.
            Return EarTraining.Utilities.chord.Notes.ToArray()
        End Get
    End Property

    <SetUp>
    Public Sub ShowMainWindow()
        Main.Show()
    End Sub

    <TearDown>
    Public Sub CloseWindowsAndResetSettings()
        ' Disposing both forms makes the next access build new ones. Resetting restores the
        ' default settings, so a root changed in one test does not carry into the next.
        Dialog.Dispose()
        Main.Dispose()
        EarTraining.Settings.Default.Reset()
    End Sub

    ''' <summary>
    ''' Chooses a Guess mode, presses New Sound and Show Answer, checks that the root lies between the
    ''' lowest and highest roots for guesses, and returns it.
    ''' </summary>
    Private Shared Function GuessRoot(mode As System.Windows.Forms.RadioButton) As Integer
        mode.Checked = True
        ' New Sound draws a random sound for the chosen mode, and Show Answer then fills txtAnswer
        ' for it.
        Main.btnNewSound.PerformClick()
        Main.btnAnswer.PerformClick()
        ' Notes(0) is the lowest note, the root. InRange includes both ends, so 48 and 72 both
        ' pass.
        GuessRoot = CInt(Notes(0))
        Assert.That(GuessRoot, [Is].InRange(48, 72))
    End Function

    ''' <summary>Chooses a mode and a list entry and presses Play; returns what was sent.</summary>
    Private Shared Function Play(mode As System.Windows.Forms.RadioButton, item As String) As String()
        mode.Checked = True
        Main.lstItems.SelectedItem = item
        ' Standard output is redirected while Play is clicked, so the lines returned are exactly
        ' the MIDI calls made by that click.
        Return Capture(Sub() Main.btnPlay.PerformClick())
    End Function

    Private Shared Function BassAndOctave(root As Integer) As String
        ' Builds the expected bass suffix from a root. For example, root 73 gives ", C Sharp Bass,
        ' octave 6", with octave in lower case, unlike the single-note text.
        Return ", " & EarTraining.Messages.Scale(root Mod 12) & " Bass, octave " & root \ 12
    End Function

    <Test>
    Public Sub StartListsTheNotesAndOpensTheMidiOutput()
        ' Disposing first means the Show below loads a new window, so its start-up MIDI calls fall
        ' inside the capture.
        Main.Dispose()
        Dim sent = Capture(Sub() Main.Show())
        Assert.That(sent, [Has].Member("midiOutOpen -1").And.Member("midiOutShortMsg C0 00 00"))
        Assert.That(Main.RadioButton1.Checked)
        Assert.That(Main.lstItems.Items.Count, [Is].EqualTo(12))
    End Sub

    <Test>
    Public Sub PlayNotesPlaysTheChosenNote()
        ' In MIDI, status 80 is note-off and 90 is note-on. Note 47 hex is 71, which is B above
        ' root 60. A note-off is sent before the note-on and again after it.
        Assert.That(Play(Main.RadioButton1, "B"), [Is].EqualTo({"midiOutShortMsg 80 47 7F", "midiOutShortMsg 90 47 7F", "midiOutShortMsg 80 47 7F"}))
    End Sub

    <Test>
    Public Sub PlayIntervalsPlaysTheChosenIntervalFromTheRoot()
        Play(Main.RadioButton2, "Thirteenth")
        Assert.That(Notes, [Is].EqualTo({60, 81}))
    End Sub

    <Test>
    Public Sub PlayChordsPlaysTheChosenChordFromTheRoot()
        Play(Main.RadioButton3, "Major")
        Assert.That(Notes, [Is].EqualTo({60, 64, 67}))
    End Sub

    <Test>
    Public Sub ReverseNotesPlaysArpeggiatedNotesHighestFirst()
        ' Reverse is disabled until Arpeggiate is checked, so Arpeggiate must be set before
        ' Reverse.
        Assert.That(Main.cbReverse.Enabled, [Is].False)
        Main.cbArpeggiate.Checked = True
        Main.cbReverse.Checked = True
        Dim sent = Play(Main.RadioButton3, "Major")
        ' Only the note-on lines are kept, to check the order: 43, 40 and 3C hex are 67, 64 and
        ' 60. The Notes check below shows that the stored chord is still ascending after playing.
        Assert.That(sent.Where(Function(line) line.StartsWith("midiOutShortMsg 9")),
                    [Is].EqualTo({"midiOutShortMsg 90 43 7F", "midiOutShortMsg 90 40 7F", "midiOutShortMsg 90 3C 7F"}))
        Assert.That(Notes, [Is].EqualTo({60, 64, 67}))
    End Sub

    <Test>
    Public Sub GuessNotesReplaysAndNamesTheNewNote()
        Dim note = GuessRoot(Main.RadioButton4)
        Assert.That(Notes, [Has].Length.EqualTo(1))
        Assert.That(Main.txtAnswer.Text, [Is].EqualTo(EarTraining.Messages.Scale(note Mod 12) & ", Octave " & note \ 12))
        Dim sent = Capture(Sub() Main.btnPlay.PerformClick())
        ' X2 writes the note as two upper-case hex digits, matching the captured text.
        Assert.That(sent, [Has].Member("midiOutShortMsg 90 " & note.ToString("X2") & " 7F"))
    End Sub

    <Test>
    Public Sub GuessIntervalsNamesTheNewInterval()
        Dim root = GuessRoot(Main.RadioButton5)
        ' Single fails unless exactly one interval has the drawn gap above the root. The interval
        ' values are all different, so any listed interval is found.
        Dim name = ChordBuilderTests.Intervals.Single(Function(i) i.Value = CInt(Notes(1)) - root).Key
        Assert.That(Main.txtAnswer.Text, [Is].EqualTo(name & BassAndOctave(root)))
    End Sub

    <Test>
    Public Sub GuessChordsNamesTheNewChord()
        Dim root = GuessRoot(Main.RadioButton6)
        Dim steps = Notes.Select(Function(n) CInt(n) - root)
        ' The steps above the root, taken in order, must equal exactly one chord's steps.
        Dim name = ChordBuilderTests.Chords.Single(Function(c) c.Value.SequenceEqual(steps)).Key
        Assert.That(Main.txtAnswer.Text, [Is].EqualTo(name & BassAndOctave(root)))
    End Sub

    <Test>
    Public Sub SwitchingModeLeavesNothingToReplay()
        GuessRoot(Main.RadioButton4)
        Main.RadioButton6.Checked = True
        ' Once the mode changes, Play sends no MIDI at all.
        Assert.That(Capture(Sub() Main.btnPlay.PerformClick()), [Is].Empty)
    End Sub

    <Test>
    Public Sub RandIntStaysWithinLowAndHighAndReachesBoth()
        ' RandInt is a non-public instance method, so it is reached through reflection.
        Dim randInt = GetType(EarTraining.Form1).GetMethod("RandInt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' With 1000 draws from 48 to 50, every value turns up unless the range is wrong. This
        ' shows that both ends are included.
        Dim drawn = Enumerable.Range(0, 1000).Select(Function(i) CInt(randInt.Invoke(Main, {48, 50}))).Distinct()
        Assert.That(drawn, [Is].EquivalentTo({48, 49, 50}))
    End Sub

    <Test>
    Public Sub ExitKeepsArpeggiateAndReverseForTheNextStart()
        Main.cbArpeggiate.Checked = True
        Main.cbReverse.Checked = True
        Main.btnExit.PerformClick()
        Main.Show()
        ' After Exit, the window loads again with both boxes checked, and Reverse is enabled
        ' because Arpeggiate is on.
        Assert.That(Main.cbArpeggiate.Checked And Main.cbReverse.Checked And Main.cbReverse.Enabled)
    End Sub

    <Test>
    Public Sub SettingsClosedWithCloseReachWhatPlaySends()
        Main.btnSettings.PerformClick()
        Dialog.nudRoot.Value = 73
        Dialog.nudPatch.Value = 5
        Dialog.nudChannel.Value = 2
        Assert.That(Dialog.lRoot.Text, [Does].EndWith("(C Sharp, Octave 6):"))
        Dim sent = Capture(Sub() Dialog.btnClose.PerformClick())
        ' Closing sends exactly one program change (status C0) carrying patch 5.
        Assert.That(sent, [Is].EqualTo({"midiOutShortMsg C0 05 00"}))

        sent = Play(Main.RadioButton2, "Perfect Fifth")
        ' Channel 2 makes the note-on status 92. The fifth above root 73 is 80, which is 50 hex.
        Assert.That(sent, [Has].Member("midiOutShortMsg 92 50 7F"))
    End Sub

    <Test>
    Public Sub SettingsCancelledLeaveTheSettingsAsTheyWere()
        Main.btnSettings.PerformClick()
        Dialog.nudRoot.Value = 73
        Dialog.btnCancel.PerformClick()
        ' Cancel discards the dialog's changes, so the stored root keeps its default of 60.
        Assert.That(EarTraining.Settings.Default.R0, [Is].EqualTo(60))

        Main.btnSettings.PerformClick()
        ' Reopening the dialog after Cancel shows the stored 60, not the 73 typed before
        ' cancelling.
        Assert.That(Dialog.nudRoot.Value, [Is].EqualTo(60))
        Assert.That(Dialog.lRoot.Text, [Does].EndWith("(C, Octave 5):"))
    End Sub

    <Test>
    Public Sub HelpPageLiesBesideTheProgram()
        Dim folder = System.IO.Path.GetDirectoryName(GetType(EarTraining.Form1).Assembly.Location)
        ' The help page must be copied into the same folder as the program's assembly.
        Assert.That(System.IO.Path.Combine(folder, "ET1Help.htm"), [Does].Exist)
    End Sub

End Class
