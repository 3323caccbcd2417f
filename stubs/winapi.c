/* Stand-in for the user32/kernel32 calls declared in src/FrmMain.vb (keybd_event, GetKeyState,
   SendMessage, GetDriveTypeA, GetDiskFreeSpaceExA), loaded through Mono's dllmap. The keyboard
   is a stand-in device that keeps the Caps, Num and Scroll lock states of this process. */
#include <string.h>
#include <sys/stat.h>
#include <sys/statvfs.h>

static int lockOn[256], keyDown[256];

static int isLock(int vk) { return vk == 0x14 || vk == 0x90 || vk == 0x91; }

void keybd_event(unsigned char vk, unsigned char scan, int flags, int extra)
{
    if (flags & 2) {
        if (keyDown[vk] && isLock(vk)) lockOn[vk] = !lockOn[vk];
        keyDown[vk] = 0;
    } else {
        keyDown[vk] = 1;
    }
}

int GetKeyState(int vk)
{
    return isLock(vk) ? lockOn[vk] : 0;
}

/* Declare Auto: Mono on Linux probes "SendMessage" first, then "SendMessageA". */
int SendMessage(void *hwnd, int msg, int wParam, int lParam) { return 0; }

int GetDriveTypeA(const char *root)
{
    struct stat st;
    if (stat(root, &st) != 0) return 1;
    if (strncmp(root, "/media", 6) == 0 || strncmp(root, "/run/media", 10) == 0) return 2;
    return 3;
}

long long GetDiskFreeSpaceExA(const char *path, long long *freeToCaller, long long *total, long long *freeBytes)
{
    struct statvfs v;
    if (statvfs(path, &v) != 0) return 0;
    *freeToCaller = (long long)v.f_bavail * v.f_frsize;
    *total = (long long)v.f_blocks * v.f_frsize;
    *freeBytes = (long long)v.f_bfree * v.f_frsize;
    return 1;
}
