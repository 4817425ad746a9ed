''' <summary>
''' Builds lists of note numbers for chords, intervals or single notes, and sets msg to a label
''' chosen by chord type, interval size or pitch class. Each chord method passes BuildChord the
''' semitone gaps between successive notes. Notes build up across calls until ClearNotes is called.
''' The bass text in msgBO comes from BassNote and Bassoctave, which scan chord.Notes rather than
''' this instance's Notes.
''' </summary>
Public Class ChordBuilder
    Public Notes As New ArrayList
    Public msg As String
    Public msgBO As String

    ''' <summary>
    ''' Adds the root, then each running sum of the steps; for root 60 and steps {4, 3} the list
    ''' gains 60, 64 and 67.
    ''' </summary>
    Private Sub BuildChord(note As Integer, StepsToNextNote() As Integer) 'helper function for the compound ChordBuilders
        Notes.Add(note)
        For n = 0 To StepsToNextNote.Length - 1
            note += StepsToNextNote(n)
            Notes.Add(note)
        Next
        msgBO = ", " & chord.BassNote() & " Bass, octave " & chord.Bassoctave()
    End Sub
    Public Sub ReverseNotes()
        ' temp is filled back to front, then copied over Notes in order; with no notes, neither
        ' loop runs.
        Dim temp(Notes.Count - 1), n As Integer
        For n = 0 To Notes.Count - 1
            temp(Notes.Count - 1 - n) = Notes.Item(n)
        Next
        For n = 0 To Notes.Count - 1
            Notes.Item(n) = temp(n)
        Next
    End Sub
    Public Sub ClearNotes()
        Notes.Clear()
    End Sub
    Private Function BassNote() As String 'used to find the lowest note played so I know what to display about bass note
        Dim n, Bn As Integer
        ' Starting at 255 means the lowest note below 255 wins; if chord.Notes is empty, 255 is
        ' used.
        Bn = 255
        For n = 0 To chord.Notes.Count - 1
            If chord.Notes(n) < Bn Then Bn = chord.Notes(n)
        Next
        ' Mod 12 gives the pitch class; for example, 62 Mod 12 = 2.
        BassNote = Scale(Bn Mod 12)
    End Function
    Private Function Bassoctave() As Integer
        Dim n, Bn As Integer
        Bn = 255
        For n = 0 To chord.Notes.Count - 1
            If chord.Notes(n) < Bn Then Bn = chord.Notes(n)
        Next
        ' For 62, 62 / 12 is about 5.17, and Int gives octave 5.
        Bassoctave = Int(Bn / 12)
    End Function
#Region "Chord Functions"
    Public Sub Note(root As Integer) 'this just adds a note for arpeggios
        Notes.Add(root)
        ' The label depends only on the pitch class, so 61 and 73 both pick msgCs.
        Select Case root Mod 12
            Case 0 : msg = msgC
            Case 1 : msg = msgCs
            Case 2 : msg = msgD
            Case 3 : msg = msgDs
            Case 4 : msg = msgE
            Case 5 : msg = msgF
            Case 6 : msg = msgFs
            Case 7 : msg = msgG
            Case 8 : msg = msgGs
            Case 9 : msg = msgA
            Case 10 : msg = msgAs
            Case 11 : msg = msgB
        End Select
        msgBO = ", Octave " & chord.Bassoctave()
    End Sub
    Public Sub Interval(root As Integer, steps As Integer)
        BuildChord(root, {steps})
        ' Any step count without a Case, such as 18, leaves msg unchanged.
        Select Case steps
            Case 1 : msg = msgm2
            Case 2 : msg = msg2
            Case 3 : msg = msgm3
            Case 4 : msg = msg3
            Case 5 : msg = msg4
            Case 6 : msg = msgm5
            Case 7 : msg = msg5
            Case 8 : msg = msgm6
            Case 9 : msg = msg6
            Case 10 : msg = msgm7
            Case 11 : msg = msg7
            Case 12 : msg = msg8
            Case 13 : msg = msgm9
            Case 14 : msg = msg9
            Case 15 : msg = msgm10
            Case 16 : msg = msg10
            Case 17 : msg = msg11
            Case 21 : msg = msg13
        End Select
    End Sub
    Public Sub major(Root As Integer)
        BuildChord(Root, {4, 3})
        msg = msgMajor
    End Sub
    Public Sub minor(Root As Integer)
        BuildChord(Root, {3, 4})
        msg = msgMinor
    End Sub
    Public Sub diminished(Root As Integer)
        BuildChord(Root, {3, 3})
        msg = msgDim
    End Sub
    Public Sub major7(Root As Integer)
        BuildChord(Root, {4, 3, 4})
        msg = msgMajor7
    End Sub
    Public Sub dominant(Root As Integer)
        BuildChord(Root, {4, 3, 3})
        msg = msgDom
    End Sub
    Public Sub minor7(Root As Integer)
        BuildChord(Root, {3, 4, 3})
        msg = msgMinor7
    End Sub
    Public Sub diminished7(Root As Integer)
        BuildChord(Root, {3, 3, 3})
        msg = msgDim7
    End Sub
#End Region
End Class
