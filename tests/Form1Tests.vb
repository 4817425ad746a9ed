Imports NUnit.Framework

''' <summary>
''' The jobs of the main window and its Settings dialog, driven as a user drives them, each from a
''' freshly loaded main window and the default settings.
''' </summary>
Public Class Form1Tests

    Private Shared ReadOnly Property Main As EarTraining.Form1
        Get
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
            Return EarTraining.Utilities.chord.Notes.ToArray()
        End Get
    End Property

    <SetUp>
    Public Sub ShowMainWindow()
        Main.Show()
    End Sub

    <TearDown>
    Public Sub CloseWindowsAndResetSettings()
        Dialog.Dispose()
        Main.Dispose()
        EarTraining.Settings.Default.Reset()
    End Sub

    <Test>
    Public Sub PlayChordsPlaysTheChosenChordFromTheRoot()
        Main.RadioButton3.Checked = True
        Main.lstItems.SelectedItem = "Major"
        Main.btnPlay.PerformClick()
        Assert.That(Notes, [Is].EqualTo({60, 64, 67}))
    End Sub

    <Test>
    Public Sub SettingsClosedWithCloseReachWhatPlaySends()
        Main.btnSettings.PerformClick()
        Dialog.nudRoot.Value = 73
        Dialog.nudPatch.Value = 5
        Assert.That(Dialog.lRoot.Text, [Does].EndWith("(C Sharp, Octave 6):"))
        Dim sent = Capture(Sub() Dialog.btnClose.PerformClick())
        Assert.That(sent, [Is].EqualTo({"midiOutShortMsg C0 05 00"}))

        Main.RadioButton2.Checked = True
        Main.lstItems.SelectedItem = "Perfect Fifth"
        Main.btnPlay.PerformClick()
        Assert.That(Notes, [Is].EqualTo({73, 80}))
    End Sub

    <Test>
    Public Sub SettingsCancelledLeaveTheSettingsAsTheyWere()
        Main.btnSettings.PerformClick()
        Dialog.nudRoot.Value = 73
        Dialog.btnCancel.PerformClick()
        Assert.That(EarTraining.Settings.Default.R0, [Is].EqualTo(60))

        Main.btnSettings.PerformClick()
        Assert.That(Dialog.nudRoot.Value, [Is].EqualTo(60))
        Assert.That(Dialog.lRoot.Text, [Does].EndWith("(C, Octave 5):"))
    End Sub

    <Test>
    Public Sub HelpPageLiesBesideTheProgram()
        Dim folder = System.IO.Path.GetDirectoryName(GetType(EarTraining.Form1).Assembly.Location)
        Assert.That(System.IO.Path.Combine(folder, "ET1Help.htm"), [Does].Exist)
    End Sub

End Class
