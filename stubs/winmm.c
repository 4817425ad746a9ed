/* Stand-in for the Windows MIDI output of winmm.dll, which is not to be had off Windows.
   It plays no sound: each call prints one line to standard output, so a run shows what the
   program sends. Built as libwinmm.so beside EarTraining.exe, where Mono loads it for "winmm.dll". */
#include <stdio.h>

int midiOutOpen(int *lphMidiOut, int uDeviceID, int dwCallback, int dwInstance, int dwFlags)
{
    *lphMidiOut = 1;
    printf("midiOutOpen %d\n", uDeviceID);
    fflush(stdout);
    return 0;
}

int midiOutShortMsg(int hMidiOut, int dwMsg)
{
    printf("midiOutShortMsg %02X %02X %02X\n", dwMsg & 0xFF, (dwMsg >> 8) & 0xFF, (dwMsg >> 16) & 0xFF);
    fflush(stdout);
    return 0;
}

int midiOutClose(int hMidiOut)
{
    printf("midiOutClose\n");
    fflush(stdout);
    return 0;
}
