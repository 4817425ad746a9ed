''' <summary>
''' Loads stored settings into numeric controls and shows each value in a label that follows the
''' control as it changes. Close writes the values back, saves them, calls Form1.InitializeForm1 and
''' disposes the form. Cancel, which Escape also triggers, disposes the form without writing
''' anything. Root values are shown as a note name and octave computed from the number. The load
''' code and the change handlers share the message prefixes and ConvertToNoteName to build the same
''' label text.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Label prefixes; each label reads prefix, then value, then a suffix such as " sec:" or ":".
    ''' </summary>
    Private msgDelay As String = "Delay between notes = "
    Private msgNoteDuration As String = "Note duration = "
    Private msgPatch As String = "Patch (instrument) = "
    Private msgVelocity As String = "Velocity (volume) = "
    Private msgChannel As String = "MIDI Channel = "
    Private msgRoot1 As String = "Lowest root for guesses "
    Private msgRoot2 As String = "Highest root for guesses "
    Private msgRoot As String = "Root for playing intervals/chords "
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set up escape button.
        CancelButton = btnCancel
        ' Populate controls.
        nudChannel.Value = Settings.Default.Channel
        ' Assigning Value raises ValueChanged only when the value differs from the current one, so
        ' the labels are written again explicitly below; a stored value outside a control's
        ' Minimum/Maximum makes this assignment throw.
        nudDelay.Value = Settings.Default.Delay
        nudNoteDuration.Value = Settings.Default.NoteDuration
        nudPatch.Value = Settings.Default.Patch
        nudRoot.Value = Settings.Default.R0
        nudRoot1.Value = Settings.Default.R1
        nudRoot2.Value = Settings.Default.R2
        nudVelocity.Value = Settings.Default.Velocity
        ' Write messages with initial values.
        lDelay.Text = msgDelay + nudDelay.Value.ToString + " sec:"
        lNoteDuration.Text = msgNoteDuration + nudNoteDuration.Value.ToString + " sec:"
        lPatch.Text = msgPatch + nudPatch.Value.ToString + ":"
        lVelocity.Text = msgVelocity + nudVelocity.Value.ToString + ":"
        lChannel.Text = msgChannel + nudChannel.Value.ToString + ":"
        lRoot.Text = msgRoot + ConvertToNoteName(CInt(nudRoot.Value))
        lRoot1.Text = msgRoot1 + ConvertToNoteName(CInt(nudRoot1.Value))
        lRoot2.Text = msgRoot2 + ConvertToNoteName(CInt(nudRoot2.Value))
    End Sub

    ''' <summary>
    ''' Expects a non-negative note number: Mod 12 picks the pitch name and the whole part of
    ''' note/12 gives the octave, e.g. 61 gives index 1 (msgCs) and octave 5.
    ''' </summary>
    Private Function ConvertToNoteName(note As Integer) As String
        Dim listOfNotes() As String =
            {Messages.msgC, Messages.msgCs, Messages.msgD,
            Messages.msgDs, Messages.msgE, Messages.msgF,
            Messages.msgFs, Messages.msgG, Messages.msgGs,
            Messages.msgA, Messages.msgAs, Messages.msgB}

        ' Int truncates the Double from "/" (61/12 = 5.083 becomes 5); integer division "\" would
        ' give the same result for non-negative input.
        Return "(" + listOfNotes(note Mod 12) + ", Octave " + CStr(Int(note / 12)) + "):"

    End Function


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Save settings.
        Settings.Default.Channel = CInt(nudChannel.Value)
        ' NumericUpDown.Value is Decimal, so Delay and NoteDuration keep fractions through CDbl,
        ' while CInt rounds the other values to whole numbers.
        Settings.Default.Delay = CDbl(nudDelay.Value)
        Settings.Default.NoteDuration = CDbl(nudNoteDuration.Value)
        Settings.Default.Patch = CInt(nudPatch.Value)
        Settings.Default.R0 = CInt(nudRoot.Value)
        Settings.Default.R1 = CInt(nudRoot1.Value)
        Settings.Default.R2 = CInt(nudRoot2.Value)
        Settings.Default.Velocity = CInt(nudVelocity.Value)

        ' Save everything.
        Settings.Default.Save()

        ' Reached only on the Close path after Save, so Cancel never triggers it.
        Form1.InitializeForm1()

        ' Close form.
        Dispose()

    End Sub

    ''' <summary>
    ''' Discards every edit, because Settings are assigned only in btnClose_Click.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Close form.
        Dispose()
    End Sub

    ''' <summary>
    ''' Each ValueChanged handler rebuilds its label the same way as Form2_Load, so the label always
    ''' matches its control.
    ''' </summary>
    Private Sub nudRoot1_ValueChanged(sender As Object, e As EventArgs) Handles nudRoot1.ValueChanged
        lRoot1.Text = msgRoot1 + ConvertToNoteName(CInt(nudRoot1.Value))
    End Sub

    Private Sub nudRoot2_ValueChanged(sender As Object, e As EventArgs) Handles nudRoot2.ValueChanged
        lRoot2.Text = msgRoot2 + ConvertToNoteName(CInt(nudRoot2.Value))
    End Sub

    Private Sub nudRoot_ValueChanged(sender As Object, e As EventArgs) Handles nudRoot.ValueChanged
        lRoot.Text = msgRoot + ConvertToNoteName(CInt(nudRoot.Value))
    End Sub

    Private Sub nudDelay_ValueChanged(sender As Object, e As EventArgs) Handles nudDelay.ValueChanged
        lDelay.Text = msgDelay + nudDelay.Value.ToString + " sec:"
    End Sub

    Private Sub nudNoteDuration_ValueChanged(sender As Object, e As EventArgs) Handles nudNoteDuration.ValueChanged
        lNoteDuration.Text = msgNoteDuration + nudNoteDuration.Value.ToString + " sec:"
    End Sub

    Private Sub nudPatch_ValueChanged(sender As Object, e As EventArgs) Handles nudPatch.ValueChanged
        lPatch.Text = msgPatch + nudPatch.Value.ToString + ":"
    End Sub

    Private Sub nudVelocity_ValueChanged(sender As Object, e As EventArgs) Handles nudVelocity.ValueChanged
        lVelocity.Text = msgVelocity + nudVelocity.Value.ToString + ":"
    End Sub

    Private Sub nudChannel_ValueChanged(sender As Object, e As EventArgs) Handles nudChannel.ValueChanged
        lChannel.Text = msgChannel + nudChannel.Value.ToString + ":"
    End Sub

    Private Sub btnPlay_Click(sender As Object, e As EventArgs)
        Dim cb As New ChordBuilder()
    End Sub

End Class
