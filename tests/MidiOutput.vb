Imports System.Runtime.InteropServices

''' <summary>
''' Reads what the MIDI stand-in prints while an action runs, by pointing standard output (file
''' descriptor 1) at a temporary file for that time.
''' </summary>
Module MidiOutput
    <DllImport("libc")> Private Function dup(fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function creat(path As String, mode As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function close(fd As Integer) As Integer
    End Function

    Function Capture(action As Action) As String()
        Dim path = System.IO.Path.GetTempFileName()
        Dim saved = dup(1)
        Dim file = creat(path, &O644)
        dup2(file, 1)
        close(file)
        Try
            action()
        Finally
            dup2(saved, 1)
            close(saved)
        End Try
        Capture = System.IO.File.ReadAllLines(path)
        System.IO.File.Delete(path)
    End Function
End Module
