/* A plain stand-in for Windows' user32, which is not here: it draws nothing. SendMessageW
   writes the message number and the UTF-16 text it received (as ASCII) to standard error. */
#include <stdio.h>
#include <stdint.h>

intptr_t SendMessageW(void *hWnd, unsigned msg, void *wParam, const uint16_t *lParam)
{
    fprintf(stderr, "SendMessageW %#x: ", msg);
    while (lParam && *lParam)
        fputc(*lParam++ & 0x7f, stderr);
    fputc('\n', stderr);
    return 0;
}
