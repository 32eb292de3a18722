/* Stands in for the Windows DLL functions that VELLENIA declares (mpr, kernel32, tapi32, winspool).
   Behaves as a machine with no mapped network drives, no telephony line and no printer to switch to. */
#include <stdint.h>
#include <string.h>
#include <stdlib.h>

#define ERROR_NOT_CONNECTED 2250
#define TAPIERR_NOREQUESTRECIPIENT (-2)

/* mpr.dll: no drive letter is mapped to a share, so nothing is written. */
int32_t WNetGetConnectionA(const char *localName, char *remoteName, int32_t *length)
{
    (void)localName; (void)remoteName; (void)length;
    return ERROR_NOT_CONNECTED;
}

/* KERNEL32: writes the system folder (WINDIR when set, else the root folder) and returns its
   length; when the buffer is too small it writes nothing and returns the size needed. */
int64_t GetWindowsDirectoryA(char *buffer, int64_t size)
{
    const char *dir = getenv("WINDIR");
    if (dir == NULL || *dir == '\0') dir = "/";
    int64_t len = (int64_t)strlen(dir);
    if (buffer == NULL || size <= len) return len + 1;
    memcpy(buffer, dir, (size_t)len + 1);
    return len;
}

/* tapi32.dll: no dialling application is registered to take the request. */
int32_t tapiRequestMakeCall(const char *destAddress, const char *appName, const char *calledParty, const char *comment)
{
    (void)destAddress; (void)appName; (void)calledParty; (void)comment;
    return TAPIERR_NOREQUESTRECIPIENT;
}

/* winspool.drv: the default printer cannot be changed here. */
int32_t SetDefaultPrinter(const void *name) { (void)name; return 0; }
int32_t SetDefaultPrinterA(const void *name) { (void)name; return 0; }
int32_t SetDefaultPrinterW(const void *name) { (void)name; return 0; }
