Imports NUnit.Framework

''' <summary>
''' The rules that the jobs rest on: what each list entry builds, the order of reversed notes and
''' the bass note and octave text.
''' </summary>
Public Class ChordBuilderTests

    ''' <summary>Each interval of the list with its semitones above the root.</summary>
    Friend Shared ReadOnly Intervals As New Dictionary(Of String, Integer) From {
        {"Minor Second", 1}, {"Major Second", 2}, {"Minor Third", 3}, {"Major Third", 4},
        {"Perfect Fourth", 5}, {"Flatted Fifth", 6}, {"Perfect Fifth", 7}, {"Minor Sixth", 8},
        {"Sixth", 9}, {"Minor Seventh", 10}, {"Major Seventh", 11}, {"Octave", 12},
        {"Flatted Ninth", 13}, {"Ninth", 14}, {"Sharped Ninth", 15}, {"Tenth", 16},
        {"Eleventh", 17}, {"Thirteenth", 21}}

    ''' <summary>Each chord of the list with its notes' semitones above the root.</summary>
    Friend Shared ReadOnly Chords As New Dictionary(Of String, Integer()) From {
        {"Major", {0, 4, 7}}, {"Minor", {0, 3, 7}}, {"Diminished", {0, 3, 6}},
        {"Major Seventh", {0, 4, 7, 11}}, {"Dominant Seventh", {0, 4, 7, 10}},
        {"Minor Seventh", {0, 3, 7, 10}}, {"Diminished Seventh", {0, 3, 6, 9}}}

    ''' <summary>
    ''' Reads the shared field on every access, so each test sees the builder that NewChord put
    ''' there just before it.
    ''' </summary>
    Private Shared ReadOnly Property Chord As EarTraining.ChordBuilder
        Get
            Return EarTraining.Utilities.chord
        End Get
    End Property

    ''' <summary>
    ''' Gives each test a new, empty ChordBuilder, so notes and text left by one test cannot reach
    ''' the next. ReverseNotesTurnsTheOrderAround relies on this when it first reverses an empty
    ''' list.
    ''' </summary>
    <SetUp>
    Public Sub NewChord()
        EarTraining.Utilities.chord = New EarTraining.ChordBuilder
    End Sub

    <Test>
    Public Sub EachNoteNameMapsToTheOctaveOfMiddleC()
        ' Scale is indexed by pitch class from 0, so Scale(i) must build 60 + i. For example, i =
        ' 11 names B and must give 71.
        For i = 0 To 11
            ' Clearing between builds keeps each assertion down to the one note just built.
            Chord.ClearNotes()
            EarTraining.Utilities.BuildNote(EarTraining.Messages.Scale(i))
            Assert.That(Chord.Notes, [Is].EqualTo({60 + i}))
        Next
    End Sub

    <Test>
    Public Sub EachIntervalIsBuiltAndNamedWithItsSemitones()
        For Each interval In Intervals
            Chord.ClearNotes()
            ' Each interval is built above root 60. For example, Thirteenth (21) must give {60,
            ' 81].
            EarTraining.Utilities.BuildInterval(60, interval.Key)
            ' EqualTo compares order as well as values, so the root must come first. The key is
            ' passed as the message to name the failing entry.
            Assert.That(Chord.Notes, [Is].EqualTo({60, 60 + interval.Value}), interval.Key)
            Assert.That(Chord.msg, [Is].EqualTo(interval.Key))
        Next
    End Sub

    <Test>
    Public Sub EachChordIsBuiltAndNamedWithItsSteps()
        For Each item In Chords
            Chord.ClearNotes()
            EarTraining.Utilities.BuildChord(60, item.Key)
            ' The expected notes follow the step order, so the chord must be built lowest first.
            ' For example, Major gives {60, 64, 67}.
            Assert.That(Chord.Notes, [Is].EqualTo(item.Value.Select(Function(s) 60 + s)), item.Key)
            Assert.That(Chord.msg, [Is].EqualTo(item.Key))
        Next
    End Sub

    <Test>
    Public Sub ReverseNotesTurnsTheOrderAround()
        Chord.ReverseNotes()
        Assert.That(Chord.Notes, [Is].Empty)
        EarTraining.Utilities.BuildChord(60, "Dominant Seventh")
        Chord.ReverseNotes()
        ' Dominant Seventh from 60 builds 60, 64, 67, 70, and reversing it gives the highest note
        ' first.
        Assert.That(Chord.Notes, [Is].EqualTo({70, 67, 64, 60}))
    End Sub

    <Test>
    Public Sub BassNoteAndOctaveTextNameTheLowestNote()
        ' The interval runs from 73 up to 77, and the bass is the lower note, 73. Since 73 Mod 12
        ' = 1 is C Sharp and 73 \ 12 = 6, the text reads octave 6.
        EarTraining.Utilities.BuildInterval(73, "Major Third")
        Assert.That(Chord.msgBO, [Is].EqualTo(", C Sharp Bass, octave 6"))
        Chord.ClearNotes()
        EarTraining.Utilities.BuildNote(59)
        ' For a single note, msg and msgBO together read "B, Octave 4", because 59 Mod 12 = 11 is
        ' B and 59 \ 12 = 4. There is no bass part, and Octave is capitalised here.
        Assert.That(Chord.msg & Chord.msgBO, [Is].EqualTo("B, Octave 4"))
    End Sub

End Class
