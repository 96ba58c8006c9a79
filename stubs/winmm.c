/* Stand-in for Windows' multimedia library winmm.dll, a device these machines lack. The build
 * makes it libwinmm.so beside IconMP3.exe, where Mono finds it for "winmm.dll", on non-Windows
 * only. It makes no sound. It answers the MCI string commands Class1 sends for one open device
 * (open, set, play [from], pause, resume, stop, close, status mode|position|length): the length
 * comes from the MPEG audio frame headers of the opened file, the position from a clock while
 * playing, and the mode turns to stopped at the end. It keeps the wave output volume for the
 * process. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define MCIERR_UNRECOGNIZED_KEYWORD 259
#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_FILE_NOT_FOUND 275

static char alias[64];          /* "" while nothing is open */
static long length_ms, base_ms; /* base_ms: the position when the clock last started or halted */
static double started;          /* the clock's time at the last play or resume */
static enum { STOPPED, PLAYING, PAUSED } mode;
static unsigned int volume = 0xFFFFFFFFu;

static double now_ms(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec * 1000.0 + t.tv_nsec / 1e6;
}

static long position(void)
{
    if (mode == PLAYING) {
        long p = base_ms + (long)(now_ms() - started);
        if (p < length_ms)
            return p;
        base_ms = length_ms;
        mode = STOPPED;
    }
    return base_ms;
}

static void start(long from)
{
    base_ms = from < length_ms ? from : length_ms;
    started = now_ms();
    mode = PLAYING;
}

/* Sums the duration of the MPEG audio frames, after an ID3v2 tag if there is one. */
static long mpeg_length_ms(FILE *f)
{
    static const int kbps[2][3][15] = {
        {{0, 32, 64, 96, 128, 160, 192, 224, 256, 288, 320, 352, 384, 416, 448},
         {0, 32, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320, 384},
         {0, 32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320}},
        {{0, 32, 48, 56, 64, 80, 96, 112, 128, 144, 160, 176, 192, 224, 256},
         {0, 8, 16, 24, 32, 40, 48, 56, 64, 80, 96, 112, 128, 144, 160},
         {0, 8, 16, 24, 32, 40, 48, 56, 64, 80, 96, 112, 128, 144, 160}}};
    static const int rates[3] = {44100, 48000, 32000};
    unsigned char h[10];
    double ms = 0;
    long pos = 0;
    if (fread(h, 1, 10, f) == 10 && memcmp(h, "ID3", 3) == 0)
        pos = 10 + ((h[6] & 127L) << 21 | (h[7] & 127L) << 14 | (h[8] & 127L) << 7 | (h[9] & 127L));
    while (fseek(f, pos, SEEK_SET) == 0 && fread(h, 1, 4, f) == 4) {
        int version = (h[1] >> 3) & 3, layer = (h[1] >> 1) & 3; /* layer 3 is Layer I, 1 is Layer III */
        int bitrate = h[2] >> 4, rate = (h[2] >> 2) & 3;
        if (h[0] != 0xFF || (h[1] & 0xE0) != 0xE0 || version == 1 || layer == 0 || bitrate == 0 ||
            bitrate == 15 || rate == 3) {
            pos++;
            continue;
        }
        int mpeg1 = version == 3, padding = (h[2] >> 1) & 1;
        int samples = layer == 3 ? 384 : (layer == 1 && !mpeg1) ? 576 : 1152;
        rate = rates[rate] >> (mpeg1 ? 0 : version == 2 ? 1 : 2);
        bitrate = kbps[!mpeg1][3 - layer][bitrate] * 1000;
        pos += layer == 3 ? (12L * bitrate / rate + padding) * 4 : samples / 8L * bitrate / rate + padding;
        ms += samples * 1000.0 / rate;
    }
    return (long)ms;
}

static int open_device(const char *args)
{
    char path[1024] = "";
    const char *name;
    FILE *f;
    if (*args == '"')
        sscanf(args + 1, "%1023[^\"]", path);
    else
        sscanf(args, "%1023s", path);
    name = strstr(args + strlen(path), " alias ");
    if (!name || sscanf(name + 7, "%63s", alias) != 1)
        return MCIERR_UNRECOGNIZED_KEYWORD;
    if (!(f = fopen(path, "rb"))) {
        alias[0] = 0;
        return MCIERR_FILE_NOT_FOUND;
    }
    length_ms = mpeg_length_ms(f);
    fclose(f);
    base_ms = 0;
    mode = STOPPED;
    return 0;
}

int mciSendStringA(const char *command, char *ret, unsigned int retlen, void *callback)
{
    char verb[16] = "", name[64] = "", rest[256] = "";
    long value = 0;
    (void)callback;
    sscanf(command, "%15s %63s %255[^\n]", verb, name, rest);
    if (!strcasecmp(verb, "open"))
        return open_device(command + 5);
    if (strcasecmp(verb, "set") && strcasecmp(verb, "play") && strcasecmp(verb, "pause") &&
        strcasecmp(verb, "resume") && strcasecmp(verb, "stop") && strcasecmp(verb, "close") &&
        strcasecmp(verb, "status"))
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (!alias[0] || strcasecmp(name, alias))
        return MCIERR_INVALID_DEVICE_NAME;
    if (!strcasecmp(verb, "set"))
        return strcasecmp(rest, "time format milliseconds") ? MCIERR_UNRECOGNIZED_KEYWORD : 0;
    if (!strcasecmp(verb, "play"))
        start(sscanf(rest, "from %ld", &value) == 1 ? value : position());
    else if (!strcasecmp(verb, "pause")) {
        value = position();
        if (mode == PLAYING) {
            base_ms = value;
            mode = PAUSED;
        }
    } else if (!strcasecmp(verb, "resume")) {
        if (mode == PAUSED)
            start(base_ms);
    } else if (!strcasecmp(verb, "stop")) {
        base_ms = position();
        mode = STOPPED;
    } else if (!strcasecmp(verb, "close"))
        alias[0] = 0;
    else {
        value = position();
        if (!strcasecmp(rest, "mode"))
            snprintf(ret, retlen, "%s", mode == PLAYING ? "playing" : mode == PAUSED ? "paused" : "stopped");
        else if (!strcasecmp(rest, "position") || !strcasecmp(rest, "length"))
            snprintf(ret, retlen, "%ld", rest[0] == 'p' || rest[0] == 'P' ? value : length_ms);
        else
            return MCIERR_UNRECOGNIZED_KEYWORD;
    }
    return 0;
}

unsigned int waveOutGetVolume(void *device, unsigned int *level)
{
    (void)device;
    *level = volume;
    return 0;
}

unsigned int waveOutSetVolume(void *device, unsigned int level)
{
    (void)device;
    volume = level;
    return 0;
}
