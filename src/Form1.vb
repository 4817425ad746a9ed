''' <summary>
''' Lets the user play single notes, intervals or chords, or hear a randomly built one and then
''' reveal its name. Playback settings are read from My.Settings into fields, and the shared chord
''' object holds the notes that btnPlay_Click sends to PlayNotes. The first three radio buttons play
''' the item selected in lstItems. The other three build a random sound in btnNewSound_Click and
''' store its answer text. Form1_Load must create chord before checking RadioButton1, because the
''' radio handler calls chord.ClearNotes.
''' </summary>
Public Class Form1

    Dim rr As New Random 'Must be present only once in the entire application
    ''' <summary>
    ''' Filled by InitializeForm1 and passed unchanged to PlayNotes; delay is also switched between
    ''' the stored setting and zero by the arpeggio checkbox.
    ''' </summary>
    Dim patch, ch, vel, delay, NoteDuration As Integer
    Dim root, r1, r2 As Integer
    ''' <summary>
    ''' Built by btnNewSound_Click and kept hidden until btnAnswer_Click copies it into txtAnswer.
    ''' </summary>
    Dim msgAnswer As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chord = New ChordBuilder
        Me.AcceptButton = btnPlay
        OpenMIDIOut()
        InitializeForm1()
        InitializeForm1()
        ' Setting this raises RadioButtonsCheckedChanged, which fills lstItems and selects the
        ' first item, so chord must already exist here.
        RadioButton1.Checked = True
        cbArpeggiate.Checked = My.Settings.Arpeggiate
        cbReverse.Checked = My.Settings.Reverse
        If cbArpeggiate.Checked Then
            ' The stored value is scaled by 1000 before reaching PlayNotes, so a setting of 2
            ' gives 2000.
            delay = My.Settings.Delay * 1000
            cbArpeggiate.Checked = True
            cbReverse.TabStop = True
            cbReverse.Enabled = True
        Else
            delay = 0
            cbArpeggiate.Checked = False
            cbReverse.TabStop = False
            cbReverse.Enabled = False
        End If
    End Sub

    Sub InitializeForm1()
        My.Settings.Reload()
        patch = My.Settings.Patch
        SetPatch(patch)
        ch = My.Settings.Channel
        vel = My.Settings.Velocity
        NoteDuration = My.Settings.NoteDuration * 1000
        root = My.Settings.R0
        r1 = My.Settings.R1
        r2 = My.Settings.R2
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        txtAnswer.Text = ""

        ' In the three quiz modes none of these branches runs, so the click replays whatever notes
        ' btnNewSound_Click left in chord.
        If RadioButton1.Checked Then
            chord.ClearNotes()
            BuildNote(lstItems.SelectedItem)
        ElseIf RadioButton2.Checked Then
            chord.ClearNotes()
            BuildInterval(root, lstItems.SelectedItem)
        ElseIf RadioButton3.Checked Then
            chord.ClearNotes()
            BuildChord(root, lstItems.SelectedItem)
        End If
        ' The notes are reversed only for playback and then restored, so a later replay starts
        ' from the built order again.
        If cbReverse.Checked Then
            chord.ReverseNotes()
            PlayNotes(ch, chord.Notes, vel, NoteDuration, delay)
            chord.ReverseNotes()
        Else
            PlayNotes(ch, chord.Notes, vel, NoteDuration, delay)
        End If
    End Sub

    ''' <summary>
    ''' This handler runs for both the button being unchecked and the one being checked, so one
    ''' switch fills the list twice.
    ''' </summary>
    Private Sub RadioButtonsCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged, RadioButton6.CheckedChanged
        FillItemsList(GroupBox1.Controls)
        ' Selecting the first item keeps lstItems.SelectedItem from being Nothing when Play is
        ' pressed.
        If lstItems.Items.Count > 0 Then lstItems.SelectedIndex = 0
        If RadioButton1.Checked Or RadioButton2.Checked Or RadioButton3.Checked Then
            Me.AcceptButton = btnPlay
            btnPlay.Text = "&Play"
            btnPlay.AccessibleName = "Play"
            lstItems.Enabled = True
            btnNewSound.Enabled = False
            btnAnswer.Enabled = False
            txtAnswer.Enabled = False
        Else
            Me.AcceptButton = btnNewSound
            btnPlay.Text = "Re&play"
            btnPlay.AccessibleName = "Replay"
            lstItems.Enabled = False
            btnNewSound.Enabled = True
            btnAnswer.Enabled = True
            txtAnswer.Enabled = True
        End If
        ' Clearing here means Replay in a quiz mode plays nothing until New Sound builds a sound.
        chord.ClearNotes()
    End Sub

    Private Sub cbArpeggiate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbArpeggiate.CheckedChanged
        My.Settings.Arpeggiate = cbArpeggiate.Checked
        If cbArpeggiate.Checked Then
            delay = My.Settings.Delay * 1000
            cbReverse.TabStop = True
            cbReverse.Enabled = True
        ElseIf cbArpeggiate.Checked = False Then
            delay = 0
            cbReverse.TabStop = False
            cbReverse.Enabled = False
        End If
    End Sub

    Private Sub cbReverse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbReverse.CheckedChanged
        My.Settings.Reverse = cbReverse.Checked
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The checkbox handlers only change settings in memory; they are saved to disk only here.
        My.Settings.Save()
        Me.Dispose()
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Form2.Show()
    End Sub

    Private Sub btnAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer.Click
        txtAnswer.Text = msgAnswer
        txtAnswer.SelectAll()
        txtAnswer.Focus()
    End Sub

    Private Sub btnNewSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSound.Click
        Dim itemIndex As Object
        msgAnswer = ""
        txtAnswer.Text = msgAnswer
        chord.ClearNotes()
        If RadioButton4.Checked Then
            ' Picks an index from 0 to Count - 1, while RandInt(r1, r2) picks the root from the
            ' configured range.
            itemIndex = RandInt(0, lstItems.Items.Count - 1)
            BuildNote(RandInt(r1, r2))
            msgAnswer = chord.msg & chord.msgBO
        ElseIf RadioButton5.Checked Then
            itemIndex = RandInt(0, lstItems.Items.Count - 1)
            BuildInterval(RandInt(r1, r2), lstItems.Items(itemIndex))
            msgAnswer = chord.msg & chord.msgBO
        ElseIf RadioButton6.Checked Then
            itemIndex = RandInt(0, lstItems.Items.Count - 1)
            BuildChord(RandInt(r1, r2), lstItems.Items(itemIndex))
            msgAnswer = chord.msg & chord.msgBO
        End If
        btnPlay.Focus()
        ' Calling the click handler directly clears txtAnswer and plays the new notes right away.
        btnPlay_Click(Nothing, Nothing)
    End Sub

    Private Function RandInt(ByVal low As Integer, ByVal high As Integer) As Integer
        'Generates random integers between low and high inclusive
        RandInt = Int(rr.NextDouble * (high - low) + low + 0.5) 'Rounds to integer
    End Function

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Process.Start(Application.StartupPath & "\ET1Help.htm")
    End Sub
End Class
