/* Stands in for winmm.dll: mciSendStringA for the waveaudio recording that Module1 drives
   (open new … alias, set, record, pause, resume, stop, save <file>, close), and the calls that
   NAudio 1.10.0's WaveIn makes to list input devices (waveInGetNumDevs, waveInGetDevCapsA).
   There is no sound input here: "save" writes a WAV of silence as long as the recording ran
   (wall clock, pauses left out). The one input device is named by $STANDIN_MIC_NAME;
   $STANDIN_MICS=0 takes it away. */
#include <stdint.h>
#include <stdlib.h>
#include <time.h>
#include "winpath.h"

#define MIC_NAME "Microphone (USB Audio Device)"

static struct {
    char alias[64];
    int open, recording, rate, bits, channels;
    double start, seconds;
} dev;

static double now(void)
{
    struct timespec t;

    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

static void put(FILE *f, uint32_t v, int bytes)
{
    while (bytes--)
        fputc(v & 0xff, f), v >>= 8;
}

static int save(const char *file)
{
    char path[4096], buf[4096];
    int frame = dev.channels * dev.bits / 8;
    uint32_t size = (uint32_t)((dev.seconds + (dev.recording ? now() - dev.start : 0)) * dev.rate + 0.5) * frame;
    FILE *f;

    winpath(file, path, sizeof path);
    if (!(f = fopen(path, "wb")))
        return 286; /* MCIERR_FILE_NOT_SAVED */
    fputs("RIFF", f), put(f, 36 + size, 4), fputs("WAVEfmt ", f);
    put(f, 16, 4), put(f, 1, 2), put(f, dev.channels, 2), put(f, dev.rate, 4);
    put(f, dev.rate * frame, 4), put(f, frame, 2), put(f, dev.bits, 2);
    fputs("data", f), put(f, size, 4);
    memset(buf, dev.bits == 8 ? 0x80 : 0, sizeof buf);
    for (; size > sizeof buf; size -= sizeof buf)
        fwrite(buf, 1, sizeof buf, f);
    fwrite(buf, 1, size, f);
    return fclose(f) ? 286 : 0;
}

/* Returns 0 or an MCI error number, as mciSendString does. */
int mciSendStringA(const char *command, char *ret, unsigned retlen, int callback)
{
    char cmd[4096], *verb, *name, *rest, *w, *v, *end;

    if (ret && retlen)
        ret[0] = 0;
    snprintf(cmd, sizeof cmd, "%s", command);
    verb = strtok_r(cmd, " ", &rest);
    name = strtok_r(NULL, " ", &rest);
    if (!verb || !name)
        return 261; /* MCIERR_UNRECOGNIZED_COMMAND */
    if (!strcasecmp(verb, "open")) {
        if (dev.open)
            return 289; /* MCIERR_DUPLICATE_ALIAS */
        while ((w = strtok_r(NULL, " ", &rest)) && strcasecmp(w, "alias"))
            ;
        snprintf(dev.alias, sizeof dev.alias, "%s", (w && (w = strtok_r(NULL, " ", &rest))) ? w : name);
        /* A new waveaudio device starts as 11.025 kHz 8-bit mono until "set" changes it. */
        dev.open = 1, dev.recording = 0, dev.seconds = 0;
        dev.rate = 11025, dev.bits = 8, dev.channels = 1;
        return 0;
    }
    if (!dev.open || strcasecmp(name, dev.alias))
        return 263; /* MCIERR_INVALID_DEVICE_NAME */
    if (!strcasecmp(verb, "set")) {
        while ((w = strtok_r(NULL, " ", &rest)) && (v = strtok_r(NULL, " ", &rest))) {
            if (!strcasecmp(w, "samplespersec"))
                dev.rate = atoi(v);
            else if (!strcasecmp(w, "bitspersample"))
                dev.bits = atoi(v);
            else if (!strcasecmp(w, "channels"))
                dev.channels = atoi(v);
        }
    } else if (!strcasecmp(verb, "record") || !strcasecmp(verb, "resume")) {
        if (!dev.recording)
            dev.start = now(), dev.recording = 1;
    } else if (!strcasecmp(verb, "pause") || !strcasecmp(verb, "stop")) {
        if (dev.recording)
            dev.seconds += now() - dev.start, dev.recording = 0;
    } else if (!strcasecmp(verb, "save")) {
        /* The rest of the command is the file name, less the "wait"/"notify" flags. */
        while (*rest == ' ')
            rest++;
        for (end = rest + strlen(rest);; end = w) {
            while (end > rest && end[-1] == ' ')
                end--;
            *end = 0;
            if (!(w = strrchr(rest, ' ')) || (strcasecmp(w + 1, "wait") && strcasecmp(w + 1, "notify")))
                break;
        }
        if (*rest == '"' && end > rest + 1 && end[-1] == '"')
            rest++, end[-1] = 0;
        else if (strchr(rest, ' '))
            return 259; /* MCIERR_UNRECOGNIZED_KEYWORD: an unquoted name ends at its first space */
        return save(rest);
    } else if (!strcasecmp(verb, "close"))
        dev.open = 0, dev.recording = 0;
    else
        return 261;
    return 0;
}

/* The number of input devices: $STANDIN_MICS, default 1. */
static unsigned mics(void)
{
    const char *count = getenv("STANDIN_MICS");

    return count ? (unsigned)atoi(count) : 1;
}

unsigned waveInGetNumDevs(void)
{
    return mics();
}

/* WAVEINCAPS2A, as NAudio's WaveInCapabilities lays it out (Ansi on Mono). */
struct caps {
    uint16_t mid, pid;
    uint32_t driver_version;
    char name[32];
    uint32_t formats;
    uint16_t channels, reserved;
    unsigned char guids[3][16];
};

unsigned waveInGetDevCapsA(uintptr_t device, void *out, unsigned size)
{
    struct caps c = { 1, 101, 0x0a00, "", 0xfffff, 1, 0 }; /* as Windows' own WDM audio driver: MM_MICROSOFT, MM_MSFT_WDMAUDIO_WAVEIN, every standard format */
    const char *name = getenv("STANDIN_MIC_NAME");

    if ((device != 0 && device != (uintptr_t)-1) || !mics()) /* device 0 or WAVE_MAPPER */
        return 2; /* MMSYSERR_BADDEVICEID */
    snprintf(c.name, sizeof c.name, "%s", name ? name : MIC_NAME);
    memcpy(out, &c, size < sizeof c ? size : sizeof c);
    return 0;
}
