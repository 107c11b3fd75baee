/*
 * Stand-in for GetDiskSerial.dll (a Windows DLL reading the serial number of a disk), as
 * Validar and activar_DEMO declare it:
 *   Sub SetLicenseKey Lib "GetDiskSerial.dll" (RegCode As String)
 *   Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal DriveIndex As Byte) As String
 * Built by Stubs.vbproj into libGetDiskSerial.so; Mono finds it through this line in the exe's .config:
 *   <dllmap dll="GetDiskSerial.dll" target="libGetDiskSerial.so"/>
 * GetSerialNumber never fails: it gives the serial of the DriveIndex-th disk under /sys/block,
 * else this machine's id (/etc/machine-id), else "". The string is malloc'd, as Mono frees it.
 */
#include <dirent.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static char *license_key;

void SetLicenseKey(const char *key)
{
    free(license_key);
    license_key = key ? strdup(key) : NULL;
}

/* First line of a file without surrounding blanks, or NULL. */
static char *read_line(const char *path)
{
    char buf[256], *s, *e;
    FILE *f = fopen(path, "r");
    if (!f)
        return NULL;
    s = fgets(buf, sizeof buf, f);
    fclose(f);
    if (!s)
        return NULL;
    while (*s == ' ' || *s == '\t')
        s++;
    e = s + strlen(s);
    while (e > s && (e[-1] == '\n' || e[-1] == '\r' || e[-1] == ' ' || e[-1] == '\t'))
        *--e = '\0';
    return *s ? strdup(s) : NULL;
}

static int is_disk(const char *name)
{
    return name[0] != '.' && strncmp(name, "loop", 4) && strncmp(name, "ram", 3) &&
           strncmp(name, "zram", 4) && strncmp(name, "dm-", 3) && strncmp(name, "sr", 2) &&
           strncmp(name, "md", 2) && strncmp(name, "nbd", 3);
}

static int by_name(const struct dirent **a, const struct dirent **b)
{
    return strcmp((*a)->d_name, (*b)->d_name);
}

static int disk_filter(const struct dirent *d)
{
    return is_disk(d->d_name);
}

char *GetSerialNumber(unsigned char drive_index)
{
    struct dirent **disks;
    char path[512], *serial = NULL;
    int i, n = scandir("/sys/block", &disks, disk_filter, by_name);

    for (i = 0; i < n; i++) {
        if (i == drive_index && !serial) {
            snprintf(path, sizeof path, "/sys/block/%s/device/serial", disks[i]->d_name);
            serial = read_line(path);
            if (!serial) {
                snprintf(path, sizeof path, "/sys/block/%s/serial", disks[i]->d_name);
                serial = read_line(path);
            }
        }
        free(disks[i]);
    }
    if (n >= 0)
        free(disks);
    if (!serial)
        serial = read_line("/etc/machine-id");
    if (!serial)
        serial = read_line("/var/lib/dbus/machine-id");
    return serial ? serial : strdup("");
}
