/* Stand-in for Windows' kernel32.dll: the process handle functions MzRegistryBackup calls. Mono
 * loads it as libkernel32.so. A handle is a plain number: -1 for the current process, the process
 * id for an opened process. Failures leave the Win32 error in errno. */
#include <errno.h>
#include <signal.h>
#include <stdint.h>

#define ERROR_INVALID_HANDLE 6
#define ERROR_INVALID_PARAMETER 87

intptr_t GetCurrentProcess(void) {
    return -1;
}

intptr_t OpenProcess(int access, int inherit, int process_id) {
    if (process_id > 0 && (kill(process_id, 0) == 0 || errno == EPERM)) return process_id;
    errno = ERROR_INVALID_PARAMETER;
    return 0;
}

int CloseHandle(intptr_t handle) {
    if (handle) return 1;
    errno = ERROR_INVALID_HANDLE;
    return 0;
}
