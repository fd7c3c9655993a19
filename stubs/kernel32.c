/* Stand-in for GetTickCount of the Windows kernel32 DLL: milliseconds from a monotonic clock. */
#include <time.h>

unsigned int GetTickCount(void)
{
    struct timespec now;

    clock_gettime(CLOCK_MONOTONIC, &now);
    return (unsigned int)now.tv_sec * 1000u + (unsigned int)(now.tv_nsec / 1000000);
}
