/*
 * Stand-in for UniServer.dll, the handheld's Bluetooth receipt printer library, so
 * the program runs on Linux under Mono. Instead of a Bluetooth socket it appends
 * what is sent to the file $GT_PRINTER_DIR/<mac>.prn: that file is what the
 * printer received. Without GT_PRINTER_DIR no printer can be opened.
 */
#define _POSIX_C_SOURCE 200809L
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <sys/stat.h>

void *uniOpenBluetoothSocket(const char *mac, const char *pin)
{
    const char *dir = getenv("GT_PRINTER_DIR");
    char path[4096];
    (void)pin;

    if (!dir || !dir[0] || !mac || !mac[0])
        return NULL;
    mkdir(dir, 0777);
    snprintf(path, sizeof path, "%s/%s.prn", dir, mac);
    return fopen(path, "ab");
}

unsigned uniTcpSend(void *h, const uint8_t *buf, unsigned len)
{
    size_t n;

    if (!h || !buf)
        return 0;
    n = fwrite(buf, 1, len, (FILE *)h);
    fflush((FILE *)h);
    return (unsigned)n;
}

unsigned uniCloseSocket(void *h)
{
    if (h)
        fclose((FILE *)h);
    return 0;
}
