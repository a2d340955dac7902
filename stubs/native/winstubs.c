/* Stand-in for the Windows DLLs the program declares (kernel32, user32, winmm, dmm_volume.dll), for
 * Mono on Linux, where the .config files map them here with <dllmap>. kernel32 keeps real ini files
 * and sleeps; user32 answers what a one-process X11 program can; winmm is a silent microphone (there
 * is no sound card) that records the time it runs and saves it as a WAV; dmm_volume is a mixer that
 * keeps its settings. Strings arrive as UTF-8 (Mono's Ansi). */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <time.h>

/* ---- kernel32: ini files ---- */

static char *unix_path(const char *name)
{
    char *p = strdup(name), *c;
    for (c = p; *c; c++) if (*c == '\\') *c = '/';
    return p;
}

/* Reads the file into lines (CR/LF dropped); returns the line count, or -1 if there is no file. */
static int read_lines(const char *file, char ***lines)
{
    char *path = unix_path(file), *buf, *s, *end;
    FILE *f = fopen(path, "rb");
    long size;
    int n = 0;
    free(path);
    *lines = NULL;
    if (!f) return -1;
    fseek(f, 0, SEEK_END);
    size = ftell(f);
    rewind(f);
    buf = calloc(size + 1, 1);
    size = fread(buf, 1, size, f);
    fclose(f);
    *lines = malloc((size + 1) * sizeof(char *));
    for (s = buf; s < buf + size; s = end + 1) {
        end = s + strcspn(s, "\n");
        *end = 0;
        if (end > s && end[-1] == '\r') end[-1] = 0;
        (*lines)[n++] = strdup(s);
    }
    free(buf);
    return n;
}

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Section name of a "[name]" line, or NULL. Changes the line. */
static char *section_of(char *line)
{
    char *s = trim(line), *e = strchr(s, ']');
    if (*s != '[' || !e) return NULL;
    *e = 0;
    return trim(s + 1);
}

/* Key of a "key=value" line (case kept), value in *value, or NULL. Changes the line. */
static char *key_of(char *line, char **value)
{
    char *eq = strchr(line, '=');
    if (!eq) return NULL;
    *eq = 0;
    *value = trim(eq + 1);
    return trim(line);
}

/* Finds the section's line and the key's line (-1 when absent); *end = the line after the section's
 * last non-blank line. */
static void find(char **lines, int n, const char *app, const char *key, int *sec, int *at, int *end)
{
    int i;
    char *name, *value, *copy;
    *sec = *at = *end = -1;
    for (i = 0; i < n; i++) {
        copy = strdup(lines[i]);
        name = section_of(copy);
        if (name && *sec >= 0) { free(copy); break; }
        if (name && !strcasecmp(name, app)) *sec = *end = i;
        else if (!name && *sec >= 0 && *trim(copy)) {
            *end = i;
            if (key && *at < 0 && (name = key_of(copy, &value)) && !strcasecmp(name, key)) *at = i;
        }
        free(copy);
    }
    (*end)++;
}

static void free_lines(char **lines, int n)
{
    while (n > 0) free(lines[--n]);
    free(lines);
}

/* Callers always name both the section and the key. */
int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *out, int size, const char *file)
{
    char **lines, *value = NULL, *copy = NULL;
    const char *text;
    int n = read_lines(file, &lines), sec, at, end, len;
    if (size <= 0) { free_lines(lines, n); return 0; }
    if (app && key && n > 0) {
        find(lines, n, app, key, &sec, &at, &end);
        if (at >= 0) key_of(copy = strdup(lines[at]), &value);
    }
    if (value) {
        len = strlen(value);
        if (len >= 2 && (value[0] == '"' || value[0] == '\'') && value[len - 1] == value[0]) {
            value[len - 1] = 0;
            value++;
        }
        text = value;
    } else
        text = def ? def : "";
    len = strlen(text);
    if (!value) while (len > 0 && text[len - 1] == ' ') len--;
    if (len > size - 1) {
        len = size - 1;
        while (len > 0 && ((unsigned char)text[len] & 0xC0) == 0x80) len--;
    }
    memcpy(out, text, len);
    out[len] = 0;
    free(copy);
    free_lines(lines, n);
    return len;
}

int GetPrivateProfileIntA(const char *app, const char *key, int def, const char *file)
{
    char buf[256];
    if (GetPrivateProfileStringA(app, key, "", buf, sizeof buf, file) == 0) return def;
    return (int)strtol(buf, NULL, 10);
}

