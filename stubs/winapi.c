/*
 * Stand-in for the Windows DLLs the program declares, for non-Windows systems where they are not
 * to be had. The build compiles this one file into the output folder under the names Mono loads:
 * libkernel32.so, libadvapi32.so and MShare.dll.
 *
 * - kernel32 GetModuleHandleA: the handle of a module the loader already holds, else 0.
 * - advapi32 RegOpenKeyExA / RegQueryValueExA / RegCloseKey: there is no registry here, so opening
 *   a key or reading a value answers ERROR_FILE_NOT_FOUND; closing answers ERROR_SUCCESS.
 * - MShare.dll, the trial-ware library: both entry points always refuse (0, False).
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdint.h>

#define ERROR_SUCCESS 0
#define ERROR_FILE_NOT_FOUND 2

int GetModuleHandleA(const char *lpModuleName)
{
    void *handle = dlopen(lpModuleName, RTLD_LAZY | RTLD_NOLOAD);
    if (!handle)
        return 0;
    dlclose(handle);
    return (int)(intptr_t)handle;
}

int RegOpenKeyExA(int hKey, const char *lpSubKey, int ulOptions, int samDesired, int *phkResult)
{
    return ERROR_FILE_NOT_FOUND;
}

int RegQueryValueExA(int hKey, const char *lpValueName, int lpReserved, int *lpType, char *lpData, int *lpcbData)
{
    return ERROR_FILE_NOT_FOUND;
}

int RegCloseKey(int hKey)
{
    return ERROR_SUCCESS;
}

int EC1DB9C1620C48588C4701045B242FA9(int lockID)
{
    return 0;
}

int F1B0C9B05CF2496c8873B60602A22743(int lockID, int attributeId, int reserved1, int reserved2, int reserved3)
{
    return 0;
}
