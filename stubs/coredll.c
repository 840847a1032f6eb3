/* Stand-in for the phone's coredll.dll, built into libcoredll.so beside the program.
   No other program's windows exist here: FindWindow answers 0, ShowWindow and SendMessage 0.
   GetDeviceUniqueID gives this machine's ID, read from /etc/machine-id. */
#include <stdio.h>
#include <string.h>

void *FindWindow(const void *className, const void *windowName) { return 0; }
int ShowWindow(void *hwnd, int cmdShow) { return 0; }
void *SendMessage(void *hwnd, int msg, int wParam, int lParam) { return 0; }

int GetDeviceUniqueID(const unsigned char *appData, unsigned int appDataSize, unsigned int version,
                      unsigned char *output, unsigned int *outputSize)
{
    char id[33] = {0};
    unsigned int i, n = 0;
    FILE *f = fopen("/etc/machine-id", "r");
    if (!f || fscanf(f, "%32s", id) != 1) {
        if (f) fclose(f);
        return -1;
    }
    fclose(f);
    for (i = 0; i + 1 < strlen(id) && n < *outputSize; i += 2)
        sscanf(id + i, "%2hhx", &output[n++]);
    *outputSize = n;
    return 0;
}
