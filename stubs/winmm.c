/* Stand-in for Windows' winmm.dll MIDI output (a device that can't be had here), built as
   libwinmm.so, which Mono loads for "winmm.dll". The output devices are the names that
   QUABETRO_MIDI_DEVICES lists, separated by ';' (unset: no device). Each message sent to an open
   device is appended to the file QUABETRO_MIDI_LOG names, as "<device>: <status> <data1> <data2>"
   in hex, and a reset as "<device>: reset". */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define MMSYSERR_BADDEVICEID 2
#define MMSYSERR_INVALHANDLE 5

#pragma pack(push, 1)
typedef struct {
    uint16_t wMid, wPid;
    uint32_t vDriverVersion;
    char szPname[32];
    uint16_t wTechnology, wVoices, wNotes, wChannelMask;
    uint32_t dwSupport;
} MIDIOUTCAPSA;
#pragma pack(pop)

/* Copies device id's name into name (when given); 0 when there is no such device. */
static int device_name(unsigned id, char *name, size_t size) {
    const char *p = getenv("QUABETRO_MIDI_DEVICES");
    if (p == NULL || *p == '\0') return 0;
    for (unsigned n = 0;; n++) {
        const char *end = strchr(p, ';');
        size_t len = end ? (size_t)(end - p) : strlen(p);
        if (n == id) {
            if (name != NULL) {
                if (len >= size) len = size - 1;
                memcpy(name, p, len);
                name[len] = '\0';
            }
            return 1;
        }
        if (end == NULL) return 0;
        p = end + 1;
    }
}

static void log_line(int handle, const char *text) {
    char name[32];
    const char *path = getenv("QUABETRO_MIDI_LOG");
    if (path == NULL || !device_name((unsigned)handle - 1, name, sizeof name)) return;
    FILE *f = fopen(path, "a");
    if (f == NULL) return;
    fprintf(f, "%s: %s\n", name, text);
    fclose(f);
}

int midiOutGetNumDevs(void) {
    unsigned n = 0;
    while (device_name(n, NULL, 0)) n++;
    return (int)n;
}

int midiOutGetDevCapsA(unsigned id, MIDIOUTCAPSA *caps, unsigned size) {
    MIDIOUTCAPSA c;
    memset(&c, 0, sizeof c);
    if (!device_name(id, c.szPname, sizeof c.szPname)) return MMSYSERR_BADDEVICEID;
    c.wTechnology = 1; /* MOD_MIDIPORT */
    c.wChannelMask = 0xFFFF;
    memcpy(caps, &c, size < sizeof c ? size : sizeof c);
    return 0;
}

/* The handle is the device id plus one. */
int midiOutOpen(int *handle, unsigned id, intptr_t callback, intptr_t instance, unsigned flags) {
    if (!device_name(id, NULL, 0)) return MMSYSERR_BADDEVICEID;
    *handle = (int)id + 1;
    return 0;
}

int midiOutShortMsg(int handle, int message) {
    char text[16];
    if (handle < 1 || !device_name((unsigned)handle - 1, NULL, 0)) return MMSYSERR_INVALHANDLE;
    snprintf(text, sizeof text, "%02X %02X %02X", message & 0xFF, (message >> 8) & 0xFF, (message >> 16) & 0xFF);
    log_line(handle, text);
    return 0;
}

int midiOutReset(int handle) {
    if (handle < 1 || !device_name((unsigned)handle - 1, NULL, 0)) return MMSYSERR_INVALHANDLE;
    log_line(handle, "reset");
    return 0;
}

int midiOutClose(int handle) {
    return handle < 1 || !device_name((unsigned)handle - 1, NULL, 0) ? MMSYSERR_INVALHANDLE : 0;
}

int midiOutGetErrorTextA(int error, char *text, unsigned size) {
    if (text == NULL || size == 0) return 0;
    snprintf(text, size, "MIDI error %d", error);
    return 0;
}
