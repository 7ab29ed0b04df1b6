/* Stand-in for the Windows API calls that Module1 declares from user32 and kernel32. It is built
 * twice, as libuser32.so and libkernel32.so, so that Mono finds it for both Lib names. There are no
 * windows or string tables here: FindWindow finds no window, SendMessage and LoadString return 0,
 * LoadLibrary hands back a non-zero handle and FreeLibrary succeeds. */
#include <stdint.h>

intptr_t FindWindow(const char *class_name, const char *window_name) { return 0; }

intptr_t SendMessage(intptr_t window, int message, int wparam, int lparam) { return 0; }

intptr_t LoadLibrary(const char *file_name) { return 1; }

int LoadString(intptr_t instance, int id, char *buffer, int buffer_max) { return 0; }

int FreeLibrary(intptr_t module) { return 1; }
