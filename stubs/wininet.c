/* Stand-in for Windows' wininet.dll: only InternetGetConnectedState, built as libwininet.so
   for Mono. It reports whether an interface other than loopback is up and running. */
#include <ifaddrs.h>
#include <net/if.h>

#define INTERNET_CONNECTION_LAN 0x02
#define INTERNET_CONNECTION_OFFLINE 0x20

int InternetGetConnectedState(unsigned int *flags, unsigned int reserved)
{
    struct ifaddrs *list, *item;
    int connected = 0;

    (void)reserved;
    if (getifaddrs(&list) == 0) {
        for (item = list; item; item = item->ifa_next) {
            unsigned int up = item->ifa_flags & (IFF_UP | IFF_RUNNING | IFF_LOOPBACK);
            if (up == (IFF_UP | IFF_RUNNING))
                connected = 1;
        }
        freeifaddrs(list);
    }
    if (flags)
        *flags = connected ? INTERNET_CONNECTION_LAN : INTERNET_CONNECTION_OFFLINE;
    return connected;
}
