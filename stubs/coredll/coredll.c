/* Stand-in for coredll, the Windows CE system library, with the seven functions the forms call.
 * The device it drives (input method, backlight, key events) is not here: the input-method
 * calls and ReleaseDC succeed and change nothing, keybd_event does nothing, and ExtEscape writes the video
 * power state it is sent (byte 8 of its input: 1 on, 4 off) to standard error. */
#include <stdio.h>

void *ImmGetContext(void *hWnd) { return hWnd; }

int ImmReleaseContext(void *hWnd, void *hIMC) { return 1; }

int ImmSetOpenStatus(void *hIMC, int fOpen) { return 1; }

void *GetDC(void *hWnd) { return hWnd; }

int ReleaseDC(void *hWnd, void *hDC) { return 1; }

int ExtEscape(void *hdc, int nEscape, int cbInput, const unsigned char *lpszInData, int cbOutput,
              void *lpszOutData)
{
    if (cbInput > 8) {
        fprintf(stderr, "coredll: video power state %d\n", lpszInData[8]);
    }
    return 1;
}

void keybd_event(unsigned char bVk, unsigned char bScan, int dwFlags, int dwExtraInfo) {}
