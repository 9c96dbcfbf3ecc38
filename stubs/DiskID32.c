/* Stand-in for the Windows DLL DiskID32: fills a 32-byte volume-name buffer and a 32-byte
   disk-serial buffer with this machine's first disk's model and serial number, or with its
   machine id where the disk gives none. Returns 0, which pclock takes as success. */
#include <dirent.h>
#include <stdio.h>
#include <string.h>

static int read_line(const char *path, char *out, int size)
{
    FILE *f = fopen(path, "r");
    if (!f) return 0;
    if (!fgets(out, size, f)) out[0] = 0;
    fclose(f);
    out[strcspn(out, "\r\n")] = 0;
    return out[0] != 0;
}

int DiskID32(char *volume, char *serial)
{
    char path[512], name[256] = "";
    struct dirent *entry;
    DIR *dir = opendir("/sys/block");
    memset(volume, 0, 32);
    memset(serial, 0, 32);
    while (dir && (entry = readdir(dir))) {
        if (entry->d_name[0] == '.' || !strncmp(entry->d_name, "loop", 4) || !strncmp(entry->d_name, "ram", 3)) continue;
        if (!name[0] || strcmp(entry->d_name, name) < 0) strncpy(name, entry->d_name, sizeof name - 1);
    }
    if (dir) closedir(dir);
    if (name[0]) {
        char text[256];
        snprintf(path, sizeof path, "/sys/block/%s/device/model", name);
        if (read_line(path, text, sizeof text)) strncpy(volume, text, 31);
        snprintf(path, sizeof path, "/sys/block/%s/device/serial", name);
        if (read_line(path, text, sizeof text)) strncpy(serial, text, 31);
    }
    if (!serial[0]) {
        char text[256];
        if (read_line("/etc/machine-id", text, sizeof text)) strncpy(serial, text, 31);
    }
    return 0;
}
