/*
 * Stands in for Windows' user32 (RegisterWindowMessage, SendMessage), which does not exist
 * on Linux: Mono loads this file built as libuser32.so beside Fibonacci.exe for "user32.dll".
 * CharSet.Auto strings arrive here as UTF-8 char *.
 */
#include <stdint.h>
#include <stdio.h>

/* Windows gives the same number for the same name in every process, in &HC000..&HFFFF, and
 * compares names without case. Here the number is derived from the name (FNV-1a hash of its
 * lower-cased bytes), so every process agrees without sharing a table. 0 means failure. */
unsigned int RegisterWindowMessage(const char *name)
{
    uint32_t h = 2166136261u;
    const unsigned char *p;
    if (name == NULL || *name == '\0')
        return 0;
    for (p = (const unsigned char *)name; *p; p++) {
        h ^= (*p >= 'A' && *p <= 'Z') ? *p + 32 : *p;
        h *= 16777619u;
    }
    return 0xC000 + h % 0x4000;
}

/* No SFB window exists here, so nothing is delivered: the call is written as one line on
 * standard error and 0 is returned. */
intptr_t SendMessage(intptr_t hWnd, int msg, intptr_t wParam, const char *lParam)
{
    fprintf(stderr, "SendMessage hWnd=0x%jx msg=%d wParam=0x%jx lParam=%s\n",
            (uintmax_t)(uintptr_t)hWnd, msg, (uintmax_t)(uintptr_t)wParam,
            lParam ? lParam : "(null)");
    fflush(stderr);
    return 0;
}
