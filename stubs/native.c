/*
 * native.c - a stand-in for FTD2XX.DLL, FTChipID.DLL, mwD4A.DLL and user32
 * (ReleaseCapture/SendMessage), used because the devices and Windows are not
 * here. It simulates the devices and logs what is sent to them. It is not the
 * vendor's code; it is written only from what the calling program needs.
 *
 * Environment (read at every call):
 *   DEVICE_STUB_LOG          log file, appended to (default devices.log)
 *   DEVICE_STUB_FTDI         number of FTDI devices, 0..16 (default 1)
 *   DEVICE_STUB_DMX4ALL      "0" = no DMX4ALL interface attached
 *   DEVICE_STUB_FAIL_WRITES  "1" = FT_Write fails with FT_IO_ERROR
 */
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define MAX_DEVICES 16
#define REPLY_LEN 9

enum { FT_OK = 0, FT_INVALID_HANDLE = 1, FT_DEVICE_NOT_FOUND = 2, FT_IO_ERROR = 4 };

struct device {
    int open;
    unsigned char pending[REPLY_LEN];
    int npending;
};

static struct device devices[MAX_DEVICES];
static unsigned char levels[513];   /* DMX universe, channels 1..512 */
static short last_error;

/* The log is opened and closed per line so other processes see it at once;
   stderr stands in if it cannot be opened. */
static FILE *log_open(void)
{
    const char *path = getenv("DEVICE_STUB_LOG");
    FILE *f = fopen(path && *path ? path : "devices.log", "a");
    return f ? f : stderr;
}

static void log_close(FILE *f)
{
    fputc('\n', f);
    if (f != stderr)
        fclose(f);
}

static void log_line(const char *fmt, ...)
{
    FILE *f = log_open();
    va_list ap;
    va_start(ap, fmt);
    vfprintf(f, fmt, ap);
    va_end(ap);
    log_close(f);
}

static int env_is(const char *name, const char *value)
{
    const char *v = getenv(name);
    return v && strcmp(v, value) == 0;
}

static int device_count(void)
{
    const char *v = getenv("DEVICE_STUB_FTDI");
    int n = v && *v ? atoi(v) : 1;
    return n < 0 ? 0 : n > MAX_DEVICES ? MAX_DEVICES : n;
}

static int dmx_attached(void) { return !env_is("DEVICE_STUB_DMX4ALL", "0"); }

/* Device for an open handle (handle = index + 1), or NULL. */
static struct device *lookup(int handle)
{
    int ok = handle >= 1 && handle <= MAX_DEVICES && devices[handle - 1].open;
    return ok ? &devices[handle - 1] : NULL;
}

/* ---- FTD2XX ---- */
int FT_ListDevices(int *count, char *arg2, int flags)
{
    if ((unsigned)flags & 0x80000000u)
        *count = device_count();
    return FT_OK;
}

int FT_Open(short index, int *handle)
{
    if (index < 0 || index >= device_count()) {
        *handle = 0;
        return FT_DEVICE_NOT_FOUND;
    }
    devices[index].open = 1;
    devices[index].npending = 0;
    *handle = index + 1;
    log_line("FT_Open %d -> handle %d", index, index + 1);
    return FT_OK;
}

int FT_Close(int handle)
{
    struct device *d = lookup(handle);
    if (!d)
        return FT_INVALID_HANDLE;
    d->open = 0;
    log_line("FT_Close handle %d", handle);
    return FT_OK;
}

/* Queue the 9-byte identity reply: "ID" and zero filler, with the 8-digit
   serial 20260001 + index as packed BCD in bytes 4..7, last digit pair first. */
static void queue_reply(struct device *d, int index)
{
    static const unsigned char filler[REPLY_LEN] = { 0x49, 0x44 };
    int serial = 20260001 + index, i;
    memcpy(d->pending, filler, REPLY_LEN);
    for (i = 4; i < 8; i++, serial /= 100)
        d->pending[i] = (unsigned char)((serial / 10 % 10) << 4 | serial % 10);
    d->npending = REPLY_LEN;
}

int FT_Write(int handle, char *buffer, int size, int *written)
{
    struct device *d = lookup(handle);
    const unsigned char *p = (const unsigned char *)buffer;
    FILE *f;
    int n;
    if (!d)
        return FT_INVALID_HANDLE;
    *written = 0;
    if (env_is("DEVICE_STUB_FAIL_WRITES", "1")) {
        log_line("FT_Write handle %d: write failed (DEVICE_STUB_FAIL_WRITES=1)", handle);
        return FT_IO_ERROR;
    }
    /* The frame arrives one byte a character; a zero level is a NUL inside it. */
    f = log_open();
    fprintf(f, "FT_Write handle %d:", handle);
    for (n = 0; n < size; n++)
        fprintf(f, " %02X", p[n]);
    log_close(f);
    *written = n;
    if (n > 0)
        queue_reply(d, handle - 1);
    return FT_OK;
}

int FT_GetQueueStatus(int handle, int *amount)
{
    struct device *d = lookup(handle);
    if (!d)
        return FT_INVALID_HANDLE;
    *amount = d->npending;
    return FT_OK;
}

int FT_Read(int handle, unsigned char *buffer, int size, int *returned)
{
    struct device *d = lookup(handle);
    int n;
    if (!d)
        return FT_INVALID_HANDLE;
    n = size < d->npending ? size : d->npending;
    if (n > 0)
        memcpy(buffer, d->pending, n);
    d->npending = 0;
    *returned = n < 0 ? 0 : n;
    return FT_OK;
}

static int reset(int handle, const char *what)
{
    if (!lookup(handle))
        return FT_INVALID_HANDLE;
    log_line("%s handle %d", what, handle);
    return FT_OK;
}

int FT_ResetDevice(int handle) { return reset(handle, "FT_ResetDevice"); }
int FT_ResetPort(int handle) { return reset(handle, "FT_ResetPort"); }

/* ---- FTChipID ---- */
int FTID_GetDeviceSerialNumber(int deviceIndex, char *buffer, int length)
{
    if (!dmx_attached() || !buffer || length < 1)
        return 1;
    snprintf(buffer, (size_t)length, "%s", "D4A00001");
    log_line("FTID_GetDeviceSerialNumber %d -> D4A00001", deviceIndex);
    return 0;
}

/* ---- mwD4A (DMX4ALL) ---- */
int Dmx4allDllOpen(void) { log_line("Dmx4allDllOpen"); return 1; }
int Dmx4allFindInterface(short port) { return dmx_attached(); }

int Dmx4allGetComParameters(short *channels, int def)
{
    *channels = dmx_attached() ? 512 : 0;
    return 1;
}

int Dmx4allSetDmxCh(short channel, unsigned char level)
{
    if (channel < 1 || channel > 512 || !dmx_attached()) {
        last_error = 2;
        return 0;
    }
    if (levels[channel] != level) {
        levels[channel] = level;
        log_line("Dmx4allSetDmxCh %d: %02X", channel, level);
    }
    last_error = 0;
    return 1;
}

short Dmx4allLastError(void) { return last_error; }
int Dmx4allDllClose(void) { log_line("Dmx4allDllClose"); return 1; }

/* ---- user32: no window manager drag here, so these do nothing ---- */
int ReleaseCapture(void) { return 1; }
int SendMessage(int hwnd, int msg, int wparam, intptr_t lparam) { return 0; }
