/* Stand-in for the Windows system libraries kernel32 and user32 (no Windows here). The build makes
 * libkernel32.so and libuser32.so of this one file, which Mono loads for the programs' Declare
 * statements. Each function reports success and changes nothing on this machine; no keyboard hook
 * is ever called. */
#include <stdio.h>

typedef struct {
    unsigned short wYear, wMonth, wDayOfWeek, wDay, wHour, wMinute, wSecond, wMilliseconds;
} SYSTEMTIME;

/* kernel32: prints the time it was asked to set and leaves the clock alone. */
int SetSystemTime(const SYSTEMTIME *t)
{
    fprintf(stderr, "SetSystemTime: %04u-%02u-%02u %02u:%02u:%02u UTC\n",
            t->wYear, t->wMonth, t->wDay, t->wHour, t->wMinute, t->wSecond);
    return 1;
}

/* user32 */
int SystemParametersInfoA(unsigned int action, unsigned int param, void *pvParam, unsigned int winIni)
{
    return 1;
}

void *SetWindowsHookExA(int idHook, void *proc, void *hMod, unsigned int threadId)
{
    return (void *)1;
}

long CallNextHookEx(void *hook, int code, long wParam, long lParam)
{
    return 0;
}

int UnhookWindowsHookEx(void *hook)
{
    return 1;
}
