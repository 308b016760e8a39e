/* Stand-in for the parts of the Windows API (user32, kernel32, advapi32, shell32) that miTweak-XP
 * and LoadTaskBar declare and call. Built by stubs/xp into one library that Mono loads as
 * libuser32.so, libkernel32.so, libadvapi32.so and libshell32.so, and that is preloaded so that
 * uname() reports Windows XP (5.1.2600).
 * Settings: XP_WINDOWS lists the window classes of the stand-in desktop ("Shell_TrayWnd,Notepad");
 * XP_LOG names the log that gets one line for each effect. */
#define _GNU_SOURCE
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/sysinfo.h>
#include <sys/utsname.h>
#include <dlfcn.h>

#define GWL_EXSTYLE (-20)
#define WS_EX_LAYERED 0x80000
#define MAX_WINDOWS 64

static int ex_styles[MAX_WINDOWS + 1];

static void log_line(const char *format, ...)
{
    const char *path = getenv("XP_LOG");
    FILE *log = path ? fopen(path, "a") : NULL;
    va_list args;
    if (!log) return;
    va_start(args, format);
    vfprintf(log, format, args);
    va_end(args);
    fputc('\n', log);
    fclose(log);
}

/* The window handle is the 1-based place of the class in XP_WINDOWS; its name is that class. */
static int window_class(int hwnd, char *name, size_t size)
{
    const char *list = getenv("XP_WINDOWS");
    int place = 1;
    while (list && *list) {
        size_t length = strcspn(list, ",");
        if (place == hwnd) {
            snprintf(name, size, "%.*s", (int)length, list);
            return 1;
        }
        list += length + (list[length] == ',');
        place++;
    }
    return 0;
}

int FindWindowA(const char *class_name, const char *window_name)
{
    char name[256];
    int hwnd;
    (void)window_name;
    if (!class_name) return 0;
    for (hwnd = 1; hwnd <= MAX_WINDOWS && window_class(hwnd, name, sizeof name); hwnd++)
        if (strcmp(name, class_name) == 0) return hwnd;
    return 0;
}

int GetWindowLongA(int hwnd, int index)
{
    char name[256];
    if (index != GWL_EXSTYLE || hwnd < 1 || hwnd > MAX_WINDOWS || !window_class(hwnd, name, sizeof name)) return 0;
    return ex_styles[hwnd];
}

int SetWindowLongA(int hwnd, int index, int value)
{
    char name[256];
    int previous;
    if (index != GWL_EXSTYLE || hwnd < 1 || hwnd > MAX_WINDOWS || !window_class(hwnd, name, sizeof name)) return 0;
    previous = ex_styles[hwnd];
    ex_styles[hwnd] = value;
    log_line("SetWindowLongA %s exstyle=0x%x", name, value);
    return previous;
}

/* As on Windows, the alpha only takes on a window that has the layered style. */
int SetLayeredWindowAttributes(int hwnd, unsigned char key, unsigned char alpha, int flags)
{
    char name[256];
    (void)key;
    if (hwnd < 1 || hwnd > MAX_WINDOWS || !window_class(hwnd, name, sizeof name) || !(ex_styles[hwnd] & WS_EX_LAYERED)) return 0;
    log_line("SetLayeredWindowAttributes %s alpha=%d flags=%d", name, alpha, flags);
    return 1;
}

/* Records the request; this machine is not logged off, restarted or powered off. */
int ExitWindowsEx(int options, int reserved)
{
    const char *action = (options & 8) ? "poweroff" : (options & 2) ? "reboot" : (options & 1) ? "shutdown" : "logoff";
    (void)reserved;
    log_line("ExitWindowsEx %s", action);
    return 1;
}

typedef struct {
    unsigned int dwLength, dwMemoryLoad, dwTotalPhys, dwAvailPhys, dwTotalPageFile, dwAvailPageFile,
        dwTotalVirtual, dwAvailVirtual;
} MEMORYSTATUS;

/* 32-bit fields, capped at 2 GB as for a program that is not large-address aware. */
static unsigned int capped(unsigned long long bytes)
{
    return bytes > 0x7FFFFFFFULL ? 0x7FFFFFFFU : (unsigned int)bytes;
}

void GlobalMemoryStatus(MEMORYSTATUS *status)
{
    struct sysinfo info;
    unsigned long long total, free_bytes;
    sysinfo(&info);
    total = (unsigned long long)info.totalram * info.mem_unit;
    free_bytes = (unsigned long long)info.freeram * info.mem_unit;
    status->dwLength = sizeof *status;
    status->dwMemoryLoad = total ? (unsigned int)(100 - free_bytes * 100 / total) : 0;
    status->dwTotalPhys = capped(total);
    status->dwAvailPhys = capped(free_bytes);
    status->dwTotalPageFile = capped((unsigned long long)info.totalswap * info.mem_unit);
    status->dwAvailPageFile = capped((unsigned long long)info.freeswap * info.mem_unit);
    status->dwTotalVirtual = 0x7FFE0000U;
    status->dwAvailVirtual = 0x7FFE0000U;
}

int GetCurrentProcess(void) { return -1; }

int OpenProcessToken(int process, int access, int *token)
{
    (void)process; (void)access;
    *token = 1;
    return 1;
}

int LookupPrivilegeValueA(const char *system, const char *name, int *luid)
{
    (void)system; (void)name;
    luid[0] = 19;
    luid[1] = 0;
    return 1;
}

int AdjustTokenPrivileges(int token, int disable_all, void *state, int length, void *previous, int *returned)
{
    (void)token; (void)disable_all; (void)state; (void)length; (void)previous;
    *returned = 0;
    return 1;
}

/* shell32 ordinal 60: the Shut Down Windows dialog. */
long long shutdown_dialog(long long type) __asm__("\"#60\"");
long long shutdown_dialog(long long type)
{
    log_line("SHShutDownDialog %lld", type);
    return 0;
}

/* Windows XP's version, which Mono reports as Environment.OSVersion. */
int uname(struct utsname *name)
{
    static int (*real_uname)(struct utsname *);
    int result;
    if (!real_uname) real_uname = (int (*)(struct utsname *))dlsym(RTLD_NEXT, "uname");
    result = real_uname(name);
    if (result == 0) snprintf(name->release, sizeof name->release, "5.1.2600");
    return result;
}
