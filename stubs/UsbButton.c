/*
 * Stand-in for the vendor's UsbButton.dll under Mono: Mono loads DllImport("UsbButton.dll")
 * as libUsbButton.so. The DLL watched the USB drive the program is bound to. Here that drive
 * is never found: GetUsbDeviceList always answers 0, so the program's licence check
 * (CheckUSBDeviceExist) keeps refusing. Nothing (no environment variable, no file) changes that.
 */
#include <stdint.h>

/* BOOL UsbButtonRegisterNotify(HWND hWnd) - VB: (IntPtr) As Boolean (4-byte BOOL) */
int32_t UsbButtonRegisterNotify(void *hWnd)
{
    (void)hWnd;
    return 1;
}

/* int GetUsbDeviceList(USHORT Vid, USHORT Pid) - the number of matching devices: none. */
int32_t GetUsbDeviceList(uint16_t Vid, uint16_t Pid)
{
    (void)Vid; (void)Pid;
    return 0;
}

/* void ReleaseUsbDeviceList(void) - there is no list to release. */
void ReleaseUsbDeviceList(void)
{
}
