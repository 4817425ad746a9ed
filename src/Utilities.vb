''' <summary>
''' Fills the form's item list according to the checked radio button, turns a selected name into a
''' call on the shared chord object, and plays a list of note numbers through MIDI_CMDS. A note name
''' becomes a MIDI number from 60 to 71, an interval name a semitone count above a root, and a chord
''' name one of the chord object's builder methods. The chord field has to be assigned before any
''' Build call, and the MIDI device opened before PlayNotes. Names are compared with the Messages
''' variables, so list text and lookup stay in step.
''' </summary>
Module Utilities

    Public chord As ChordBuilder

    ''' <summary>
    ''' Blocks the calling thread: with three notes, Delay 50 and NoteDuration 1000 it returns after
    ''' 3*50 + 1000 = 1150 ms. Notes start one at a time, Delay apart, so Delay 0 sounds them
    ''' together and a larger value spreads them out.
    ''' </summary>
    Public Sub PlayNotes(ch As Integer, Notes As IList, vel As Integer, NoteDuration As Integer, Delay As Integer)
        Dim non As Integer
        Dim nof As Integer
        For Each non In Notes
            MIDI_CMDS.NoteOn(ch, non, vel)
            Threading.Thread.Sleep(Delay)
        Next
        Threading.Thread.Sleep(NoteDuration)
        ' All notes are released together after the hold, in list order.
        For Each nof In Notes
            MIDI_CMDS.NoteOff(ch, nof, vel)
        Next
    End Sub

    Public Sub FillItemsList(RadioButtons As Control.ControlCollection)
        Dim SelectedRadio As New RadioButton
        ' Stops at the first checked button; if none is checked SelectedRadio is left as the last
        ' control, and if the collection is empty no case below matches and the list stays as it
        ' was.
        For i = 0 To RadioButtons.Count - 1
            SelectedRadio = RadioButtons(i)
            If SelectedRadio.Checked = True Then
                Exit For
            End If
        Next
        ' Each Play mode and its Guess mode share the same item list.
        Select Case SelectedRadio.Text
            Case "Play Notes" : FillWithNotes()
            Case "Play Intervals" : FillWithIntervals()
            Case "Play Chords" : FillWithChords()
            Case "Guess Notes" : FillWithNotes()
            Case "Guess Intervals" : FillWithIntervals()
            Case "Guess Chords" : FillWithChords()
        End Select
    End Sub


    Private Sub FillWithNotes()
        ' Clearing first keeps repeated mode changes from appending duplicate entries.
        Form1.lstItems.Items.Clear()
        Form1.lstItems.Text = "Se&lect a note"
        With Form1.lstItems.Items
            .Add(msgC)
            .Add(msgCs)
            .Add(msgD)
            .Add(msgDs)
            .Add(msgE)
            .Add(msgF)
            .Add(msgFs)
            .Add(msgG)
            .Add(msgGs)
            .Add(msgA)
            .Add(msgAs)
            .Add(msgB)
        End With
    End Sub

    Private Sub FillWithIntervals()
        Form1.lstItems.Items.Clear()
        Form1.lstItems.Text = "Se&lect Choose an Interval"
        With Form1.lstItems.Items
            .Add(msgm2)
            .Add(msg2)
            .Add(msgm3)
            .Add(msg3)
            .Add(msg4)
            .Add(msgm5)
            .Add(msg5)
            .Add(msgm6)
            .Add(msg6)
            .Add(msgm7)
            .Add(msg7)
            .Add(msg8)
            .Add(msgm9)
            .Add(msg9)
            .Add(msgm10)
            .Add(msg10)
            .Add(msg11)
            .Add(msg13)
        End With
    End Sub

    Private Sub FillWithChords()
        Form1.lstItems.Items.Clear()
        Form1.lstItems.Text = "Se&lect Choose a Chord"
        With Form1.lstItems.Items
            .Add(msgMajor)
            .Add(msgMinor)
            .Add(msgDim)
            .Add(msgMajor7)
            .Add(msgDom)
            .Add(msgMinor7)
            .Add(msgDim7)
        End With
    End Sub

    Public Sub BuildNote(note As Object)
        ' An Integer is used as a MIDI note number as given; a name maps into the octave 60 to 71,
        ' C to B.
        If TypeOf (note) Is Integer Then
            chord.Note(note)
        Else
            Select Case note
                Case msgC : chord.Note(60)
                Case msgCs : chord.Note(61)
                Case msgD : chord.Note(62)
                Case msgDs : chord.Note(63)
                Case msgE : chord.Note(64)
                Case msgF : chord.Note(65)
                Case msgFs : chord.Note(66)
                Case msgG : chord.Note(67)
                Case msgGs : chord.Note(68)
                Case msgA : chord.Note(69)
                Case msgAs : chord.Note(70)
                Case msgB : chord.Note(71)
                ' The message names the list's selected item, not the note argument.
                Case Else : MsgBox(Form1.lstItems.SelectedItem.ToString + " does not exist")
            End Select
        End If
    End Sub

    Public Sub BuildInterval(root As Integer, IntervalType As String)
        ' The second argument to chord.Interval is the size in semitones above root: Perfect Fifth
        ' gives 7, Thirteenth 21, an octave plus 9.
        Select Case IntervalType
            Case msgm2 : chord.Interval(root, 1)
            Case msg2 : chord.Interval(root, 2)
            Case msgm3 : chord.Interval(root, 3)
            Case msg3 : chord.Interval(root, 4)
            Case msg4 : chord.Interval(root, 5)
            Case msgm5 : chord.Interval(root, 6)
            Case msg5 : chord.Interval(root, 7)
            Case msgm6 : chord.Interval(root, 8)
            Case msg6 : chord.Interval(root, 9)
            Case msgm7 : chord.Interval(root, 10)
            Case msg7 : chord.Interval(root, 11)
            Case msg8 : chord.Interval(root, 12)
            Case msgm9 : chord.Interval(root, 13)
            Case msg9 : chord.Interval(root, 14)
            Case msgm10 : chord.Interval(root, 15)
            Case msg10 : chord.Interval(root, 16)
            Case msg11 : chord.Interval(root, 17)
            Case msg13 : chord.Interval(root, 21)
            Case Else : MsgBox(Form1.lstItems.SelectedItem.ToString + " does not exist")
        End Select
    End Sub
    Public Sub BuildChord(root As Integer, ChordType As String)
        ' Unknown names reach the same message box as in BuildNote and BuildInterval.
        Select Case ChordType
            Case msgMajor : chord.major(root)
            Case msgMinor : chord.minor(root)
            Case msgDim : chord.diminished(root)
            Case msgMajor7 : chord.major7(root)
            Case msgMinor7 : chord.minor7(root)
            Case msgDom : chord.dominant(root)
            Case msgDim7 : chord.diminished7(root)
            Case Else : MsgBox(Form1.lstItems.SelectedItem.ToString + " does not exist")
        End Select
    End Sub

End Module
