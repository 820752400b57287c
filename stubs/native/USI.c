/*
 * Stand-in for USI.dll, the handheld's barcode scanner engine, so the program runs
 * on Linux under Mono. There is no scanner: each complete line appended to the file
 * named by $GT_SCAN_FILE after USI_Register is one read, delivered like the real
 * engine with PostMessageW (from libcoredll.so, whose queue MessageWindow drains).
 * Without $GT_SCAN_FILE the scanner module is missing: USI_Register fails.
 * Settings are only kept in memory, and saved to or loaded from "key=value" files.
 */
#define _POSIX_C_SOURCE 200809L
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <time.h>

int PostMessageW(void *hwnd, unsigned msg, intptr_t wParam, intptr_t lParam);

#define SM_ERROR 2
#define SM_DATAREADY 5
#define MAX_LINE 254
#define CODE128_ID 6

typedef struct {
    uint16_t bMirrorImage, bAddSymbolInfo, bConvAscii, nLabelNum, nReserved, nAddPosMode, nDecodeLimit;
} BCRCMN;

typedef struct {
    uint16_t fMode, nMin, nMax, nStart, nEnd;
} BCRPRM;

/* Common block, then Codabar, Code 39, ITF, UPC/EAN, Code 128, EAN 128, Code 93,
 * reserved, PDF417, QR Code, DataMatrix, MaxiCode, postal, RSS, composite, reserved. */
typedef struct {
    BCRCMN common;
    BCRPRM prm[16];
} BCRCTL;

#define BCRCTL_WORDS (sizeof(BCRCTL) / sizeof(uint16_t))

static const char *const terminators[] = { "\r", "\r\n", "\n", "", "\r\r" };

static const struct {
    unsigned id;
    const char *name;
} symbologies[] = {
    { 1, "Codabar" }, { 2, "Code 39" }, { 3, "ITF" }, { 4, "UPC/EAN" }, { 5, "Code 93" },
    { 6, "Code 128" }, { 7, "EAN 128" }, { 8, "PDF417" }, { 9, "QR Code" }, { 10, "DataMatrix" }
};

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

/* Registration and the scan file. */
static void *window;
static unsigned messageId;
static int watcherStarted;
static char *scanFile;
static long scanPos;
static int scanEnabled;

/* The current read; pending until USI_ReadOK or USI_ResetData. */
static char data[MAX_LINE + 3];
static unsigned dataLen;
static int pending;

static unsigned errorCode;
static char errorText[512];

/* Settings. */
static int terminator, echoMode, workingMode, autoScanning, errorMessages, promptMessages;
static unsigned autoScanInterval;
static char soundFile[260];
static int hamsterSet[256];
static uint8_t hamsterValue[256];
static BCRCTL tohken;

static void factory_defaults(void)
{
    int i;

    terminator = 0;
    echoMode = 1;
    soundFile[0] = '\0';
    workingMode = 0;
    autoScanning = 0;
    autoScanInterval = 0;
    errorMessages = 1;
    promptMessages = 1;
    memset(hamsterSet, 0, sizeof hamsterSet);
    memset(&tohken, 0, sizeof tohken);
    for (i = 0; i < 16; i++)
        tohken.prm[i].nMax = 255;
}

__attribute__((constructor)) static void init(void)
{
    factory_defaults();
}

static void set_error(unsigned code, const char *text, const char *arg)
{
    errorCode = code;
    snprintf(errorText, sizeof errorText, "%s%s", text, arg ? arg : "");
}

/* Writes s into buf of len bytes, truncated and NUL-terminated; returns strlen(s). */
static unsigned put_string(char *buf, unsigned len, const char *s)
{
    size_t n = strlen(s);

    if (buf && len) {
        size_t m = n < len - 1 ? n : len - 1;
        memcpy(buf, s, m);
        buf[m] = '\0';
    }
    return (unsigned)n;
}

