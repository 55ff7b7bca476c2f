/* Stand-in for the two functions of Windows' user32.dll that the parts DllImport to be told of USB
 * arrivals and removals. On this machine no device notification is ever sent: the parts find the
 * controller stand-in by their polling timers (WMI query through stubs/System.Management). */
#include <stdint.h>

static int handles;

/* HDEVNOTIFY RegisterDeviceNotification(HANDLE hRecipient, LPVOID NotificationFilter, DWORD Flags) */
void *RegisterDeviceNotification(void *recipient, void *filter, int32_t flags)
{
    (void)recipient; (void)filter; (void)flags;
    return (void *)(intptr_t)++handles;
}

/* BOOL UnregisterDeviceNotification(HDEVNOTIFY Handle) */
uint32_t UnregisterDeviceNotification(void *handle)
{
    return handle != 0;
}
