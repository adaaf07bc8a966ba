/* Stand-in for the Win32 kernel32 calls of 008_HydroWIN (GetWindowsDirectoryA, GetVersion, OpenProcess,
   WaitForSingleObject, CloseHandle), built as "kernel32" beside the program so Mono loads it for Lib "kernel32".
   The Windows folder is the run tree's C:\WINDOWS\; a process handle is the process id, and waiting on it polls
   until that process has ended (gone or a zombie). */
#include <stdio.h>
#include <string.h>
#include <signal.h>
#include <unistd.h>

int GetWindowsDirectoryA(char *buf, int size)
{
    const char *dir = "C:\\WINDOWS";
    int n = (int)strlen(dir);
    if (size <= n) return n + 1;
    memcpy(buf, dir, n + 1);
    return n;
}

int GetVersion(void) { return 0x23F00206; } /* 6.2, build 9200: the NT family (high bit clear) */

int OpenProcess(int access, int inherit, int pid) { (void)access; (void)inherit; return pid; }

int CloseHandle(int handle) { (void)handle; return 1; }

static int ended(int pid)
{
    char path[64], state = 0;
    FILE *f;
    if (pid <= 0 || kill(pid, 0) != 0) return 1;
    snprintf(path, sizeof path, "/proc/%d/stat", pid);
    f = fopen(path, "r");
    if (!f) return 1;
    if (fscanf(f, "%*d (%*[^)]) %c", &state) != 1) state = 0;
    fclose(f);
    return state == 'Z' || state == 'X';
}

/* WAIT_OBJECT_0 = 0 once the process has ended, WAIT_TIMEOUT = 258 when dwMilliseconds (-1 = INFINITE) pass. */
int WaitForSingleObject(int handle, int ms)
{
    long waited = 0;
    while (!ended(handle)) {
        if (ms >= 0 && waited >= ms) return 258;
        usleep(20000);
        waited += 20;
    }
    return 0;
}