/* A copy of a device path with backslashes turned into slashes; free it. */
static char *unix_path(const char *path)
{
    char *p = strdup(path ? path : ""), *c;

    for (c = p; c && *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

/* One stripped line of n bytes (only the first MAX_LINE + 1 are in line). */
static void take_line(const char *line, size_t n)
{
    const char *term;

    if (n == 0 || !window || !scanEnabled || workingMode != 0)
        return;
    if (n > MAX_LINE) {
        set_error(2, "barcode data too long", NULL);
        PostMessageW(window, messageId, SM_ERROR, 0);
        return;
    }
    term = terminators[terminator];
    memcpy(data, line, n);
    strcpy(data + n, term);
    dataLen = (unsigned)(n + strlen(term));
    pending = 1;
    PostMessageW(window, messageId, SM_DATAREADY, (intptr_t)dataLen);
}

/* Reads complete new lines of the scan file until one becomes the pending read. */
static void poll_scan_file(void)
{
    struct stat st;
    FILE *f;
    char line[MAX_LINE + 1];
    size_t n;
    int c, last;

    if (!scanFile || pending)
        return;
    if (stat(scanFile, &st) != 0) {
        scanPos = 0;
        return;
    }
    if (st.st_size < scanPos)
        scanPos = 0;
    if (st.st_size == scanPos)
        return;
    f = fopen(scanFile, "rb");
    if (!f)
        return;
    if (fseek(f, scanPos, SEEK_SET) == 0) {
        while (!pending) {
            n = 0;
            last = 0;
            while ((c = getc(f)) != EOF && c != '\n') {
                if (n < sizeof line)
                    line[n] = (char)c;
                n++;
                last = c;
            }
            if (c == EOF) /* no line end yet: read it again next time */
                break;
            scanPos = ftell(f);
            if (last == '\r')
                n--;
            take_line(line, n);
        }
    }
    fclose(f);
}

static void *watch(void *arg)
{
    struct timespec delay = { 0, 50 * 1000000L };
    (void)arg;

    for (;;) {
        pthread_mutex_lock(&lock);
        poll_scan_file();
        pthread_mutex_unlock(&lock);
        nanosleep(&delay, NULL);
    }
    return NULL;
}

int USI_Register(void *hwnd, unsigned msgId)
{
    const char *file = getenv("GT_SCAN_FILE");
    struct stat st;
    pthread_t thread;

    if (!file || !file[0])
        return 0;
    pthread_mutex_lock(&lock);
    window = hwnd;
    messageId = msgId;
    free(scanFile);
    scanFile = strdup(file);
    scanPos = scanFile && stat(scanFile, &st) == 0 ? (long)st.st_size : 0;
    pending = 0;
    dataLen = 0;
    if (!watcherStarted && pthread_create(&thread, NULL, watch, NULL) == 0) {
        pthread_detach(thread);
        watcherStarted = 1;
    }
    pthread_mutex_unlock(&lock);
    return 1;
}

void USI_Unregister(void)
{
    pthread_mutex_lock(&lock);
    window = NULL;
    pthread_mutex_unlock(&lock);
}

int USI_EnableScan(int enable)
{
    pthread_mutex_lock(&lock);
    scanEnabled = enable != 0;
    pthread_mutex_unlock(&lock);
    return 1;
}

unsigned USI_GetData(uint8_t *buf, unsigned len, unsigned *type)
{
    unsigned n;

    pthread_mutex_lock(&lock);
    n = dataLen;
    if (buf && len) {
        memset(buf, 0, len);
        memcpy(buf, data, n < len ? n : len);
    }
    if (type)
        *type = n ? CODE128_ID : 0;
    pthread_mutex_unlock(&lock);
    return n;
}

unsigned USI_GetDataLength(void)
{
    unsigned n;

    pthread_mutex_lock(&lock);
    n = dataLen;
    pthread_mutex_unlock(&lock);
    return n;
}

void USI_ReadOK(void)
{
    pthread_mutex_lock(&lock);
    pending = 0;
    pthread_mutex_unlock(&lock);
}

void USI_ResetData(void)
{
    pthread_mutex_lock(&lock);
    pending = 0;
    dataLen = 0;
    pthread_mutex_unlock(&lock);
}

int USI_GetBarcodeName(unsigned type, char *buf, unsigned len)
{
    size_t i;

    for (i = 0; i < sizeof symbologies / sizeof symbologies[0]; i++)
        if (symbologies[i].id == type)
            return (int)put_string(buf, len, symbologies[i].name);
    return (int)put_string(buf, len, "Unknown");
}

unsigned USI_GetErrorInfo(char *buf, unsigned len)
{
    unsigned code;

    pthread_mutex_lock(&lock);
    put_string(buf, len, errorText);
    code = errorCode;
    pthread_mutex_unlock(&lock);
    return code;
}

unsigned USI_GetLastSysError(char *buf, unsigned len)
{
    return USI_GetErrorInfo(buf, len);
}

int USI_SetTerminator(int t)
{
    if (t < 0 || t > 4)
        return 0;
    pthread_mutex_lock(&lock);
    terminator = t;
    pthread_mutex_unlock(&lock);
    return 1;
}

int USI_GetTerminator(void)
{
    int t;

    pthread_mutex_lock(&lock);
    t = terminator;
    pthread_mutex_unlock(&lock);
    return t;
}

int USI_SetGoodReadEcho(int mode, const char *file)
{
    if (mode < 0 || mode > 2)
        return 0;
    pthread_mutex_lock(&lock);
    echoMode = mode;
    put_string(soundFile, sizeof soundFile, file ? file : "");
    pthread_mutex_unlock(&lock);
    return 1;
}

int USI_GetGoodReadEcho(char *buf, unsigned len)
{
    int mode;

    pthread_mutex_lock(&lock);
    put_string(buf, len, soundFile);
    mode = echoMode;
    pthread_mutex_unlock(&lock);
    return mode;
}

int USI_SetWorkingMode(int mode)
{
    if (mode != 0 && mode != 1)
        return 0;
    pthread_mutex_lock(&lock);
    workingMode = mode;
    pthread_mutex_unlock(&lock);
    return 1;
}

int USI_StartAutoScan(unsigned interval)
{
    pthread_mutex_lock(&lock);
    autoScanInterval = interval;
    autoScanning = 1;
    pthread_mutex_unlock(&lock);
    return 1;
}

void USI_StopAutoScan(void)
{
    pthread_mutex_lock(&lock);
    autoScanning = 0;
    pthread_mutex_unlock(&lock);
}

int USI_IsAutoScanning(void)
{
    int on;

    pthread_mutex_lock(&lock);
    on = autoScanning;
    pthread_mutex_unlock(&lock);
    return on;
}

void USI_EnableErrorMessage(int enable)
{
    pthread_mutex_lock(&lock);
    errorMessages = enable != 0;
    pthread_mutex_unlock(&lock);
}

void USI_EnablePromptMessage(int enable)
{
    pthread_mutex_lock(&lock);
    promptMessages = enable != 0;
    pthread_mutex_unlock(&lock);
}

int HAM_SendCommand_Set(uint16_t len, uint8_t cmdId, uint8_t opcode, uint8_t setting, uint32_t timeout)
{
    (void)len; (void)opcode; (void)timeout;
    pthread_mutex_lock(&lock);
    hamsterSet[cmdId] = 1;
    hamsterValue[cmdId] = setting;
    pthread_mutex_unlock(&lock);
    return 1;
}

int Tohken_ApplySettings(const BCRCTL *ctl)
{
    if (!ctl)
        return 0;
    pthread_mutex_lock(&lock);
    tohken = *ctl;
    pthread_mutex_unlock(&lock);
    return 1;
}

int Tohken_GetCurrentSettings(BCRCTL *ctl)
{
    if (!ctl)
        return 0;
    pthread_mutex_lock(&lock);
    *ctl = tohken;
    pthread_mutex_unlock(&lock);
    return 1;
}

int USI_Reset(void)
{
    pthread_mutex_lock(&lock);
    factory_defaults();
    pthread_mutex_unlock(&lock);
    return 1;
}

/* Writes the settings to path; the caller holds the lock. */
static int save_settings(const char *path)
{
    char *p = unix_path(path);
    FILE *f = p ? fopen(p, "w") : NULL;
    uint16_t words[BCRCTL_WORDS];
    size_t i;
    int ok;

    if (f) {
        fprintf(f, "terminator=%d\n", terminator);
        fprintf(f, "echo_mode=%d\n", echoMode);
        fprintf(f, "sound_file=%s\n", soundFile);
        fprintf(f, "working_mode=%d\n", workingMode);
        for (i = 0; i < 256; i++)
            if (hamsterSet[i])
                fprintf(f, "hamster.%u=%u\n", (unsigned)i, (unsigned)hamsterValue[i]);
        memcpy(words, &tohken, sizeof words);
        fprintf(f, "tohken=");
        for (i = 0; i < BCRCTL_WORDS; i++)
            fprintf(f, i ? ",%u" : "%u", (unsigned)words[i]);
        fprintf(f, "\n");
    }
    ok = f && !ferror(f);
    if (f && fclose(f) != 0)
        ok = 0;
    if (!ok)
        set_error(2, "cannot write settings file ", p ? p : path);
    free(p);
    return ok;
}

int USI_SaveSettingsToFile(const char *path)
{
    int ok;

    pthread_mutex_lock(&lock);
    ok = save_settings(path);
    pthread_mutex_unlock(&lock);
    return ok;
}

int USI_SaveCurrentSettings(void)
{
    const char *path = getenv("GT_USI_REGISTRY");
    int ok = 1;

    if (path && path[0]) {
        pthread_mutex_lock(&lock);
        ok = save_settings(path);
        pthread_mutex_unlock(&lock);
    }
    return ok;
}

/* Applies one "key=value" line of a settings file; the caller holds the lock. */
static void load_line(const char *key, const char *value, int formulaOnly)
{
    uint16_t words[BCRCTL_WORDS];
    char *end;
    long v = strtol(value, NULL, 10);
    size_t i;

    if (strcmp(key, "tohken") == 0) {
        for (i = 0; i < BCRCTL_WORDS; i++) {
            words[i] = (uint16_t)strtoul(value, &end, 10);
            if (end == value)
                return;
            value = *end == ',' ? end + 1 : end;
        }
        memcpy(&tohken, words, sizeof words);
    } else if (formulaOnly) {
        return;
    } else if (strcmp(key, "terminator") == 0 && v >= 0 && v <= 4) {
        terminator = (int)v;
    } else if (strcmp(key, "echo_mode") == 0 && v >= 0 && v <= 2) {
        echoMode = (int)v;
    } else if (strcmp(key, "sound_file") == 0) {
        put_string(soundFile, sizeof soundFile, value);
    } else if (strcmp(key, "working_mode") == 0 && (v == 0 || v == 1)) {
        workingMode = (int)v;
    } else if (strncmp(key, "hamster.", 8) == 0) {
        i = (size_t)strtoul(key + 8, NULL, 10);
        if (i < 256) {
            hamsterSet[i] = 1;
            hamsterValue[i] = (uint8_t)v;
        }
    }
}

int USI_LoadSettingsFromFile(const char *path, int formulaOnly)
{
    char *p = unix_path(path);
    FILE *f;
    char line[1024], *eq;

    pthread_mutex_lock(&lock);
    f = p ? fopen(p, "r") : NULL;
    if (!f) {
        set_error(2, "cannot read settings file ", p ? p : path);
        if (window)
            PostMessageW(window, messageId, SM_ERROR, 0);
        pthread_mutex_unlock(&lock);
        free(p);
        return 0;
    }
    if (!formulaOnly)
        memset(hamsterSet, 0, sizeof hamsterSet);
    while (fgets(line, sizeof line, f)) {
        line[strcspn(line, "\r\n")] = '\0';
        eq = strchr(line, '=');
        if (!eq)
            continue;
        *eq = '\0';
        load_line(line, eq + 1, formulaOnly);
    }
    fclose(f);
    pthread_mutex_unlock(&lock);
    free(p);
    return 1;
}

int USI_SaveImageToFile(const char *path, int ratio)
{
    (void)path; (void)ratio;
    pthread_mutex_lock(&lock);
    set_error(2, "no image captured", NULL);
    pthread_mutex_unlock(&lock);
    return 0;
}

void *USI_GetImageBitmap(int32_t *size)
{
    if (size)
        size[0] = size[1] = 0;
    return NULL;
}
