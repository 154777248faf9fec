/* Stand-in for the Windows functions that src/modToken.vb calls in advapi32.dll
 * (OpenProcessToken, LookupPrivilegeValueA, AdjustTokenPrivileges) and user32.dll
 * (ExitWindowsEx). Built as libadvapi32.so and libuser32.so for Mono's DllImport.
 * It shuts nothing down: every call succeeds, and ExitWindowsEx reports the request
 * (shut down, restart or log off, with its flags) as one line on standard error and,
 * when EXITWINDOWS_LOG names a file, appended to that file. */
#include <stdio.h>
#include <stdlib.h>

int OpenProcessToken(void *process, unsigned int access, void **token)
{
    (void)process; (void)access;
    *token = (void *)1;
    return 1;
}

int LookupPrivilegeValueA(const void *system, const void *name, long long *luid)
{
    (void)system; (void)name;
    *luid = 19; /* the shutdown privilege's LUID on Windows */
    return 1;
}

int AdjustTokenPrivileges(void *token, int disable_all, void *new_state, unsigned int length,
                          void *previous, void *return_length)
{
    (void)token; (void)disable_all; (void)new_state; (void)length; (void)previous; (void)return_length;
    return 1;
}

int ExitWindowsEx(unsigned int flags, unsigned int reason)
{
    const char *request = (flags & 0x02) ? "restart" : (flags & 0x09) ? "shutdown" : "logoff";
    const char *path = getenv("EXITWINDOWS_LOG");
    fprintf(stderr, "ExitWindowsEx: %s flags=0x%X reason=0x%X\n", request, flags, reason);
    if (path) {
        FILE *log = fopen(path, "a");
        if (log) {
            fprintf(log, "%s flags=0x%X\n", request, flags);
            fclose(log);
        }
    }
    return 1;
}
