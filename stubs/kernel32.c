/* Stand-in for the one call Form1 makes into Windows' kernel32: GetTickCount.
 * Built off Windows into libkernel32.so beside the exe, where Mono looks for "kernel32".
 * It gives milliseconds from a fixed point (the monotonic clock) as the 32-bit DWORD that
 * Windows gives and Form1's Declare names (UInteger). */
#include <stdint.h>
#include <time.h>

uint32_t GetTickCount(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (uint32_t)((long long)now.tv_sec * 1000 + now.tv_nsec / 1000000);
}