/* A NULL value removes the key, a NULL key the section; all three NULL only flushes (nothing cached). */
int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char **lines, *path;
    int n, sec, at, end, i;
    FILE *f;
    if (!app) return 0;
    n = read_lines(file, &lines);
    if (n < 0) n = 0;
    find(lines, n, app, key, &sec, &at, &end);
    if ((!key || !value) && (sec < 0 || (key && at < 0))) { free_lines(lines, n); return 1; }
    path = unix_path(file);
    f = fopen(path, "wb");
    free(path);
    if (!f) { free_lines(lines, n); return 0; }
    for (i = 0; i < n; i++) {
        if (!key && i >= sec && i < end) continue;
        if (i == at) {
            if (value) fprintf(f, "%s=%s\r\n", key, value);
            continue;
        }
        fprintf(f, "%s\r\n", lines[i]);
        if (key && value && at < 0 && sec >= 0 && i == end - 1) fprintf(f, "%s=%s\r\n", key, value);
    }
    if (key && value && sec < 0) fprintf(f, "[%s]\r\n%s=%s\r\n", app, key, value);
    fclose(f);
    free_lines(lines, n);
    return 1;
}

/* ---- kernel32: Sleep ---- */

void Sleep(unsigned int ms)
{
    struct timespec t = { ms / 1000, (ms % 1000) * 1000000L };
    while (nanosleep(&t, &t)) ;
}

/* ---- user32 ---- */

/* Mono's WinForms brings a form forward when it is shown; this process's windows are the only ones. */
int SetForegroundWindow(void *hwnd) { return hwnd != NULL; }

/* No keyboard is read outside Mono's own event loop: no key is down or toggled. */
int GetKeyState(short key) { return 0; }

/* Other programs' windows cannot be seen from here. */
void *FindWindowA(const char *cls, const char *title) { return NULL; }

/* Mono's windows do not take Win32 messages: none is handled. */
void *SendMessage(void *hwnd, int msg, void *wp, void *lp) { return NULL; }

/* ---- winmm: a silent microphone ---- */

#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_FILE_NOT_SAVED 286
#define MCIERR_DUPLICATE_ALIAS 289

static struct {
    char alias[64];
    int open, recording, bits, channels, rate;
    double seconds, since;
} mic[4];

