/* Stand-in for Windows' kernel32, which Mono cannot load here: only GetTickCount and Sleep, the
   two calls DecHsGraph10.vb and mduDevice.vb declare, both in milliseconds. */
#include <time.h>

int GetTickCount(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (int)(now.tv_sec * 1000 + now.tv_nsec / 1000000);
}

void Sleep(int milliseconds)
{
    struct timespec wait = { milliseconds / 1000, (milliseconds % 1000) * 1000000L };
    nanosleep(&wait, NULL);
}
