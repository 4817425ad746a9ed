' Wraps the winmm MIDI output calls around one module-level handle, so the program can open a
' device, pick a patch and switch notes on and off. OpenMIDIOut must run before any note or patch
' call, since every send uses handleMidiOut. Note messages pass through ExecuteMidiOutShortMsg,
' which packs status, note and velocity into the single-integer short-message format.
Imports System.Runtime.InteropServices
Module MIDI_CMDS
    <DllImport("winmm.dll", SetLastError:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, EntryPoint:="midiOutOpen", ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function midiOutOpen(ByRef lphMidiOut As IntPtr, ByVal uDeviceID As Integer, ByVal dwCallback As Integer, ByVal dwInstance As Integer, ByVal dwFlags As Integer) As Integer
    End Function
    <DllImport("winmm.dll", SetLastError:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, EntryPoint:="midiOutShortMsg", ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function midiOutShortMsg(ByVal hMidiOut As IntPtr, ByVal dwMsg As Integer) As Integer
    End Function
    <DllImport("winmm.dll", SetLastError:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, EntryPoint:="midiOutClose", ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function midiOutClose(ByVal hMidiOut As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' handleMidiOut is zero whenever no device is open; ret takes the latest winmm return code.
    ''' </summary>
    Private handleMidiOut As IntPtr, ret As Integer, Note As Integer
    Public Sub NoteOn(ch As Integer, Note As Integer, vel As Integer)
        ' Sending a note-off first makes a repeated NoteOn restart the note instead of stacking on
        ' one still sounding.
        StopNote(ch, Note, vel)
        PlayNote(ch, Note, vel)
    End Sub
    Public Sub NoteOff(ch As Integer, Note As Integer, vel As Integer)
        StopNote(ch, Note, vel)
    End Sub
    Public Sub SetPatch(instrument As Integer)
        ' Program change on channel 0 only: status &HC0 in the low byte, instrument number in the
        ' second byte.
        ret = midiOutShortMsg(handleMidiOut, instrument * &H100 + &HC0)
    End Sub
    Public Sub OpenMIDIOut()
        ' Device -1 selects the winmm MIDI mapper, and the patch is then reset to 0.
        OpenMIDIOut(-1)
        Dim patch = 0
        ret = midiOutShortMsg(handleMidiOut, patch * &H100 + &HC0)
    End Sub
    Public Sub CloseMIDIOut(Cancel As Integer)
        CloseMIDIOut()
    End Sub
    Public Function OpenMIDIOut(dev_id As Integer) As Integer
        ' Closing first keeps a second open from abandoning the previous handle.
        CloseMIDIOut()
        ret = midiOutOpen(handleMidiOut, dev_id, 0, 0, 0)
        ' Yields -1 (True) when a handle was obtained and 0 otherwise.
        OpenMIDIOut = -1 And (Not (handleMidiOut = 0))
    End Function
    Public Sub CloseMIDIOut()
        If Not (handleMidiOut = 0) Then
            ret = midiOutClose(handleMidiOut)
            ' Zeroing the handle makes later CloseMIDIOut calls no-ops until a device is opened
            ' again.
            handleMidiOut = 0
        End If
    End Sub
    Public Sub PlayNote(Ch As Integer, nn As Integer, vel As Integer)
        ExecuteMidiOutShortMsg(&H90 + Ch, nn, vel)
    End Sub
    Private Sub ExecuteMidiOutShortMsg(b1 As Integer, b2 As Integer, b3 As Integer)
        ret = midiOutShortMsg(handleMidiOut, PackDword(0, b3, b2, b1))
    End Sub
    Private Function PackDword(i1 As Integer, i2 As Integer, i3 As Integer, i4 As Integer) As Long
        ' i1 is ignored, so the top byte is always zero; PlayNote(0, 60, 100) packs &H90 +
        ' 60*&H100 + 100*&H10000 = &H643C90.
        PackDword = i2 * &H10000 + i3 * &H100 + i4
    End Function
    Public Sub StopNote(Ch As Integer, nn As Integer, vel As Integer)
        ExecuteMidiOutShortMsg(&H80 + Ch, nn, vel)
    End Sub

End Module
