/* Stand-in for winmm's MCI wave device (mciSendStringW, mciGetErrorStringW): the commands the
   recorder sends to a new waveaudio device. It records silence in the set format for as long as
   it is recording and saves it as a PCM WAV file. Strings are UTF-16 (Windows' wchar_t). */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define MCIERR_UNRECOGNIZED_KEYWORD 259
#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_DEVICE_OPEN 265
#define MCIERR_MISSING_STRING_ARGUMENT 269
#define MCIERR_BAD_INTEGER 270
#define MCIERR_MISSING_PARAMETER 273
#define MCIERR_FILE_NOT_SAVED 286
#define MCIERR_DEVICE_TYPE_REQUIRED 287

static const struct { unsigned int code; const char *text; } errors[] = {
    { MCIERR_UNRECOGNIZED_KEYWORD, "The command contains a parameter the device does not know." },
    { MCIERR_UNRECOGNIZED_COMMAND, "The device does not know this command." },
    { MCIERR_INVALID_DEVICE_NAME, "No open device has this name." },
    { MCIERR_DEVICE_OPEN, "A device with this name is already open." },
    { MCIERR_MISSING_STRING_ARGUMENT, "The command lacks a text value." },
    { MCIERR_BAD_INTEGER, "A value in the command is not a valid number." },
    { MCIERR_MISSING_PARAMETER, "The command lacks a parameter it needs." },
    { MCIERR_FILE_NOT_SAVED, "The file could not be saved." },
    { MCIERR_DEVICE_TYPE_REQUIRED, "Only new waveaudio devices can be opened." },
};

struct device {
    char alias[64];
    unsigned int rate, bits, channels;
    int recording;
    double started, recorded;   /* seconds */
};

static struct device devices[8];

