/* Stand-in for the MIDI output part of winmm.dll, which Form2 calls by P/Invoke; it is not the
   Windows library and plays nothing. There is one device, an open hands back handle 1, and each
   short message is printed on standard error as its status byte and data bytes in hex. */
#include <stdio.h>
#include <stdint.h>

int32_t midiOutGetNumDevs(void) { return 1; }

uint32_t midiOutOpen(uint32_t *hmo, int32_t id, int32_t cb, int32_t inst, int32_t flags)
{
    *hmo = 1;
    return 0;
}

uint32_t midiOutShortMsg(int32_t hmo, uint32_t msg)
{
    unsigned status = msg & 0xFF;
    if ((status & 0xE0) == 0xC0) /* program change and channel pressure carry one data byte */
        fprintf(stderr, "%02X %02X\n", status, (msg >> 8) & 0xFF);
    else
        fprintf(stderr, "%02X %02X %02X\n", status, (msg >> 8) & 0xFF, (msg >> 16) & 0xFF);
    return 0;
}

int32_t midiOutReset(int32_t hmo) { return 0; }

int32_t midiOutClose(uint32_t hmo) { return 0; }
