/* Stand-in for Windows 10: Mono takes Environment.OSVersion from uname(), which on Linux gives the
   kernel's version. Preloaded into the program, this library answers with release 10.0.10240
   (Windows 10 RTM), so the program's Windows 10 check sees the system it was made for. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <string.h>
#include <sys/utsname.h>

int uname(struct utsname *buf)
{
    int (*real_uname)(struct utsname *) = (int (*)(struct utsname *))dlsym(RTLD_NEXT, "uname");
    int result = real_uname(buf);
    if (result == 0)
        strcpy(buf->release, "10.0.10240");
    return result;
}
