Imports NUnit.Framework

Public Class Form1Tests

    Private Shared ReadOnly Property Main As EarTraining.Form1
        Get
            Return EarTraining.My.MyProject.Forms.Form1
        End Get
    End Property

    <Test>
    Public Sub PlayChordsPlaysTheChosenChordFromTheRoot()
        Main.Show()
        Main.RadioButton3.Checked = True
        Main.lstItems.SelectedItem = "Major"
        Main.btnPlay.PerformClick()
        Assert.That(EarTraining.Utilities.chord.Notes, [Is].EqualTo({60, 64, 67}))
    End Sub

End Class
