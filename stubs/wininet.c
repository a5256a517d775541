/*
 * Stand-in for wininet.dll, which exists on Windows only: a plain replacement for the WinINet
 * URL cache, built as libwininet.so beside WelbeTo.exe, where Mono looks for "wininet.dll".
 * Mono's WebBrowser has no browser engine here and never fills a cache, so no address is ever
 * cached and there is nothing to remove: the call answers as WinINet does for an address that
 * is not in the cache, FALSE with ERROR_FILE_NOT_FOUND.
 */
#include <errno.h>

int DeleteUrlCacheEntryA(const char *lpszUrlName)
{
    (void)lpszUrlName;
    errno = ENOENT; /* ERROR_FILE_NOT_FOUND */
    return 0;
}