static double now(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

static void to_utf8(const uint16_t *s, char *out, size_t size)
{
    size_t n = 0;
    while (*s && n + 4 < size) {
        uint32_t c = *s++;
        if (c >= 0xD800 && c < 0xDC00 && *s >= 0xDC00 && *s < 0xE000)
            c = 0x10000 + ((c - 0xD800) << 10) + (*s++ - 0xDC00);
        if (c < 0x80) out[n++] = c;
        else if (c < 0x800) { out[n++] = 0xC0 | c >> 6; out[n++] = 0x80 | (c & 0x3F); }
        else if (c < 0x10000) { out[n++] = 0xE0 | c >> 12; out[n++] = 0x80 | (c >> 6 & 0x3F); out[n++] = 0x80 | (c & 0x3F); }
        else { out[n++] = 0xF0 | c >> 18; out[n++] = 0x80 | (c >> 12 & 0x3F); out[n++] = 0x80 | (c >> 6 & 0x3F); out[n++] = 0x80 | (c & 0x3F); }
    }
    out[n] = 0;
}

static void put_text(uint16_t *buf, unsigned int size, const char *text)
{
    unsigned int i = 0;
    if (!buf || !size) return;
    for (; text[i] && i + 1 < size; i++) buf[i] = (unsigned char)text[i];
    buf[i] = 0;
}

/* Next word; a word in double quotes may hold spaces. */
static char *word(char **p)
{
    char *s = *p, *w;
    while (*s == ' ' || *s == '\t') s++;
    if (!*s) { *p = s; return NULL; }
    if (*s == '"') {
        w = ++s;
        while (*s && *s != '"') s++;
    } else {
        w = s;
        while (*s && *s != ' ' && *s != '\t') s++;
    }
    if (*s) *s++ = 0;
    *p = s;
    return w;
}

static int number(char **p, unsigned int *value)
{
    char *w = word(p), *end;
    if (!w) return MCIERR_MISSING_PARAMETER;
    unsigned long v = strtoul(w, &end, 10);
    if (*end || end == w) return MCIERR_BAD_INTEGER;
    *value = (unsigned int)v;
    return 0;
}

static struct device *find(const char *alias)
{
    for (int i = 0; i < 8; i++)
        if (devices[i].alias[0] && !strcasecmp(devices[i].alias, alias)) return &devices[i];
    return NULL;
}

static double recorded(struct device *d)
{
    return d->recorded + (d->recording ? now() - d->started : 0);
}

static void le(unsigned char *p, uint32_t v, int n)
{
    for (int i = 0; i < n; i++) p[i] = v >> (8 * i);
}

/* The path is a Windows one: its backslashes are the folder separators. */
static int save(struct device *d, char *path)
{
    for (char *c = path; *c; c++) if (*c == '\\') *c = '/';
    unsigned int align = d->channels * ((d->bits + 7) / 8);
    uint32_t frames = (uint32_t)(recorded(d) * d->rate), size = frames * align;
    unsigned char h[44], block[4096];
    FILE *f = fopen(path, "wb");
    if (!f) return MCIERR_FILE_NOT_SAVED;
    memcpy(h, "RIFF", 4); le(h + 4, 36 + size, 4); memcpy(h + 8, "WAVEfmt ", 8);
    le(h + 16, 16, 4); le(h + 20, 1, 2); le(h + 22, d->channels, 2); le(h + 24, d->rate, 4);
    le(h + 28, d->rate * align, 4); le(h + 32, align, 2); le(h + 34, d->bits, 2);
    memcpy(h + 36, "data", 4); le(h + 40, size, 4);
    memset(block, d->bits == 8 ? 0x80 : 0, sizeof block);
    int ok = fwrite(h, 44, 1, f) == 1;
    for (uint32_t left = size; ok && left; ) {
        uint32_t n = left < sizeof block ? left : sizeof block;
        ok = fwrite(block, n, 1, f) == 1;
        left -= n;
    }
    return fclose(f) == 0 && ok ? 0 : MCIERR_FILE_NOT_SAVED;
}

static int set(struct device *d, char *p)
{
    struct device n = *d;
    unsigned int ignored;
    char *w;
    int err, any = 0;
    while ((w = word(&p))) {
        any = 1;
        if (!strcasecmp(w, "wait")) continue;
        if (!strcasecmp(w, "bitspersample")) err = number(&p, &n.bits);
        else if (!strcasecmp(w, "samplespersec")) err = number(&p, &n.rate);
        else if (!strcasecmp(w, "channels")) err = number(&p, &n.channels);
        else if (!strcasecmp(w, "bytespersec") || !strcasecmp(w, "alignment")) err = number(&p, &ignored);
        else if (!strcasecmp(w, "time") || !strcasecmp(w, "format")) {
            char *what = word(&p), *value = word(&p);
            int known = what && value && ((!strcasecmp(w, "time") && !strcasecmp(what, "format")
                && (!strcasecmp(value, "ms") || !strcasecmp(value, "milliseconds") || !strcasecmp(value, "bytes") || !strcasecmp(value, "samples")))
                || (!strcasecmp(w, "format") && !strcasecmp(what, "tag") && !strcasecmp(value, "pcm")));
            err = known ? 0 : MCIERR_UNRECOGNIZED_KEYWORD;
        }
        else err = MCIERR_UNRECOGNIZED_KEYWORD;
        if (err) return err;
    }
    if (!any) return MCIERR_MISSING_PARAMETER;
    if (!n.rate || !n.channels || (n.bits != 8 && n.bits != 16 && n.bits != 24 && n.bits != 32))
        return MCIERR_BAD_INTEGER;
    *d = n;
    return 0;
}

static int open_device(char *p)
{
    char *w = word(&p), *alias = NULL, *type = NULL;
    if (!w) return MCIERR_MISSING_PARAMETER;
    if (strcasecmp(w, "new")) return MCIERR_DEVICE_TYPE_REQUIRED;
    while ((w = word(&p))) {
        if (!strcasecmp(w, "wait")) continue;
        char **into = !strcasecmp(w, "type") ? &type : !strcasecmp(w, "alias") ? &alias : NULL;
        if (!into) return MCIERR_UNRECOGNIZED_KEYWORD;
        if (!(*into = word(&p))) return MCIERR_MISSING_STRING_ARGUMENT;
    }
    if (!type || strcasecmp(type, "waveaudio")) return MCIERR_DEVICE_TYPE_REQUIRED;
    if (!alias) return MCIERR_MISSING_STRING_ARGUMENT;
    if (find(alias)) return MCIERR_DEVICE_OPEN;
    for (int i = 0; i < 8; i++)
        if (!devices[i].alias[0]) {
            memset(&devices[i], 0, sizeof devices[i]);
            snprintf(devices[i].alias, sizeof devices[i].alias, "%s", alias);
            devices[i].rate = 11025; devices[i].bits = 8; devices[i].channels = 1;
            return 0;
        }
    return MCIERR_DEVICE_OPEN;
}

static int only_wait(char *p)
{
    char *w;
    while ((w = word(&p)))
        if (strcasecmp(w, "wait")) return MCIERR_UNRECOGNIZED_KEYWORD;
    return 0;
}

unsigned int mciSendStringW(const uint16_t *command, uint16_t *ret, unsigned int retSize, void *callback)
{
    char text[2048], *p = text, *verb, *name;
    struct device *d;
    int err;
    put_text(ret, retSize, "");
    to_utf8(command, text, sizeof text);
    verb = word(&p);
    if (!verb) return MCIERR_MISSING_PARAMETER;
    if (!strcasecmp(verb, "open")) return open_device(p);
    if (strcasecmp(verb, "set") && strcasecmp(verb, "record") && strcasecmp(verb, "stop")
        && strcasecmp(verb, "save") && strcasecmp(verb, "close"))
        return MCIERR_UNRECOGNIZED_COMMAND;
    name = word(&p);
    if (!name) return MCIERR_MISSING_PARAMETER;
    if (!(d = find(name))) return MCIERR_INVALID_DEVICE_NAME;
    if (!strcasecmp(verb, "set")) return set(d, p);
    if (!strcasecmp(verb, "save")) {
        char *path = word(&p);
        if (!path) return MCIERR_MISSING_STRING_ARGUMENT;
        if ((err = only_wait(p))) return err;
        return save(d, path);
    }
    if ((err = only_wait(p))) return err;
    if (!strcasecmp(verb, "record")) {
        if (!d->recording) { d->recording = 1; d->started = now(); }
    } else if (!strcasecmp(verb, "stop")) {
        d->recorded = recorded(d);
        d->recording = 0;
    } else
        d->alias[0] = 0;
    return 0;
}

int mciGetErrorStringW(unsigned int code, uint16_t *buf, unsigned int size)
{
    for (size_t i = 0; i < sizeof errors / sizeof errors[0]; i++)
        if (errors[i].code == code) { put_text(buf, size, errors[i].text); return 1; }
    put_text(buf, size, "");
    return 0;
}
