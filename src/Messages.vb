''' <summary>
''' Holds the display names for notes, intervals and chords; Utilities fills the list from these
''' variables and matches the selected text against the same variables, so editing a string changes
''' display and lookup together.
''' </summary>
Module Messages
    ''' <summary>
    ''' Lists the note names in semitone order from C, so index 0 to 11 is the offset above C.
    ''' </summary>
    Public Scale() As String = {"C", "C Sharp", "D", "D Sharp", "E", "F", "F Sharp", "G", "G Sharp", "A", "A Sharp", "B"}
    Public msgC As String = "C"
    Public msgCs As String = "C Sharp"
    Public msgD As String = "D"
    Public msgDs As String = "D Sharp"
    Public msgE As String = "E"
    Public msgF As String = "F"
    Public msgFs As String = "F Sharp"
    Public msgG As String = "G"
    Public msgGs As String = "G Sharp"
    Public msgA As String = "A"
    Public msgAs As String = "A Sharp"
    Public msgB As String = "B"

    ''' <summary>
    ''' Interval names run in order of size, matching the semitone counts BuildInterval passes, 1
    ''' through 17 and then 21.
    ''' </summary>
    Public msgm2 As String = "Minor Second"
    Public msg2 As String = "Major Second"
    Public msgm3 As String = "Minor Third"
    Public msg3 As String = "Major Third"
    Public msg4 As String = "Perfect Fourth"
    Public msgm5 As String = "Flatted Fifth"
    Public msg5 As String = "Perfect Fifth"
    Public msgm6 As String = "Minor Sixth"
    Public msg6 As String = "Sixth"
    Public msgm7 As String = "Minor Seventh"
    Public msg7 As String = "Major Seventh"
    Public msg8 As String = "Octave"
    Public msgm9 As String = "Flatted Ninth"
    Public msg9 As String = "Ninth"
    Public msgm10 As String = "Sharped Ninth"
    Public msg10 As String = "Tenth"
    Public msg11 As String = "Eleventh"
    Public msg13 As String = "Thirteenth"

    Public msgMajor As String = "Major"
    Public msgMinor As String = "Minor"
    Public msgDim As String = "Diminished"
    ''' <summary>
    ''' Shares its text with msg7, as msgMinor7 does with msgm7; the interval and chord lists are
    ''' never filled at once.
    ''' </summary>
    Public msgMajor7 As String = "Major Seventh"
    Public msgDom As String = "Dominant Seventh"
    Public msgMinor7 As String = "Minor Seventh"
    Public msgDim7 As String = "Diminished Seventh"

End Module
