/* Stand-in for adofiltr.dll, ActiveSync's desktop/device database converter, a Windows DLL.
 * The program reaches it through Declare, which only a native library answers, so this one
 * stand-in is C, built into libadofiltr.so beside the exe (Mono loads it for "adofiltr.dll").
 * The device is the folder named by DEVICE_DIR, as for the RAPI stand-in. Desktop and device
 * databases are both SQLite files (the Jet stand-in's format), so converting a whole database
 * (the program passes "" for all tables) is copying the file. Native code gets no MONO_IOMAP
 * help, so \ becomes / here. */
#include <stdio.h>
#include <stdlib.h>
#include <sys/stat.h>

#define RESULT_OK 0
#define RESULT_FILE_NOT_FOUND (-2147024894) /* 0x80070002 */
#define RESULT_NOT_CONNECTED (-2147023170)  /* 0x800704BE */
#define RESULT_FAIL (-2147467259)           /* 0x80004005 */

static void unix_path(char *out, size_t size, const char *root, const char *path)
{
    snprintf(out, size, "%s%s", root, path);
    for (char *p = out; *p; p++)
        if (*p == '\\')
            *p = '/';
}

static int copy_file(const char *from, const char *to, int overwrite)
{
    struct stat st;
    if (stat(from, &st) != 0)
        return RESULT_FILE_NOT_FOUND;
    if (!overwrite && stat(to, &st) == 0)
        return RESULT_FAIL;
    FILE *in = fopen(from, "rb");
    FILE *out = in ? fopen(to, "wb") : NULL;
    int result = out ? RESULT_OK : RESULT_FAIL;
    char buffer[65536];
    size_t n;
    while (result == RESULT_OK && (n = fread(buffer, 1, sizeof buffer, in)) > 0)
        if (fwrite(buffer, 1, n, out) != n)
            result = RESULT_FAIL;
    if (in)
        fclose(in);
    if (out && fclose(out) != 0)
        result = RESULT_FAIL;
    return result;
}

static int transfer(const char *desktoplocn, const char *devicelocn, int overwrite, int to_device)
{
    const char *root = getenv("DEVICE_DIR");
    struct stat st;
    if (!root || !*root || stat(root, &st) != 0 || !S_ISDIR(st.st_mode))
        return RESULT_NOT_CONNECTED;
    char desktop[4096], device[4096];
    unix_path(desktop, sizeof desktop, "", desktoplocn);
    unix_path(device, sizeof device, root, devicelocn);
    return to_device ? copy_file(desktop, device, overwrite) : copy_file(device, desktop, overwrite);
}

int DEVICETODESKTOP(const char *desktoplocn, const char *tablelist, int sync, int overwrite, const char *devicelocn)
{
    return transfer(desktoplocn, devicelocn, overwrite, 0);
}

int DESKTOPTODEVICE(const char *desktoplocn, const char *tablelist, int sync, int overwrite, const char *devicelocn)
{
    return transfer(desktoplocn, devicelocn, overwrite, 1);
}
