/* Stand-in for Windows' advapi32.dll: the registry and token functions MzRegistryBackup calls.
 * Mono loads it as libadvapi32.so. Each loaded hive is a file of the stand-in machine:
 * $SystemDrive/REGISTRY/MACHINE/<subkey> under HKEY_LOCAL_MACHINE and
 * $SystemDrive/REGISTRY/USER/<subkey> under HKEY_USERS. Results are Win32 error codes (0 is
 * success); the BOOL functions leave the error in errno, where Mono's SetLastError reads it. */
#include <errno.h>
#include <limits.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <unistd.h>

#define HKEY_LOCAL_MACHINE ((intptr_t)(int32_t)0x80000002)
#define HKEY_USERS ((intptr_t)(int32_t)0x80000003)
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_PATH_NOT_FOUND 3
#define ERROR_ACCESS_DENIED 5
#define ERROR_INVALID_HANDLE 6
#define ERROR_INVALID_PARAMETER 87
#define ERROR_ALREADY_EXISTS 183
#define ERROR_NO_SUCH_PRIVILEGE 1313

typedef struct { uint32_t LowPart; int32_t HighPart; } LUID;
typedef struct { LUID Luid; uint32_t Attributes; } LUID_AND_ATTRIBUTES;
typedef struct { uint32_t PrivilegeCount; LUID_AND_ATTRIBUTES Privileges[]; } TOKEN_PRIVILEGES;

/* The privileges the program asks for, with the LUIDs Windows gives them. */
static const struct { const char *name; uint32_t luid; } privileges[] = {
    { "SeBackupPrivilege", 17 }, { "SeRestorePrivilege", 18 } };

static int win32_error(void) {
    return errno == ENOENT ? ERROR_PATH_NOT_FOUND : errno == EACCES ? ERROR_ACCESS_DENIED : ERROR_INVALID_PARAMETER;
}

/* A path as the program writes it, with backslashes read as '/'. */
static void unix_path(char *out, const char *path) {
    snprintf(out, PATH_MAX, "%s", path);
    for (char *c = out; *c; c++) if (*c == '\\') *c = '/';
}

/* The hive file under a root key; 0 when the root is not one of the two. */
static int hive_path(char *out, intptr_t root, const char *subkey) {
    const char *drive = getenv("SystemDrive");
    if (root != HKEY_LOCAL_MACHINE && root != HKEY_USERS) return 0;
    char key[PATH_MAX];
    unix_path(key, subkey);
    snprintf(out, PATH_MAX, "%s/REGISTRY/%s/%s", drive ? drive : "", root == HKEY_USERS ? "USER" : "MACHINE", key);
    return 1;
}

static int copy_file(const char *from, const char *to) {
    char buffer[65536];
    size_t n;
    int result = 0;
    FILE *in = fopen(from, "rb");
    if (!in) return win32_error();
    FILE *out = fopen(to, "wb");
    if (!out) { result = win32_error(); fclose(in); return result; }
    while ((n = fread(buffer, 1, sizeof buffer, in)) > 0)
        if (fwrite(buffer, 1, n, out) != n) { result = win32_error(); break; }
    if (ferror(in)) result = win32_error();
    fclose(in);
    if (fclose(out) != 0 && !result) result = win32_error();
    return result;
}

/* A key handle holds the path of its hive file. */
int RegOpenKeyEx(intptr_t root, const char *subkey, int options, int desired, intptr_t *result) {
    char path[PATH_MAX];
    *result = 0;
    if (!hive_path(path, root, subkey)) return ERROR_INVALID_HANDLE;
    if (access(path, F_OK) != 0) return ERROR_FILE_NOT_FOUND;
    *result = (intptr_t)strdup(path);
    return 0;
}

int RegOpenKey(intptr_t root, const char *subkey, intptr_t *result) {
    return RegOpenKeyEx(root, subkey, 0, 0, result);
}

int RegCloseKey(intptr_t key) {
    if (!key) return ERROR_INVALID_HANDLE;
    free((char *)key);
    return 0;
}

int RegSaveKey(intptr_t key, const char *file, void *security) {
    char path[PATH_MAX];
    if (!key) return ERROR_INVALID_HANDLE;
    unix_path(path, file);
    if (access(path, F_OK) == 0) return ERROR_ALREADY_EXISTS;
    return copy_file((const char *)key, path);
}

/* Keeps the live hive in old_file and loads new_file in its place. */
int RegReplaceKey(intptr_t root, const char *subkey, const char *new_file, const char *old_file) {
    char hive[PATH_MAX], new_path[PATH_MAX], old_path[PATH_MAX];
    int result;
    if (!hive_path(hive, root, subkey)) return ERROR_INVALID_HANDLE;
    unix_path(new_path, new_file);
    unix_path(old_path, old_file);
    if (access(new_path, R_OK) != 0) return ERROR_FILE_NOT_FOUND;
    if ((result = copy_file(hive, old_path)) != 0) return result;
    return copy_file(new_path, hive);
}

int LookupPrivilegeValue(const char *system, const char *name, LUID *luid) {
    for (size_t i = 0; name && i < sizeof privileges / sizeof *privileges; i++)
        if (strcasecmp(name, privileges[i].name) == 0) {
            luid->LowPart = privileges[i].luid;
            luid->HighPart = 0;
            return 1;
        }
    errno = ERROR_NO_SUCH_PRIVILEGE;
    return 0;
}

/* A token handle is a plain number; any process handle but 0 has one. */
int OpenProcessToken(intptr_t process, int access, intptr_t *token) {
    if (!process) { errno = ERROR_INVALID_HANDLE; return 0; }
    *token = 0x7000 + (access & 0xff);
    return 1;
}

int AdjustTokenPrivileges(intptr_t token, int disable_all, const TOKEN_PRIVILEGES *state, int length, void *previous, int *return_length) {
    if (!token) { errno = ERROR_INVALID_HANDLE; return 0; }
    if (disable_all) return 1;
    if (!state) { errno = ERROR_INVALID_PARAMETER; return 0; }
    for (uint32_t i = 0; i < state->PrivilegeCount; i++) {
        int known = 0;
        for (size_t p = 0; p < sizeof privileges / sizeof *privileges; p++)
            known |= state->Privileges[i].Luid.HighPart == 0 && state->Privileges[i].Luid.LowPart == privileges[p].luid;
        if (!known) { errno = ERROR_NO_SUCH_PRIVILEGE; return 0; }
    }
    return 1;
}