static double now(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

static void put32(FILE *f, unsigned v) { fputc(v, f); fputc(v >> 8, f); fputc(v >> 16, f); fputc(v >> 24, f); }
static void put16(FILE *f, unsigned v) { fputc(v, f); fputc(v >> 8, f); }

static int save_wav(int d, const char *file)
{
    char *path = unix_path(file), zero[4096];
    FILE *f = fopen(path, "wb");
    unsigned align = mic[d].channels * mic[d].bits / 8, bytes, left;
    free(path);
    if (!f) return MCIERR_FILE_NOT_SAVED;
    bytes = (unsigned)(mic[d].seconds * mic[d].rate + 0.5) * align;
    fputs("RIFF", f); put32(f, 36 + bytes); fputs("WAVEfmt ", f); put32(f, 16);
    put16(f, 1); put16(f, mic[d].channels); put32(f, mic[d].rate); put32(f, mic[d].rate * align);
    put16(f, align); put16(f, mic[d].bits); fputs("data", f); put32(f, bytes);
    memset(zero, mic[d].bits == 8 ? 0x80 : 0, sizeof zero);
    for (left = bytes; left > 0; left -= left < sizeof zero ? left : sizeof zero)
        fwrite(zero, 1, left < sizeof zero ? left : sizeof zero, f);
    return fclose(f) ? MCIERR_FILE_NOT_SAVED : 0;
}

int mciSendStringA(const char *command, char *ret, int retlen, int callback)
{
    char cmd[1024], *verb, *alias, *rest, *word, *file;
    int d, free_d = -1;
    if (ret && retlen > 0) *ret = 0;
    snprintf(cmd, sizeof cmd, "%s", command ? command : "");
    verb = strtok(cmd, " ");
    if (!verb) return MCIERR_UNRECOGNIZED_COMMAND;
    if (!strcasecmp(verb, "open")) {
        strtok(NULL, " ");
        while ((word = strtok(NULL, " ")) && strcasecmp(word, "alias")) ;
        alias = strtok(NULL, " ");
    } else
        alias = strtok(NULL, " ");
    rest = strtok(NULL, "");
    if (!alias) return MCIERR_INVALID_DEVICE_NAME;
    for (d = 0; d < 4; d++) {
        if (mic[d].open && !strcasecmp(mic[d].alias, alias)) break;
        if (!mic[d].open && free_d < 0) free_d = d;
    }
    if (!strcasecmp(verb, "open")) {
        if (d < 4) return MCIERR_DUPLICATE_ALIAS;
        if (free_d < 0) return MCIERR_INVALID_DEVICE_NAME;
        memset(&mic[free_d], 0, sizeof mic[0]);
        snprintf(mic[free_d].alias, sizeof mic[0].alias, "%s", alias);
        mic[free_d].open = 1;
        mic[free_d].bits = 8; mic[free_d].channels = 1; mic[free_d].rate = 11025;
        return 0;
    }
    if (d == 4) return MCIERR_INVALID_DEVICE_NAME;
    if (mic[d].recording && (!strcasecmp(verb, "pause") || !strcasecmp(verb, "stop") || !strcasecmp(verb, "save")
                             || !strcasecmp(verb, "close"))) {
        mic[d].seconds += now() - mic[d].since;
        mic[d].recording = 0;
    }
    if (!strcasecmp(verb, "set")) {
        for (word = strtok(rest, " "); word; word = strtok(NULL, " ")) {
            int *field = !strcasecmp(word, "bitspersample") ? &mic[d].bits : !strcasecmp(word, "channels") ?
                &mic[d].channels : !strcasecmp(word, "samplespersec") ? &mic[d].rate : NULL;
            if (field && (word = strtok(NULL, " "))) *field = atoi(word);
        }
    } else if (!strcasecmp(verb, "record") || !strcasecmp(verb, "resume")) {
        if (!mic[d].recording) mic[d].since = now();
        mic[d].recording = 1;
    } else if (!strcasecmp(verb, "save")) {
        if (!rest) return MCIERR_FILE_NOT_SAVED;
        file = rest + strspn(rest, " ");
        if (*file == '"') file = strtok(file + 1, "\"");
        else file = strtok(file, " ");
        return file ? save_wav(d, file) : MCIERR_FILE_NOT_SAVED;
    } else if (!strcasecmp(verb, "close"))
        mic[d].open = 0;
    else if (strcasecmp(verb, "pause") && strcasecmp(verb, "stop"))
        return MCIERR_UNRECOGNIZED_COMMAND;
    return 0;
}

/* For NAudio: one input device. caps is a WAVEINCAPS(2): 48 or 96 bytes with the 32-char name in
 * bytes (A), 80 or 128 in UTF-16 (W). */
int waveInGetNumDevs(void) { return 1; }

int waveInGetDevCaps(long id, unsigned char *caps, int size)
{
    const char *name = "Silent microphone (stand-in)";
    int wide = size == 80 || size == 128, i, at = 8 + 32 * (wide ? 2 : 1);
    if (id != 0 && id != -1) return 2; /* MMSYSERR_BADDEVICEID */
    memset(caps, 0, size);
    caps[0] = 1; /* manufacturer: Microsoft */
    for (i = 0; name[i]; i++) caps[8 + i * (wide ? 2 : 1)] = name[i];
    caps[at] = 0x55; caps[at + 1] = 0x05; /* 8 and 16-bit mono at 11, 22 and 44 kHz */
    caps[at + 4] = 1; /* channels */
    return 0;
}
int waveInGetDevCapsA(long id, unsigned char *caps, int size) { return waveInGetDevCaps(id, caps, size); }
int waveInGetDevCapsW(long id, unsigned char *caps, int size) { return waveInGetDevCaps(id, caps, size); }

/* ---- dmm_volume.dll: the mixer ---- */

static struct { int volume, mute, select; } line[64];

static int ok(int ch) { return ch >= 0 && ch < 64; }

int dmm_IsSoundCard(void)
{
    char text[64] = "";
    FILE *f = fopen("/proc/asound/cards", "r");
    if (!f) return 0;
    if (!fgets(text, sizeof text, f)) *text = 0;
    fclose(f);
    return *text && !strstr(text, "no soundcards");
}
int dmm_GetVolume(int ch) { return ok(ch) ? line[ch].volume : 0; }
int dmm_SetVolume(int ch, int value) { if (ok(ch)) line[ch].volume = value; return dmm_GetVolume(ch); }
int dmm_GetMute(int ch) { return ok(ch) && line[ch].mute; }
int dmm_SetMute(int ch, int value) { if (ok(ch)) line[ch].mute = value != 0; return ok(ch); }
int dmm_GetSelect(int ch) { return ok(ch) && line[ch].select; }
int dmm_SetSelect(int ch, int value) { if (ok(ch)) line[ch].select = value != 0; return ok(ch); }
/* The library's registration code: this stand-in has nothing to unlock. */
void dmm_RegVolume(const char *code) { }
