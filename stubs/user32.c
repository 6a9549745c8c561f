/* Stand-in for the two user32 functions that MadFoton2 declares, which only Windows has: each
   prints what it was asked and does nothing else. Built into libuser32.so, where Mono finds it for
   both "user32" and "user32.dll". */
#include <stdint.h>
#include <stdio.h>

/* Pulsar_Tecla: a key press (dwFlags 0) or release (KEYEVENTF_KEYUP, 2) sent to the camera
   software. */
int keybd_event(uint8_t bVk, uint8_t bScan, uint32_t dwFlags, uintptr_t dwExtraInfo)
{
    printf("keybd_event key=0x%02X flags=%u\n", bVk, dwFlags);
    fflush(stdout);
    return 0;
}

/* ChangeProgBarColor: the progress bar's colour, 0x410 with 1 green, 2 red or 3 yellow. */
int32_t SendMessage(void *hWnd, int32_t msg, int32_t wParam, int32_t lParam)
{
    printf("SendMessage msg=0x%X wParam=%d\n", msg, wParam);
    fflush(stdout);
    return 0;
}
