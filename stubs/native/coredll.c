/*
 * Stand-in for coredll.dll, the Windows CE core library of the handheld, so the
 * program runs on Linux under Mono. Only the functions the program calls are here.
 * Power, clock and gesture calls answer success and leave this machine alone;
 * keybd_event presses the key through XTest; PostMessageW/PeekMessageW keep a
 * process-wide message queue that libUSI.so posts to and MessageWindow drains.
 * Build needs the Debian packages libx11-dev and libxtst-dev.
 */
#define _POSIX_C_SOURCE 200809L
#include <dirent.h>
#include <limits.h>
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/statvfs.h>
#include <time.h>
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <X11/extensions/XTest.h>

typedef struct {
    int16_t year, month, dayOfWeek, day, hour, minute, second, milliseconds;
} SYSTEMTIME;

typedef struct {
    uint8_t ACLineStatus;
    uint8_t BatteryFlag;
    uint8_t BatteryLifePercent;
    uint8_t Reserved1;
    int32_t BatteryLifeTime;
    int32_t BatteryFullLifeTime;
    uint8_t Reserved2;
    uint8_t BackupBatteryFlag;
    uint8_t BackupBatteryLifePercent;
    uint8_t Reserved3;
    int32_t BackupBatteryLifeTime;
    int32_t BackupBatteryFullLifeTime;
    int32_t BatteryVoltage;
    int32_t BatteryCurrent;
    int32_t BatteryAverageCurrent;
    int32_t BatteryAverageInterval;
    int32_t BatterymAHourConsumed;
    int32_t BatteryTemperature;
    int32_t BackupBatteryVoltage;
    uint8_t BatteryChemistry;
} SYSTEM_POWER_STATUS_EX2;

typedef struct {
    void *hwnd;
    unsigned message;
    intptr_t wParam;
    intptr_t lParam;
    uint32_t time;
    int32_t x;
    int32_t y;
} MSG;

int SetSystemPowerState(const char *state, int flags, int options)
{
    (void)state; (void)flags; (void)options;
    return 0;
}

int DisableGestures(void *hwnd, uint64_t flags, uint32_t scope)
{
    (void)hwnd; (void)flags; (void)scope;
    return 1;
}

int SetLocalTime(const SYSTEMTIME *t)
{
    (void)t;
    return 1;
}

/* Reads the first line of dir/name into buf; returns 0 if it cannot. */
static int read_line(const char *dir, const char *name, char *buf, size_t len)
{
    char path[512];
    FILE *f;
    snprintf(path, sizeof path, "/sys/class/power_supply/%s/%s", dir, name);
    f = fopen(path, "r");
    if (!f)
        return 0;
    if (!fgets(buf, (int)len, f)) {
        fclose(f);
        return 0;
    }
    fclose(f);
    buf[strcspn(buf, "\n")] = '\0';
    return 1;
}

int GetSystemPowerStatusEx2(SYSTEM_POWER_STATUS_EX2 *s, int len, int update)
{
    SYSTEM_POWER_STATUS_EX2 p;
    DIR *d;
    struct dirent *e;
    char buf[64];
    int percent = 100, onMains = 1, charging = 0;
    (void)update;

    d = opendir("/sys/class/power_supply");
    while (d && (e = readdir(d)) != NULL) {
        if (e->d_name[0] == '.' || !read_line(e->d_name, "type", buf, sizeof buf)
            || strcmp(buf, "Battery") != 0
            || !read_line(e->d_name, "capacity", buf, sizeof buf))
            continue;
        percent = atoi(buf);
        if (percent < 0)
            percent = 0;
        if (percent > 100)
            percent = 100;
        if (read_line(e->d_name, "status", buf, sizeof buf)) {
            onMains = strcmp(buf, "Discharging") != 0;
            charging = strcmp(buf, "Charging") == 0;
        }
        break;
    }
    if (d)
        closedir(d);

    memset(&p, 0, sizeof p);
    p.ACLineStatus = (uint8_t)onMains;
    p.BatteryFlag = percent > 66 ? 0x01 : percent < 5 ? 0x04 : percent < 33 ? 0x02 : 0x00;
    if (charging)
        p.BatteryFlag |= 0x08;
    p.BatteryLifePercent = (uint8_t)percent;
    p.BatteryLifeTime = -1;
    p.BatteryFullLifeTime = -1;
    p.BackupBatteryFlag = 0x01;
    p.BackupBatteryLifePercent = 100;
    p.BackupBatteryLifeTime = -1;
    p.BackupBatteryFullLifeTime = -1;
    p.BatteryVoltage = 4000;
    p.BatteryTemperature = 250;
    p.BackupBatteryVoltage = 3000;
    p.BatteryChemistry = 0x04; /* lithium ion */
    if (s && len > 0)
        memcpy(s, &p, (size_t)len < sizeof p ? (size_t)len : sizeof p);
    return len;
}

