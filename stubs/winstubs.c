/*
 * Stand-in for two Windows DLL functions the program calls through VB Declare:
 *   WINMM.DLL   sndPlaySound  (modAudio; Declare Auto: Mono finds the plain name first)
 *   shell32.dll ShellExecuteA (frmSplash, frmMenuTop, frmMainMenu, frmSocialMedia)
 * Mono maps both DLL names to this library with <dllmap> in src/App.config.
 * No sound is played and nothing is opened: each call prints on standard error what it
 * would play or open, and reports success (sndPlaySound TRUE, ShellExecuteA a value > 32).
 * Under Mono on Linux both Ansi and Auto string marshalling pass UTF-8 char strings.
 * Built by the WinStubs target in src/RENTELIO.vbproj.
 */
#include <stdio.h>

#define EXPORT __attribute__((visibility("default")))

static const char *str(const char *s) { return s ? s : "(null)"; }

EXPORT int sndPlaySound(const char *file, unsigned int flags)
{
    fprintf(stderr, "[winstubs] sndPlaySound \"%s\" flags=0x%x\n", str(file), flags);
    fflush(stderr);
    return 1;
}

EXPORT int ShellExecuteA(int hwnd, const char *operation, const char *file,
                         const char *parameters, const char *directory, int show)
{
    (void)hwnd;
    fprintf(stderr, "[winstubs] ShellExecuteA operation=\"%s\" file=\"%s\" parameters=\"%s\" directory=\"%s\" show=%d\n",
            str(operation), str(file), str(parameters), str(directory), show);
    fflush(stderr);
    return 42;
}
