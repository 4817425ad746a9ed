/* Stand-in for the Windows MIDI output of winmm.dll, which is not to be had off Windows.
   It plays no sound: each call prints one line to standard output, so a run shows what the
   program sends. Built as libwinmm.so beside EarTraining.exe, where Mono loads it for "winmm.dll".
   As in winmm, a handle is pointer-sized: here the address of the open device, and a call with
   any other handle gets MMSYSERR_INVALHANDLE and prints nothing. */
#include <stdio.h>
#include <stdint.h>

#define MMSYSERR_INVALHANDLE 5
static int device;

int midiOutOpen(intptr_t *lphMidiOut, int uDeviceID, int dwCallback, int dwInstance, int dwFlags)
{
    *lphMidiOut = (intptr_t)&device;
    printf("midiOutOpen %d\n", uDeviceID);
    fflush(stdout);
    return 0;
}

int midiOutShortMsg(intptr_t hMidiOut, int dwMsg)
{
    if (hMidiOut != (intptr_t)&device)
        return MMSYSERR_INVALHANDLE;
    printf("midiOutShortMsg %02X %02X %02X\n", dwMsg & 0xFF, (dwMsg >> 8) & 0xFF, (dwMsg >> 16) & 0xFF);
    fflush(stdout);
    return 0;
}

int midiOutClose(intptr_t hMidiOut)
{
    if (hMidiOut != (intptr_t)&device)
        return MMSYSERR_INVALHANDLE;
    printf("midiOutClose\n");
    fflush(stdout);
    return 0;
}