static int32_t clamp32(unsigned long long v)
{
    return v > INT32_MAX ? INT32_MAX : (int32_t)v;
}

int GetDiskFreeSpaceEx(const char *dir, int32_t *freeAvail, int32_t *total, int32_t *totalFree)
{
    struct statvfs st;
    char *path, *c;
    int ok;

    path = strdup(dir && dir[0] ? dir : "/");
    if (!path)
        return 0;
    for (c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    ok = statvfs(path, &st) == 0;
    free(path);
    if (!ok)
        return 0;
    if (freeAvail)
        *freeAvail = clamp32((unsigned long long)st.f_bavail * st.f_frsize);
    if (total)
        *total = clamp32((unsigned long long)st.f_blocks * st.f_frsize);
    if (totalFree)
        *totalFree = clamp32((unsigned long long)st.f_bfree * st.f_frsize);
    return 1;
}

void keybd_event(uint8_t vk, uint8_t scan, int flags, int extra)
{
    Display *dpy;
    KeySym sym;
    KeyCode code;
    int ev, err, major, minor;
    (void)scan; (void)extra;

    if (flags & 2) /* KEYEVENTF_KEYUP: the key-down call already released it */
        return;
    if (vk == 0x09)
        sym = XK_Tab;
    else if (vk == 0x0D)
        sym = XK_Return;
    else if (vk == 0x08)
        sym = XK_BackSpace;
    else if (vk == 0x25)
        sym = XK_Left;
    else if (vk == 0x26)
        sym = XK_Up;
    else if (vk == 0x27)
        sym = XK_Right;
    else if (vk == 0x28)
        sym = XK_Down;
    else if ((vk >= '0' && vk <= '9') || (vk >= 'A' && vk <= 'Z'))
        sym = vk;
    else
        return;

    dpy = XOpenDisplay(NULL);
    if (!dpy)
        return;
    code = XKeysymToKeycode(dpy, sym);
    if (code && XTestQueryExtension(dpy, &ev, &err, &major, &minor)) {
        XTestFakeKeyEvent(dpy, code, True, CurrentTime);
        XTestFakeKeyEvent(dpy, code, False, CurrentTime);
        XFlush(dpy);
    }
    XCloseDisplay(dpy);
}

int MultiByteToWideChar(unsigned cp, unsigned flags, const char *mb, int cb, char *out, int cch)
{
    int n = 0;
    (void)cp; (void)flags;

    if (!mb || !out || cch <= 0)
        return 0;
    while (n < cch - 1 && (cb == -1 || n < cb) && mb[n] != '\0') {
        out[n] = mb[n];
        n++;
    }
    out[n] = '\0';
    return cb == -1 ? n + 1 : n;
}

/* The message queue: a singly linked list, oldest first. */
typedef struct Node {
    MSG msg;
    struct Node *next;
} Node;

static pthread_mutex_t queueLock = PTHREAD_MUTEX_INITIALIZER;
static Node *head, *tail;

int PostMessageW(void *hwnd, unsigned msg, intptr_t wParam, intptr_t lParam)
{
    struct timespec ts;
    Node *n = calloc(1, sizeof *n);

    if (!n)
        return 0;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    n->msg.hwnd = hwnd;
    n->msg.message = msg;
    n->msg.wParam = wParam;
    n->msg.lParam = lParam;
    n->msg.time = (uint32_t)(ts.tv_sec * 1000 + ts.tv_nsec / 1000000);
    pthread_mutex_lock(&queueLock);
    if (tail)
        tail->next = n;
    else
        head = n;
    tail = n;
    pthread_mutex_unlock(&queueLock);
    return 1;
}

int PeekMessageW(MSG *out, void *hwnd, unsigned min, unsigned max, unsigned remove)
{
    Node *n, *prev = NULL;

    pthread_mutex_lock(&queueLock);
    for (n = head; n; prev = n, n = n->next) {
        if (hwnd && n->msg.hwnd != hwnd)
            continue;
        if ((min || max) && (n->msg.message < min || n->msg.message > max))
            continue;
        break;
    }
    if (!n) {
        pthread_mutex_unlock(&queueLock);
        return 0;
    }
    if (out)
        *out = n->msg;
    if (remove & 1) {
        if (prev)
            prev->next = n->next;
        else
            head = n->next;
        if (tail == n)
            tail = prev;
        free(n);
    }
    pthread_mutex_unlock(&queueLock);
    return 1;
}
