/* Stand-in for the scanner hub library N_ScanHub.dll (a Windows DLL that can't be had here)
   and the scanners behind it. The connected scanners are read from the text file named by the
   environment variable SCANHUB_DEVICES: one scanner a block of ITEM=value lines, blocks parted
   by a blank line. No variable or no file means no scanner connected.
   Build: gcc -shared -fPIC -o libN_ScanHub.so N_ScanHub.c */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* Copies ITEM's value of the scanner block `index` (0-based) into buf; returns its length, or -1
   when there is no such block (item NULL) or no such item. */
static int find_item(int index, const char *item, char *buf, int size)
{
    const char *path = getenv("SCANHUB_DEVICES");
    FILE *f = path ? fopen(path, "r") : NULL;
    char line[4096];
    int block = 0, inblock = 0, found = -1;
    size_t len = item ? strlen(item) : 0;

    if (!f) return -1;
    while (fgets(line, sizeof line, f)) {
        line[strcspn(line, "\r\n")] = 0;
        if (!line[0]) {
            if (inblock) block++;
            inblock = 0;
            continue;
        }
        inblock = 1;
        if (block != index) continue;
        if (!item) { found = 0; break; }
        if (!strncmp(line, item, len) && line[len] == '=') {
            snprintf(buf, size, "%s", line + len + 1);
            found = (int)strlen(buf);
            break;
        }
    }
    fclose(f);
    return found;
}

/* Opens the index-th connected scanner (0-based): a handle, or 0 when there is none. */
long ScanHubOpenDevice(int index)
{
    return find_item(index, NULL, NULL, 0) < 0 ? 0 : index + 1;
}

/* Reads one item of an opened scanner as text; returns its length, or -1 when it has none. */
int ScanHubGetItem(long handle, const char *item, char *buf, int size)
{
    if (size > 0) buf[0] = 0;
    return handle > 0 ? find_item((int)handle - 1, item, buf, size) : -1;
}
