/* Stand-in for the one call that Form1 makes into the Windows DLL kernel32:
   GetTickCount, the milliseconds from the machine's monotonic clock. Built into
   libkernel32.so beside the program, where Mono finds it under the name "kernel32". */
#include <time.h>

int GetTickCount(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (int)(now.tv_sec * 1000 + now.tv_nsec / 1000000);
}
